' A user control that edits a BorderProperties object. SetProperties copies its size, opacity,
' colors and shape into the trackbars, text boxes, color pickers and combo box. The change
' handlers then write user edits back into that object and raise BorderDetailsChanged. While
' SetProperties fills the controls, _setProperty is True, so handlers fired by that filling exit
' early. Every handler does nothing while BorderProperties is Nothing.
Namespace TelvaLin.Paint
Partial Public Class ucPolygonShapes
    Public Event BorderDetailsChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CloseMe(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' True only for the duration of SetProperties, so programmatic control updates are not
    ''' mistaken for user edits.
    ''' </summary>
    Private _setProperty As Boolean = False
    Private _borderProperties As BorderProperties
    Private _obj As Annotater
    Private _isCollapsable As Boolean = True
    Public Property BorderProperties() As BorderProperties
        Get
            Return _borderProperties
        End Get
        Set(ByVal value As BorderProperties)
            _borderProperties = value
        End Set
    End Property
    Public Property Obj() As Annotater
        Get
            Return _obj
        End Get
        Set(ByVal value As Annotater)
            _obj = value
        End Set
    End Property
    Public Sub SetProperties()
        _setProperty = True
        If BorderProperties IsNot Nothing Then
            Using g As Graphics = Me.CreateGraphics()
                ' A TrackBar rejects a Value outside its Minimum and Maximum with an exception, so
                ' BorderSize and Opacity must lie within the trackbars' ranges.
                tbSize.Value = BorderProperties.BorderSize
                txtSize.Text = BorderProperties.BorderSize.ToString
                tbOpacity.Value = BorderProperties.Opacity
                txtOpacity.Text = tbOpacity.Value.ToString
                cpcBorder.SelectedColor = BorderProperties.BorderColor
                cpcFill.SelectedColor = BorderProperties.FillColor
                ' The combo box is matched by the shape's string form, so its items must be those
                ' strings for a selection to appear.
                ComboBox1.SelectedItem = BorderProperties.Shape.ToString
            End Using
        End If
        _setProperty = False
    End Sub
    Private Sub Header_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.Click

        RaiseEvent CloseMe(Me, New EventArgs)

    End Sub
    ''' <summary>
    ''' Resyncs both text boxes with the trackbars when they become visible.
    ''' </summary>
    Private Sub TrackBars_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbOpacity.VisibleChanged, tbSize.VisibleChanged

        txtOpacity.Text = tbOpacity.Value.ToString
        txtSize.Text = tbSize.Value.ToString

    End Sub
    Private Sub tbOpacity_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbOpacity.ValueChanged
        ' Setting this text fires txtValues_TextChanged, which is how a trackbar drag reaches
        ' BorderProperties: dragging tbOpacity to 40 sets the text to "40", and the handler then
        ' stores 40 as Opacity and raises the event.
        txtOpacity.Text = tbOpacity.Value.ToString
    End Sub
    Private Sub tbSize_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbSize.ValueChanged
        txtSize.Text = tbSize.Value.ToString
    End Sub
    Private Sub ColorChanged(ByVal sender As Object, ByVal e As ColorEventArgs) Handles cpcBorder.ColorChanged, cpcFill.ColorChanged

        If _setProperty Then
            Exit Sub
        End If
        If BorderProperties IsNot Nothing Then

            ' Both colors are copied, whichever picker fired, so the object always matches both
            ' pickers.
            BorderProperties.FillColor = cpcFill.SelectedColor
            BorderProperties.BorderColor = cpcBorder.SelectedColor


            RaiseEvent BorderDetailsChanged(Me, New EventArgs)
        End If

    End Sub
    Private Sub cbShape_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedValueChanged

        If _setProperty Then
            Exit Sub
        End If
        If BorderProperties IsNot Nothing Then

            BorderProperties.Shape = ComboBox1.SelectedItem

            RaiseEvent BorderDetailsChanged(Me, New EventArgs)
        End If

    End Sub
    Private Sub txtValues_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOpacity.TextChanged, txtSize.TextChanged
        If _setProperty Then
            Exit Sub
        End If
        If BorderProperties IsNot Nothing Then
            ' Values come from the trackbars, not the text, so typing into a box stores the
            ' current trackbar value rather than the typed number.
            BorderProperties.Opacity = tbOpacity.Value
            BorderProperties.BorderSize = tbSize.Value
            RaiseEvent BorderDetailsChanged(Me, New EventArgs)
        End If
    End Sub

    Public Sub ChangeState()
        If IsExpanded Then
            Collapse()
        Else
            Expand()
        End If
    End Sub
    Public Sub Expand()
    End Sub
    Public Sub Collapse()
    End Sub
    Public Property IsCollapsable() As Boolean
        Get
            Return _isCollapsable
        End Get
        Set(ByVal value As Boolean)
            _isCollapsable = value
        End Set
    End Property
    Public ReadOnly Property IsExpanded() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Sets the fill color and a fixed opacity of 5 without moving tbOpacity, so the trackbar can
    ''' disagree with the stored opacity.
    ''' </summary>
    Private Sub FillColorChanged(ByVal selectedColor As Color)
        BorderProperties.FillColor = selectedColor
        BorderProperties.Opacity = 5
        RaiseEvent BorderDetailsChanged(Me, New EventArgs)
    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        cpcBorder.SelectedColor = Color.Transparent
        cpcFill.SelectedColor = Color.Transparent
        ' Called directly so that BorderProperties receives Transparent for both colors and
        ' BorderDetailsChanged is raised.
        ColorChanged(Me, New ColorEventArgs(Color.Transparent))

    End Sub
End Class
End Namespace
