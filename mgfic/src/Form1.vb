''' <summary>
''' Declares a form class that has no members, fields or handlers.
''' </summary>
Public Class Form1

End Class
