Imports System.Security.Cryptography
Imports System.Text

Namespace Crypt
    ''' <summary>
    ''' TripleDES text encryption with a caller-given key (MD5 of the key, ECB, PKCS7, Base64).
    ''' </summary>
    Public Class EncDec

        ''' <summary>
        ''' Each call builds a fresh provider from the key string. The UTF-8 bytes of the key are
        ''' hashed to 16 bytes, which TripleDES takes as its key, so Encrypt and Decrypt agree only
        ''' when both are given the same key string.
        ''' </summary>
        Private Shared Function GetProvider(ByVal key As String) As TripleDESCryptoServiceProvider
            Dim oDes As New TripleDESCryptoServiceProvider
            Using oMd5 As New MD5CryptoServiceProvider
                oDes.Key = oMd5.ComputeHash(Encoding.UTF8.GetBytes(key))
            End Using
            oDes.Mode = CipherMode.ECB
            oDes.Padding = PaddingMode.PKCS7
            Return oDes
        End Function

        Public Shared Function Encrypt(ByVal text As String, ByVal key As String) As String
            Using oDes As TripleDESCryptoServiceProvider = GetProvider(key)
                ' Nothing is encrypted as empty text. PKCS7 pads to whole 8-byte blocks, so 3
                ' bytes of text give 8 cipher bytes (12 Base64 characters) and 8 bytes give 16 (24
                ' characters).
                Dim bText() As Byte = Encoding.UTF8.GetBytes(If(text, ""))
                Return Convert.ToBase64String(oDes.CreateEncryptor.TransformFinalBlock(bText, 0, bText.Length))
            End Using
        End Function

        Public Shared Function Decrypt(ByVal text As String, ByVal key As String) As String
            Using oDes As TripleDESCryptoServiceProvider = GetProvider(key)
                ' Input that is not Base64 throws FormatException here. A different key normally
                ' fails the padding check in TransformFinalBlock.
                Dim bText() As Byte = Convert.FromBase64String(text)
                Return Encoding.UTF8.GetString(oDes.CreateDecryptor.TransformFinalBlock(bText, 0, bText.Length))
            End Using
        End Function

    End Class
End Namespace
