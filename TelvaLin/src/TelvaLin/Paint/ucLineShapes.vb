' Provides a panel for editing a line's border settings (colour, opacity, size, line type and
' start and end caps) and pushes each edit into a shared BorderProperties object. Assigning
' BorderProperties or Obj copies the stored values into the controls through SetProperties. Each
' control's change handler then writes its value back into that same object and raises
' BorderDetailsChanged with the name of the property it changed. Every handler exits without
' writing or raising anything until a BorderProperties object has been assigned.
Namespace TelvaLin.Paint
Partial Public Class ucLineShapes
    ''' <summary>
    ''' The string argument is the name of the BorderProperties member just written, such as
    ''' "BorderSize", so listeners can tell which value changed.
    ''' </summary>
    Public Event BorderDetailsChanged(ByVal sender As ucLineShapes, ByVal propertyChangedName As String)
    Public Event CloseMe(ByVal sender As ucLineShapes)

    Private _collapse As Boolean = False
    ''' <summary>
    ''' This object is shared with the caller, not copied, so the handlers' writes change it
    ''' directly.
    ''' </summary>
    Private _borderProperties As BorderProperties
    Private _obj As Annotater
    Public Property BorderProperties As BorderProperties
        Get
            Return _borderProperties
        End Get
        Set(value As BorderProperties)
            ' The field is stored before SetProperties runs, so any control handlers it triggers
            ' find a non-Nothing target.
            _borderProperties = value
            SetProperties()
        End Set
    End Property

    Public Property Obj As Annotater
        Get
            Return _obj
        End Get
        Set(value As Annotater)
            _obj = value
            ' Reads the annotater's own BorderProperties, so edits from this panel go straight
            ' into that annotater's object.
            _borderProperties = _obj.BorderProperties
            SetProperties()

        End Set
    End Property

    Private _isCollapsable As Boolean = True
    Public Property IsCollapsable() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            _isCollapsable = value
        End Set
    End Property


    Private _expandedHeight As Integer
    Public ReadOnly Property IsExpanded() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Copies the stored values into the controls. It reads _borderProperties without a Nothing
    ''' check, so a value must be assigned first.
    ''' </summary>
    Public Sub SetProperties()
        With Me._borderProperties
            cpcColor.SelectedColor = .BorderColor
            ' Transparency is held as a fraction and the track bar as a whole number, so 0.35
            ' shows as 35.
            tbOpacity.Value = .BorderTransparency * 100
            tbSize.Value = .BorderSize
            cpLineType.SelectedItem = .LineType
            cbcStartCap.SelectedItem = .StartLineCap
            cbEndCap.SelectedItem = .EndLineCap
        End With
    End Sub

    Private Sub Changed_BorderColor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpcColor.ColorChanged
        If _borderProperties Is Nothing Then Exit Sub
        _borderProperties.BorderColor = Me.cpcColor.SelectedColor
        RaiseEvent BorderDetailsChanged(Me, "BorderColor")
    End Sub

    ''' <summary>
    ''' Text edits also land here, but the value is always read from the track bar, so 35 on the bar
    ''' is stored as 0.35.
    ''' </summary>
    Private Sub txtOpacity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOpacity.TextChanged, tbOpacity.ValueChanged
        If _borderProperties Is Nothing Then Exit Sub
        _borderProperties.BorderTransparency = Me.tbOpacity.Value / 100
        RaiseEvent BorderDetailsChanged(Me, "BorderTransparency")
    End Sub

    ''' <summary>
    ''' Losing focus on the text box re-sends the track bar's current value rather than the typed
    ''' text.
    ''' </summary>
    Private Sub txtSize_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSize.LostFocus, tbSize.ValueChanged
        If _borderProperties Is Nothing Then Exit Sub
        _borderProperties.BorderSize = Me.tbSize.Value
        RaiseEvent BorderDetailsChanged(Me, "BorderSize")
    End Sub

    ''' <summary>
    ''' Shared helper for the clear actions: it sets the fill colour and reports it under
    ''' "FillColor".
    ''' </summary>
    Private Sub FillColorChanged(ByVal c As System.Drawing.Color)
        If _borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.FillColor = c
        RaiseEvent BorderDetailsChanged(Me, "FillColor")
    End Sub

    Private Sub lineArrowStyle_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpLineType.SelectedIndexChanged

        If _borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.LineType = Me.cpLineType.SelectedItem
        RaiseEvent BorderDetailsChanged(Me, "LineType")
    End Sub

    Private Sub lineStartArrowStyle_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbcStartCap.SelectedIndexChanged

        If _borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.StartLineCap = Me.cbcStartCap.SelectedItem
        RaiseEvent BorderDetailsChanged(Me, "StartLineCap")
    End Sub


    Private Sub lineEndArrowStyle_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEndCap.SelectedIndexChanged

        If _borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.EndLineCap = Me.cbEndCap.SelectedItem
        RaiseEvent BorderDetailsChanged(Me, "EndLineCap")


    End Sub

    Public Sub ChangeState()
    End Sub

    Public Sub Expand()
    End Sub

    Public Sub Collapse()
    End Sub

    ''' <summary>
    ''' Clears both border and fill. Listeners receive "FillColor" first and then "BorderColor".
    ''' </summary>
    Private Sub ClearColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If _borderProperties Is Nothing Then Exit Sub
        _borderProperties.BorderColor = Color.Transparent
        ' Keeps the picker showing the cleared colour so later edits start from transparent.
        Me.cpcColor.SelectedColor = Color.Transparent
        Me.FillColorChanged(Color.Transparent)

        RaiseEvent BorderDetailsChanged(Me, "BorderColor")
    End Sub

    Private Sub Header_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Me._collapse = True
    End Sub

    Private Sub ClearBorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _borderProperties Is Nothing Then Exit Sub
        _borderProperties.BorderColor = Color.Transparent
        Me.FillColorChanged(Color.Transparent)
        RaiseEvent BorderDetailsChanged(Me, "BorderColor")
    End Sub
    ''' <summary>
    ''' Takes the arrow colour from the same picker used for the border colour.
    ''' </summary>
    Private Sub ChangeArrowColor(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me._borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.ArrowColor = Me.cpcColor.SelectedColor
        RaiseEvent BorderDetailsChanged(Me, "ArrowColor")
    End Sub

    Private Sub ArrowColor_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me._borderProperties Is Nothing Then Exit Sub
        Me._borderProperties.ArrowColor = Me.cpcColor.SelectedColor
        RaiseEvent BorderDetailsChanged(Me, "ArrowColor")
    End Sub
End Class
End Namespace
