' Creates, updates, deletes and looks up guest users on an ISE server's ERS interface over HTTPS,
' and reads any XML reply into an XmlDocument. ExecuteISE picks the URL and HTTP method from the
' ControllerRequest value and gets a body from CreateXmlDocument. It adds basic authentication and
' writes the body only when that document is non-empty, then parses the reply unless the stream is
' empty. Execute sends every request type to one command endpoint and shows the reply instead of
' returning it. Both methods read ControllerIP, UserName, UserPassword, Name, Password, ElementId
' and SessionTimeout, so these must be set before either is called.
Imports Proxy.HP
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports System.Xml.Linq

Imports LANBETEC.Guestbook.Utilities
Imports Proxy.Types

Namespace Global.Proxy.ISE
''' <summary>
''' Sends guest-user requests as XML over HTTPS and builds their bodies, with ISEDate formatting
''' every date written into a body.
''' </summary>
Public Class ISEXMLRequest
    Inherits XMLRequest

    ''' <summary>
    ''' Holds XML Schema Version
    ''' </summary>
    ''' <remarks></remarks>
    Private Const _version As String = "2.0"
    ''' <summary>
    ''' ISE XML Schema Version (Read Only)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Version() As String
        Get
            ' Only returns the constant; the media types sent by ExecuteISE and Execute are
            ' written out in those methods and do not read this value.
            Return _version
        End Get
    End Property

    ''' <summary>
    ''' Executes a request to an ISE Identity Server, optionally returns a result
    ''' </summary>
    ''' <param name="method"></param>
    ''' <returns>
    '''   If ISE is added via the API its possible to parse the result.
    '''   Cisco ISE can be extended using the XML, JSON and ODBC API interface.
    '''   The API is accessible via the standard HTTPS port on the Cisco ISE Administration Node (TCP Port 443),
    '''   and allows applications to query, add, update, and delete resources.
    '''   ISE 1.2.0.899 API interface == XML
    ''' </returns>
    ''' <remarks></remarks>
    Public Function ExecuteISE(ByVal method As ControllerRequest) As System.Xml.XmlDocument
        Dim myResponse As HttpWebResponse
        Dim myRequest As HttpWebRequest
        ' Starts as an empty document, so the GetUser and Version cases, which never call
        ' CreateXmlDocument, keep an InnerXml of "" and later skip the body.
        Dim xml As New System.Xml.XmlDocument
        Dim response As New System.Xml.XmlDocument
        ' AddUser posts to the collection URL, while DeleteUser and UpdateUser address one
        ' resource by appending ElementId. ElementId is put into the URL as it stands, so it must
        ' already be valid in a URL path or query.
        Select Case method
            Case ControllerRequest.AddUser
                myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/ers/config/guestuser/", ControllerIP)), HttpWebRequest)
                xml = CreateXmlDocument(method)
                myRequest.Method = "POST"
                Exit Select
            Case ControllerRequest.DeleteUser
                myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/ers/config/GuestUser/{1}", ControllerIP, ElementId)), HttpWebRequest)
                xml = CreateXmlDocument(method)
                myRequest.Method = "DELETE"
                Exit Select
            Case ControllerRequest.UpdateUser
                myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/ers/config/GuestUser/{1}", ControllerIP, ElementId)), HttpWebRequest)
                xml = CreateXmlDocument(method)
                myRequest.Method = "PUT"
                Exit Select
            ' Looks a user up by name instead of by id. With ElementId "guest7" the URL ends in
            ' "GuestUser/?filter=userName.eq.guest7".
            Case ControllerRequest.GetUser
                myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/ers/config/GuestUser/?filter=userName.eq.{1}", ControllerIP, ElementId)), HttpWebRequest)
                myRequest.Method = "GET"
                Exit Select
            Case ControllerRequest.Version
                myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/ers/config/GuestUser/versioninfo", ControllerIP)), HttpWebRequest)
                myRequest.Method = "PUT"
                Exit Select
            ' Any other request value returns Nothing before a connection is made, so callers must
            ' allow for a Nothing result.
            Case Else
                Return (Nothing)
        End Select
        ' The same media type is used for the request body and for the expected reply.
        myRequest.ContentType = "application/vnd.com.cisco.ise.identity.guestuser.1.0+xml"
        myRequest.Accept = "application/vnd.com.cisco.ise.identity.guestuser.1.0+xml"
        ' Basic authentication joins the user name and password with a colon and Base64-encodes
        ' the UTF-8 bytes. For example, "admin" and "pw" give "admin:pw" and the header "Basic
        ' YWRtaW46cHc=". A colon inside UserName would therefore shift where the server splits the
        ' pair.
        Dim s As String = UserName & ":" & UserPassword
        Dim byt As Byte() = TorriVio.Convert.StringToByteArray(s, System.Text.Encoding.UTF8)
        Dim enc As String = System.Convert.ToBase64String(byt)
        Dim st As String = "Basic " + enc
        myRequest.Headers.Add(System.Net.HttpRequestHeader.Authorization, st)
        ' Set replaces the value that Add stored, so the request carries one Authorization value.
        myRequest.Headers.Set(System.Net.HttpRequestHeader.Authorization, st)

        'Create Xml Document
        If xml.InnerXml <> "" Then
            ' Only AddUser and UpdateUser get a non-empty document from CreateXmlDocument. Every
            ' other request is sent without a body or a ContentLength.
            Dim data As Byte() = Encoding.UTF8.GetBytes(xml.InnerXml)
            ' ContentLength has to be set before GetRequestStream opens the stream. Otherwise the
            ' length cannot change once the body is being written.
            myRequest.ContentLength = data.Length
            Using newStream As Stream = myRequest.GetRequestStream()
                newStream.Write(data, 0, data.Length)
            End Using
        End If

        ' HttpWebRequest throws a WebException for error status codes, and nothing here catches
        ' it, so a failed request reaches the caller as an exception.
        myResponse = DirectCast(myRequest.GetResponse(), HttpWebResponse)
        Using myResponse
            Using sr As New StreamReader(myResponse.GetResponseStream())
                ' A delete is answered with 204 No Content: an empty body gives an empty document.
                If sr.Peek() = -1 Then Return response
                'Any results from the call
                Dim reader As New XmlTextReader(sr)
                ' The reply replaces the empty document created at the start, so the caller
                ' receives either an empty document or the parsed reply.
                response = New XmlDocument()
                response.Load(reader)
                reader.Close()
                ' The full reply text goes to the trace listeners before it is returned.
                System.Diagnostics.Trace.WriteLine("Response from Cisco ISE: " & response.OuterXml)
                Return response
            End Using
        End Using
    End Function

    ''' <summary>
    '''   Executes an ISE Web Service XML API request
    '''   ISE 1.2.0.899 API interface == XML
    ''' </summary>
    ''' <param name="method"></param>
    ''' <remarks></remarks>
    Public Sub Execute(ByVal method As ControllerRequest)
        'Create Objects
        Dim myRequest As HttpWebRequest
        Dim myResponse As HttpWebResponse
        ' This empty document is replaced by the one CreateXmlDocument returns.
        Dim xml As New Xml.XmlDocument
        ' The body always comes from CreateXmlDocument, so for anything but AddUser and
        ' UpdateUser an empty string is posted with ContentLength 0.
        xml = CreateXmlDocument(method)
        'Initialize
        myRequest = DirectCast(WebRequest.Create(String.Format("https://{0}/auth/command.xml", ControllerIP)), HttpWebRequest)
        ' Every request type goes to the same command URL, so the request type changes only the
        ' body and never the path or the HTTP method.
        myRequest.Method = "POST"
        myRequest.ContentType = "application/vnd.com.cisco.ise.identity.guestuser.2.0+xml"
        myRequest.Accept = "application/vnd.com.cisco.ise.identity.guestuser.2.0+xml"
        'Create Xml Document
        Dim data As Byte() = Encoding.UTF8.GetBytes(xml.InnerXml)
        ' For request types other than AddUser and UpdateUser the body is empty and ContentLength
        ' is 0.
        myRequest.ContentLength = data.Length
        Using newStream As Stream = myRequest.GetRequestStream()
            newStream.Write(data, 0, data.Length)
        End Using
        ' Unlike ExecuteISE, this path has no check for an empty reply. An empty body makes
        ' XmlDocument.Load throw because no root element is present.
        myResponse = DirectCast(myRequest.GetResponse(), HttpWebResponse)
        Using myResponse
            Using sr As New StreamReader(myResponse.GetResponseStream())
                'Any results from the call
                Dim reader As New XmlTextReader(sr)
                Dim response = New XmlDocument()
                response.Load(reader)
                reader.Close()
                ' The parsed reply is shown in a message box and then discarded, so this method
                ' needs an interactive session and gives the caller nothing back.
                MsgBox("Response from Cisco ISE : " & response.OuterXml)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Editor Test
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetUserResponse() As XmlDocument
        ' Reads no request state and makes no network call. The element tree is fixed and goes
        ' through ToXmlDocument, which also carries the declaration into the XmlDocument.
        Dim xDoc = New XDocument(New XDeclaration("1.0", "UTF-8", "yes"), New Object() {New XElement("ns2:searchResult", New XAttribute("xmlns:ns2", "ers.ise.cisco.com"), New XElement("resources", New XElement("resource", New XAttribute("name", "Jane Example"), New XAttribute("id", "886f5b40-5ece-11e3-8faf-000c29c56fc6"), New XElement("link", New XAttribute("type", "application/xml"), New XAttribute("href", "https://ISE-ADMIN-NODE:9060/ers/config/guestuser/886f5b40-5ece-11e3-8faf-000c29c56fc"), New XAttribute("rel", "self")))))})
        Return xDoc.ToXmlDocument()
    End Function

    ''' <summary>
    ''' Editor Test
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetUserById() As XmlDocument

    End Function

    ''' <summary>
    ''' Editor Test
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetUserPassword() As XmlDocument
        ' Builds the same fixed tree as GetUserResponse, only written across several lines.
        Dim xDoc = New XDocument( _
            New XDeclaration("1.0", "UTF-8", "yes"), _
            New Object() _
            { _
                New XElement("ns2:searchResult", _
                    New XAttribute("xmlns:ns2", "ers.ise.cisco.com"), _
                    New XElement("resources", _
                        New XElement("resource", _
                            New XAttribute("name", "Jane Example"), _
                            New XAttribute("id", "886f5b40-5ece-11e3-8faf-000c29c56fc6"), _
                            New XElement("link", _
                                New XAttribute("type", "application/xml"), _
                                New XAttribute("href", "https://ISE-ADMIN-NODE:9060/ers/config/guestuser/886f5b40-5ece-11e3-8faf-000c29c56fc"), _
                                New XAttribute("rel", "self")))))
            })
        Return xDoc.ToXmlDocument()
    End Function

    ''' <summary>
    ''' ISE XMLHTTP Request (ERS, XML)
    ''' Sending new versions from an earlier version results in a content-type error
    ''' </summary>
    ''' <returns>XmlDocument</returns>
    ''' <remarks></remarks>
    Private Function CreateXmlDocument(ByVal method As ControllerRequest) As XmlDocument
        ' Only AddUser and UpdateUser fill this document. Other request types get an empty
        ' XmlDocument whose InnerXml is "".
        Dim xmlDoc = New XmlDocument()
        ' Only these two request types get a body. DeleteUser, GetUser and Version receive a
        ' document with no nodes, which callers detect through an empty InnerXml.
        If method = ControllerRequest.AddUser Or method = ControllerRequest.UpdateUser Then
            Dim xmlDeclaration As XmlNode
            ' The declaration is appended first so it comes before the root element. Because
            ' InnerXml includes the declaration, the body that is sent begins with it and states
            ' UTF-8, the same encoding used to turn it into bytes.
            xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes")
            xmlDoc.AppendChild(xmlDeclaration)

            ' The prefix comes from the qualified name alone. The explicit xmlns:ns2 attribute
            ' added next is what declares that prefix in the serialized text.
            Dim guestUser = xmlDoc.CreateElement("ns2:guestuser")
            Dim guestUser_Xmlns_ns2 = xmlDoc.CreateAttribute("xmlns:ns2")
            guestUser_Xmlns_ns2.Value = "identity.ers.ise.cisco.com"
            guestUser.Attributes.Append(guestUser_Xmlns_ns2)

            ' This is the document's single root. Every later element hangs under guestUser or
            ' under one of its children.
            xmlDoc.AppendChild(guestUser)

            Dim guestAccessInfo = xmlDoc.CreateElement("guestAccessInfo")
            guestUser.AppendChild(guestAccessInfo)

            Dim fromDate = xmlDoc.CreateElement("fromDate")
            ' fromDate is the current local time, and toDate is SessionTimeout days after it. A
            ' start at 14:05 with SessionTimeout 2 ends two days later at 14:05, with seconds
            ' dropped by ISEDate.
            fromDate.AppendChild(xmlDoc.CreateTextNode(ISEDate(Now)))
            guestAccessInfo.AppendChild(fromDate)

            Dim toDate = xmlDoc.CreateElement("toDate")
            toDate.AppendChild(xmlDoc.CreateTextNode(ISEDate(Now.AddDays(SessionTimeout))))
            guestAccessInfo.AppendChild(toDate)

            Dim validDays = xmlDoc.CreateElement("validDays")
            ' validDays carries the same SessionTimeout value that set toDate, so the stated day
            ' count matches the span between the two dates.
            validDays.AppendChild(xmlDoc.CreateTextNode(SessionTimeout))
            guestAccessInfo.AppendChild(validDays)

            Dim guestInfo = xmlDoc.CreateElement("guestInfo")
            guestUser.AppendChild(guestInfo)

            Dim nameElement = xmlDoc.CreateElement("name")
            ' The guest's own Name and Password go into the body. UserName and UserPassword are
            ' kept for the Authorization header.
            nameElement.AppendChild(xmlDoc.CreateTextNode(Name))
            guestInfo.AppendChild(nameElement)

            Dim passwordElement = xmlDoc.CreateElement("password")
            passwordElement.AppendChild(xmlDoc.CreateTextNode(Password))
            guestInfo.AppendChild(passwordElement)

            Dim guestType = xmlDoc.CreateElement("guestType")
            ' guestType, personBeingVisited, portalId and reasonForVisit are fixed texts that do
            ' not change between requests or between AddUser and UpdateUser.
            guestType.AppendChild(xmlDoc.CreateTextNode("guest"))
            guestUser.AppendChild(guestType)

            Dim personBeingVisitedUser = xmlDoc.CreateElement("personBeingVisited")
            personBeingVisitedUser.AppendChild(xmlDoc.CreateTextNode("sponsor"))
            guestUser.AppendChild(personBeingVisitedUser)

            Dim portalUser = xmlDoc.CreateElement("portalId")
            portalUser.AppendChild(xmlDoc.CreateTextNode("portalId01"))
            guestUser.AppendChild(portalUser)

            Dim reasonForVisitUser = xmlDoc.CreateElement("reasonForVisit")
            reasonForVisitUser.AppendChild(xmlDoc.CreateTextNode("guest"))
            guestUser.AppendChild(reasonForVisitUser)
        End If

        'xmlDoc.Save("C:\Learning\CiscoISE.xml")
        Return xmlDoc
    End Function

    ''' <summary>
    ''' ISE XMLHTTP Request (ERS, XML)
    ''' </summary>
    ''' <returns>XElementDocument</returns>
    ''' <remarks></remarks>
    Private Function CreateXDocument(ByVal method As ControllerRequest) As XDocument
        ' Builds an XDocument body per request type as an alternative to CreateXmlDocument.
        ' AddUser uses SessionTimeout for its dates, UpdateUser a fixed one-day span, and
        ' DeleteUser and GetUser return Nothing.
        Try
            Dim xDoc As New XDocument

            If method = ControllerRequest.AddUser Then
                xDoc = New XDocument(New XDeclaration("1.0", "UTF-8", "yes"), _
                New Object() _
                { _
                    New XElement("ns2:guestuser", _
                        New XAttribute("xmlns:ns2", "identity.ers.ise.cisco.com"), _
                        New XElement("guestAccessInfo", _
                            New XElement("fromDate", ISEDate(Date.Now)), _
                            New XElement("toDate", ISEDate(Date.Now.AddDays(SessionTimeout))), _
                            New XElement("validDays", SessionTimeout)), _
                        New XElement("guestInfo", _
                            New XElement("notificationLanguage", "English"), _
                            New XElement("password", Password), _
                            New XElement("userName", Name)), _
                        New XElement("guestType", "Guest"), _
                        New XElement("personBeingVisited", "sponsor"), _
                        New XElement("portalId", "portalId01"), _
                        New XElement("reasonForVisit", "interview"))
                })
                Return xDoc
            ElseIf method = ControllerRequest.DeleteUser Then
                Return Nothing
            ElseIf method = ControllerRequest.UpdateUser Then
                xDoc = New XDocument(New XDeclaration("1.0", "UTF-8", "yes"), _
                    New Object() _
                    { _
                        New XElement("ns2:guestuser", _
                            New XAttribute("xmlns:ns2", "identity.ers.ise.cisco.com"), _
                            New XElement("guestAccessInfo", _
                                New XElement("fromDate", ISEDate(Date.Now)), _
                                New XElement("toDate", ISEDate(Date.Now.AddDays(1))), _
                                New XElement("validDays", "1")), _
                            New XElement("guestInfo", _
                                New XElement("company", "New Company"), _
                                New XElement("emailAddress", "jane.example@mail.example"), _
                                New XElement("firstName", "Jane"), _
                                New XElement("lastName", "Example"), _
                                New XElement("notificationLanguage", "English"), _
                                New XElement("password", Password), _
                                New XElement("phoneNumber", "55501234"), _
                                New XElement("smsServiceProvider", "Example SMS Provider"), _
                                New XElement("userName", Name)), _
                            New XElement("guestType", "Daily"), _
                            New XElement("personBeingVisited", "sponsor"), _
                            New XElement("portalId", "portalId01"), _
                            New XElement("reasonForVisit", "interview"))
                    })
                Return xDoc
            ElseIf method = ControllerRequest.GetUser Then
                Return Nothing
            Else
                ' Any other request type gets a document whose toDate equals fromDate and whose
                ' userName and password come from UserName and UserPassword rather than from Name
                ' and Password.
                xDoc = New XDocument(New XDeclaration("1.0", "UTF-8", "yes"), New Object() {
                    New XElement("ns2:guestuser", _
                        New XAttribute("xmlns:ns2", "identity.ers.ise.cisco.com"), _
                        New XElement("guestAccessInfo", _
                            New XElement("fromDate", ISEDate(Date.Now)), _
                            New XElement("toDate", ISEDate(Date.Now)), _
                            New XElement("validDays", "1")), _
                        New XElement("guestInfo", _
                            New XElement("company", "New Company"), _
                            New XElement("emailAddress", "jane.example@mail.example"), _
                            New XElement("firstName", "Jane"), _
                            New XElement("lastName", "Example"), _
                            New XElement("notificationLanguage", "English"), _
                            New XElement("password", UserPassword), _
                            New XElement("phoneNumber", "55501234"), _
                            New XElement("smsServiceProvider", "Example SMS Provider"), _
                            New XElement("userName", UserName)), _
                        New XElement("guestType", "Daily"), _
                        New XElement("personBeingVisited", "sponsor"), _
                        New XElement("portalId", "portalId01"), _
                        New XElement("reasonForVisit", "interview"))
                })

            End If

            Return xDoc
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Converts a date to 'MM/dd/yyyy HH:mm' as required by an ISE XML API
    ''' </summary>
    ''' <param name="dato"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ISEDate(ByVal dato As Date) As String
        ' The month comes before the day, the hour uses a 24-hour clock and seconds are dropped.
        ' The invariant culture applies, so "/" and ":" stay as written and the year follows the
        ' Gregorian calendar.
        Return dato.ToString("MM/dd/yyyy HH:mm", System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
End Namespace
