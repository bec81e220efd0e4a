Imports System.Drawing.Drawing2D

Namespace TelvaLin.Paint
''' <summary>
''' Border, fill and line settings of a shape. The defaults match the panels' starting values.
''' </summary>
Public Class BorderProperties
    Public Property BorderColor As Color = Color.Black
    Public Property FillColor As Color = Color.Transparent
    Public Property ArrowColor As Color = Color.Black
    ''' <summary>
    ''' A fraction from 0 (clear) to 1 (opaque).
    ''' </summary>
    Public Property BorderTransparency As Double = 1
    Public Property BorderSize As Integer = 1
    Public Property LineType As DashStyle = DashStyle.Solid
    Public Property StartLineCap As LineCap = LineCap.Flat
    Public Property EndLineCap As LineCap = LineCap.Flat
    ''' <summary>
    ''' From 1 to 5; 5 is opaque.
    ''' </summary>
    Public Property Opacity As Integer = 5
    ''' <summary>
    ''' One of "Rectangle", "Ellipse", "Triangle", "Line", "Arrow Start", "Arrow End", "Arrow Both".
    ''' </summary>
    Public Property Shape As String = "Rectangle"
End Class
End Namespace
