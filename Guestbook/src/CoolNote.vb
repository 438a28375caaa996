''' <summary>
''' Exposes a parameterless Finished event that listeners can handle.
''' </summary>
Public Class CoolNote

    Public Event Finished()

End Class
