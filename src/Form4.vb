''' <summary>
''' Class whose hidden PictureBox1 loads images so Size_Image can read their dimensions.
''' </summary>
Public Class Form4

End Class
