Namespace TelvaLin.Paint
''' <summary>
''' Text settings of an object. Opacity and StrokeOpacity are percentages.
''' </summary>
Public Class FontProperties
    Public Property Bold As Boolean
    Public Property Italic As Boolean
    Public Property Strikethrough As Boolean
    Public Property Underline As Boolean
    Public Property FontColor As Color = Color.Black
    Public Property StrokeColor As Color = Color.Black
    Public Property FontName As String = "Arial"
    Public Property Margin As Padding
    Public Property Opacity As Single = 100
    Public Property Stroke As Single
    Public Property StrokeOpacity As Single = 100
End Class

''' <summary>
''' The same settings, for an image object.
''' </summary>
Public Class ImageProperties
    Inherits FontProperties
End Class
End Namespace
