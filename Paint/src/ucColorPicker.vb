''' <summary>
''' A color picker control that shows the chosen color on a swatch button and reports changes
''' through ColorChanged. Picks in the color control and the transparency box update the swatch.
''' Setting IsLoding suppresses the event while a caller sets values without wanting notifications.
''' Clicking the swatch raises the current color again.
''' </summary>
Public Class ucColorPicker


#Region "Members"

    ''' <summary>
    ''' mDo_Event is the inverse of IsLoding: True means changes raise ColorChanged.
    ''' </summary>
    Private mDo_Event As Boolean = True
    Private mAnnotater As TelvaLin.Paint.Annotater
#End Region


#Region "Initial"

#End Region


#Region "Properties"

    Public Property IsLoding() As Boolean
        Get
            Return Not mDo_Event
        End Get
        Set(ByVal value As Boolean)
            mDo_Event = Not value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property aObject() As TelvaLin.Paint.Annotater
        Get
            Return mAnnotater
        End Get
        Set(ByVal value As TelvaLin.Paint.Annotater)
            mAnnotater = value
        End Set
    End Property

    Public Property SelectedColor() As Drawing.Color
        Get
            Return btnColor.BackColor
        End Get
        Set(ByVal value As Drawing.Color)
            ' Setting SelectedColor changes only the swatch. It raises no event and moves neither
            ' the color control nor the transparency box.
            btnColor.BackColor = value
        End Set
    End Property

#End Region


#Region "Methods"

    Public Sub mColorChanged(_c As Drawing.Color)
        btnColor.BackColor = _c

    End Sub

#End Region


#Region "Events"

    Public Event ColorChanged(NewColor As Drawing.Color)

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        RaiseEvent ColorChanged(btnColor.BackColor)
    End Sub

    Private Sub ecpColor_ColorChanged(sender As Object, e As EventArgs) Handles ecpColor.ColorChanged
        If mDo_Event Then
            If chkTransparent.Checked = False Then
                ' While the box is checked, the swatch stays transparent even as the picked color
                ' changes. Unchecking then restores that newer color.
                btnColor.BackColor = ecpColor.SelectedColor
            Else
                btnColor.BackColor = Color.Transparent
            End If
            RaiseEvent ColorChanged(btnColor.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Checking sets the swatch to transparent and unchecking brings back the picked color; either
    ''' way ColorChanged tells of it, unless loading.
    ''' </summary>
    Private Sub chkTransparent_CheckedChanged(sender As Object, e As EventArgs) Handles chkTransparent.CheckedChanged
        mColorChanged(If(chkTransparent.Checked, Color.Transparent, ecpColor.SelectedColor))
        If mDo_Event Then RaiseEvent ColorChanged(btnColor.BackColor)
    End Sub

#End Region

End Class
