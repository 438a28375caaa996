''' <summary>
''' Declares the class with no members or behavior of its own.
''' </summary>
Public Class CoolMessage

End Class
