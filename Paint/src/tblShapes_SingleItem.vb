' Holds one row of tblShapes as an object: pack, title, data text, serial number and preview
' bytes, keyed by ID. The ID constructor reads the whole table, finds the row and copies its
' fields in through Load. Save writes the object back under the same table name, and Delete works
' from the stored ID.
Imports TelvaLin.Paint

Public Class tblShapes_SingleItem
    Implements ITableRecord
#Region "Private Members"
    Private mID As Int32
    Private mclmPack As String
    Private mclmTitle As String
    Private mclmData As String
    Private mclmSerialNo As String
    Private mclmPreview As Byte()
#End Region

#Region "Constractor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
        ' Every object built this way reads the whole table again, so building many of them
        ' repeats that read once per object.
        Load(ReadTable(Of tblShapes_SingleItem)("tblShapes").Find(Function(r) r.ID = _mID))
    End Sub
    Private Sub Load(_Item As tblShapes_SingleItem)
        ' With no matching row, Load returns early and every field keeps its default: ID 0,
        ' Nothing strings and no preview.
        If _Item Is Nothing Then Exit Sub
        mID = _Item.ID
        mclmPack = _Item.clmPack
        mclmTitle = _Item.clmTitle
        mclmData = _Item.clmData
        mclmSerialNo = _Item.clmSerialNo
        ' The byte array is taken by reference, so changing its bytes here also changes the row
        ' object read from the table.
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

    Public Property clmPack() As String
        Get
            Return mclmPack
        End Get
        Set(ByVal value As String)
            mclmPack = value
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

    Public Property clmData() As String
        Get
            Return mclmData
        End Get
        Set(ByVal value As String)
            mclmData = value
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
        SaveRecord("tblShapes", Me)
    End Sub

    Public Sub Delete()
        DeleteRecord(Of tblShapes_SingleItem)("tblShapes", mID)
    End Sub
#End Region

End Class
