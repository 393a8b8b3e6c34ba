''' <summary>
''' Shows the image named by Fich_Anim_Gif in PictureBox_Gif and sizes the form around it, or hides
''' the form when that file does not exist; any exception is ignored.
''' </summary>
Public Class Form2
    Sub Afficher_Miniature_image()
        Try
            If IO.File.Exists(Fich_Anim_Gif) Then
                Dim ancienne As Image = PictureBox_Gif.Image
                PictureBox_Gif.Image = Image.FromFile(Fich_Anim_Gif)
                ' The old image is disposed only after the new one is assigned, so the box never
                ' shows a disposed image.
                If ancienne IsNot Nothing Then ancienne.Dispose()
                Dim W, H As Integer
                Dim T_Image As String = Size_Image(Fich_Anim_Gif)
                Dim T_Imag() As String = Split(T_Image, "x")
                W = CInt(T_Imag(0))
                H = CInt(T_Imag(1))
                Me.Show()
                Me.Width = W + 15
                Me.Height = H + 35
                PictureBox_Gif.Width = W
                PictureBox_Gif.Height = H
            Else
                Me.Hide()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
