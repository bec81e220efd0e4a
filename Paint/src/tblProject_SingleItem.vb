' Holds one row of tblProject as an object: title, path, tag and preview bytes, keyed by ID. The
' ID constructor reads the whole table and copies the matching row's fields into the new object.
' Save and Delete pass the object or its ID back to the shared table helpers under the same table
' name.
Imports TelvaLin.Paint

Public Class tblProject_SingleItem
    Implements ITableRecord
#Region "Private Members"
    Private mID As Int32
    Private mclmTitle As String
    Private mclmPath As String
    Private mclmTag As String
    Private mclmPreview As Byte()
#End Region

#Region "Constractor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
        ' If no row has this ID, Find returns Nothing and the object stays empty, with ID 0.
        Load(ReadTable(Of tblProject_SingleItem)("tblProject").Find(Function(r) r.ID = _mID))
    End Sub
    Private Sub Load(_Item As tblProject_SingleItem)
        ' Fields are copied one by one because a constructor cannot replace Me with the row it
        ' found. The preview array is assigned, not cloned, so this object and the row read share
        ' one array.
        If _Item Is Nothing Then Exit Sub
        mID = _Item.ID
        mclmTitle = _Item.clmTitle
        mclmPath = _Item.clmPath
        mclmTag = _Item.clmTag
        mclmPreview = _Item.clmPreview
    End Sub

#End Region

#Region "Public Property"
    Public Property ID() As Int32 Implements ITableRecord.ID
        Get
            Return mID
        End Get
        Set(ByVal value As Int32)
            mID = value
        End Set
    End Property

    Public Property clmTitle() As String
        Get
            Return mclmTitle
        End Get
        Set(ByVal value As String)
            mclmTitle = value
        End Set
    End Property

    Public Property clmPath() As String
        Get
            Return mclmPath
        End Get
        Set(ByVal value As String)
            mclmPath = value
        End Set
    End Property

    Public Property clmTag() As String
        Get
            Return mclmTag
        End Get
        Set(ByVal value As String)
            mclmTag = value
        End Set
    End Property

    Public Property clmPreview() As Byte()
        Get
            Return mclmPreview
        End Get
        Set(ByVal value As Byte())
            mclmPreview = value
        End Set
    End Property
#End Region

#Region "Functions & Method"
    ''' <summary>
    ''' Replaces the stored record with this ID; a record with ID 0 gets the next free ID first.
    ''' </summary>
    Public Sub Save()
        SaveRecord("tblProject", Me)
    End Sub

    Public Sub Delete()
        ' Passes the ID held now. On an object made with the parameterless constructor, that is 0
        ' unless ID was set.
        DeleteRecord(Of tblProject_SingleItem)("tblProject", mID)
    End Sub
#End Region

End Class
