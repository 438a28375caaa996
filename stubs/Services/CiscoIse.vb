' Stands in for a Cisco ISE node's External RESTful Services (ERS) guest-user API, served over HTTPS
' at /ers/config/guestuser: the requests Proxy.ISE.ISEXMLRequest sends for provider 3 (version info,
' create, search by user name, update and delete by id). Requests must carry HTTP Basic credentials.
' Every answer has an XML body, but a delete's: 204 No Content, as an ISE node gives. Guest users are
' kept in memory (GET /accounts/ise lists them).
Public Module CiscoIse
    ''' <summary>
    ''' Serves the guest-user collection from an in-memory AccountStore keyed by user name, in which
    ''' each account's "id" field links an ERS resource id back to its user. A POST stores a new id
    ''' with the posted fields, a search or GET reads them back, a PUT rewrites the fields and a
    ''' DELETE removes the account.
    ''' </summary>
    Private Const MediaType As String = "application/vnd.com.cisco.ise.identity.guestuser.1.0+xml; charset=utf-8"
    Private Const Collection As String = "/ers/config/guestuser"
    Private ReadOnly oAccounts As New AccountStore("ise")

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        ' Any text after "Basic " passes here, unlike an ISE node, which checks the decoded user
        ' and password against its ERS admin accounts and answers 401 when they do not match.
        If Not oRequest.Header("Authorization").StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
            Dim oChallenge = Ers(401, oRequest.Method, "ERROR", "Authentication required")
            oChallenge.Headers("WWW-Authenticate") = "Basic realm=""Cisco ISE ERS"""
            Return oChallenge
        End If
        Dim sId As String = oRequest.Path.Substring(Collection.Length).Trim("/"c)
        If sId.Equals("versioninfo", StringComparison.OrdinalIgnoreCase) Then
            Return HttpResponse.Xml(200, "<ns2:versionInfo xmlns:ns2=""ers.ise.cisco.com""><currentServerVersion>1.0</currentServerVersion><supportedVersions>1.0</supportedVersions></ns2:versionInfo>", MediaType)
        End If
        Select Case oRequest.Method
            Case "POST"
                If sId <> "" Then Exit Select
                Dim oGuest As XElement = XDocument.Parse(oRequest.Body).Root
                Dim sUser As String = If(Soap.Value(oGuest, "userName"), Soap.Value(oGuest, "name"))
                If String.IsNullOrEmpty(sUser) Then Return Ers(400, "POST", "ERROR", "guestInfo.userName is required")
                If oAccounts.Exists(sUser) Then Return Ers(400, "POST", "ERROR", "Guest user " & sUser & " already exists")
                Dim sNewId As String = Guid.NewGuid.ToString
                oAccounts.Save(sUser, "id", sNewId)
                SaveFields(sUser, oGuest)
                Dim oCreated = Guest(201, sUser)
                oCreated.Headers("Location") = "https://" & oRequest.Header("Host") & Collection & "/" & sNewId
                Return oCreated
            Case "GET"
                If sId = "" Then
                    Dim sName As String = oRequest.Query.Split("&"c).Where(Function(q) q.StartsWith("filter=userName.eq.", StringComparison.OrdinalIgnoreCase)).Select(Function(q) Uri.UnescapeDataString(q.Substring(19))).FirstOrDefault
                    Dim bFound As Boolean = sName IsNot Nothing AndAlso oAccounts.Exists(sName)
                    Dim sResource As String = If(bFound, "<resource name=""" & Soap.Esc(sName) & """ id=""" & oAccounts.Field(sName, "id") & """><link type=""application/xml"" href=""https://" & oRequest.Header("Host") & Collection & "/" & oAccounts.Field(sName, "id") & """ rel=""self""/></resource>", "")
                    Return HttpResponse.Xml(200, "<ns2:searchResult total=""" & If(bFound, 1, 0) & """ xmlns:ns2=""ers.ise.cisco.com""><resources>" & sResource & "</resources></ns2:searchResult>", MediaType)
                End If
                Dim sUser As String = oAccounts.FindBy("id", sId)
                If sUser IsNot Nothing Then Return Guest(200, sUser)
                Return Ers(404, "GET", "ERROR", "Resource " & sId & " not found")
            Case "PUT"
                Dim sUser As String = oAccounts.FindBy("id", sId)
                If sUser Is Nothing Then Return Ers(404, "PUT", "ERROR", "Resource " & sId & " not found")
                If oRequest.Body.Trim = "" Then Return Ers(400, "PUT", "ERROR", "A guestuser body is required")
                SaveFields(sUser, XDocument.Parse(oRequest.Body).Root)
                Return HttpResponse.Xml(200, "<ns2:updatedFields xmlns:ns2=""ers.ise.cisco.com""><updatedField field=""guestuser""/></ns2:updatedFields>", MediaType)
            Case "DELETE"
                Dim sUser As String = oAccounts.FindBy("id", sId)
                If sUser Is Nothing OrElse Not oAccounts.Remove(sUser) Then Return Ers(404, "DELETE", "ERROR", "Resource " & sId & " not found")
                Return HttpResponse.Text(204, "")
        End Select
        Return Ers(405, oRequest.Method, "ERROR", "Method not allowed on " & oRequest.Path)
    End Function

    ''' <summary>Keeps the password and access dates of a guestuser document.</summary>
    Private Sub SaveFields(sUser As String, oGuest As XElement)
        oAccounts.Save(sUser, "password", Soap.Value(oGuest, "password"), "fromDate", Soap.Value(oGuest, "fromDate"),
                       "toDate", Soap.Value(oGuest, "toDate"), "validDays", Soap.Value(oGuest, "validDays"), "guestType", Soap.Value(oGuest, "guestType"))
    End Sub

    Private Function Guest(iStatus As Integer, sUser As String) As HttpResponse
        Return HttpResponse.Xml(iStatus, "<ns2:guestuser xmlns:ns2=""identity.ers.ise.cisco.com"" id=""" & oAccounts.Field(sUser, "id") & """ name=""" & Soap.Esc(sUser) & """><guestAccessInfo><fromDate>" & Soap.Esc(oAccounts.Field(sUser, "fromDate")) & "</fromDate><toDate>" & Soap.Esc(oAccounts.Field(sUser, "toDate")) & "</toDate></guestAccessInfo><guestInfo><userName>" & Soap.Esc(sUser) & "</userName></guestInfo></ns2:guestuser>", MediaType)
    End Function

    Private Function Ers(iStatus As Integer, sOperation As String, sType As String, sTitle As String) As HttpResponse
        Return HttpResponse.Xml(iStatus, "<ns2:ersResponse operation=""" & sOperation & "-guestuser"" xmlns:ns2=""ers.ise.cisco.com""><messages><message type=""" & sType & """><title>" & Soap.Esc(sTitle) & "</title></message></messages></ns2:ersResponse>", MediaType)
    End Function
End Module
