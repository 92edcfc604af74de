''' <summary>
''' Form15 declares no fields, methods or handlers of its own.
''' </summary>
Public Class Form15
End Class
