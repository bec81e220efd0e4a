Imports TelvaLin.Paint
''' <summary>
''' One template record holding a title, width, height, media, preview bytes, project text and
''' serial number.
''' </summary>
Public Class tblTemplate_SingleItem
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
    ''' Accepts any Int32, including zero or negative values, and the same holds for clmSizeH.
    ''' </summary>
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
    ''' <summary>
    ''' The array is stored and returned by reference, not copied.
    ''' </summary>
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

    ''' <summary>
    ''' The serial number is a string, so ordering is textual. For example, "10" sorts before "9".
    ''' </summary>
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
    Public Sub Save()
    End Sub

    Public Sub Delete()
    End Sub
#End Region

End Class
