''' <summary>
''' Holds a path and its last-use text for the recent list. XmlSerializer relies on the
''' parameterless constructor and the public read-write properties to rebuild it.
''' </summary>
Public Class RecentItem
#Region " Initial "
    Public Sub New()

    End Sub

    Public Sub New(ByVal _str As String)
        Path = _str
    End Sub
#End Region

#Region " Functions & Method "
    Private LastUsedPath As String
    Private LastUsedFileDate As String

    Public Property Path() As String
        Get
            Return LastUsedPath
        End Get
        Set(ByVal Value As String)
            LastUsedPath = Value
        End Set
    End Property

    Public Property [Date]() As String
        Get
            Return LastUsedFileDate
        End Get
        Set(ByVal Value As String)
            LastUsedFileDate = Value
        End Set
    End Property

    ''' <summary>
    ''' This is Shadows rather than Overrides, so the path comes back only when the call goes
    ''' through a RecentItem reference, not through Object.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return Path
    End Function
#End Region
End Class
