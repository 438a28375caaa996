' Static helpers convert images to and from byte arrays, strings to and from bytes under an
' encoding the caller picks, and DateTime values to and from day-count strings measured from noon
' on 28 December 1800. The methods share no state and can be called in any order.
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Globalization


Namespace TorriVio
Public Class Convert

#Region "Functions"
    Public Shared Function ConvertImageToByteArray(ByVal imageToConvert As System.Drawing.Image, ByVal formatOfImage As System.Drawing.Imaging.ImageFormat) As Byte()
        Try
            Using ms As New MemoryStream()
                imageToConvert.Save(ms, formatOfImage)
                Return ms.ToArray()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function ConvertByteArrayToImage(ByVal b() As Byte) As System.Drawing.Image
        Try
            ' The stream is left open because the image reads from it for its whole lifetime.
            Dim memstream As New MemoryStream(b, 0, b.Length)
                memstream.Write(b, 0, b.Length)
                Dim img As System.Drawing.Image = System.Drawing.Image.FromStream(memstream, True)
                Return img
        Catch ex As Exception
            ' Any failure to read the bytes as an image returns Nothing instead of throwing, so
            ' callers must check the result.
            Return Nothing
        End Try
    End Function

    Public Shared Function StringToByteArray(ByVal str As String, ByVal encoding As Encoding) As Byte()
        Return encoding.GetBytes(str)
    End Function

    Public Shared Function ByteArrayToString(ByVal b() As Byte, ByVal encoding As Encoding) As String
        Return encoding.GetString(b)
    End Function

    Public Shared Function ConvertFromClarionDate(ByRef sDate As String) As DateTime
        Dim dfiProvider As New DateTimeFormatInfo
        dfiProvider.ShortDatePattern = "dd/MM/yyyy"
        dfiProvider.ShortTimePattern = "HH:mm:ss"

        ' An empty string or "0" means no date and maps to DateTime.MinValue; any other text that
        ' CInt cannot parse throws.
        If sDate = "0" Or sDate = "" Then
            Return DateTime.MinValue
        End If
        Dim dDate As New DateTime(1800, 12, 28, 12, 0, 0)

        ' The number is added as days to the noon base, so "1" gives 29 December 1800 at 12:00.
        Return dDate.AddDays(CInt(sDate))
    End Function

    Public Shared Function ConvertToClarionDate(ByRef dDate As DateTime) As String
        Dim dfiProvider As New DateTimeFormatInfo
        dfiProvider.ShortDatePattern = "dd/MM/yyyy"
        dfiProvider.ShortTimePattern = "HH:mm:ss"
        Dim dDatum As DateTime
        dDatum = CType(dDate, DateTime)
        Dim str As DateTime = New DateTime(1800, 12, 28, 12, 0, 0)
        ' Days drops any partial day before 1 is added: 28 December 1800 at 12:00 gives "1", and
        ' 29 December at 08:00, only 20 hours later, also gives "1".
        Return CStr((dDatum - str).Days + 1)
    End Function

#End Region
End Class
End Namespace
