Imports System
Imports System.Drawing
Imports System.Windows.Forms

Imports TelvaLin.ColorPicker

Namespace TelvaLin.Paint
Public Partial Class ucColorPicker
    ''' <summary>
    ''' Triggered when color changed
    ''' </summary>
    ''' <param name="sender">Who send event</param>
    ''' <param name="e">Color event data</param>
    Public Event ColorChanged(ByVal sender As Object, ByVal e As ColorEventArgs)

    ''' <summary>
    ''' Gets or sets ucColorPicker control loding
    ''' </summary>
    Public Property IsLoding() As Boolean
        Get
            ' IsLoding only reads and writes _changed, which New sets to False.
            Return _changed
        End Get
        Set(ByVal value As Boolean)
            _changed = value
        End Set
    End Property

    Private _changed As Boolean
    Private _aObject As Annotater

    ''' <summary>
    ''' Creates a new color picker
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        _changed = False
    End Sub

    ''' <summary>
    ''' Get or sets name of this control
    ''' </summary>
    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Collored object
    ''' </summary>
    Public Property aObject() As Annotater
        Get
            Return _aObject
        End Get
        Set(ByVal value As Annotater)
            _aObject = value
        End Set
    End Property

    Public Property SelectedColor() As System.Drawing.Color
        Get
            ' The selected color is held only as the button's back color. Checking Transparent
            ' therefore replaces it.
            Return btnColor.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            btnColor.BackColor = value
        End Set
    End Property

    Private Sub btnColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnColor.Click
        ' The eyedrop picker is lined up with the button before it is opened.
        ecpColor.Left = btnColor.Location.X
        ecpColor.Top = btnColor.Top
        ecpColor.Width = btnColor.Width
        ecpColor.UpdateColor()
    End Sub

    Private Sub ecpColor_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ecpColor.ColorChanged
        'Raisevent
        btnColor.BackColor = ecpColor.SelectedColor
        RaiseEvent ColorChanged(Me, New ColorEventArgs(ecpColor.SelectedColor))
    End Sub
    Private Sub chkTransparent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTransparent.CheckedChanged
        ' Toggling the check box raises no ColorChanged event.
        If chkTransparent.Checked = True Then
            btnColor.BackColor = Color.Transparent
        Else
            colored(_aObject)
        End If
    End Sub

    Public Sub mColorChanged(ByVal _c As Color)
        ' aObject must be set first; if it is Nothing, this line throws a NullReferenceException.
        _aObject.aColor = _c
        colored(_aObject)
    End Sub

    ''' <summary>
    ''' Shows the colour of the object on the swatch; does nothing when no object is set.
    ''' </summary>
    Private Sub colored(ByVal _obj As Annotater)
        If _obj IsNot Nothing Then btnColor.BackColor = _obj.aColor
    End Sub

    Private Sub tmcolor_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
End Class
End Namespace
