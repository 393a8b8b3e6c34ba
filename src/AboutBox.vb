''' <summary>
''' About window opened from ? > A propos...; its title is lang(24) and its text lang(25), in the
''' language chosen when it opens.
''' </summary>
Public Class AboutBox
    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = lang(24)
        Label_Description.Text = lang(25)
    End Sub
End Class
