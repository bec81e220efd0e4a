''' <summary>
''' STAND-IN. Canvas and IconResources call an obfuscator's string table whose data is not in the project.
''' This class decodes nothing: for each id it returns an opaque token, the id as text
''' (GetString(17048) gives "17048"). Names, texts and resource keys that use it show these tokens.
''' </summary>
Friend NotInheritable Class StringResources

    Private Sub New()
    End Sub

    Public Shared Function GetString(ByVal id As Integer) As String
        Return id.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
