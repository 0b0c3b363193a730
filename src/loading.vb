''' <summary>
''' Declares a class with no members or behavior of its own.
''' </summary>
Public Class loading

End Class
