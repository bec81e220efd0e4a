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
        ' A close that the user asks for (Escape, a click outside) or that the code calls goes
        ' through; any other, such as focus moving into the hosted control, is cancelled. The base
        ' runs either way, so Closing handlers see the outcome.
        AllowClose = e.CloseReason = ToolStripDropDownCloseReason.Keyboard OrElse
                     e.CloseReason = ToolStripDropDownCloseReason.AppClicked OrElse
                     e.CloseReason = ToolStripDropDownCloseReason.CloseCalled
        If Not AllowClose Then
            e.Cancel = True
        End If
        MyBase.OnClosing(e)
    End Sub

End Class
End Namespace
