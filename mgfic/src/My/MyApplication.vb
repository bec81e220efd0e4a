' At startup, the first command-line argument names a text file of pipe-separated fields. One
' field removes the folder's icon, four fields copy an icon file, and any other count uses the
' byte-array overload. The application then exits without showing a form.
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Without arguments the application also ends immediately.
            If e.CommandLine.Any Then
                Dim argFile As String = e.CommandLine(0)
                Dim parts As String() = FileIO.FileSystem.ReadAllText(argFile).Trim.Split("|"c)
                If parts.Length = 1 Then
                    Codes.RemoveCurrentIcon(parts(0).Trim, True)
                ElseIf parts.Length = 4 Then
                    ' The field order is folder|iconFile|refresh|deleteSource, for example
                    ' "C:\A|C:\x.ico|True|False". Boolean.Parse throws on anything but True or
                    ' False.
                    Codes.ChangeFolderIcon(parts(0).Trim, parts(1).Trim, Boolean.Parse(parts(2).Trim), Boolean.Parse(parts(3).Trim))
                Else
                    ' This branch needs at least seven fields; fewer, such as two or three, throw
                    ' an index exception.
                    Dim iconBytes As Byte() = FileIO.FileSystem.ReadAllBytes(parts(1).Trim)
                    Codes.ChangeFolderIcon(parts(0).Trim, iconBytes, Boolean.Parse(parts(2).Trim), parts(3).Trim, parts(4).Trim, parts(5).Trim, parts(6).Trim)
                End If
                End
            Else
                End
            End If
        End Sub

    End Class
End Namespace
