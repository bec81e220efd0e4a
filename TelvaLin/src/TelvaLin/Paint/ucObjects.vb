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
    ''' Starts at the data folder; cbPath offers it and the folders below it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        _sPath = TelvaLin.Toolbox.AppDir
        cbPath.Items.Add(_sPath)
        If Directory.Exists(_sPath) Then cbPath.Items.AddRange(Directory.GetDirectories(_sPath, "*", SearchOption.AllDirectories))
        cbPath.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the .svg files of a folder: the file name as text, the full path as tag. A missing
    ''' folder gives an empty list.
    ''' </summary>
    Public Sub LoadFiles(ByVal _path As String)
        lvItems.Items.Clear()
        If String.IsNullOrEmpty(_path) OrElse Not Directory.Exists(_path) Then Exit Sub
        _sPath = _path
        For Each f As String In Directory.GetFiles(_path, "*.svg")
            lvItems.Items.Add(New ListViewItem(Path.GetFileName(f)) With {.Tag = f})
        Next
    End Sub

    ''' <summary>
    ''' MultiSelect is off, so at most one item is selected and only item 0 is read.
    ''' </summary>
    Private Sub lvItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvItems.Click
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
    Private Sub cbPath_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPath.SelectionChangeCommitted
        If cbPath.SelectedItem IsNot Nothing Then
            LoadFiles(cbPath.SelectedItem.ToString)
        End If
    End Sub

    Private Sub ucObjects_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load files
        LoadFiles(_sPath)
    End Sub
End Class
End Namespace
