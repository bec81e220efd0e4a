Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace TelvaLin.Paint
''' <summary>
''' Represents a callout or speechballoon
''' </summary>
Public Class SpeechBalloon

    Public Event RedrawRequired As EventHandler

    ''' <summary>
    ''' Gets or sets border color of balloon
    ''' </summary>
    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets border width of balloon
    ''' </summary>
    Public Property BorderWidth() As Single
        Get
            Return _borderWidth
        End Get
        Set(ByVal value As Single)
            _borderWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets border visibility of balloon
    ''' </summary>
    Public Property BorderVisible() As Boolean
        Get
            Return _borderVisible
        End Get
        Set(ByVal value As Boolean)
            _borderVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets position of balloon
    ''' </summary>
    Public Property Bounds() As Rectangle
        Get
            Return _bounds
        End Get
        Set(ByVal value As Rectangle)
            _bounds = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets balloon size
    ''' </summary>
    Public Property BubbleSize() As Integer
        Get
            Return _bubbleSize
        End Get
        Set(ByVal value As Integer)
            _bubbleSize = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets balloon smoothness
    ''' </summary>
    Public Property BubbleSmoothness() As Single
        Get
            Return _bubbleSmoothness
        End Get
        Set(ByVal value As Single)
            _bubbleSmoothness = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets balloon width
    ''' </summary>
    Public Property BubbleWidth() As Integer
        Get
            Return _bubbleWidth
        End Get
        Set(ByVal value As Integer)
            _bubbleWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets balloon fill color
    ''' </summary>
    Public Property FillColor() As Color
        Get
            Return _fillColor
        End Get
        Set(ByVal value As Color)
            _fillColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets balloon font
    ''' </summary>
    Public Property Font() As Font
        Get
            Return _font
        End Get
        Set(ByVal value As Font)
            _font = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets height of balloon
    ''' </summary>
    Public Property Height() As Integer
        Get
            ' Height, Left, Top and Width read and write the _bounds field directly, so each one
            ' moves or resizes Bounds.
            Return _bounds.Height
        End Get
        Set(ByVal value As Integer)
            _bounds.Height = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets left of balloon
    ''' </summary>
    Public Property Left() As Integer
        Get
            Return _bounds.X
        End Get
        Set(ByVal value As Integer)
            ' This works because _bounds is a field. Writing Bounds.X through the property would
            ' change only a copy of the Rectangle structure.
            _bounds.X = value
        End Set
    End Property

    ''' <summary>
    ''' Gets path which defines the balloon itself
    ''' </summary>
    Public ReadOnly Property Path() As GraphicsPath
        Get
            ' Each read rebuilds the path from the current Bounds, Shape and corner radius, so no
            ' separate update call is needed. The object returned is replaced on the next read.
            _calculatePath()
            Return _path
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets corner radius for rounded rectangle shaped balloons
    ''' </summary>
    Public Property RectangleCornerRadius() As Integer
        Get
            Return _rectangleCornerRadius
        End Get
        Set(ByVal value As Integer)
            _rectangleCornerRadius = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets shape of balloon
    ''' </summary>
    Public Property Shape() As BalloonShape
        Get
            Return _shape
        End Get
        Set(ByVal value As BalloonShape)
            _shape = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets base width of tail
    ''' </summary>
    Public Property TailBaseWidth() As Integer
        Get
            Return _tailBaseWidth
        End Get
        Set(ByVal value As Integer)
            _tailBaseWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets length of tail from the balloon to the pointer coordinates
    ''' </summary>
    Public Property TailLength() As Integer
        Get
            Return _tailLength
        End Get
        Set(ByVal value As Integer)
            _tailLength = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets rotation of tail around the pointer coordinates
    ''' </summary>
    Public Property TailRotation() As Single
        Get
            Return _tailRotation
        End Get
        Set(ByVal value As Single)
            _tailRotation = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets visibility of tail
    ''' </summary>
    Public Property TailVisible() As Boolean
        Get
            Return _tailVisible
        End Get
        Set(ByVal value As Boolean)
            _tailVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets callout text
    ''' </summary>
    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets text color of baloon
    ''' </summary>
    Public Property TextColor() As Color
        Get
            Return _textColor
        End Get
        Set(ByVal value As Color)
            _textColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets top of balloon
    ''' </summary>
    Public Property Top() As Integer
        Get
            Return _bounds.Y
        End Get
        Set(ByVal value As Integer)
            _bounds.Y = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets width of balloon
    ''' </summary>
    Public Property Width() As Integer
        Get
            Return _bounds.Width
        End Get
        Set(ByVal value As Integer)
            _bounds.Width = value
        End Set
    End Property

    Dim _borderColor As Color
    Dim _borderWidth As Single
    Dim _borderVisible As Boolean
    Dim _bounds As Rectangle
    Dim _bubbleSize As Integer
    Dim _bubbleSmoothness As Single
    Dim _bubbleWidth As Integer
    Dim _fillColor As Color
    Dim _font As Font
    Dim _path As GraphicsPath
    Dim _rectangleCornerRadius As Integer
    Dim _shape As BalloonShape
    Dim _tailBaseWidth As Integer
    Dim _tailLength As Integer
    Dim _tailRotation As Single
    Dim _tailVisible As Boolean
    Dim _text As String
    Dim _textColor As Color

    ''' <summary>
    ''' Creates a new balloon instance
    ''' </summary>
    Public Sub New()
        _borderColor = Color.Black
        _borderVisible = True
        _bubbleSize = 25
        _bubbleSmoothness = 0.5F
        _bubbleWidth = 3
        _fillColor = Color.White
        _font = New Font("Tahoma", 9)
        ' With the default RoundedRectangle shape, a radius of 0 gives a plain rectangle until a
        ' radius is set.
        _rectangleCornerRadius = 0
        _shape = BalloonShape.RoundedRectangle
        _tailBaseWidth = 5
        _tailLength = 30
        _tailVisible = True
        _textColor = Color.Black
    End Sub

    ''' <summary>
    ''' Calculates and sets the path of the balloon
    ''' </summary>
    Private Sub _calculatePath()
        Dim newPath As New GraphicsPath()

        If _shape = BalloonShape.RoundedRectangle Then
            ' The diameter is capped at the smaller side so that opposite arcs never overlap. For
            ' example, radius 10 on a 100 x 15 box gives Min(20, 15) = 15.
            Dim diameter As Integer = Math.Min(_rectangleCornerRadius * 2, Math.Min(_bounds.Width, _bounds.Height))
            ' A radius of zero or less gives no arc, so the square-cornered rectangle is used
            ' instead.
            If diameter > 0 Then
                ' The corners go clockwise from top-left (180, 270, 0 and 90 degrees). Each arc is
                ' joined to the one before it by a straight edge.
                newPath.AddArc(_bounds.Left, _bounds.Top, diameter, diameter, 180, 90)
                newPath.AddArc(_bounds.Right - diameter, _bounds.Top, diameter, diameter, 270, 90)
                newPath.AddArc(_bounds.Right - diameter, _bounds.Bottom - diameter, diameter, diameter, 0, 90)
                newPath.AddArc(_bounds.Left, _bounds.Bottom - diameter, diameter, diameter, 90, 90)
                ' CloseFigure adds the last left edge, from the bottom-left arc back to the start
                ' of the first arc.
                newPath.CloseFigure()
            Else
                newPath.AddRectangle(_bounds)
            End If
        Else
            ' Every shape other than RoundedRectangle is drawn as the ellipse inscribed in Bounds.
            newPath.AddEllipse(_bounds)
        End If

        ' The field is assigned only after the new path is complete.
        _path = newPath
    End Sub

    ''' <summary>
    ''' Draws the balloon onto the specified graphics
    ''' </summary>
    ''' <param name="g">The graphics onto which the balloon should be drawn</param>
    Public Sub Draw(ByVal g As Graphics)
        ' Without a Graphics there is nothing to draw on, so the call does nothing.
        If g Is Nothing Then Return

        ' These quality settings stay on the caller's Graphics after Draw returns.
        g.TextRenderingHint = TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias

        ' Fill, border and text are drawn in that order, so the border covers the fill edge and
        ' the text sits on top of both.
        Using brush As New SolidBrush(fillColor)
            g.FillPath(brush, Path)
        End Using

        ' The pen is centred on the path, so half its width falls outside Bounds. The width is
        ' never set in New, so it starts at 0. A hidden border is not drawn at all.
        If _borderVisible Then
            Using pen As New Pen(borderColor, borderWidth)
                g.DrawPath(pen, Path)
            End Using
        End If

        Using brush As New SolidBrush(textColor)
            ' The text is laid out inside Bounds and wraps at its width. It is not inset from the
            ' border.
            g.DrawString(text, font, brush, bounds)
        End Using
    End Sub
End Class
End Namespace
