Imports System.Reflection
Imports System.Drawing.Imaging

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens Form1 as the program does and acts on it as a user would.</summary>
Module Helpers
    ''' <summary>Starts from the default settings; saved sets a test's own saved choices first.</summary>
    Function OpenForm1(Optional ByVal saved As Action(Of Global.ImagesMixer.My.MySettings) = Nothing) As Form1
        Global.ImagesMixer.My.MySettings.Default.Reset()
        If saved IsNot Nothing Then saved(Global.ImagesMixer.My.MySettings.Default)
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        ' Under the test host, Form1_Load points exedir at the SDK; the launchers lie beside the tests.
        exedir = AppDomain.CurrentDomain.BaseDirectory
        If Not exedir.EndsWith(Path.DirectorySeparatorChar) Then exedir &= Path.DirectorySeparatorChar
        Return f
    End Function

    ''' <summary>Raises an event of a control as a user's action would, e.g. Raise(box, "OnClick", EventArgs.Empty).</summary>
    Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    Sub Drop(ByVal target As Control, ByVal ParamArray files() As String)
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Drops the files on the select button, then clicks the Mixer button.</summary>
    Sub Run(ByVal f As Form1, ByVal ParamArray files() As String)
        Drop(f.Button_Select, files)
        f.Button_Mixer.PerformClick()
    End Sub

    Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "ImagesMixerTests", Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Function MakeImage(ByVal file As String, ByVal w As Integer, ByVal h As Integer, ByVal colour As Color, ByVal format As ImageFormat) As String
        Using bmp As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(colour)
            End Using
            bmp.Save(file, format)
        End Using
        Return file
    End Function
End Module

Module ImageInfo
    ''' <summary>What ImageMagick's identify prints for format (a -format string such as "%m %w %h").</summary>
    Function Identify(ByVal file As String, ByVal format As String) As String
        Dim info As New ProcessStartInfo("identify", "-format """ & format & """ """ & file & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function
End Module
