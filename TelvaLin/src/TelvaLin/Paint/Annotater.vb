Namespace TelvaLin.Paint
''' <summary>
''' An object drawn on the canvas, as the property panels and colour pickers edit it.
''' </summary>
Public Class Annotater
    Private m_Color As Color = Color.Black
    Private m_Radius As Integer
    Private m_StrokeWidth As Integer
    Private m_Opacity As Double = 1
    Private m_BorderProperties As New BorderProperties

    Public Property aColor() As Color
        Get
            Return m_Color
        End Get
        Set(ByVal value As Color)
            m_Color = value
        End Set
    End Property

    Public Property Radius() As Integer
        Get
            Return m_Radius
        End Get
        Set(ByVal value As Integer)
            m_Radius = value
        End Set
    End Property

    Public Property StrokeWidth() As Integer
        Get
            Return m_StrokeWidth
        End Get
        Set(ByVal value As Integer)
            m_StrokeWidth = value
        End Set
    End Property

    ''' <summary>
    ''' A fraction from 0 (clear) to 1 (opaque).
    ''' </summary>
    Public Property Opacity() As Double
        Get
            Return m_Opacity
        End Get
        Set(ByVal value As Double)
            m_Opacity = value
        End Set
    End Property

    Public Property BorderProperties() As BorderProperties
        Get
            Return m_BorderProperties
        End Get
        Set(ByVal value As BorderProperties)
            m_BorderProperties = value
        End Set
    End Property
End Class
End Namespace
