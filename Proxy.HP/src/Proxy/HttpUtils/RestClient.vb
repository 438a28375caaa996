' Sends one HTTP request built from the object's settings through HttpWebRequest and returns the
' response body as text. Callers set EndPoint, Method, ContentType and PostData through a
' constructor or the properties, then call MakeRequest. MakeRequest reads those values again on
' each call, so one instance can be reused after they change.
Imports Proxy.HP
Imports System.IO
Imports System.Net

Namespace Global.Proxy.HttpUtils

    Public Class RestClient

        Public Property EndPoint() As String
            Get
                Return m_EndPoint
            End Get
            Set(ByVal value As String)
                m_EndPoint = value
            End Set
        End Property
        Private m_EndPoint As String
        Public Property Method() As HttpVerb
            Get
                Return m_Method
            End Get
            Set(ByVal value As HttpVerb)
                m_Method = value
            End Set
        End Property
        Private m_Method As HttpVerb
        Public Property ContentType() As String
            Get
                Return m_ContentType
            End Get
            Set(ByVal value As String)
                m_ContentType = value
            End Set
        End Property
        Private m_ContentType As String
        Public Property PostData() As String
            Get
                Return m_PostData
            End Get
            Set(ByVal value As String)
                m_PostData = value
            End Set
        End Property
        Private m_PostData As String

        ''' <summary>
        ''' Each constructor sets ContentType to text/xml; any value not passed in falls back to an
        ''' empty EndPoint, GET or an empty PostData.
        ''' </summary>
        Public Sub New()
            EndPoint = ""
            Method = HttpVerb.GET
            ContentType = "text/xml"
            PostData = ""
        End Sub
        Public Sub New(ByVal newEndPoint As String)
            EndPoint = newEndPoint
            Method = HttpVerb.GET
            ContentType = "text/xml"
            PostData = ""
        End Sub
        Public Sub New(ByVal newEndPoint As String, ByVal newMethod As HttpVerb)
            EndPoint = newEndPoint
            Method = newMethod
            ContentType = "text/xml"
            PostData = ""
        End Sub
        Public Sub New(ByVal newEndPoint As String, ByVal newMethod As HttpVerb, ByVal newPostData As String)
            EndPoint = newEndPoint
            Method = newMethod
            ContentType = "text/xml"
            PostData = newPostData
        End Sub
        ''' <summary>
        ''' Sends to EndPoint unchanged, since the empty suffix adds nothing to the address.
        ''' </summary>
        Public Function MakeRequest() As String
            Return MakeRequest("")
        End Function
        Public Function MakeRequest(ByVal parameters As String) As String
            ' parameters is appended as-is with no separator, so it must carry its own: EndPoint
            ' ending in /items plus "?id=5" targets /items?id=5.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(EndPoint & parameters), HttpWebRequest)
            ' The HttpVerb member name, such as POST, becomes the method string.
            request.Method = Me.Method.ToString()
            ' Stays 0 unless a body is written below.
            request.ContentLength = 0
            request.ContentType = ContentType
            ' A body is sent only for POST with non-empty PostData; for any other verb PostData is
            ' ignored.
            If (Not String.IsNullOrEmpty(PostData)) AndAlso Method = HttpVerb.POST Then
                Dim encoding As New System.Text.UTF8Encoding()
                Dim bytes As Byte() = System.Text.Encoding.GetEncoding("iso-8859-1").GetBytes(PostData)
                ' Length comes from the encoded bytes, not the character count, so the header
                ' matches exactly what is written.
                request.ContentLength = bytes.Length

                ' The body must be written and this stream closed before GetResponse sends the
                ' request.
                Using writeStream As Stream = request.GetRequestStream()
                    writeStream.Write(bytes, 0, bytes.Length)
                End Using
            End If
            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                Dim responseValue As String = String.Empty

                ' GetResponse itself throws WebException for error statuses, so this check sees
                ' other non-200 codes such as 201 or 204.
                If response.StatusCode <> HttpStatusCode.OK Then
                    Dim message As String = String.Format("Request failed. Received HTTP {0}", response.StatusCode)
                    Throw New ApplicationException(message)
                End If

                ' grab the response
                Using responseStream As Stream = response.GetResponseStream()
                    ' A missing stream leaves the result as the empty string.
                    If responseStream IsNot Nothing Then
                        Using reader As New StreamReader(responseStream)
                            responseValue = reader.ReadToEnd()
                        End Using
                    End If
                End Using

                Return responseValue
            End Using
        End Function
    End Class
End Namespace
