Namespace My
    ' Makes Form1 the main form that My.Application starts.
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ImagesMixer.Form1
        End Sub
    End Class
End Namespace
