''' <summary>
''' Class whose PictureBox1 and PictureBox2 serve as work surfaces for Deformer_Image.
''' </summary>
Public Class Form3

End Class
