' Holds one row of tblSizes as an object: media, title, whole-number width and height, and preview
' bytes, keyed by ID. Construction by ID loads the matching row from a full read of the table.
' Save and Delete pass this object or its ID back to the shared table helpers under the tblSizes
' name.
Imports TelvaLin.Paint

Public Class tblSizes_SingleItem
    Implements ITableRecord
#Region "Private Members"
    Private mID As Int32
    Private mclmMedia As String
    Private mclmTitle As String
    Private mclmSizeW As Int32
    Private mclmSizeH As Int32
    Private mclmPreview As Byte()
#End Region

#Region "Constractor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
        ' The lambda compares each row's ID with the argument. When none matches, Find gives
        ' Nothing and Load leaves the object blank.
        Load(ReadTable(Of tblSizes_SingleItem)("tblSizes").Find(Function(r) r.ID = _mID))
    End Sub
    Private Sub Load(_Item As tblSizes_SingleItem)
        If _Item Is Nothing Then Exit Sub
        mID = _Item.ID
        mclmMedia = _Item.clmMedia
        mclmTitle = _Item.clmTitle
        mclmSizeW = _Item.clmSizeW
        ' Width and height are Int32 values copied directly. A missing row leaves both at 0
        ' because Load returns before reaching them.
        mclmSizeH = _Item.clmSizeH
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

    Public Property clmMedia() As String
        Get
            Return mclmMedia
        End Get
        Set(ByVal value As String)
            mclmMedia = value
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

    Public Property clmSizeW() As Int32
        Get
            Return mclmSizeW
        End Get
        Set(ByVal value As Int32)
            mclmSizeW = value
        End Set
    End Property

    Public Property clmSizeH() As Int32
        Get
            Return mclmSizeH
        End Get
        Set(ByVal value As Int32)
            mclmSizeH = value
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
        SaveRecord("tblSizes", Me)
    End Sub

    Public Sub Delete()
        ' Passes the current mID, so the value of the ID property at call time decides which row
        ' is targeted.
        DeleteRecord(Of tblSizes_SingleItem)("tblSizes", mID)
    End Sub
#End Region

End Class
