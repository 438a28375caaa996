''' <summary>
''' Exception carrying a message plus expired and valid flags; State stays zero unless set after
''' construction.
''' </summary>
Public Class LicenseKeyException
    Inherits Exception

    Property IsExpired As Boolean
    Property IsValid As Boolean
    Property State As Int16

    Sub New(ByVal msg As String, ByVal IsExp As Boolean, ByVal IsVal As Boolean)
        MyBase.New(msg)
        Me.IsExpired = IsExp
        Me.IsValid = IsVal
    End Sub

End Class
