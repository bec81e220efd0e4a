Imports System
Imports System.Windows.Forms
Imports System.IO

Namespace TelvaLin.Paint
Partial Public Class ucObjects
    ''' <summary>
    ''' Current selected path
    ''' </summary>
    Private _sPath As String


    ''' <summary>
    ''' Triggered when a file selected
    ''' </summary>
    Public Event SvgFileSelected(ByVal sender As Object, ByVal e As FileEventArgs)

    ''' <summary>
    ''' MultiSelect is off, so at most one item is selected and only item 0 is read.
    ''' </summary>
    Private Sub lvItems_Click(ByVal c As Object, ByVal e As System.EventArgs) Handles lvItems.Click
        ' A click can land on empty space in the list with nothing selected, so no event is raised
        ' then.
        If lvItems.SelectedItems.Count > 0 Then
            RaiseEvent SvgFileSelected(Me, New FileEventArgs(lvItems.SelectedItems(0).Tag.ToString))
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user pick, so setting the selection in code does
    ''' not reload the list.
    ''' </summary>
    Private Sub cbPath_SelectionChangeCommitted(ByVal c As Object, ByVal e As System.EventArgs) Handles cbPath.SelectionChangeCommitted
        If cbPath.SelectedItem IsNot Nothing Then
            LoadFiles(cbPath.SelectedItem.ToString)
        End If
    End Sub

    Private Sub ucObjects_Load(ByVal c As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load files
        LoadFiles(_sPath)
    End Sub
End Class
End Namespace
