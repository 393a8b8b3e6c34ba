Imports System.Drawing.Imaging
Imports Microsoft.Win32

''' <summary>Wallpaper and destination folder, through the desktop stand-ins that stubs/desktop.sh sets up.</summary>
Public Class DesktopTests
    ''' <summary>
    ''' A fresh random folder under the temp path for each test instance, so one test's w0.png,
    ''' w1.png inputs never meet another's.
    ''' </summary>
    Private ReadOnly source As String = NewFolder()

    ''' <summary>Runs the wallpaper step, with or without renaming, on one teal image of each size.</summary>
    Private Function Wallpaper(ByVal style As Integer, ByVal rename As Boolean, ByVal ParamArray sizes() As Size) As RegistryKey
        ' Both values are set to x first, so reading 0 or 2 afterwards proves the wallpaper step
        ' wrote them and did not just find them left over.
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\\Desktop", True)
            key.SetValue("WallpaperStyle", "x")
            key.SetValue("TileWallpaper", "x")
        End Using
        Using f As Form1 = OpenForm1()
            f.CheckBox_Wallpaper.Checked = True
            f.ComboBox_Wallpaper.SelectedIndex = style
            f.CheckBox_Renommer.Checked = rename
            ' Inputs are named w0.png, w1.png and so on by their position in sizes, then dropped
            ' in that order before Mixer is clicked.
            Run(f, sizes.Select(Function(s, i) MakeImage(Path.Combine(source, "w" & i & ".png"), s.Width, s.Height, Color.Teal, ImageFormat.Png)).ToArray())
        End Using
        ' Reopened read-only after the form is disposed; the caller owns the returned key and must
        ' dispose it.
        Return Registry.CurrentUser.OpenSubKey("Control Panel\\Desktop")
    End Function

    ''' <summary>Size of the bitmap SetWallpaper wrote to Temp under name.</summary>
    Private Function SavedSize(ByVal name As String) As Size
        ' Image.FromFile holds the file open until disposal, so the Using block lets a later run
        ' overwrite the same bitmap.
        Using img As Image = Image.FromFile(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, name))
            Return img.Size
        End Using
    End Function

    <Fact>
    Sub WallpaperOptimised_FittedToScreen()
        Dim screen As Size = Windows.Forms.Screen.PrimaryScreen.Bounds.Size
        Using key As RegistryKey = Wallpaper(0, False, New Size(100, 200))
            Assert.Equal("0", key.GetValue("WallpaperStyle"))
            Assert.Equal("0", key.GetValue("TileWallpaper"))
        End Using
        ' A 100x200 image is scaled to the screen height keeping its 1:2 ratio, so a 1920x1080
        ' screen gives 540x1080.
        Assert.Equal(New Size(screen.Height \ 2, screen.Height), SavedSize("ImagesMixer.Wallpaper.bmp"))

        ' An image four screens wide is written at its own size, not shrunk to fit.
        Wallpaper(0, False, New Size(screen.Width * 4, screen.Height)).Dispose()
        Assert.Equal(New Size(screen.Width * 4, screen.Height), SavedSize("ImagesMixer.Wallpaper.bmp"))
    End Sub

    <Fact>
    Sub WallpaperStretched_StyleTwo()
        Using key As RegistryKey = Wallpaper(2, False, New Size(40, 30))
            Assert.Equal("2", key.GetValue("WallpaperStyle"))
            Assert.Equal("0", key.GetValue("TileWallpaper"))
        End Using
    End Sub

    <Fact>
    Sub WallpaperCentred_RenameOnlyTakesEachImage()
        ' With style 1 and renaming on, the Temp bitmap is named wallpaper.bmp and matches the
        ' second image, 20x10, rather than the first.
        Wallpaper(1, True, New Size(10, 10), New Size(20, 10)).Dispose()
        Dim outDir As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer", "out")
        Assert.Equal("20x10", Identify(Path.Combine(outDir, "img_002.png"), "%wx%h"))
        Assert.Equal(New Size(20, 10), SavedSize("wallpaper.bmp"))
    End Sub

    <Fact>
    Sub OpenDestination_HandsFolderToExplorer()
        ' An explorer.exe ahead of the stand-in on PATH notes the folder it was handed.
        Dim bin As String = NewFolder()
        Dim explorer As String = Path.Combine(bin, "explorer.exe")
        ' A shell script that writes its first argument into bin/opened, so the test can read back
        ' which folder was passed.
        File.WriteAllText(explorer, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & bin & "/opened""" & vbLf)
        Process.Start("chmod", "+x """ & explorer & """").WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & Path.PathSeparator & oldPath)
        Dim f As Form1 = OpenForm1()
        Try
            f.CheckBox_Renommer.Checked = True
            Run(f, MakeImage(Path.Combine(source, "o.png"), 4, 4, Color.Teal, ImageFormat.Png))
            Assert.True(f.Button_Out.Enabled)
            f.Button_Out.PerformClick()
            Dim opened As String = Path.Combine(bin, "opened")
            ' Polls for up to 50 x 100 ms, five seconds in all, because the launched process
            ' writes the file on its own schedule.
            For i As Integer = 1 To 50
                If File.Exists(opened) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "ImagesMixer") & Path.DirectorySeparatorChar, File.ReadAllText(opened).TrimEnd())
        Finally
            ' PATH is restored even when an assertion fails, so later tests do not find this
            ' script first.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            f.Dispose()
        End Try
    End Sub
End Class
