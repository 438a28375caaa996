' Part of the stand-in for the outside web services (wireless controllers, SMS gateways and account
' order, licence service, update server): the HTTP/1.1 server they share, on a TcpListener at
' 127.0.0.1, plain or over TLS.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Public Class HttpRequest
    Public Method As String
    Public Path As String
    Public Query As String = ""
    Public Headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Body As String = ""
    Public RemoteAddress As String

    Public Function Header(sName As String) As String
        Dim sValue As String = Nothing
        Return If(Headers.TryGetValue(sName, sValue), sValue, "")
    End Function
End Class

Public Class HttpResponse
    Public Status As Integer = 200
    Public ContentType As String = "text/plain; charset=utf-8"
    Public Body As String = ""
    ''' <summary>A body of bytes (a file), sent in place of Body.</summary>
    Public Bytes As Byte()
    Public Headers As New Dictionary(Of String, String)

    Public Shared Function Text(iStatus As Integer, sBody As String) As HttpResponse
        Return New HttpResponse With {.Status = iStatus, .Body = sBody}
    End Function

    Public Shared Function Xml(iStatus As Integer, sBody As String, Optional sType As String = "text/xml; charset=utf-8") As HttpResponse
        Return New HttpResponse With {.Status = iStatus, .Body = sBody, .ContentType = sType}
    End Function
End Class

Public Class HttpServer
    Private ReadOnly oListener As TcpListener
    Private ReadOnly oCert As X509Certificate2
    Private ReadOnly oHandler As Func(Of HttpRequest, HttpResponse)

    Public Sub New(iPort As Integer, oCertificate As X509Certificate2, oHandle As Func(Of HttpRequest, HttpResponse))
        oListener = New TcpListener(IPAddress.Loopback, iPort)
        oCert = oCertificate
        oHandler = oHandle
    End Sub

    Public Sub Start()
        oListener.Start()
        Dim t As New Threading.Thread(Sub()
                                          Do
                                              Dim oClient As TcpClient = oListener.AcceptTcpClient()
                                              Threading.Tasks.Task.Run(Sub() Serve(oClient))
                                          Loop
                                      End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>Answers the requests of one connection until the client closes it.</summary>
    Private Sub Serve(oClient As TcpClient)
        Using oClient
            Try
                Dim oStream As Stream = oClient.GetStream()
                If oCert IsNot Nothing Then
                    Dim oSsl As New SslStream(oStream, False)
                    oSsl.AuthenticateAsServer(oCert, False, False)
                    oStream = oSsl
                End If
                Do
                    Dim oRequest As HttpRequest = ReadRequest(oStream)
                    If oRequest Is Nothing Then Exit Do
                    oRequest.RemoteAddress = CType(oClient.Client.RemoteEndPoint, IPEndPoint).Address.ToString
                    Dim oResponse As HttpResponse
                    Try
                        oResponse = oHandler(oRequest)
                    Catch ex As Exception
                        Console.Error.WriteLine(oRequest.Method & " " & oRequest.Path & ": " & ex.ToString)
                        oResponse = HttpResponse.Text(500, ex.Message)
                    End Try
                    WriteResponse(oStream, oResponse)
                    ' The connection stays open after every reply unless the request sends
                    ' Connection: close. The request's HTTP version is never read, so an HTTP/1.0
                    ' request is kept open too, where HTTP/1.0 closes by default.
                    If oRequest.Header("Connection").Equals("close", StringComparison.OrdinalIgnoreCase) Then Exit Do
                Loop
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is System.Security.Authentication.AuthenticationException
                ' the client went away, or the TLS handshake failed (the client does not trust the certificate)
                If TypeOf ex Is System.Security.Authentication.AuthenticationException Then Console.Error.WriteLine("TLS: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Shared Function ReadLine(oStream As Stream) As String
        Dim oBytes As New List(Of Byte)
        Do
            Dim b As Integer = oStream.ReadByte()
            If b < 0 Then Return If(oBytes.Count = 0, Nothing, Encoding.ASCII.GetString(oBytes.ToArray))
            If b = 10 Then Exit Do
            If b <> 13 Then oBytes.Add(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(oBytes.ToArray)
    End Function

    Private Shared Function ReadBytes(oStream As Stream, iCount As Integer) As Byte()
        Dim b(iCount - 1) As Byte
        Dim iRead As Integer = 0
        Do While iRead < iCount
            Dim n As Integer = oStream.Read(b, iRead, iCount - iRead)
            If n = 0 Then Throw New IOException("connection closed in the body")
            iRead += n
        Loop
        Return b
    End Function

    Private Shared Function ReadRequest(oStream As Stream) As HttpRequest
        Dim sLine As String = ReadLine(oStream)
        If String.IsNullOrEmpty(sLine) Then Return Nothing
        Dim sParts() As String = sLine.Split(" "c)
        Dim oRequest As New HttpRequest With {.Method = sParts(0).ToUpperInvariant, .Path = sParts(1)}
        Dim iQuery As Integer = oRequest.Path.IndexOf("?"c)
        If iQuery >= 0 Then
            oRequest.Query = oRequest.Path.Substring(iQuery + 1)
            oRequest.Path = oRequest.Path.Substring(0, iQuery)
        End If
        oRequest.Path = WebUtility.UrlDecode(oRequest.Path)
        Do
            sLine = ReadLine(oStream)
            If String.IsNullOrEmpty(sLine) Then Exit Do
            Dim i As Integer = sLine.IndexOf(":"c)
            If i > 0 Then oRequest.Headers(sLine.Substring(0, i).Trim) = sLine.Substring(i + 1).Trim
        Loop
        If oRequest.Header("Expect").Equals("100-continue", StringComparison.OrdinalIgnoreCase) Then
            Dim b() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            oStream.Write(b, 0, b.Length)
            oStream.Flush()
        End If
        Dim oBody As New MemoryStream
        If oRequest.Header("Transfer-Encoding").Equals("chunked", StringComparison.OrdinalIgnoreCase) Then
            Do
                Dim iSize As Integer = Convert.ToInt32(ReadLine(oStream).Split(";"c)(0).Trim, 16)
                If iSize > 0 Then oBody.Write(ReadBytes(oStream, iSize))
                ReadLine(oStream)
                If iSize = 0 Then Exit Do
            Loop
        ElseIf oRequest.Header("Content-Length") <> "" Then
            oBody.Write(ReadBytes(oStream, CInt(oRequest.Header("Content-Length"))))
        End If
        oRequest.Body = Encoding.UTF8.GetString(oBody.ToArray).TrimStart(ChrW(&HFEFF))
        Return oRequest
    End Function

    Private Shared Sub WriteResponse(oStream As Stream, oResponse As HttpResponse)
        Dim bBody() As Byte = If(oResponse.Bytes, Encoding.UTF8.GetBytes(oResponse.Body))
        Dim sHead As New StringBuilder
        ' The reason phrase is the HttpStatusCode member name, so 404 goes out as "404 NotFound"
        ' rather than the standard "Not Found". A code with no named member goes out with its
        ' digits repeated, as in "499 499".
        sHead.Append("HTTP/1.1 " & oResponse.Status & " " & CType(oResponse.Status, HttpStatusCode).ToString & vbCrLf)
        sHead.Append("Content-Type: " & oResponse.ContentType & vbCrLf)
        sHead.Append("Content-Length: " & bBody.Length & vbCrLf)
        For Each h In oResponse.Headers
            sHead.Append(h.Key & ": " & h.Value & vbCrLf)
        Next
        sHead.Append(vbCrLf)
        Dim bHead() As Byte = Encoding.ASCII.GetBytes(sHead.ToString)
        oStream.Write(bHead, 0, bHead.Length)
        oStream.Write(bBody, 0, bBody.Length)
        oStream.Flush()
    End Sub
End Class
