Namespace TelvaLin.Paint
''' <summary>
''' A flat track bar drawn by itself. A value outside Minimum..Maximum is clamped. A move by the
''' user always raises ValueChanged; a value set in code raises it only while FireEvents is True.
''' </summary>
Public Class gTrackBar
    Inherits Control

    ''' <summary>
    ''' Raised by SetValue only when the clamped value actually changes.
    ''' </summary>
    Public Event ValueChanged As EventHandler

    Private m_Minimum As Integer = 0
    Private m_Maximum As Integer = 100
    Private m_Value As Integer = 0
    ''' <summary>
    ''' True by default, so code-set changes notify listeners until it is turned off.
    ''' </summary>
    Private m_FireEvents As Boolean = True
    Private m_ColorChannel As Boolean

    Public Sub New()
        ' UserPaint with AllPaintingInWmPaint draws everything in OnPaint; ResizeRedraw repaints
        ' on resize, which the thumb needs because its position scales with the width.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property Minimum() As Integer
        Get
            Return m_Minimum
        End Get
        Set(ByVal value As Integer)
            m_Minimum = value
            ' Raising Maximum keeps Minimum <= Maximum; the value is then re-clamped, e.g. range
            ' 0..100 at 50 with Minimum set to 120 becomes 120..120 at 120.
            If m_Maximum < value Then m_Maximum = value
            SetValue(m_Value, False)
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return m_Maximum
        End Get
        Set(ByVal value As Integer)
            m_Maximum = value
            ' Lowering Minimum likewise keeps the range ordered before the value is re-clamped,
            ' e.g. 10..100 with Maximum set to 5 becomes 5..5.
            If m_Minimum > value Then m_Minimum = value
            SetValue(m_Value, False)
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            SetValue(value, False)
        End Set
    End Property

    ''' <summary>
    ''' When False, values set in code no longer raise ValueChanged.
    ''' </summary>
    Public Property FireEvents() As Boolean
        Get
            Return m_FireEvents
        End Get
        Set(ByVal value As Boolean)
            m_FireEvents = value
        End Set
    End Property

    ''' <summary>
    ''' Marks a bar that edits one channel of a colour.
    ''' </summary>
    Public Property ColorChannel() As Boolean
        Get
            Return m_ColorChannel
        End Get
        Set(ByVal value As Boolean)
            m_ColorChannel = value
        End Set
    End Property

    Private Sub SetValue(ByVal _value As Integer, ByVal _byUser As Boolean)
        ' Clamps into the range, so 150 in 0..100 becomes 100; an unchanged result returns before
        ' repainting or raising the event.
        Dim v As Integer = Math.Max(m_Minimum, Math.Min(m_Maximum, _value))
        If v = m_Value Then Return
        m_Value = v
        Invalidate()
        If _byUser OrElse m_FireEvents Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The thumb's size; the track runs between the centres of the thumb at either end.
    ''' </summary>
    Private ReadOnly Property ThumbSize() As Integer
        Get
            ' Height minus 4, kept within 4..12: height 20 gives 12, height 10 gives 6, height 6
            ' gives 4.
            Return Math.Max(4, Math.Min(12, ClientSize.Height - 4))
        End Get
    End Property

    Private Sub SetValueFromPoint(ByVal x As Integer)
        ' The track is the width less one thumb, at least 1 so the division below is never by
        ' zero.
        Dim track As Integer = Math.Max(1, ClientSize.Width - ThumbSize)
        ' x is measured from the thumb's centre at the left end: width 50 and height 20 give thumb
        ' 12 and track 38, so x 25 maps to (25-6)/38 = 0.5, which over 0..100 is 50.
        Dim pos As Double = (x - ThumbSize / 2) / track
        ' Points past either end clamp to 0 or 1, i.e. Minimum or Maximum; Math.Round sends an
        ' exact .5 to the even neighbour.
        SetValue(CInt(Math.Round(m_Minimum + Math.Max(0, Math.Min(1, pos)) * (m_Maximum - m_Minimum))), True)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Only the left button moves the value; with OnMouseMove this gives both click-to-jump and
        ' dragging.
        If e.Button = MouseButtons.Left Then SetValueFromPoint(e.X)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If e.Button = MouseButtons.Left Then SetValueFromPoint(e.X)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim d As Integer = ThumbSize
        Dim y As Integer = ClientSize.Height \ 2
        Dim track As Integer = Math.Max(1, ClientSize.Width - d)
        ' An empty range (Maximum = Minimum) is drawn at the left end; dividing would give NaN and
        ' CInt below would throw.
        Dim part As Double = If(m_Maximum = m_Minimum, 0, (m_Value - m_Minimum) / (m_Maximum - m_Minimum))
        ' Uses the same track length as SetValueFromPoint, so a click lands under the thumb: width
        ' 50, height 20 and value 50 of 0..100 put its centre at 6 + 0.5*38 = 25.
        Dim thumb As Integer = CInt(d / 2 + part * track)
        Using back As New Pen(SystemColors.ControlDark, 2), fore As New Pen(SystemColors.Highlight, 2)
            ' A grey line across the whole track, then the highlight line from its start to the
            ' thumb.
            e.Graphics.DrawLine(back, d \ 2, y, d \ 2 + track, y)
            e.Graphics.DrawLine(fore, d \ 2, y, thumb, y)
        End Using
        ' Set after the lines are drawn, so only the round thumb is anti-aliased.
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.FillEllipse(SystemBrushes.Highlight, thumb - d \ 2, y - d \ 2, d, d)
    End Sub
End Class
End Namespace
