Namespace TelvaLin.Paint
''' <summary>
''' A track bar for a tool strip: the bar (BarWidth wide) and, beside it, a box (ValueBoxWidth
''' wide) that shows the value through ValueStrFormat, either a composite format such as
''' "{0:#.0}%" or a numeric one such as "0'%'".
''' </summary>
Public Class ToolStripTrackBar
    Inherits ToolStripControlHost

    ''' <summary>
    ''' e1 is the only precision; at it ValueAdjusted returns the bar's integer value unchanged.
    ''' </summary>
    Public Enum eValuePrecision
        e1
    End Enum

    Public Enum eValueToDisplay
        Value
    End Enum

    Private ReadOnly m_Bar As gTrackBar
    Private ReadOnly m_Box As Label
    Private m_ValueStrFormat As String = "0"

    Public Property Animate As Boolean
    Public Property AnimateSpeed As Integer
    Public Property AValuePrecision As eValuePrecision = eValuePrecision.e1
    Public Property Increment As Integer = 1
    Public Property ResetValue As Integer
    Public Property ValueToDisplay As eValueToDisplay = eValueToDisplay.Value

    Public Sub New()
        ' The host wraps a plain Panel that holds both the bar and the value label.
        MyBase.New(New Panel())
        m_Bar = New gTrackBar With {.Dock = DockStyle.Left, .Width = 50}
        m_Box = New Label With {.Dock = DockStyle.Left, .Width = 38, .TextAlign = ContentAlignment.MiddleRight}
        Control.Controls.Add(m_Box)
        ' Docking lays out from the last-added control, so the bar, added second, takes the left
        ' edge and the label docks to its right; swapping the two Adds swaps their sides.
        Control.Controls.Add(m_Bar)
        ' Drags on the bar always reach ShowValue here, since the bar raises ValueChanged for user
        ' moves whatever its FireEvents is.
        AddHandler m_Bar.ValueChanged, Sub(c, e) ShowValue()
        ShowValue()
    End Sub

    Public Property Minimum() As Integer
        Get
            Return m_Bar.Minimum
        End Get
        Set(ByVal value As Integer)
            m_Bar.Minimum = value
            ' Called directly as well because a code-set change raises the bar's ValueChanged only
            ' while its FireEvents is True; a Minimum above the value pulls the value up, e.g.
            ' value 10 becomes 20 at Minimum 20.
            ShowValue()
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return m_Bar.Maximum
        End Get
        Set(ByVal value As Integer)
            m_Bar.Maximum = value
            ShowValue()
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return m_Bar.Value
        End Get
        Set(ByVal value As Integer)
            m_Bar.Value = value
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' The value at the chosen precision; at e1 it equals Value.
    ''' </summary>
    Public Property ValueAdjusted() As Single
        Get
            Return m_Bar.Value
        End Get
        Set(ByVal value As Single)
            ' CInt rounds half to even, so 2.5 sets 2 and 3.5 sets 4; the bar then clamps the
            ' result into Minimum..Maximum.
            Me.Value = CInt(value)
        End Set
    End Property

    Public Property BarWidth() As Integer
        Get
            Return m_Bar.Width
        End Get
        Set(ByVal value As Integer)
            m_Bar.Width = value
        End Set
    End Property

    Public Property ValueBoxWidth() As Integer
        Get
            Return m_Box.Width
        End Get
        Set(ByVal value As Integer)
            m_Box.Width = value
        End Set
    End Property

    Public Property ValueStrFormat() As String
        Get
            Return m_ValueStrFormat
        End Get
        Set(ByVal value As String)
            m_ValueStrFormat = value
            ShowValue()
        End Set
    End Property

    Private Sub ShowValue()
        ' Returns without effect while the label does not exist yet.
        If m_Box Is Nothing Then Return
        ' A format holding "{0" is treated as composite: with 42, "{0:#.0}%" gives "42.0%". Any
        ' other string is a numeric pattern for Single.ToString: "0'%'" gives "42%", and the
        ' default "0" gives "42".
        If m_ValueStrFormat IsNot Nothing AndAlso m_ValueStrFormat.Contains("{0") Then
            m_Box.Text = String.Format(m_ValueStrFormat, ValueAdjusted)
        Else
            m_Box.Text = ValueAdjusted.ToString(m_ValueStrFormat)
        End If
    End Sub
End Class
End Namespace
