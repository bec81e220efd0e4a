Namespace TelvaLin.Paint
''' <summary>
''' Background of an object. Opacity is a percentage.
''' </summary>
Public Class BackgroundProperties
    Public Property BackColor As Color = SystemColors.Control
    Public Property Opacity As Single = 100
End Class

''' <summary>
''' Mask settings of an object; the files set none.
''' </summary>
Public Class MaskProperties
End Class

''' <summary>
''' Template settings of a project; the files set none.
''' </summary>
Public Class ThemeProperties
End Class
End Namespace
