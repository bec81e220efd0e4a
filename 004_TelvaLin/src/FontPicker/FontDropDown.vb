Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports TelvaLin.Paint

Namespace FontPicker
''' <summary>
''' Drop-down that passes ucFonts ControlChange on as FontSelected, keeping the original sender and
''' arguments.
''' </summary>
Friend Class FontDropDown
    Inherits ToolStripDropDown

    Public Delegate Sub FontChangedEventHandler(sender As Object, e As FontPropertiesEventArgs)

    Public Event FontSelected As FontChangedEventHandler
    Private AllowClose As Boolean = False
    Private IsDragging As Boolean = False
    Private WithEvents control As ucFonts

    Public Sub ShowFontList()
    End Sub

    Public Function IsPreviewVisible() As Boolean
        Return True
    End Function

    Public Function IsFontSelectable() As Boolean
        Return True
    End Function

    Public Sub SetPreviewVisible(visible As Boolean)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Function Fonts() As ucFonts
        Return Nothing
    End Function

    Private Sub HandleControlEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub control_ControlChange(sender As Object, e As FontPropertiesEventArgs) Handles control.ControlChange
        RaiseEvent FontSelected(sender, e)
    End Sub

    Protected Overrides Sub OnOpening(e As CancelEventArgs)
        MyBase.OnOpening(e)
        Me.Focus()
    End Sub

    Protected Overrides Sub OnOpened(e As EventArgs)
        MyBase.OnOpened(e)

    End Sub

    Protected Overrides Sub OnClosing(e As ToolStripDropDownClosingEventArgs)
        ' AllowClose is never set to true here, so every close request is cancelled. Only then is
        ' the base called, so Closing handlers see the cancel.
        If Not AllowClose Then
            e.Cancel = True
            MyBase.OnClosing(e)
        End If
    End Sub

End Class
End Namespace
