' Holds one row of tblTemplate as an object: title, width and height, media, preview bytes,
' project text and serial number, keyed by ID. The ID constructor reads the full table and copies
' the found row into this object field by field through Load. Save sends the whole object to the
' shared helper and Delete sends only the current ID, both under the tblTemplate name. Edits made
' through the properties therefore change only this object until Save is called.
Imports TelvaLin.Paint
Public Class tblTemplate_SingleItem
    Implements ITableRecord
#Region "Private Members"
    Private mID As Int32
    Private mclmTitle As String
    Private mclmSizeW As Int32
    Private mclmSizeH As Int32
    Private mclmMedia As String
    Private mclmPreview As Byte()
    Private mclmProject As String
    Private mclmSerialNo As String
#End Region

#Region "Constractor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
        ' A missing ID leaves all eight fields at their defaults rather than raising an error. ID
        ' stays 0 then, so callers tell a found row from none by checking it.
        Load(ReadTable(Of tblTemplate_SingleItem)("tblTemplate").Find(Function(r) r.ID = _mID))
    End Sub
    Private Sub Load(_Item As tblTemplate_SingleItem)
        If _Item Is Nothing Then Exit Sub
        mID = _Item.ID
        mclmTitle = _Item.clmTitle
        mclmSizeW = _Item.clmSizeW
        mclmSizeH = _Item.clmSizeH
        mclmMedia = _Item.clmMedia
        ' Only the preview array reference is copied, so the loaded object and the row read share
        ' the same bytes.
        mclmPreview = _Item.clmPreview
        mclmProject = _Item.clmProject
        mclmSerialNo = _Item.clmSerialNo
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

    Public Property clmMedia() As String
        Get
            Return mclmMedia
        End Get
        Set(ByVal value As String)
            mclmMedia = value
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

    Public Property clmProject() As String
        Get
            Return mclmProject
        End Get
        Set(ByVal value As String)
            mclmProject = value
        End Set
    End Property

    Public Property clmSerialNo() As String
        Get
            Return mclmSerialNo
        End Get
        Set(ByVal value As String)
            mclmSerialNo = value
        End Set
    End Property

#End Region

#Region "Functions & Method"
    ''' <summary>
    ''' Replaces the stored record with this ID; a record with ID 0 gets the next free ID first.
    ''' </summary>
    Public Sub Save()
        ' Me is passed, so whatever the properties hold at this moment, including ID, is what the
        ' helper receives.
        SaveRecord("tblTemplate", Me)
    End Sub

    Public Sub Delete()
        DeleteRecord(Of tblTemplate_SingleItem)("tblTemplate", mID)
    End Sub
#End Region

End Class
