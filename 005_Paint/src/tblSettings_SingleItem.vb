Imports TelvaLin.Paint

''' <summary>
''' One settings entry pairing a title with a string value. Any typed value has to be converted by
''' the caller.
''' </summary>
Public Class tblSettings_SingleItem
#Region "Members"
    Private mID As Int32
    Private mclmTitle As String
    Private mclmValue As String
#End Region

#Region "Constructor"
    Public Sub New()
    End Sub
    Public Sub New(_mID As Integer)
    End Sub
    Public Sub New(_mTitle As String)
    End Sub
#End Region

#Region "Public Property"
    Public Property ID() As Int32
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

    ''' <summary>
    ''' Stored as text only, and Nothing until assigned.
    ''' </summary>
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
    Public Sub Save()
    End Sub

    Public Sub Delete()
    End Sub
#End Region


End Class
