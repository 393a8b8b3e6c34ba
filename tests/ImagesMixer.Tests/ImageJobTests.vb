Imports System.Drawing.Imaging

''' <summary>Images dropped on the select button, steps checked, then the Mixer button clicked.</summary>
Public Class ImageJobTests
    ''' <summary>
    ''' Each instance gets its own input folder; outputs land in ImagesMixer\out on the desktop,
    ''' rotated logos in ImagesMixer\Watermark and GIFs in ImagesMixer\gif.
    ''' </summary>
    Private ReadOnly source As String = NewFolder()
    Private ReadOnly desk As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer")
    Private ReadOnly outDir As String = Path.Combine(desk, "out")

    Public Sub New()
        ' xUnit creates a new instance for every test, so this wipe runs before each one and an
        ' earlier test's outputs cannot satisfy an assertion.
        If Directory.Exists(desk) Then Directory.Delete(desk, True)
    End Sub

    Private Function Image(ByVal name As String, ByVal w As Integer, ByVal h As Integer, Optional ByVal colour As String = "White") As String
        Return MakeImage(Path.Combine(source, name), w, h, Color.FromName(colour), ImageFormat.Png)
    End Function

    Private Function Pixel(ByVal file As String, ByVal x As Integer, ByVal y As Integer) As String
        ' ImageMagick's pixel escape prints the colour at x,y as srgb(r,g,b), the form the asserts
        ' compare against.
        Return Identify(file, "%[pixel:p{" & x & "," & y & "}]")
    End Function

    ''' <summary>Form1 with the watermark step on, the given location and size entries, and the bar's opacity.</summary>
    Private Function Watermark(ByVal logo As String, ByVal location As Integer, ByVal size As Integer, ByVal opacity As Integer,
                               Optional ByVal saved As Action(Of Global.ImagesMixer.My.MySettings) = Nothing) As Form1
        Dim f As Form1 = OpenForm1(saved)
        Drop(f.PictureBox_Logo, logo)
        f.CheckBox_Filigrane.Checked = True
        f.ComboBox_Filigrane.SelectedIndex = location
        f.ComboBox_Filigrane_Size.SelectedIndex = size
        f.TB_Opacity.Value = opacity
        ' Setting Value from code raises no Scroll event, so OnScroll is invoked to make the form
        ' take up the new opacity.
        Raise(f.TB_Opacity, "OnScroll", EventArgs.Empty)
        Return f
    End Function

    <Fact>
    Sub Convert_WritesChosenFormatAndGifToPngKeepsAlpha()
        Dim gif As String = MakeImage(Path.Combine(source, "b.gif"), 20, 10, Color.Green, ImageFormat.Gif)
        Using f As Form1 = OpenForm1()
            f.CheckBox_Convert.Checked = True
            f.ComboBox_Convertir.SelectedIndex = 0
            Run(f, Image("a.png", 20, 10))
            ' Index 0 of the convert list gives BMP, 2 gives JPEG and 3 gives PNG; the output
            ' keeps the input's base name with the new extension.
            Assert.Equal("BMP 20x10", Identify(Path.Combine(outDir, "a.bmp"), "%m %wx%h"))

            f.ComboBox_Convertir.SelectedIndex = 2
            Run(f, Image("a.png", 20, 10))
            Assert.Equal("JPEG", Identify(Path.Combine(outDir, "a.jpg"), "%m"))

            f.ComboBox_Convertir.SelectedIndex = 3
            Run(f, gif)
            ' %A reports True, so the GIF converted to PNG keeps an alpha channel.
            Assert.Equal("PNG True", Identify(Path.Combine(outDir, "b.png"), "%m %A"))
        End Using
    End Sub

    <Fact>
    Sub Resize_FitsInsideChosenSizeKeepingAspect()
        Using f As Form1 = OpenForm1()
            f.CheckBox_Redim.Checked = True
            f.ComboBox_Redim.SelectedIndex = 0
            Run(f, Image("wide.png", 400, 200), Image("tall.png", 100, 400))
            ' Size index 0 fits images into 160 pixels on the long side: 400x200 times 0.4 gives
            ' 160x80, and 100x400 times 0.4 gives 40x160.
            Assert.Equal("160x80", Identify(Path.Combine(outDir, "wide.png"), "%wx%h"))
            Assert.Equal("40x160", Identify(Path.Combine(outDir, "tall.png"), "%wx%h"))
        End Using
    End Sub

    <Fact>
    Sub Rename_NumbersFromStartAndMovesStartOn()
        Using f As Form1 = OpenForm1()
            f.CheckBox_Renommer.Checked = True
            Run(f, Image("x.png", 4, 4), Image("y.png", 4, 4))
            Assert.Equal({"img_001.png", "img_002.png"}, Directory.GetFiles(outDir).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            ' Numbering starts at 1 under the reset settings and pads to three digits; after two
            ' files the start box reads 3, ready for the next batch.
            Assert.Equal(3D, f.NumericUpDown_Start_Digit.Value)
        End Using
    End Sub

    <Fact>
    Sub Watermark_StampsLogoAtChosenLocation()
        Using f As Form1 = Watermark(Image("logo.png", 20, 20, "Red"), 1, 0, 1)
            Run(f, Image("photo.png", 200, 100))
            Dim result As String = Path.Combine(outDir, "photo.png")
            ' Location 1 with size 0 puts the red logo over 9,9 at the top left, while the centre
            ' and the bottom-right corner stay white.
            Assert.Equal("srgb(255,0,0)", Pixel(result, 9, 9))
            Assert.Equal("srgb(255,255,255)", Pixel(result, 100, 50))
            Assert.Equal("srgb(255,255,255)", Pixel(result, 194, 94))
        End Using
    End Sub

    <Fact>
    Sub Watermark_AllStampsNineLocations()
        Using f As Form1 = Watermark(Image("logo.png", 20, 20, "Red"), 0, 0, 1)
            Run(f, Image("photo.png", 200, 100))
            Dim result As String = Path.Combine(outDir, "photo.png")
            ' Location 0 stamps three columns at x 9, 100 and 190 on rows at y 9, 50 and 90; the
            ' point 50,30 between them stays white.
            For Each p As Point In {New Point(9, 9), New Point(100, 9), New Point(190, 9), New Point(9, 50), New Point(100, 50),
                                    New Point(190, 50), New Point(9, 90), New Point(100, 90), New Point(190, 90)}
                Assert.Equal("srgb(255,0,0)", Pixel(result, p.X, p.Y))
            Next
            Assert.Equal("srgb(255,255,255)", Pixel(result, 50, 30))
        End Using
    End Sub

    <Fact>
    Sub Watermark_FullSizeIsStretchedAndOpacityFades()
        Using f As Form1 = Watermark(Image("logo.png", 20, 20, "Red"), 1, 9, 2)
            Run(f, Image("photo.png", 200, 100))
            Dim result As String = Path.Combine(outDir, "photo.png")
            ' Size index 9 stretches the logo over the whole image, so points near opposite
            ' corners read the same colour.
            Dim faded As String = Pixel(result, 20, 20)
            Assert.Equal(faded, Pixel(result, 180, 80))
            ' Opacity 2 blends red over white at about half: green and blue land at 127 or 128,
            ' allowing for rounding.
            Assert.Matches("^srgb\(255,12[78],12[78]\)$", faded)
        End Using
    End Sub

    <Fact>
    Sub Watermark_PickedColourTurnsTransparent()
        Dim logo As String = Path.Combine(source, "logo.png")
        Using bmp As New Bitmap(20, 20)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.Blue)
                g.FillRectangle(Brushes.Red, 0, 0, 20, 10)
            End Using
            bmp.Save(logo, ImageFormat.Png)
        End Using
        ' Blue was picked on the preview in an earlier session and saved.
        Using f As Form1 = Watermark(logo, 1, 9, 2, Sub(s)
                                                         s.b_change_color = True
                                                         s.Color_R = 0
                                                         s.Color_G = 0
                                                         s.Color_B = 255
                                                     End Sub)
            ' The saved pick is restored into the preview's BackColor when the form opens.
            Assert.Equal(Color.FromArgb(0, 0, 255), f.PictureBox_Logo.BackColor)
            Run(f, Image("photo.png", 200, 100))
            Dim result As String = Path.Combine(outDir, "photo.png")
            ' The red top half of the logo still fades the top of the photo, while the blue bottom
            ' half, being the picked colour, leaves the bottom white.
            Assert.Matches("^srgb\(255,12[78],12[78]\)$", Pixel(result, 100, 20))
            Assert.Equal("srgb(255,255,255)", Pixel(result, 100, 80))
        End Using
    End Sub

    <Fact>
    Sub Logo45_WritesRotatedCopyAndWatermarkUsesIt()
        Using f As Form1 = Watermark(Image("wide.png", 40, 20, "Red"), 1, 0, 1)
            ' Clicking the 45 box writes a rotated copy named with _45 under Watermark and shows
            ' it in the preview.
            Raise(f.CheckBox_45, "OnClick", EventArgs.Empty)
            Dim rotated As String = Path.Combine(desk, "Watermark", "wide_45.png")
            Assert.Equal(Identify(rotated, "%wx%h"), f.PictureBox_Logo.Image.Width & "x" & f.PictureBox_Logo.Image.Height)
            Assert.Equal(f.PictureBox_Logo.Image.Width, f.PictureBox_Logo.Image.Height)
            ' A 40x20 logo turned 45 degrees needs a square of about (40+20)/√2 ≈ 42.4 pixels,
            ' hence the 42 to 45 range.
            Assert.InRange(f.PictureBox_Logo.Image.Width, 42, 45)

            Run(f, Image("photo.png", 200, 100))
            Dim result As String = Path.Combine(outDir, "photo.png")
            ' Red at 10,10 and white at 20,10 check the stamp against the rotated shape rather
            ' than the 40x20 original.
            Assert.Equal("srgb(255,0,0)", Pixel(result, 10, 10))
            Assert.Equal("srgb(255,255,255)", Pixel(result, 20, 10))
        End Using
    End Sub

    <Fact>
    Sub AnimatedGif_CombinesFramesAndViewerOpensAtItsSize()
        Using f As Form1 = Watermark(Image("logo.png", 20, 20, "Red"), 1, 0, 1)
            f.CheckBox_AnimGIF.Checked = True
            Run(f, Image("1.png", 200, 100), Image("2.png", 200, 100, "Green"), Image("3.png", 200, 100, "Blue"))
            Dim gifDir As String = Path.Combine(desk, "gif")
            ' The three frames are built into a single GIF in ImagesMixer\gif, and no .jpg files
            ' are left there.
            Assert.Empty(Directory.GetFiles(gifDir, "*.jpg"))
            Dim gif As String = Directory.GetFiles(gifDir, "*.gif").Single()
            ' %T prints each frame's delay in hundredths of a second, so each of the three frames
            ' shows for 1.5 s.
            Assert.Equal("150 150 150 ", Identify(gif, "%T "))
            ' The frames carry the watermark.
            Assert.Equal("1", Identify(gif & "[0]", "%[fx:p{10,10}.r>0.7 && p{10,10}.g<0.3]"))

            Assert.True(f.ImageGIFToolStripMenuItem.Enabled)
            f.ImageGIFToolStripMenuItem.PerformClick()
            Dim viewer As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
            Assert.Equal(New Size(200, 100), viewer.PictureBox_Gif.Size)
            ' Showing it again releases the image shown before.
            Dim shown As Image = viewer.PictureBox_Gif.Image
            f.ImageGIFToolStripMenuItem.PerformClick()
            ' GDI+ throws ArgumentException when a disposed Image is read, so this shows that the
            ' second show disposed the earlier image.
            Assert.Throws(Of ArgumentException)(Function() shown.Width)
            viewer.Close()
        End Using
    End Sub
End Class
