' Main window of a batch image tool. The user picks or drops image files and ticks processing
' steps, and Mixer then applies those steps to each file in turn, writing results under an
' ImagesMixer folder on the desktop. The file list is held in ipath, which
' lecture_images_seulement or lecture_images_repertoire fill. Mixer walks that list, and each step
' reads the previous step's output (oPath2) when an earlier step has written it.
' Button_Mixer_Click and Mixer's loop share b_stop, and because Mixer pumps messages with
' Application.DoEvents, a second click stops the run between two files. Control states are
' restored from My.Settings on load and written back by Quitter, while Changer_lang applies the
' current lang table to labels, menus and combo boxes.
Imports System.IO
Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' Path of the watermark image. It comes from settings when that file exists, otherwise
    ''' Magick.png beside the executable, and Choisir_filigrane or a drop on the logo box replace
    ''' it.
    ''' </summary>
    Dim ilogo As String
    ''' <summary>
    ''' Images to process. After loading it holds only accepted files, but when none is accepted it
    ''' holds one Nothing entry, which is why callers test File.Exists(ipath(0)) rather than the
    ''' length.
    ''' </summary>
    Dim ipath() As String
    ''' <summary>
    ''' Fill counter while loading. Afterwards it equals the last index of ipath (three files give
    ''' 2), or 0 when nothing was accepted.
    ''' </summary>
    Dim nb_ipath As Integer
    ''' <summary>
    ''' True while idle. Button_Mixer_Click flips it, Mixer reads it before each file, and Mixer
    ''' sets it back to True when it ends or fails.
    ''' </summary>
    Dim b_stop As Boolean = True

    ''' <summary>
    ''' Changer_lang runs before the rename text is restored, so the saved Img_Name overrides the
    ''' lang(18) text it writes. Changer_lang also fills ComboBox_Filigrane and ComboBox_Wallpaper
    ''' and selects their saved indexes, which is why they are not set here.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'mise en forme de "ImagesMixer"
        On Error Resume Next
        ' Under On Error Resume Next any failing statement in this handler is skipped and loading
        ' goes on, so a saved combo index that is out of range leaves that control as designed.
        Dim path_Ex_Mixer As String = System.Environment.GetCommandLineArgs()(0)
        ' This keeps everything up to the last path separator, plus the separator: "D:\app\x.exe"
        ' gives "D:\app\".
        Dim repertoire_exedir As String = path_Ex_Mixer.Substring(0, path_Ex_Mixer.LastIndexOf(IO.Path.DirectorySeparatorChar)) & IO.Path.DirectorySeparatorChar
        'crée le répertoire temp s'il nbestpas présent
        If IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Temp) = False Then
            Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp)
        End If

        ' The title carries the assembly's major and minor version, so version 2.3 shows
        ' "ImagesMixer 2.3".
        Me.Text = "ImagesMixer " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        'positionnement de "ImagesMixer"en bas à droite de l'écran
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        ' Top is taken from the working-area height, so the window sits above the taskbar. Left is
        ' taken from the full screen width, which puts the window in the bottom-right corner.
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width - Me.Width

        exedir = repertoire_exedir

        'lecture de la dernière sélection à partir des settings
        With My.Settings
            'sélection de la langue
            choix_lang = .Lng
            ' Any saved value other than "Fr", including an empty one, falls back to English.
            Select Case choix_lang
                Case "Fr"
                    language_fr()
                    Changer_lang()
                Case Else
                    Language_En()
                    Changer_lang()
            End Select

            CheckBox_Convert.Checked = .b_convertir
            ComboBox_Convertir.SelectedIndex = .cmb_convertir
            CheckBox_Redim.Checked = .b_redimentionner
            ComboBox_Redim.SelectedIndex = .cmb_redimentionner
            CheckBox_Renommer.Checked = .b_renommer
            CheckBox_AnimGIF.Checked = .b_animGIF
            ' An animated GIF needs the conversion step, so index 2 is forced. Mixer maps index 2
            ' to .jpg, matching the .jpg frames that convertir_AnimGIF collects.
            If CheckBox_AnimGIF.Checked Then
                CheckBox_Convert.Checked = True
                ComboBox_Convertir.SelectedIndex = 2
            End If
            TextBox_Renommer.Text = .Img_Name
            NumericUpDown_NB_digit.Value = .Img_digit_NB
            NumericUpDown_Start_Digit.Value = .Img_digit_start

            Delay_AnimGIF.Value = .Delay_AnimGIF

            CheckBox_Filigrane.Checked = .b_filigrane
            ComboBox_Filigrane_Size.SelectedIndex = .Filigrane_Size
            CheckBox_Wallpaper.Checked = .b_wallpaper

            If IO.File.Exists(.img_Logo) Then
                ilogo = .img_Logo
            Else
                ilogo = repertoire_exedir & "Magick.png"
            End If

            TB_Opacity.Value = .Opacity
        End With

        'INITIALISATION
        Button_Select.AllowDrop = True

        nb_ipath = 0
        ' One empty slot, so the status label reads "0/0" until files are chosen.
        ReDim ipath(nb_ipath)

        ToolStripStatusLabel_Nb.Text = nb_ipath & "/" & ipath.Length - 1
        PictureBox_Logo.AllowDrop = True
        Afficher_Miniature_image(ilogo)
        Button_Mixer.Enabled = False
        Button_Out.Enabled = False

        ' The menu item for showing the animation is enabled only when the GIF file from an
        ' earlier run exists.
        If File.Exists(Fich_Anim_Gif) Then
            ImageGIFToolStripMenuItem.Enabled = True
        Else
            ImageGIFToolStripMenuItem.Enabled = False
        End If

        'changement de la couleur du PictureBox_Logo
        RGB_Color_change(My.Settings.Color_R, My.Settings.Color_G, My.Settings.Color_B)
    End Sub

    ''' <summary>
    ''' Hides the window, copies every control state into My.Settings, saves, then ends the process
    ''' with End. Both the quit menu and FormClosing call it. Opacity is also kept current by
    ''' TB_Opacity_Scroll but is only persisted by the Save here.
    ''' </summary>
    Private Sub Quitter()
        'sauvegarde les paramètres
        Me.Hide()
        With My.Settings
            .Lng = choix_lang
            .b_convertir = CheckBox_Convert.Checked
            .cmb_convertir = ComboBox_Convertir.SelectedIndex
            .b_redimentionner = CheckBox_Redim.Checked
            .cmb_redimentionner = ComboBox_Redim.SelectedIndex
            .b_renommer = CheckBox_Renommer.Checked
            .b_animGIF = CheckBox_AnimGIF.Checked
            .Img_Name = TextBox_Renommer.Text
            .Img_digit_NB = NumericUpDown_NB_digit.Value
            .Img_digit_start = NumericUpDown_Start_Digit.Value
            .Delay_AnimGIF = Delay_AnimGIF.Value
            .b_filigrane = CheckBox_Filigrane.Checked
            .cmb_filigrane = ComboBox_Filigrane.SelectedIndex
            .Filigrane_Size = ComboBox_Filigrane_Size.SelectedIndex
            .b_wallpaper = CheckBox_Wallpaper.Checked
            .cmb_wallpaper = ComboBox_Wallpaper.SelectedIndex
            .img_Logo = ilogo
            .Opacity = TB_Opacity.Value
            .Save()
        End With

        End
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Quitter()
    End Sub


    ''' <summary>
    ''' The dialog opens in the folder of the current first image, or in My Pictures when there is
    ''' none. Filter is not set here, so the one Choisir_filigrane set last stays in force. Accepted
    ''' files replace the whole list, Mixer is enabled, and Out stays disabled until a run writes
    ''' output.
    ''' </summary>
    Private Sub Ouvrir_Images()
        Try
            With OFD
                .Title = "ImagesMixer"
                .FileName = ""
                .Multiselect = True

                If File.Exists(ipath(0)) Then
                    .InitialDirectory = Path.GetDirectoryName(ipath(0))
                Else
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
                End If
            End With

            If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only files that pass Extention_OK are kept, and ipath is rebuilt from scratch.
                lecture_images_seulement(OFD.FileNames)
                ToolStripProgressBar_ImageMixer.Maximum = 100
                ToolStripProgressBar_ImageMixer.Value = 0

                ToolStripStatusLabel_Nb.Text = "0/" & ipath.Length

                Button_Mixer.Enabled = True
                Button_Out.Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem.Click
        Ouvrir_Images()
    End Sub


    Private Sub Button_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Select.Click
        Ouvrir_Images()
    End Sub


    ''' <summary>
    ''' Reads every accepted image under a folder tree into ipath. When the folder does not exist,
    ''' ipath is left as it was.
    ''' </summary>
    Private Sub lecture_images_repertoire(ByVal path As String)
        Dim icompteur As Integer

        Try
            Dim ifichier As String
            If Directory.Exists(path) Then

                nb_ipath = 0
                ReDim ipath(nb_ipath)

                ' Subfolders are searched too. The array grows by one slot per accepted file, so
                ' there is always one spare slot at the end; it is trimmed after the loop. With no
                ' accepted file, ipath keeps its one Nothing entry.
                For Each ifichier In Directory.GetFiles(path, "*", SearchOption.AllDirectories)
                    If Extention_OK(ifichier) Then

                        ipath(nb_ipath) = ifichier
                        nb_ipath = nb_ipath + 1
                        ReDim Preserve ipath(nb_ipath)


                        icompteur = icompteur + 1
                        ' icompteur counts accepted files only, so messages are pumped once every
                        ' 501 accepted files, which keeps the window responsive on large trees.
                        If icompteur > 500 Then
                            icompteur = 0
                            Application.DoEvents()
                        End If
                    End If
                Next ifichier
                ' Drops the spare slot. Three files leave ipath sized 0..3 with nb_ipath 3, which
                ' becomes 2 and trims ipath to three entries.
                If nb_ipath > 0 Then
                    nb_ipath = nb_ipath - 1
                    ReDim Preserve ipath(nb_ipath)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same fill-and-trim scheme as the folder reader, but over an explicit list with no recursion
    ''' and no message pumping. An error is shown after ipath has already been reset to one empty
    ''' slot.
    ''' </summary>
    Private Sub lecture_images_seulement(ByVal fichiers As String())
        Dim icompteur As Integer
        Try
            nb_ipath = 0
            ReDim ipath(nb_ipath)

            For icompteur = 0 To fichiers.Length - 1
                If Extention_OK(fichiers(icompteur)) Then

                    ipath(nb_ipath) = fichiers(icompteur)
                    nb_ipath = nb_ipath + 1
                    ReDim Preserve ipath(nb_ipath)

                End If
            Next
            If nb_ipath > 0 Then
                nb_ipath = nb_ipath - 1
                ReDim Preserve ipath(nb_ipath)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dropped paths go into ipath only so that ipath(0) can be tested, because either reader
    ''' then replaces ipath. The first dropped item decides the mode: a folder means only that
    ''' folder's tree is read and any other dropped items are ignored.
    ''' </summary>
    Private Sub Button_Select_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button_Select.DragDrop
        Try

            ipath = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ToolStripProgressBar_ImageMixer.Maximum = 100
            ToolStripProgressBar_ImageMixer.Value = 0


            If Directory.Exists(ipath(0)) Then
                lecture_images_repertoire(ipath(0))
            Else
                lecture_images_seulement(ipath)
            End If

            ' ipath(0) is an existing file only when at least one file was accepted; otherwise the
            ' label shows "0/0". Mixer is enabled either way.
            If File.Exists(ipath(0)) Then
                ToolStripStatusLabel_Nb.Text = "0/" & ipath.Length
            Else
                ToolStripStatusLabel_Nb.Text = "0/0"
            End If

            Button_Mixer.Enabled = True
            Button_Out.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_Select_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button_Select.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Mixer starts only on the change to False. A click during a run sets True, and Mixer's loop
    ''' sees it at the next file because Mixer keeps calling DoEvents.
    ''' </summary>
    Private Sub Button_Mixer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Mixer.Click
        If b_stop = True Then
            b_stop = False
        Else
            b_stop = True
        End If

        If b_stop = False Then
            Mixer()
        End If
    End Sub

    ''' <summary>
    ''' Per file, the steps run in a fixed order: convert, resize, watermark, GIF frame, wallpaper,
    ''' then plain copies for rename-only or GIF-only runs. Each step reads oPath2 when an earlier
    ''' step has written it, otherwise the source file. The output name comes from nom_image plus an
    ''' extension chosen by the conversion setting.
    ''' </summary>
    Private Sub Mixer()
        'Declarations
        Dim B_verif_act As Boolean = False
        Dim ext As String = Nothing
        Dim index As Integer
        Dim oPath, oPath2, nom_image, format_image, sRepertoire_CT As String
        Dim iGravity As Integer
        Dim img_convert2 As String
        Dim img_convert As String
        Dim b_Anim_GIF As Boolean = False

        Try
            'Si le repertoire n'existe pas
            B_verif_act = False

            Me.Cursor = Cursors.WaitCursor

            ext = Nothing

            ToolStripProgressBar_ImageMixer.Maximum = 100
            ToolStripProgressBar_ImageMixer.Value = 0
            ' After either loader ipath has at least one slot. The File.Exists tests below are
            ' what skip an empty Nothing entry.
            If ipath.Length > 0 Then

                ToolStripStatusLabel_Etat.Text = lang(21)
                'change l'image du bouton en Stop
                Button_Mixer.Image = My.Resources._stop

                format_image = Nothing
                ' Builds the zero mask for numbering, so NB_digit 3 gives "000".
                For indexs As Integer = 1 To CInt(NumericUpDown_NB_digit.Value)
                    format_image = format_image & "0"
                Next indexs

                'Constitution des repertoires
                oPath = ipath(0)
                ' The output folders are set only when the first entry exists. Otherwise
                ' Repertoire_des, Repertoire_out and Repertoire_gif keep their values from an
                ' earlier run, or stay Nothing.
                If File.Exists(oPath) Then
                    'constitution des repertoires temporaires pour l'affichage
                    Repertoire_des = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer") & IO.Path.DirectorySeparatorChar
                    Repertoire_out = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer", "out") & IO.Path.DirectorySeparatorChar
                    Repertoire_gif = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer", "gif") & IO.Path.DirectorySeparatorChar
                    ' Old .jpg frames are removed so the animation built at the end holds only
                    ' this run's frames.
                    If Directory.Exists(Repertoire_gif) Then
                        Effacer_repertoire(Repertoire_gif, "*.jpg")
                    End If
                    Creation_repertoire(Repertoire_out)
                    Creation_repertoire(Repertoire_gif)
                End If

                For index = 0 To ipath.Length - 1
                    oPath = ipath(index)
                    '---Bouton d'arrêt
                    If b_stop = True Then
                        Exit For
                    End If

                    ToolStripStatusLabel_Nb.Text = (index + 1) & "/" & ipath.Length

                    ' Percentage of files started: the second of four files gives (2*100)/4 = 50.
                    ToolStripProgressBar_ImageMixer.Value = ((index + 1) * 100) / ipath.Length
                    Application.DoEvents()

                    'Génère un nouveau nom d'image
                    If CheckBox_Renommer.Checked Then
                        B_verif_act = True
                        Button_Out.Enabled = True
                        ' With name "img", start 7, index 2 and mask "000", Format(9, "000") gives
                        ' "img009".
                        nom_image = TextBox_Renommer.Text & Format(NumericUpDown_Start_Digit.Value + index, format_image)
                    Else
                        nom_image = Path.GetFileNameWithoutExtension(oPath)
                    End If

                    ext = ".jpg"
                    ' Defaults to .jpg. The conversion choice can override it, and without
                    ' conversion the source extension is kept, as set further down.
                    oPath2 = Repertoire_out & nom_image & ".jpg"
                    If CheckBox_Convert.Checked Then
                        Select Case ComboBox_Convertir.SelectedIndex
                            Case 0
                                ext = ".bmp"
                                oPath2 = Repertoire_out & nom_image & ".bmp"
                            Case 1
                                ext = ".gif"
                                oPath2 = Repertoire_out & nom_image & ".gif"
                            Case 2
                                ext = ".jpg"
                                oPath2 = Repertoire_out & nom_image & ".jpg"
                            Case 3
                                ext = ".png"
                                oPath2 = Repertoire_out & nom_image & ".png"
                            Case Else
                                ext = ".jpg"
                                oPath2 = Repertoire_out & nom_image & ".jpg"
                        End Select
                    Else
                        oPath2 = Repertoire_out & nom_image & Path.GetExtension(oPath)
                    End If

                    If System.IO.File.Exists(oPath) Then
                        'convertion de l'image
                        If CheckBox_Convert.Checked = True Then
                            B_verif_act = True
                            Button_Out.Enabled = True
                            ToolStripStatusLabel_Etat.Text = lang(0) & " : " & Path.GetFileName(oPath)
                            Application.DoEvents()

                            ' convertir reads the original file and writes oPath2 in the out
                            ' folder.
                            convertir(oPath, oPath2)

                        End If

                        'REDIMENTIONNEMENT
                        If CheckBox_Redim.Checked = True Then
                            B_verif_act = True
                            Button_Out.Enabled = True
                            Dim oPath_redim As String
                            ' Resizing reads the converted file when conversion ran, and always
                            ' writes oPath2. The same ComboBox_Redim number goes to Image_resize
                            ' as both size arguments. CInt throws on non-numeric text, which lands
                            ' in the Catch and ends the run.
                            If CheckBox_Convert.Checked = True Then
                                oPath_redim = oPath2
                            Else
                                oPath_redim = oPath
                            End If

                            'ajuste la taille en .... pixels du côté le plus long
                            ToolStripStatusLabel_Etat.Text = lang(1) & " : " & Path.GetFileName(oPath)
                            Application.DoEvents()
                            Image_resize(oPath_redim, CInt(ComboBox_Redim.Text), CInt(ComboBox_Redim.Text), oPath2)
                        End If

                        If CheckBox_Filigrane.Checked = True Then
                            B_verif_act = True
                            Button_Out.Enabled = True
                            Dim sRepertoire_CF1 As String
                            ' The watermark reads the file an earlier step wrote, or else the
                            ' source file.
                            If CheckBox_Convert.Checked = True Or CheckBox_Redim.Checked = True Then
                                sRepertoire_CF1 = oPath2
                            Else
                                sRepertoire_CF1 = oPath
                            End If
                            'Filigranner les images
                            ToolStripStatusLabel_Etat.Text = lang(6) & " : " & Path.GetFileName(oPath)
                            Application.DoEvents()
                            ' A position index above 0 stamps once at that position. Index 0
                            ' stamps all nine positions.
                            If ComboBox_Filigrane.SelectedIndex > 0 Then
                                If CheckBox_45.Checked Then
                                    tag_image(ilogo_45, ComboBox_Filigrane_Size.Text, Magick_Gravity(ComboBox_Filigrane.SelectedIndex), sRepertoire_CF1, oPath2, 5, 5)
                                Else
                                    tag_image(ilogo, ComboBox_Filigrane_Size.Text, Magick_Gravity(ComboBox_Filigrane.SelectedIndex), sRepertoire_CF1, oPath2, 5, 5)
                                End If
                            Else
                                'traitement scindé de plusieurs filigrane
                                ToolStripStatusLabel_Etat.Text = lang(6) & " : " & Path.GetFileName(sRepertoire_CF1) & " - " & "(1/9)"
                                If CheckBox_45.Checked Then
                                    tag_image(ilogo_45, ComboBox_Filigrane_Size.Text, Magick_Gravity(1), sRepertoire_CF1, oPath2, 5, 5)
                                Else
                                    tag_image(ilogo, ComboBox_Filigrane_Size.Text, Magick_Gravity(1), sRepertoire_CF1, oPath2, 5, 5)
                                End If
                                ' Positions 2 to 9 read and write oPath2 itself, so the stamps
                                ' build up on one file. Position 1 was stamped from the step's
                                ' source, which ensures oPath2 exists first.
                                For iGravity = 2 To 9
                                    ToolStripStatusLabel_Etat.Text = lang(6) & " : " & Path.GetFileName(sRepertoire_CF1) & " - " & "(" & iGravity & "/9)"
                                    Application.DoEvents()
                                    If CheckBox_45.Checked Then
                                        tag_image(ilogo_45, ComboBox_Filigrane_Size.Text, Magick_Gravity(iGravity), oPath2, oPath2, 5, 5)
                                    Else
                                        tag_image(ilogo, ComboBox_Filigrane_Size.Text, Magick_Gravity(iGravity), oPath2, oPath2, 5, 5)
                                    End If

                                Next iGravity
                            End If
                        End If

                        If CheckBox_AnimGIF.Checked Then
                            B_verif_act = True
                            Button_Out.Enabled = True
                            ToolStripStatusLabel_Etat.Text = lang(0) & " : " & Path.GetFileName(oPath)
                            Application.DoEvents()

                            ' Frames are always named .jpg in the gif folder, whatever the
                            ' conversion choice, because convertir_AnimGIF is given ".jpg".
                            img_convert2 = Repertoire_gif & nom_image & ".jpg"

                            ' Frames are taken from oPath2 when a step wrote it; otherwise they
                            ' come from the source file.
                            If CheckBox_Convert.Checked = True Or CheckBox_Redim.Checked = True Or CheckBox_Filigrane.Checked = True Then
                                img_convert = oPath2
                            Else
                                img_convert = oPath
                            End If

                            convertir(img_convert, img_convert2)
                        End If

                        If CheckBox_Wallpaper.Checked = True Then
                            B_verif_act = True
                            'Mise à jour du wallpaper
                            If CheckBox_Convert.Checked = True Or CheckBox_Redim.Checked = True Or CheckBox_Filigrane.Checked = True Then
                                ' oPath is reassigned here. In the rename-only case below no step
                                ' ran, so oPath still points at the source file.
                                oPath = oPath2
                            Else
                                oPath = ipath(index)
                            End If
                            ToolStripStatusLabel_Etat.Text = lang(9) & " : " & Path.GetFileName(oPath)
                            Application.DoEvents()
                            SetWallpaper(oPath)
                        End If

                        ' Rename only: no step wrote oPath2, so the source is copied under its new
                        ' name. An existing target is deleted first because File.Copy without an
                        ' overwrite flag throws when the target exists.
                        If CheckBox_Convert.Checked = False And CheckBox_Redim.Checked = False And _
                                                    CheckBox_Filigrane.Checked = False And CheckBox_Renommer.Checked = True Then
                            If File.Exists(oPath2) Then
                                File.Delete(oPath2)
                                File.Copy(oPath, oPath2)
                            Else
                                File.Copy(oPath, oPath2)
                            End If
                        End If

                        ' GIF only: the frame that convertir wrote at this same path just above is
                        ' deleted and replaced by a plain copy of the source.
                        If CheckBox_Convert.Checked = False And CheckBox_Redim.Checked = False And _
                                                   CheckBox_Filigrane.Checked = False And CheckBox_Renommer.Checked = False And _
                                                    CheckBox_AnimGIF.Checked = True Then
                            sRepertoire_CT = Repertoire_gif & nom_image & ".jpg"
                            If File.Exists(sRepertoire_CT) Then
                                File.Delete(sRepertoire_CT)
                                File.Copy(oPath, sRepertoire_CT)
                            Else
                                File.Copy(oPath, sRepertoire_CT)
                            End If
                        End If

                    End If

                Next index


                'incrémente le numéro de début si renommer est activé
                If CheckBox_Renommer.Checked Then
                    ' Advances numbering for the next run. With start 10, four files and maximum
                    ' 100 it becomes 14, while start 97 would reach 101 and resets to 0.
                    ' ipath.Length counts every file, even when the run was stopped early.
                    If NumericUpDown_Start_Digit.Value + ipath.Length < NumericUpDown_Start_Digit.Maximum Then
                        NumericUpDown_Start_Digit.Value = NumericUpDown_Start_Digit.Value + ipath.Length
                    Else
                        NumericUpDown_Start_Digit.Value = 0
                    End If
                End If
                'mix des images gif
                If CheckBox_AnimGIF.Checked = True Then
                    ' Skipped while Repertoire_gif has never been set, which happens when no run
                    ' has started with an existing first file.
                    If Repertoire_gif <> Nothing Then
                        B_verif_act = True
                        ToolStripProgressBar_ImageMixer.Value = 90
                        ToolStripStatusLabel_Nb.Text = "..."
                        ToolStripStatusLabel_Etat.Text = lang(3) & "..."
                        Application.DoEvents()
                        ' Builds the animation from every .jpg in the gif folder, with the delay
                        ' passed as text.
                        convertir_AnimGIF(Repertoire_gif, ".jpg", CStr(Delay_AnimGIF.Value))
                    End If

                End If

                ToolStripStatusLabel_Etat.Text = lang(20)
                Application.DoEvents()
                Button_Mixer.Image = My.Resources.ok

                ' None of the steps is ticked, so nothing was written and the user is warned.
                If B_verif_act = False Then
                    MsgBox(lang(19), MsgBoxStyle.Exclamation)
                End If
            End If

            ToolStripProgressBar_ImageMixer.Value = 0
            ToolStripStatusLabel_Nb.Text = 0 & "/" & ipath.Length
            Application.DoEvents()

            ' Re-checks the animation file so the menu item reflects this run's result.
            If IO.File.Exists(Fich_Anim_Gif) Then
                ImageGIFToolStripMenuItem.Enabled = True
            Else
                ImageGIFToolStripMenuItem.Enabled = False
            End If
            b_stop = True
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' On any error the progress bar, stop flag and cursor are reset as on a normal end, so
            ' the next click starts a new run.
            ToolStripProgressBar_ImageMixer.Value = 0
            ToolStripStatusLabel_Nb.Text = 0 & "/" & ipath.Length
            Application.DoEvents()

            b_stop = True
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Win32 call from user32. Auto picks the ANSI or Unicode entry point, and its return value is
    ''' not used here.
    ''' </summary>
    Private Declare Auto Function SystemParametersInfo Lib "user32.dll" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer


    ''' <summary>
    ''' Writes the style values under HKCU Control Panel\Desktop and then passes a BMP path in the
    ''' temp folder to SystemParametersInfo. Index 0 fits the image to the screen through
    ''' AdapterImage_Ecran. The other indexes re-encode the file unchanged as wallpaper.bmp. A path
    ''' that does not exist changes nothing.
    ''' </summary>
    Private Sub SetWallpaper(ByVal ipath As String)
        Try
            If File.Exists(ipath) Then
                Dim i As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "ImagesMixer.Wallpaper.bmp")
                Dim s As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "wallpaper.bmp")
                Dim img As Image
                Dim regkey As Microsoft.Win32.RegistryKey
                regkey = Registry.CurrentUser.OpenSubKey("Control Panel\\Desktop", True)

                Select Case ComboBox_Wallpaper.SelectedIndex
                    Case 0
                        AdapterImage_Ecran(ipath, i)
                        regkey.SetValue("WallpaperStyle", "0")
                        regkey.SetValue("TileWallpaper", "0")
                        regkey.Close()
                        ' The key is closed here because Exit Sub skips the Close after the
                        ' Select.
                        SystemParametersInfo(20, 0, i, 3)
                        Exit Sub
                    Case 1
                        regkey.SetValue("WallpaperStyle", "0")
                        regkey.SetValue("TileWallpaper", "0")

                    Case 2
                        regkey.SetValue("WallpaperStyle", "2")
                        regkey.SetValue("TileWallpaper", "0")
                    Case Else
                        regkey.SetValue("WallpaperStyle", "0")
                        regkey.SetValue("TileWallpaper", "0")
                End Select
                regkey.Close()

                ' The source is re-encoded as BMP into the temp folder and disposed at once, so
                ' the source file is not held open.
                img = System.Drawing.Image.FromFile(ipath)
                img.Save(s, System.Drawing.Imaging.ImageFormat.Bmp)
                img.Dispose()
                SystemParametersInfo(20, 0, s, 3)

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scales an image so that it covers the primary screen while keeping its aspect ratio, then
    ''' saves it as BMP. Form3's picture boxes serve as scratch space for loading and showing the
    ''' result.
    ''' </summary>
    Private Sub AdapterImage_Ecran(ByVal FichierSource As String, ByVal FichierDestination As String)
        Try

            Dim Largeur_Source As Integer
            Dim Hauteur_Source As Integer

            Dim Largeur_Destination As Integer
            Dim Hauteur_Destination As Integer

            'on cache l'image d'origine
            Form3.PictureBox1.Visible = False

            'Charge l'image et affecte la mesure en fonction de celle-ci
            Form3.PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize

            'chargement de l'image
            Form3.PictureBox1.Image = System.Drawing.Image.FromFile(FichierSource)
            'Mesure de l'image
            Largeur_Source = Form3.PictureBox1.Image.Width
            ' The loaded image's own size serves as the source size.
            Hauteur_Source = Form3.PictureBox1.Image.Height

            ' A portrait image always fills the screen height: 1000x2000 on a 1920x1080 screen
            ' becomes 540x1080.
            If Largeur_Source < Hauteur_Source Then
                'portrait < H/L
                'image portrait
                Hauteur_Destination = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                Largeur_Destination = CInt(Hauteur_Destination * Largeur_Source / Hauteur_Source)
            Else
                ' qu moins un coté superieur
                Dim ratio_ecran As Double = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width / System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                Dim ratio_image As Double = Largeur_Source / Hauteur_Source

                ' A wider image fits the height and overflows the width: 4000x2000 (ratio 2
                ' against 1.78) becomes 2160x1080. A narrower one fits the width: 3000x2000 (ratio
                ' 1.5) becomes 1920x1280.
                If ratio_image > ratio_ecran Then

                    Hauteur_Destination = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                    Largeur_Destination = CInt(Hauteur_Destination * Largeur_Source / Hauteur_Source)
                Else
                    Largeur_Destination = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                    Hauteur_Destination = CInt(Largeur_Destination * Hauteur_Source / Largeur_Source)
                End If
            End If

            Dim bmpNew As Bitmap
            Dim bmpGraph As Graphics

            ' Drawing works from a copy of the loaded image, so the PictureBox image can be
            ' disposed independently afterwards.
            Dim bmpImage As New Bitmap(Form3.PictureBox1.Image)

            'Redimensionne le nouveau bitmap à la taille voulüe
            bmpNew = New Bitmap(Largeur_Destination, Hauteur_Destination)

            bmpGraph = Graphics.FromImage(bmpNew)

            'redimensionne le bitmap image avec les caractéristiques
            bmpGraph.DrawImage(bmpImage, 0, 0, Largeur_Destination, Hauteur_Destination)

            'Initialise le PictureBox1 avec le Bmp
            Form3.PictureBox2.Left = 5
            Form3.PictureBox2.Top = 5
            Form3.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            Form3.PictureBox2.Width = Largeur_Destination
            Form3.PictureBox2.Height = Hauteur_Destination
            Form3.PictureBox2.Image = bmpNew
            'Sauvegarde l'image dans image de la journée du jour
            Form3.PictureBox2.Image.Save(FichierDestination, System.Drawing.Imaging.ImageFormat.Bmp)

            'relacher les ressources
            bmpImage.Dispose()
            bmpGraph.Dispose()
            bmpNew = Nothing
            ' Disposing the loaded image releases the lock Image.FromFile holds on the source
            ' file.
            Form3.PictureBox1.Image.Dispose()
            Form3.PictureBox2.Image.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    '-----------------------------------------------------------------------
    Public Sub Afficher_Miniature_image(ByVal nomfichier As String)
        Try
            If File.Exists(nomfichier) And Extention_OK(nomfichier) Then
                ' Image.FromFile keeps the logo file locked while the image is shown; the image
                ' shown before is released.
                Dim ancienne As Image = PictureBox_Logo.Image
                PictureBox_Logo.Image = Image.FromFile(nomfichier)
                If ancienne IsNot Nothing Then ancienne.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Single-file image dialog for the watermark. It opens in the current logo's folder when that
    ''' file exists.
    ''' </summary>
    Private Sub Choisir_filigrane()
        Try
            With OFD
                .Title = "ImagesMixer"
                .FileName = ""

                If File.Exists(ilogo) Then
                    .InitialDirectory = Path.GetDirectoryName(ilogo)
                Else
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
                End If

                .Filter = "Images|*.bmp;*.jpeg;*.jpg;*.png;*.gif"
                .Multiselect = False
            End With

            If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ilogo = OFD.FileName
                Afficher_Miniature_image(ilogo)
                ' Unchecking CheckBox_45 makes Mixer stamp with the new ilogo instead of ilogo_45.
                ' Clicking the box again calls Rotate_image on the new logo.
                CheckBox_45.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    '------------------------------------------
    Private Sub FiligraneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiligraneToolStripMenuItem.Click
        Choisir_filigrane()
    End Sub

    Private Sub PictureBox_Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_Logo.Click

    End Sub

    ''' <summary>
    ''' Yes saves the colour under the click as the logo box background, and No re-applies the saved
    ''' colour.
    ''' </summary>
    Private Sub PictureBox_Logo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Logo.MouseClick
        ' Any answer other than Yes or No, including Cancel, resets the colour to 240,240,240.
        Try
            Dim result As MsgBoxResult = MsgBox(lang(31), MsgBoxStyle.YesNoCancel)

            Select Case result

                Case MsgBoxResult.Yes
                    My.Settings.b_change_color = True
                    My.Settings.Save()
                    ' The colour is sampled from a rendering of the whole box, so it reflects the
                    ' logo image or the current background at that point.
                    Dim Color_Selection As System.Drawing.Color = GetPixelAtPoint(PictureBox_Logo, e.Location)
                    RGB_Color_save(Color_Selection)
                    RGB_Color_change(Color_Selection.R, Color_Selection.G, Color_Selection.B)
                Case MsgBoxResult.No
                    RGB_Color_change(My.Settings.Color_R, My.Settings.Color_G, My.Settings.Color_B)
                Case Else
                    My.Settings.b_change_color = False
                    My.Settings.Color_R = 240
                    My.Settings.Color_G = 240
                    My.Settings.Color_B = 240
                    My.Settings.Save()
                    RGB_Color_change(My.Settings.Color_R, My.Settings.Color_G, My.Settings.Color_B)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub RGB_Color_save(ByVal colorRGB As System.Drawing.Color)
        My.Settings.Color_R = colorRGB.R
        My.Settings.Color_G = colorRGB.G
        My.Settings.Color_B = colorRGB.B
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Builds a six-digit hex string from the bytes, padding each to two digits, so 240, 8, 255
    ''' give "F008FF". BackColor is read from My.Settings, not from the arguments, which is why the
    ''' Yes branch saves the colour before calling this.
    ''' </summary>
    Private Sub RGB_Color_change(ByVal color_R As Byte, ByVal color_G As Byte, ByVal color_B As Byte)

        Try
            Dim hex_R As String = Hex(color_R)
            Dim hex_G As String = Hex(color_G)
            Dim hex_B As String = Hex(color_B)

            If hex_R.Length = 1 Then
                hex_R = "0" & hex_R
            End If

            If hex_G.Length = 1 Then
                hex_G = "0" & hex_G
            End If

            If hex_B.Length = 1 Then
                hex_B = "0" & hex_B
            End If

            Color_RGB = hex_R & hex_G & hex_B
            PictureBox_Logo.BackColor = System.Drawing.Color.FromArgb(255, My.Settings.Color_R, My.Settings.Color_G, My.Settings.Color_B)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Renders the control into a bitmap of its client size and reads one pixel. On an error it
    ''' shows a message and returns the default Color, whose channels are all 0.
    ''' </summary>
    Private Function GetPixelAtPoint(ByVal Ctrl As Control, _
                     ByVal Location As Point) As Color
        Try
            Dim CtrlB As New Bitmap(Ctrl.ClientSize.Width, _
                                    Ctrl.ClientSize.Height)

            'capture the control on the bimaps
            Ctrl.DrawToBitmap(CtrlB, Ctrl.ClientRectangle)

            GetPixelAtPoint = CtrlB.GetPixel(Location.X, Location.Y)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btn_filigrane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filigrane.Click
        Choisir_filigrane()
    End Sub

    ''' <summary>
    ''' Only the first dropped item is used, and a folder is ignored. The local ipath hides the
    ''' field of the same name, so the image list is left untouched.
    ''' </summary>
    Private Sub PictureBox_Logo_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox_Logo.DragDrop
        Try
            Dim ipath() As String
            ipath = CType(e.Data.GetData(DataFormats.FileDrop), String())
            If Directory.Exists(ipath(0)) Then
                Exit Sub
            End If

            ' ilogo takes the dropped path even if it fails the image checks in
            ' Afficher_Miniature_image. The thumbnail then stays as it was, but Mixer and Quitter
            ' use the new path.
            ilogo = ipath(0)
            Afficher_Miniature_image(ilogo)
            CheckBox_45.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox_Logo_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox_Logo.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Out.Click
        ' Opens the desktop ImagesMixer folder that Mixer set. The button is enabled only after a
        ' step has written output.
        System.Diagnostics.Process.Start("explorer.exe", Repertoire_des)
    End Sub

    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem.Click
        Quitter()
    End Sub

    Private Sub AProposToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposToolStripMenuItem.Click
        AboutBox.Show()
    End Sub

    ''' <summary>
    ''' Applies the lang table filled by language_fr or Language_En, so one of those must run first.
    ''' It also resets the rename text to lang(18) and rebuilds both combo boxes from settings.
    ''' </summary>
    Private Sub Changer_lang()
        Try
            Button_Select.Text = lang(10)
            CheckBox_Convert.Text = lang(0)
            CheckBox_Redim.Text = lang(1)
            CheckBox_Renommer.Text = lang(2)
            CheckBox_AnimGIF.Text = lang(3)
            TextBox_Renommer.Text = lang(18)

            Label_Renommer_Start.Text = lang(4)

            Label_Renommer_NB_digit.Text = lang(5)

            CheckBox_Filigrane.Text = lang(6)
            Label_Filigrane_Size.Text = lang(7)
            Label_Filigrane_Emplacement.Text = lang(8)
            CheckBox_Wallpaper.Text = lang(9)

            FichierToolStripMenuItem.Text = lang(12)
            OuvrirToolStripMenuItem.Text = lang(26)
            FiligraneToolStripMenuItem.Text = lang(27)
            QuitterToolStripMenuItem.Text = lang(13)
            AProposToolStripMenuItem.Text = lang(14)
            AfficherToolStripMenuItem.Text = lang(28)
            ImageGIFToolStripMenuItem.Text = lang(3)
            LanguesToolStripMenuItem.Text = lang(15)
            FrançaisToolStripMenuItem1.Text = lang(16)
            AnglaisToolStripMenuItem1.Text = lang(17)

            'Rendre les variables mixer "langue" cochée ou décochée
            FrançaisToolStripMenuItem1.Checked = False
            AnglaisToolStripMenuItem1.Checked = False

            Select Case choix_lang
                Case "Fr"
                    FrançaisToolStripMenuItem1.Checked = True
                Case Else
                    AnglaisToolStripMenuItem1.Checked = True
            End Select


            HautToolStripMenuItem.Text = lang(32)   '"Haut"
            NormalToolStripMenuItem.Text = lang(33) '"Normal"
            BasToolStripMenuItem.Text = lang(34)    '"Bas"

            HautToolStripMenuItem.Checked = False
            NormalToolStripMenuItem.Checked = False
            BasToolStripMenuItem.Checked = False

            ' 0 checks Haut and 1 checks Normal, while any other value checks Bas.
            Select Case My.Settings.Niv_Processus
                Case 0
                    HautToolStripMenuItem.Checked = True
                Case 1
                    NormalToolStripMenuItem.Checked = True
                Case Else
                    BasToolStripMenuItem.Checked = True
            End Select


            'rempli la combobox filigrane et renseigne le selectedindex
            ComboBox_Filigrane.Items.Clear()
            ' Ten position labels. Index 0 is the one Mixer treats as all nine positions, and
            ' indexes 1 to 9 go to Magick_Gravity.
            For i = 0 To 9
                ComboBox_Filigrane.Items.Add(Lang_Gravity(i))
            Next i
            ComboBox_Filigrane.SelectedIndex = My.Settings.cmb_filigrane

            Label_Opacity.Text = lang(29)

            'rempli la combobox fond d'écran et renseigne le selectedindex
            ComboBox_Wallpaper.Items.Clear()
            ' Three wallpaper choices, in the order of indexes 0 to 2 used by SetWallpaper.
            ComboBox_Wallpaper.Items.Add(lang(30))
            ComboBox_Wallpaper.Items.Add(lang(22))
            ComboBox_Wallpaper.Items.Add(lang(23))
            ComboBox_Wallpaper.SelectedIndex = My.Settings.cmb_wallpaper

            Button_Out.Text = lang(11)

            ToolStripStatusLabel_Etat.Text = lang(20)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_Filigrane_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Filigrane.SelectedIndexChanged
        ' Kept in settings without calling Save; Quitter saves it on exit.
        My.Settings.cmb_filigrane = ComboBox_Filigrane.SelectedIndex

    End Sub

    ''' <summary>
    ''' Pumps pending messages on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Application.DoEvents()
    End Sub

    Private Sub CheckBox_45_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_45.CheckedChanged

    End Sub

    ''' <summary>
    ''' Checking calls Rotate_image on the current logo and shows ilogo_45. Unchecking shows ilogo
    ''' again, and Mixer picks between the two from this box.
    ''' </summary>
    Private Sub CheckBox_45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_45.Click
        'tourne l'image de 45*
        If CheckBox_45.Checked Then
            Rotate_image(ilogo)
            Afficher_Miniature_image(ilogo_45)
        Else
            Afficher_Miniature_image(ilogo)
        End If
    End Sub


    Private Sub ImageGIFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageGIFToolStripMenuItem.Click
        ' Form2 shows the animation; the menu item is enabled only while Fich_Anim_Gif exists.
        Form2.Afficher_Miniature_image()

    End Sub


    ''' <summary>
    ''' Updated on every scroll and persisted by Quitter's Save.
    ''' </summary>
    Private Sub TB_Opacity_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Opacity.Scroll
        My.Settings.Opacity = TB_Opacity.Value

    End Sub

    ''' <summary>
    ''' choix_lang is set first because Changer_lang reads it to check the menu entry.
    ''' </summary>
    Private Sub FrançaisToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrançaisToolStripMenuItem1.Click
        choix_lang = "Fr"
        language_fr()
        Changer_lang()
    End Sub

    Private Sub AnglaisToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglaisToolStripMenuItem1.Click
        choix_lang = "En"
        Language_En()
        Changer_lang()
    End Sub

    Private Sub LanguesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguesToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Saved at once, but the Haut, Normal and Bas check marks are refreshed only when Changer_lang
    ''' runs.
    ''' </summary>
    Private Sub HautToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HautToolStripMenuItem.Click
        My.Settings.Niv_Processus = 0
        My.Settings.Save()

    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        My.Settings.Niv_Processus = 1
        My.Settings.Save()
    End Sub

    Private Sub BasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasToolStripMenuItem.Click
        My.Settings.Niv_Processus = 2
        My.Settings.Save()

    End Sub
End Class
