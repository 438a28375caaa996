Partial Public Class SmsClass
    ''' <summary>
    ''' The bearer passed to SendSMS as the price group.
    ''' </summary>
    Public Class Bearer
        Public Enum BearerType
            SMS = 0
        End Enum
    End Class
End Class
