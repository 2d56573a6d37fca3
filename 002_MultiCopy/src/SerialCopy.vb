''' <summary>
''' Declares the class with no members, handlers or behavior of its own.
''' </summary>
Public Class SerialCopy

End Class
