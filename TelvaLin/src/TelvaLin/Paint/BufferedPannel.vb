Namespace TelvaLin.Paint
''' <summary>
''' A double-buffered panel, so the property panels it holds redraw without flicker.
''' </summary>
Public Class BufferedPannel
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub
End Class
End Namespace
