Namespace TelvaLin.Paint
''' <summary>
''' Modes of a canvas project.
''' </summary>
Public Class Enums
    Public Enum ProjectModes
        Template
    End Enum
End Class
End Namespace
