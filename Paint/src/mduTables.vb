Imports System.IO
Imports System.Xml.Serialization
Imports TelvaLin.Toolbox

''' <summary>
''' Keeps each table's records as one XML file under AppDir, the way Recent keeps its list.
''' </summary>
Friend Module mduTables

    ''' <summary>
    ''' Stores _Item in place of the stored record with its ID; an ID of 0 first becomes the next
    ''' free one.
    ''' </summary>
    Friend Sub SaveRecord(Of T As ITableRecord)(_Table As String, _Item As T)
        Dim mTable As List(Of T) = ReadTable(Of T)(_Table)
        If _Item.ID = 0 Then _Item.ID = mTable.Select(Function(r) r.ID).DefaultIfEmpty().Max() + 1
        mTable.RemoveAll(Function(r) r.ID = _Item.ID)
        mTable.Add(_Item)
        WriteTable(_Table, mTable)
    End Sub

    Friend Sub DeleteRecord(Of T As ITableRecord)(_Table As String, _ID As Integer)
        Dim mTable As List(Of T) = ReadTable(Of T)(_Table)
        mTable.RemoveAll(Function(r) r.ID = _ID)
        WriteTable(_Table, mTable)
    End Sub

    Friend Function ReadTable(Of T)(_Table As String) As List(Of T)
        If System.IO.File.Exists(AppDir & _Table & ".xml") = False Then Return New List(Of T)
        Using File As New FileStream(AppDir & _Table & ".xml", FileMode.Open)
            Return New XmlSerializer(GetType(List(Of T))).Deserialize(File)
        End Using
    End Function

    Friend Sub WriteTable(Of T)(_Table As String, _Items As List(Of T))
        System.IO.Directory.CreateDirectory(AppDir)
        Using File As New FileStream(AppDir & _Table & ".xml", FileMode.Create)
            Call New XmlSerializer(GetType(List(Of T))).Serialize(File, _Items)
        End Using
    End Sub

End Module

''' <summary>
''' A table record, known by its ID.
''' </summary>
Public Interface ITableRecord
    Property ID() As Int32
End Interface
