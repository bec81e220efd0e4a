Namespace TelvaLin.Paint
''' <summary>
''' Carries the colour that was picked.
''' </summary>
Public Class ColorEventArgs
    Inherits EventArgs

    Private ReadOnly m_Color As Color

    Public Sub New(ByVal _color As Color)
        m_Color = _color
    End Sub

    Public ReadOnly Property Color() As Color
        Get
            Return m_Color
        End Get
    End Property
End Class

''' <summary>
''' Carries the full path of the file that was chosen.
''' </summary>
Public Class FileEventArgs
    Inherits EventArgs

    Private ReadOnly m_FilePath As String

    Public Sub New(ByVal _filePath As String)
        m_FilePath = _filePath
    End Sub

    Public ReadOnly Property FilePath() As String
        Get
            Return m_FilePath
        End Get
    End Property
End Class

''' <summary>
''' Raised by ucFonts when its settings change.
''' </summary>
Public Class FontPropertiesEventArgs
    Inherits EventArgs
End Class
End Namespace
