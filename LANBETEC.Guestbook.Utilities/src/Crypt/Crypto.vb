Namespace Crypt
    ''' <summary>
    ''' Encrypts the passwords the program stores (Guestbook.ini, AD passwords) with the library's
    ''' own key. An empty text stays empty.
    ''' </summary>
    Public Class Crypto

        Private Const sKey As String = "LANBETEC.Guestbook"

        Public Shared Function Encrypt(ByVal text As String) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Return EncDec.Encrypt(text, sKey)
        End Function

        Public Shared Function Decrypt(ByVal text As String) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Return EncDec.Decrypt(text, sKey)
        End Function

    End Class
End Namespace
