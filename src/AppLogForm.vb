''' <summary>
''' Holds no code of its own; the class body is empty.
''' </summary>
Public Class AppLogForm

End Class
