Namespace TelvaLin
''' <summary>
''' Paths shared by the product's parts.
''' </summary>
Public Module Toolbox
    ''' <summary>
    ''' The product's data folder under the user's local application data, ending with a separator,
    ''' so that a file name can be appended directly.
    ''' </summary>
    Public ReadOnly Property AppDir() As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\TelvaLin Global Ltd\FENTEDOR Folder Icon Pro\"
        End Get
    End Property
End Module
End Namespace
