' Stands in for Aruba ClearPass Guest (Amigopod GuestManager) SOAP web services at /clearpass/soap:
' the operations Proxy.WLAN calls for provider 2 (rpc/literal; SOAPAction amigopod.guest.ping,
' .create, .edit, .delete, .find). Requests must carry HTTP Basic credentials. Guest accounts are
' kept in memory with the fields they were sent (GET /accounts/clearpass lists them).
Public Module ClearPass
    Private Const Ns As String = "http://www.amigopod.com/go/GuestManager.wsdl"
    Private ReadOnly oAccounts As New AccountStore("clearpass")
    Private iNextId As Integer = 0

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        ' Any Authorization header that begins with Basic is let through here, whatever name and
        ' password it carries; the ClearPass Guest service checks those credentials.
        If Not oRequest.Header("Authorization").StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
            Dim oChallenge = HttpResponse.Text(401, "Authentication required")
            oChallenge.Headers("WWW-Authenticate") = "Basic realm=""ClearPass Guest"""
            Return oChallenge
        End If
        Dim oEnv As XElement = Soap.Envelope(oRequest)
        Dim sOperation As String = Soap.Operation(oEnv)
        Dim oUser As XElement = oEnv.Descendants().FirstOrDefault(Function(e) e.Name.LocalName = "user")
        Dim sUser As String = If(oUser Is Nothing, Nothing, Soap.Value(oUser, "username"))
        Dim sResult As String
        Select Case Soap.Action(oRequest)
            Case "amigopod.guest.ping"
                sResult = Result(0, "pong")
            Case "amigopod.guest.create"
                If String.IsNullOrEmpty(sUser) Then
                    sResult = Result(1, "A username is required.")
                ElseIf oAccounts.Exists(sUser) Then
                    sResult = Result(2, "The username " & sUser & " is already in use.")
                Else
                    Dim iId As Integer = Threading.Interlocked.Increment(iNextId)
                    oAccounts.Save(sUser, "id", iId.ToString)
                    SaveFields(sUser, oUser)
                    sResult = Result(0, "Guest account created.", "<id>" & iId & "</id>")
                End If
            Case "amigopod.guest.edit"
                If Not oAccounts.Exists(sUser) Then
                    sResult = Result(3, "No guest account " & sUser & ".")
                Else
                    SaveFields(sUser, oUser)
                    sResult = Result(0, "Guest account updated.")
                End If
            Case "amigopod.guest.delete"
                sResult = If(oAccounts.Remove(sUser), Result(0, "Guest account deleted."), Result(3, "No guest account " & sUser & "."))
            Case "amigopod.guest.find"
                If Not oAccounts.Exists(sUser) Then
                    sResult = Result(3, "No guest account " & sUser & ".")
                Else
                    sResult = Result(0, "", "<user><id>" & oAccounts.Field(sUser, "id") & "</id><username>" & Soap.Esc(sUser) & "</username><role_id>" & oAccounts.Field(sUser, "role_id") & "</role_id></user>")
                End If
            Case Else
                Return Soap.Fault("Client", "Unknown action " & Soap.Action(oRequest))
        End Select
        Return Soap.Reply("<tns:" & sOperation & "Response xmlns:tns=""" & Ns & """>" & sResult & "</tns:" & sOperation & "Response>")
    End Function

    ''' <summary>Keeps every field the user element carries, the user name being the key.</summary>
    Private Sub SaveFields(sUser As String, oUser As XElement)
        For Each e In oUser.Elements().Where(Function(x) x.Name.LocalName <> "username")
            oAccounts.Save(sUser, e.Name.LocalName, e.Value)
        Next
    End Sub

    Private Function Result(iError As Integer, sMessage As String, Optional sMore As String = "") As String
        Return "<result><error>" & iError & "</error><message>" & Soap.Esc(sMessage) & "</message>" & sMore & "</result>"
    End Function
End Module
