Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mono's ContainerControl.Validate is a stub, so the save handlers would store no typed text.
    ''' </summary>
    Private Shadows Function Validate() As Boolean
        Return ValidateChildren()
    End Function

End Class
