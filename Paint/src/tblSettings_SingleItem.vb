' Holds one row of tblSettings as an object: a title and a value, keyed by ID. Either lookup
' constructor reads the whole table and copies the first row matching the ID or the title. Save
' and Delete hand the object or its ID to the shared table helpers.
Imports TelvaLin.Paint

Public Class tblSettings_SingleItem
    Implements ITableRecord
#Region "Members"
    Private mID As Int32
    Private mclmTitle As String
    Private mclmValue As String
#End Region

#Region "Constructor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
        Load(ReadTable(Of tblSettings_SingleItem)("tblSettings").Find(Function(r) r.ID = _mID))
    End Sub
    Public Sub New(_mTitle As String)
        ' Find returns the first row whose title matches, so when two rows share a title only the
        ' first is loaded. With no match, every field stays empty.
        Load(ReadTable(Of tblSettings_SingleItem)("tblSettings").Find(Function(r) r.clmTitle = _mTitle))
    End Sub
    Private Sub Load(_Item As tblSettings_SingleItem)
        If _Item Is Nothing Then Exit Sub
        mID = _Item.ID
        mclmTitle = _Item.clmTitle
        mclmValue = _Item.clmValue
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

    Public Property clmValue() As String
        Get
            Return mclmValue
        End Get
        Set(ByVal value As String)
            mclmValue = value
        End Set
    End Property
#End Region

#Region "Functions & Method"
    ''' <summary>
    ''' Replaces the stored record with this ID; a record with ID 0 gets the next free ID first.
    ''' </summary>
    Public Sub Save()
        SaveRecord("tblSettings", Me)
    End Sub

    Public Sub Delete()
        DeleteRecord(Of tblSettings_SingleItem)("tblSettings", mID)
    End Sub
#End Region


End Class
