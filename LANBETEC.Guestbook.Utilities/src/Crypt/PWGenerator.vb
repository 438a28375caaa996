Imports System.Security.Cryptography

Namespace Crypt
    ''' <summary>
    ''' Makes random passwords (guest Wi-Fi accounts). Letters and digits that are hard to mix up.
    ''' </summary>
    Public Class PWGenerator

        Private Const sChars As String = "abcdefghjkmnpqrstuvwxyzABCDEFGHJKLMNPQRSTUVWXYZ23456789"

        Public Function GenratePassword(ByVal length As Int16) As String
            Dim bRandom(length - 1) As Byte
            Dim sb As New System.Text.StringBuilder
            Using oRng As New RNGCryptoServiceProvider
                oRng.GetBytes(bRandom)
            End Using
            For Each b As Byte In bRandom
                sb.Append(sChars(b Mod sChars.Length))
            Next
            Return sb.ToString
        End Function

    End Class
End Namespace
