''' <summary>
''' The enlarged photo of the current article: Form1 puts its picture in PictureBox1, which fills
''' the window with the image zoomed.
''' </summary>
Public Class foto

End Class
