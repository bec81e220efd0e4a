' Shared helpers: a global Canvas field and two ShowDevMessage overloads that show an information
' message box, the second returning which button was pressed.
Imports TelvaLin.Paint

Public Module mduPublicModules
    Public _Canv As Canvas '...Development purpose only

#Region " Show Development Message "
    Public Sub ShowDevMessage(_Title As String, _Text As String)
        MessageBox.Show(_Text, _Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Function ShowDevMessage(_Title As String, _Text As String, _Buts As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(_Text, _Title, _Buts, MessageBoxIcon.Information)
    End Function

#End Region

End Module
