Imports System.Drawing.Imaging

Public Class FormTests
    <Fact>
    Sub Start_LabelsInSavedLanguageAndPriorityChecked()
        ' Niv_Processus 2 is saved before opening, so only Bas is checked; with the reset defaults
        ' the labels come up in French, and Mixer stays disabled while no image is loaded.
        Using f As Form1 = OpenForm1(Sub(s) s.Niv_Processus = 2)
            Assert.Equal("Convertir", f.CheckBox_Convert.Text)
            Assert.Equal("Fichier", f.FichierToolStripMenuItem.Text)
            Assert.True(f.FrançaisToolStripMenuItem1.Checked)
            Assert.True(f.BasToolStripMenuItem.Checked)
            Assert.False(f.NormalToolStripMenuItem.Checked)
            Assert.False(f.Button_Mixer.Enabled)
        End Using

        ' Only Lng is changed here, so the reset default priority leaves Normal checked while the
        ' labels switch to English.
        Using f As Form1 = OpenForm1(Sub(s) s.Lng = "En")
            Assert.Equal("Change", f.CheckBox_Convert.Text)
            Assert.True(f.AnglaisToolStripMenuItem1.Checked)
            Assert.True(f.NormalToolStripMenuItem.Checked)
        End Using
    End Sub

    <Fact>
    Sub Language_EnglishRelabelsAndFrenchComesBack()
        Using f As Form1 = OpenForm1()
            f.AnglaisToolStripMenuItem1.PerformClick()
            Assert.Equal("Select or drop images here ...", f.Button_Select.Text)
            Assert.Equal("File", f.FichierToolStripMenuItem.Text)
            Assert.Equal("Low", f.BasToolStripMenuItem.Text)
            ' Combo box items are relabelled along with the menus and buttons; index 1 of the
            ' watermark locations is the top-left entry in both languages.
            Assert.Equal("Northwest", f.ComboBox_Filigrane.Items(1))
            Assert.Equal("Stretch", f.ComboBox_Wallpaper.Items(2))
            Assert.True(f.AnglaisToolStripMenuItem1.Checked)
            Assert.False(f.FrançaisToolStripMenuItem1.Checked)

            ' Clicking French after English restores the French texts and moves the check mark, so
            ' the switch works both ways on one open form.
            f.FrançaisToolStripMenuItem1.PerformClick()
            Assert.Equal("Sélectionner ou déposer des images ici ...", f.Button_Select.Text)
            Assert.Equal("Fichier", f.FichierToolStripMenuItem.Text)
            Assert.Equal("En haut à gauche", f.ComboBox_Filigrane.Items(1))
            Assert.True(f.FrançaisToolStripMenuItem1.Checked)
        End Using
    End Sub

    <Fact>
    Sub ProcessPriority_MenuSavesNivProcessus()
        Using f As Form1 = OpenForm1()
            ' Each priority item writes its number to the saved setting at once: Haut 0, Normal 1,
            ' Bas 2.
            f.HautToolStripMenuItem.PerformClick()
            Assert.Equal(0, Global.ImagesMixer.My.MySettings.Default.Niv_Processus)
            f.BasToolStripMenuItem.PerformClick()
            Assert.Equal(2, Global.ImagesMixer.My.MySettings.Default.Niv_Processus)
            f.NormalToolStripMenuItem.PerformClick()
            Assert.Equal(1, Global.ImagesMixer.My.MySettings.Default.Niv_Processus)
        End Using
    End Sub

    <Fact>
    Sub LoadImages_DropKeepsAcceptedFilesAndReadsSubFolders()
        Dim dir As String = NewFolder()
        Dim a As String = MakeImage(Path.Combine(dir, "a.png"), 8, 8, Color.Red, ImageFormat.Png)
        Dim b As String = MakeImage(Path.Combine(dir, "b.JPG"), 8, 8, Color.Red, ImageFormat.Jpeg)
        Dim notes As String = Path.Combine(dir, "notes.txt")
        File.WriteAllText(notes, "x")
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        MakeImage(Path.Combine(dir, "sub", "c.bmp"), 8, 8, Color.Red, ImageFormat.Bmp)
        Using f As Form1 = OpenForm1()
            ' notes.txt sits between two images and the count shows 2, so unaccepted files are
            ' skipped and the upper-case .JPG extension is still taken.
            Drop(f.Button_Select, a, notes, b)
            Assert.Equal("0/2", f.ToolStripStatusLabel_Nb.Text)
            Assert.True(f.Button_Mixer.Enabled)

            ' The folder gives 3, not 2 plus 3, so a drop replaces the list; a.png, b.JPG and
            ' sub\c.bmp are counted.
            Drop(f.Button_Select, dir)
            Assert.Equal("0/3", f.ToolStripStatusLabel_Nb.Text)

            ' A folder without any accepted image leaves one empty entry, as a drop of such files does.
            Dim empty As String = NewFolder()
            File.WriteAllText(Path.Combine(empty, "notes.txt"), "x")
            Drop(f.Button_Select, empty)
            ' A drop with no accepted image still replaces the earlier three, leaving a count of
            ' zero.
            Assert.Equal("0/0", f.ToolStripStatusLabel_Nb.Text)
        End Using
    End Sub

    <Fact>
    Sub ChooseLogo_DroppedFileIsPreviewedAndFolderIgnored()
        Dim dir As String = NewFolder()
        Dim logo As String = MakeImage(Path.Combine(dir, "logo.png"), 30, 20, Color.Blue, ImageFormat.Png)
        Using f As Form1 = OpenForm1()
            Drop(f.PictureBox_Logo, logo)
            Assert.Equal(New Size(30, 20), f.PictureBox_Logo.Image.Size)

            ' The same Image instance is kept, so a dropped folder neither reloads nor clears the
            ' preview.
            Dim preview As Image = f.PictureBox_Logo.Image
            Drop(f.PictureBox_Logo, dir)
            Assert.Same(preview, f.PictureBox_Logo.Image)

            ' Choosing a new logo clears the 45-degree option that was set for the previous one.
            f.CheckBox_45.Checked = True
            Drop(f.PictureBox_Logo, logo)
            Assert.False(f.CheckBox_45.Checked)
        End Using
    End Sub

    <Fact>
    Sub About_TitleAndTextInChosenLanguage()
        Using f As Form1 = OpenForm1()
            f.AnglaisToolStripMenuItem1.PerformClick()
            f.AProposToolStripMenuItem.PerformClick()
            ' DoEvents lets the about box's Load handler run, so its title and text are set before
            ' they are read.
            Application.DoEvents()
            Dim about As AboutBox = Application.OpenForms.OfType(Of AboutBox)().Single()
            Assert.Equal("About", about.Text)
            ' Compared with lang(25) itself, so the test follows whatever English text is loaded
            ' and fixes only its opening words.
            Assert.Equal(lang(25), about.Label_Description.Text)
            Assert.StartsWith("Tool batch of images", about.Label_Description.Text)
            about.Close()
        End Using
    End Sub
End Class
