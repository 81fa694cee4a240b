Namespace CyreRia
''' <summary>
''' A Panel that paints through a back buffer, so the icons it holds do not flicker while the
''' bar and the category panel slide or scroll.
''' </summary>
Public Class DoubleBufferPanel
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub
End Class
End Namespace
