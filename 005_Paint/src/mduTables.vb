Imports System.IO
Imports System.Xml.Serialization
Imports TelvaLin.Toolbox

''' <summary>
''' Keeps each table's records as one XML file under AppDir, the way Recent keeps its list.
''' </summary>
Friend Module mduTables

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
