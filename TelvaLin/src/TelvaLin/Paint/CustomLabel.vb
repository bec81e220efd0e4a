Namespace TelvaLin.Paint
''' <summary>
''' A label that names a track bar. TrackBarFormat holds the format of the value it names, such as
''' "%".
''' </summary>
Public Class CustomLabel
    Inherits Label

    Public Property TrackBarFormat As String = ""
End Class
End Namespace
