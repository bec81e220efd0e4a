Namespace TelvaLin.ColorPicker
''' <summary>
''' A colour swatch. A click, or UpdateColor, lets the user pick a colour in the colour dialog;
''' a pick sets SelectedColor and raises ColorChanged. RGBAllowed or HexAllowed open the dialog's
''' custom-colour part; NamedColorsOnly turns a pick into the nearest named colour.
''' </summary>
Public Class EyedropColorPicker
    Inherits Control

    Public Event ColorChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private m_SelectedColor As Color = Color.Black

    Public Property HexAllowed As Boolean = True
    Public Property RGBAllowed As Boolean = True
    Public Property NamedColorsOnly As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property SelectedColor() As Color
        Get
            Return m_SelectedColor
        End Get
        Set(ByVal value As Color)
            m_SelectedColor = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Shows the colour dialog, starting from SelectedColor.
    ''' </summary>
    Public Sub UpdateColor()
        Using dlg As New ColorDialog()
            dlg.Color = m_SelectedColor
            dlg.AllowFullOpen = RGBAllowed OrElse HexAllowed
            If dlg.ShowDialog(Me.FindForm()) = DialogResult.OK Then
                Me.SelectedColor = If(NamedColorsOnly, NearestNamedColor(dlg.Color), dlg.Color)
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End If
        End Using
    End Sub

    Private Shared Function NearestNamedColor(ByVal _c As Color) As Color
        Dim best As Color = _c
        Dim bestDistance As Integer = Integer.MaxValue
        For Each k As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim n As Color = Color.FromKnownColor(k)
            If n.IsSystemColor OrElse n.A < 255 Then Continue For
            Dim d As Integer = (CInt(n.R) - _c.R) ^ 2 + (CInt(n.G) - _c.G) ^ 2 + (CInt(n.B) - _c.B) ^ 2
            If d < bestDistance Then
                best = n
                bestDistance = d
            End If
        Next
        Return best
    End Function

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        UpdateColor()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using b As New SolidBrush(m_SelectedColor)
            e.Graphics.FillRectangle(b, ClientRectangle)
        End Using
        ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
    End Sub
End Class
End Namespace
