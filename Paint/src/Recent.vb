' Keeps recently used paths, newest first, in an XML file in the application directory. The
' constructor loads the list when that file exists, AddRecentItem moves a path to the front and
' trims the list, and SaveRecent rewrites the file. Changes stay in memory until SaveRecent runs.
Imports System.IO
Imports System.Xml.Serialization
Imports TelvaLin.Toolbox


Public Class Recent
#Region " Create Application Directory "
    Dim m_RecentPath As String

    Public ReadOnly Property RecentPath() As String
        Get
            Return m_RecentPath
        End Get
    End Property

#End Region
#Region " Initial"

    Public Sub New()
        m_RecentPath = "RecentProjects.xml"
        System.IO.Directory.CreateDirectory(AppDir)

        ' InStr returns 0 only when the name has no dot, so .xml is added only to a name without
        ' any extension.
        If InStr(m_RecentPath, ".") = 0 Then m_RecentPath &= ".xml"

        ' The path is built by plain concatenation, so AppDir must end with a separator. If the
        ' file is missing, RecentItems starts as an empty list.
        If System.IO.File.Exists(AppDir & m_RecentPath) = True Then

            Dim Reader As XmlSerializer
            Dim File As System.IO.FileStream
            Reader = New XmlSerializer(GetType(List(Of RecentItem)))
            File = New FileStream((AppDir & m_RecentPath),
             FileMode.Open)
            Try
                ' Deserialize returns Object, which is converted on assignment. XML that does not
                ' fit the list throws out of the constructor, but Finally still closes the stream.
                RecentItems = Reader.Deserialize(File)
            Finally
                File.Close()
            End Try
        End If

    End Sub

#End Region

#Region " Functions & Method"

    Private RecentList As New List(Of RecentItem)

    Public Property RecentItems() As List(Of RecentItem)
        Get
            Return RecentList
        End Get
        Set(ByVal value As List(Of RecentItem))
            RecentList = value
        End Set
    End Property

    Public Sub AddRecentItem(ByVal _Path As String)
        Dim mNewItem As New RecentItem
        mNewItem.Path = _Path
        mNewItem.Date = Date.Today

        If RecentItems IsNot Nothing Then

            For Each Item As RecentItem In RecentItems

                ' Exit For must follow Remove at once, because the For Each would throw on its
                ' next step over the changed list. Only the first matching path is removed.
                If Item.Path = _Path Then RecentItems.Remove(Item) : Exit For
            Next

        End If


        If RecentItems IsNot Nothing Then RecentItems.Insert(0, mNewItem)
        If RecentItems IsNot Nothing Then
            ' Each call adds one item. A full list of 10 grows to 11 and drops back to 10. A path
            ' already present was removed first, so in that case the count does not grow.
            If RecentItems.Count > 10 Then RecentItems.RemoveAt(10)
        End If

    End Sub

    Public Sub SaveRecent()

        System.IO.Directory.CreateDirectory(AppDir)

        If InStr(m_RecentPath, ".") = 0 Then m_RecentPath &= ".xml"

        If System.IO.File.Exists(AppDir & m_RecentPath) = True Then System.IO.File.Delete(AppDir & m_RecentPath)
        Dim Writer As XmlSerializer
        Dim File As System.IO.Stream
        Writer = New XmlSerializer(GetType(List(Of RecentItem)))
        File = New FileStream((AppDir & m_RecentPath),
         FileMode.Create)
        Try
            Writer.Serialize(File, RecentItems)
        Finally
            File.Close()
        End Try

    End Sub

#End Region

End Class
