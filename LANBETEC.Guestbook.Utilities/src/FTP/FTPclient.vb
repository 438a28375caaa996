Imports System.IO
Imports System.Net

Namespace FTP
    ''' <summary>
    ''' Uploads files to the folder of an FTP address (ftp://host/folder). A file is named on the
    ''' server by the file-name part of the path it is given.
    ''' </summary>
    Public Class FTPclient

        Private sHost, sUser, sPassword As String

        Sub New(ByVal host As String, ByVal user As String, ByVal password As String)
            sHost = host.TrimEnd("/"c)
            sUser = user
            sPassword = password
        End Sub

        Private Function GetRequest(ByVal sFile As String, ByVal sMethod As String) As FtpWebRequest
            Dim oRequest As FtpWebRequest = CType(WebRequest.Create(sHost & "/" & Path.GetFileName(sFile.Replace("\", "/"))), FtpWebRequest)
            oRequest.Method = sMethod
            oRequest.Credentials = New NetworkCredential(sUser, sPassword)
            Return oRequest
        End Function

        Public Function FtpFileExists(ByVal sFile As String) As Boolean
            Try
                Using oResponse As FtpWebResponse = CType(GetRequest(sFile, WebRequestMethods.Ftp.GetFileSize).GetResponse, FtpWebResponse)
                    Return True
                End Using
            Catch ex As WebException
                If CType(ex.Response, FtpWebResponse).StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable Then Return False
                Throw
            End Try
        End Function

        Public Sub FtpDelete(ByVal sFile As String)
            GetRequest(sFile, WebRequestMethods.Ftp.DeleteFile).GetResponse.Close()
        End Sub

        ''' <summary>
        ''' Uploads sLocalFile; an empty sTarget keeps the local file name.
        ''' </summary>
        Public Sub Upload(ByVal sLocalFile As String, ByVal sTarget As String)
            Dim oRequest As FtpWebRequest = GetRequest(If(sTarget = "", sLocalFile, sTarget), WebRequestMethods.Ftp.UploadFile)
            Dim bData() As Byte = IO.File.ReadAllBytes(sLocalFile)
            Using oStream As Stream = oRequest.GetRequestStream
                oStream.Write(bData, 0, bData.Length)
            End Using
            oRequest.GetResponse.Close()
        End Sub

    End Class
End Namespace
