Namespace CyreRia
''' <summary>
''' The screenshot viewer: bar.TakeScreenShot puts the screen's picture in PictureBox1, which
''' shows it whole, scaled to the window.
''' </summary>
Public Class ssshot
End Class
End Namespace
