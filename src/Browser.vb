''' <summary>
''' Holds no code of its own; the class body is empty.
''' </summary>
Public Class Browser

End Class
