' Builds guest-user XML requests for a remote configuration API, posts them over HTTPS with Basic
' authentication and returns the parsed XML reply. ExecuteClearPass picks the endpoint path for a
' ControllerRequest value and gets the body from CreateCPXmlDocument, which converts the XDocument
' that CreateCPXDocument builds. For a delete, it first runs its own GetUser branch to get an
' element id, stores it in the inherited ElementId, and only then builds the delete body that
' reads that property. The GetUser branch returns the document built locally by GetUserResponse.
' Host, credentials and guest fields come from inherited members, and every timestamp is formatted
' by CPDate.
Imports Proxy.HP
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports LANBETEC.Guestbook.Utilities

Namespace Global.Proxy.Aruba

    ''' <summary>
    ''' Request builder for the remote guest-user API. ControllerIP, UserName, UserPassword,
    ''' Password, Name, ElementId and SessionTimeout are not declared here, so they come from
    ''' XMLRequest and must be set on the instance before ExecuteClearPass is called.
    ''' </summary>
    Public Class ArubaXMLRequest
        Inherits Global.Proxy.Types.XMLRequest

        ''' <summary>
        ''' Used as the version of every XML declaration this class writes, and also exposed through
        ''' Version, so changing it changes both.
        ''' </summary>
        Const _version As String = "1.0"

        ''' <summary>
        ''' Gets the Version number.
        ''' </summary>
        Public ReadOnly Property Version As String
            Get
                Return _version
            End Get
        End Property

        ''' <summary>
        ''' Return the response by sending the request to ClearPass.
        ''' </summary>
        Public Function ExecuteClearPass(method As Types.ControllerRequest) As XmlDocument
            ' Declared without a value. Each Select branch below assigns it, and GetUser returns
            ' before it is used, so it is always set by the time the POST settings run.
            Dim request As HttpWebRequest
            Dim xmlDoc = New XmlDocument
            Dim _eID = New XmlDocument

            ' Each branch chooses the endpoint path and, except for GetUser and Case Else, the
            ' request body. AddUser and UpdateUser post to the same write path.
            Select Case method
                Case Types.ControllerRequest.AddUser

                    request = DirectCast(WebRequest.Create(String.Format("https://{0}/tipsapi/config/write/GuestUser", ControllerIP)), HttpWebRequest)
                    xmlDoc = CreateCPXmlDocument(method)

                Case Types.ControllerRequest.DeleteUser

                    ' This lookup must come before CreateCPXmlDocument(DeleteUser), because the
                    ' delete body reads ElementId. The recursive call takes the GetUser branch,
                    ' which returns at once and does not recurse again.
                    _eID = ExecuteClearPass(Types.ControllerRequest.GetUser)
                    ' Takes the first element-id node in the lookup result. If there is none, the
                    ' indexer yields Nothing and reading InnerText throws a NullReferenceException
                    ' before any delete request is sent.
                    ElementId = _eID.GetElementsByTagName("element-id")(0).InnerText

                    request = DirectCast(WebRequest.Create(String.Format("https://{0}/tipsapi/config/delete/GuestUser", ControllerIP)), HttpWebRequest)
                    xmlDoc = CreateCPXmlDocument(method)

                Case Types.ControllerRequest.UpdateUser

                    request = DirectCast(WebRequest.Create(String.Format("https://{0}/tipsapi/config/write/GuestUser", ControllerIP)), HttpWebRequest)
                    xmlDoc = CreateCPXmlDocument(method)

                Case Types.ControllerRequest.GetUser

                    request = DirectCast(WebRequest.Create(String.Format("https://{0}/tipsapi/config/deleteConfirm/GuestUser", ControllerIP)), HttpWebRequest)

                    ' Returns here, so none of the method, header, body or send steps below run
                    ' for GetUser.
                    Return GetUserResponse()

                Case Else

                    request = DirectCast(WebRequest.Create(String.Format("https://{0}/tipsapi/config/write/GuestUser", ControllerIP)), HttpWebRequest)
            End Select

            ' Every path that gets this far, delete included, is sent as an XML POST.
            request.Method = "POST"
            request.ContentType = "application/xml"
            request.Accept = "text/xml"

            ' Builds a Basic credential from "user:password". If StringToByteArray yields the
            ' UTF-8 bytes of "a:b", Base64 gives "YTpi" and the header value becomes "Basic YTpi".
            Dim authInfo As String = UserName + ":" + UserPassword
            Dim _authinfo = TorriVio.Convert.StringToByteArray(authInfo, Encoding.UTF8)

            authInfo = Convert.ToBase64String(_authinfo)

            authInfo = "Basic " + authInfo

            request.Headers.Add(HttpRequestHeader.Authorization, authInfo)

            request.Headers.Set(HttpRequestHeader.Authorization, authInfo)

            ' ContentLength must be the byte count, not the character count. A body holding one
            ' "é" among 10 ASCII characters is 12 bytes in UTF-8, not 11.
            Dim buffer As Byte() = Encoding.UTF8.GetBytes(xmlDoc.InnerXml)
            request.ContentLength = buffer.Length
            ' ContentLength has to be set before the request stream is opened. Writing a different
            ' number of bytes than declared makes the send fail.
            Dim requestStream As Stream = request.GetRequestStream()

            ' Disposing the stream finishes the body. That has to happen before GetResponse is
            ' called.
            Using (requestStream)
                requestStream.Write(buffer, 0, buffer.Length)
            End Using

            ' A non-success HTTP status makes GetResponse throw a WebException, so an error reply
            ' reaches the caller as an exception, not as a returned document.
            Dim response As HttpWebResponse = DirectCast(request.GetResponse, System.Net.HttpWebResponse)

            Using response
                Using sRead As New StreamReader(response.GetResponseStream())
                    ' The StreamReader decodes the reply (from a byte-order mark if present,
                    ' otherwise UTF-8). A reply that is not well-formed XML makes Load throw.
                    Dim reader As New XmlTextReader(sRead)
                    Dim xmlResponse As New XmlDocument()
                    xmlResponse.Load(reader)
                    reader.Close()

                    ' Writes the whole reply to the trace listeners before returning it.
                    System.Diagnostics.Trace.WriteLine(String.Format("Response from ClearPass: {0}", xmlResponse.OuterXml))

                    Return xmlResponse
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Builds a reply-shaped document for GetUser locally, without sending a request. It has
        ''' StatusCode, EntityMaxRecordCount and one GuestUser that carries an element-id child,
        ''' which is the node the DeleteUser path reads. The start time is Now and the expiry is Now
        ''' plus SessionTimeout hours, both passed through CPDate.
        ''' </summary>
        Private Function GetUserResponse() As XmlDocument
            Dim xmlDoc As XDocument
            Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
            xmlDoc = New XDocument(xmlDeclaration, _
                                   New Object() _
                       {
                       New XElement("TipsApiRequest", _
                                        New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                        New XElement("TipsHeader", New XAttribute("exportTime", "Thu May 08 10:47:26 IST 2015"), New XAttribute("version", "3.0")), _
                                         New XElement("StatusCode", "success"), _
                                         New XElement("EntityMaxRecordCount", "1"), _
                                         New XElement("GuestUsers", New XElement("GuestUser", _
                                                                                 New XAttribute("enabled", "true"), _
                                                                                 New XAttribute("expiryTime", Me.CPDate(Now.AddHours(Me.SessionTimeout))), _
                                                                                 New XAttribute("startTime", Me.CPDate(Now)), _
                                                                                 New XAttribute("sponsorName", "admin"), _
                                                                                 New XAttribute("guestType", "USER"), _
                                                                                 New XAttribute("password", "PASSWORD_PLACEHOLDER"), _
                                                                                 New XAttribute("name", Me.Name), _
                                                                                 New XElement("element-id", "jdoe"), _
                                                                                 New XElement("GuestUserDetails", New XAttribute("sendSms", "false"), New XAttribute("sendEmail", "false"), New XAttribute("description", "TEST")), _
                                                                                 New XElement("GuestUserTags", New XAttribute("tagName", "Last Name"), New XAttribute("tagValue", "Doe")), _
                                                                                 New XElement("GuestUserTags", New XAttribute("tagName", "First Name"), New XAttribute("tagValue", "John")), _
                                                                                 New XElement("GuestUserTags", New XAttribute("tagName", "Phone"), New XAttribute("tagValue", "5550100"))
                                     )))
                       })
            ' Converts to an XmlDocument through the ToXmlDocument extension, so callers get the
            ' same type as the network path returns.
            Return xmlDoc.ToXmlDocument
        End Function

        ''' <summary>
        ''' Gives ExecuteClearPass an XmlDocument, whose InnerXml becomes the UTF-8 request body.
        ''' </summary>
        Private Function CreateCPXmlDocument(method As Types.ControllerRequest) As XmlDocument
            Return Me.CreateCPXDocument(method).ToXmlDocument
        End Function

        ''' <summary>
        ''' Create ClearPass XDocument based on method.
        ''' </summary>
        Private Function CreateCPXDocument(method As Types.ControllerRequest) As XDocument
            ' The catch only rethrows, so any exception from building a document reaches the
            ' caller of CreateCPXmlDocument.
            Try
                ' Every branch, Case Else included, returns its own document, so no path reaches
                ' the end of the function without a value.
                Select Case method
                    Case Types.ControllerRequest.AddUser
                        Dim xmlDoc As XDocument
                        Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
                        ' Expiry is computed from Now plus SessionTimeout hours. Called at 09:00
                        ' with SessionTimeout 8, startTime holds 17:00 of the same day as the
                        ' expiry; with 20, the expiry falls at 05:00 the next day. Now is read
                        ' separately for each attribute, so the two times can differ by a few
                        ' milliseconds beyond the timeout.
                        xmlDoc = New XDocument(xmlDeclaration, _
                                               New Object() _
                               {
                               New XElement("TipsApiRequest", _
                                                New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                                New XElement("TipsHeader", New XAttribute("version", "3.0"), New XAttribute("source", "Guest")), _
                                                New XElement("GuestUsers", New XElement("GuestUser", _
                                                                                        New XAttribute("enabled", "true"), _
                                                                                        New XAttribute("expiryTime", Me.CPDate(Now.AddHours(Me.SessionTimeout))), _
                                                                                        New XAttribute("startTime", Me.CPDate(Now)), _
                                                                                        New XAttribute("sponsorName", "admin"), _
                                                                                        New XAttribute("guestType", "USER"), _
                                                                                        New XAttribute("password", Me.Password), _
                                                                                        New XAttribute("name", Me.Name), _
                                                                                        New XElement("GuestUserDetails", New XAttribute("sendSms", "false"), New XAttribute("sendEmail", "false"), New XAttribute("description", "TEST")), _
                                                                                        New XElement("GuestUserTags", New XAttribute("tagName", "Last Name"), New XAttribute("tagValue", "Doe")), _
                                                                                        New XElement("GuestUserTags", New XAttribute("tagName", "First Name"), New XAttribute("tagValue", "John")), _
                                                                                        New XElement("GuestUserTags", New XAttribute("tagName", "Phone"), New XAttribute("tagValue", "5550100"))
                                                                                         )))
                               })
                        Return xmlDoc

                    Case Types.ControllerRequest.DeleteUser
                        Dim xmlDoc As XDocument
                        Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
                        ' The delete body carries only the Element-Id taken from ElementId.
                        ' ExecuteClearPass fills that property from the lookup just before calling
                        ' here.
                        xmlDoc = New XDocument(xmlDeclaration, _
                                               New Object() _
                               {
                               New XElement("TipsApiRequest", _
                                                New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                                New XElement("TipsHeader", New XAttribute("version", "3.0"), New XAttribute("source", "Guest")), _
                                                New XElement("Delete", New XElement("Element-Id", Me.ElementId)))
                               })
                        Return xmlDoc

                    Case Types.ControllerRequest.UpdateUser

                        Dim xmlDoc As XDocument
                        Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
                        ' Builds the same GuestUser body as AddUser: the password from Password,
                        ' the name from Name and fresh start and expiry times. It is posted to the
                        ' same write path.
                        xmlDoc = New XDocument(xmlDeclaration, _
                                               New Object() _
                                   {
                                   New XElement("TipsApiRequest", _
                                                    New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                                    New XElement("TipsHeader", New XAttribute("version", "3.0"), New XAttribute("source", "Guest")), _
                                                   New XElement("GuestUsers", New XElement("GuestUser", _
                                                                                                   New XAttribute("enabled", "true"), _
                                                                                                   New XAttribute("expiryTime", Me.CPDate(Now.AddHours(Me.SessionTimeout))), _
                                                                                                   New XAttribute("startTime", Me.CPDate(Now)), _
                                                                                                   New XAttribute("sponsorName", "admin"), _
                                                                                                   New XAttribute("guestType", "USER"), _
                                                                                                   New XAttribute("password", Me.Password), _
                                                                                                   New XAttribute("name", Me.Name), _
                                                                                                   New XElement("GuestUserDetails", New XAttribute("sendSms", "false"), New XAttribute("sendEmail", "false"), New XAttribute("description", "TEST")), _
                                                                                                   New XElement("GuestUserTags", New XAttribute("tagName", "Last Name"), New XAttribute("tagValue", "Doe")), _
                                                                                                   New XElement("GuestUserTags", New XAttribute("tagName", "First Name"), New XAttribute("tagValue", "John")), _
                                                                                                   New XElement("GuestUserTags", New XAttribute("tagName", "Phone"), New XAttribute("tagValue", "5550100"))
                                                                    )))
                                   })
                        Return xmlDoc

                    Case Types.ControllerRequest.GetUser
                        Dim xmlDoc As XDocument
                        Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
                        ' Builds a filter on the GuestUser entity that matches the name field
                        ' exactly against Name.
                        xmlDoc = New XDocument(xmlDeclaration, _
                                               New Object() _
                               {
                               New XElement("TipsApiRequest", _
                                                New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                                New XElement("TipsHeader", New XAttribute("version", "3.0"), New XAttribute("source", "Guest")), _
                                                New XElement("Filter", New XAttribute("entity", "GuestUser"), _
                                                             New XElement("GuestUserDetails", New XAttribute("fieldName", "name"), New XAttribute("filterString", Me.Name), New XAttribute("match", "equals")
                                                             )))
                               })
                        Return xmlDoc

                    Case Else
                        Dim xmlDoc As XDocument
                        Dim xmlDeclaration As New XDeclaration(Me._version, "UTF-8", "yes")
                        ' Fallback body: a GuestUser with the same attributes and details as
                        ' AddUser but without any GuestUserTags elements.
                        xmlDoc = New XDocument(xmlDeclaration, _
                                               New Object() _
                                {
                                New XElement("TipsApiRequest", _
                                                New XAttribute("xmlns", "http://www.avendasys.com/tipsapiDefs/1.0"), _
                                                New XElement("TipsHeader", New XAttribute("version", "3.0"), New XAttribute("source", "Guest")), _
                                                New XElement("GuestUsers", New XElement("GuestUser", _
                                                                                        New XAttribute("enabled", "true"), _
                                                                                        New XAttribute("expiryTime", Me.CPDate(Now.AddHours(Me.SessionTimeout))), _
                                                                                        New XAttribute("startTime", Me.CPDate(Now)), _
                                                                                        New XAttribute("sponsorName", "admin"), _
                                                                                        New XAttribute("guestType", "USER"), _
                                                                                        New XAttribute("password", Me.Password), _
                                                                                        New XAttribute("name", Me.Name), _
                                                                                        New XElement("GuestUserDetails", New XAttribute("sendSms", "false"), New XAttribute("sendEmail", "false"), New XAttribute("description", "TEST")
                                                                                         ))))
                                })
                        Return xmlDoc
                End Select
            Catch ex As Exception
                Throw ex
            End Try
        End Function

        ''' <summary>
        ''' Change date format to something ClearPass undestands.
        ''' </summary>
        ''' <param name="dato"></param>
        Private Function CPDate(dato As DateTime) As String
            ' Times are local and carry no time zone offset; 2:05:09 PM is written with the time
            ' part 14:05:09. The invariant culture applies, so ':' stays as written and the year
            ' follows the Gregorian calendar.
            Return dato.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
