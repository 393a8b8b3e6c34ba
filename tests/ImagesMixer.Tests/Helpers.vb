Imports System.Reflection
Imports System.Drawing.Imaging

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens Form1 as the program does and acts on it as a user would.</summary>
Module Helpers
    Function OpenForm1() As Form1
        Global.ImagesMixer.My.MySettings.Default.Reset()
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        ' Under the test host, Form1_Load points exedir at the SDK; the launchers lie beside the tests.
        exedir = AppDomain.CurrentDomain.BaseDirectory
        If Not exedir.EndsWith(Path.DirectorySeparatorChar) Then exedir &= Path.DirectorySeparatorChar
        Return f
    End Function

    Sub Drop(ByVal target As Control, ByVal ParamArray files() As String)
        Dim args As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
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
