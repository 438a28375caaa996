' Stands in for an HP (Colubris / ProCurve MSM) wireless controller's SOAP API 1.7 at /hp/SOAP: the
' guest-account operations Proxy.WLAN calls for provider 1 (document/literal). Accounts are kept in
' memory (GET /accounts/hp lists them); an account that exists already faults with errorcode 1009.
Public Module HpController
    Private Const Ns As String = "http://www.procurve_mobility_msm.com/SOAP/API/1.7/"
    Private ReadOnly oAccounts As New AccountStore("hp")

    Public Function Handle(oRequest As HttpRequest) As HttpResponse
        Dim oEnv As XElement = Soap.Envelope(oRequest)
        Dim sOperation As String = Soap.Operation(oEnv)
        Dim sUser As String = Soap.Value(oEnv, "username")
        Select Case sOperation
            Case "AddUserAccount"
                If oAccounts.Exists(sUser) Then Return HpFault(1009, "User account '" & sUser & "' already exists.")
                oAccounts.Save(sUser, "password", Soap.Value(oEnv, "password"), "active", Soap.Value(oEnv, "activeState"), "accessControlled", Soap.Value(oEnv, "accessControlledState"))
            Case "UpdateUserAccount"
                If Not oAccounts.Exists(sUser) Then Return HpFault(1008, "User account '" & sUser & "' does not exist.")
                oAccounts.Save(sUser, "password", Soap.Value(oEnv, "password"), "active", Soap.Value(oEnv, "activeState"), "accessControlled", Soap.Value(oEnv, "accessControlledState"))
            Case "UpdateUserAccountRemovalSettings"
                If Not oAccounts.Exists(sUser) Then Return HpFault(1008, "User account '" & sUser & "' does not exist.")
                oAccounts.Save(sUser, "invalidRemoval", Soap.Value(oEnv, "invalidRemovalState") & "/" & Soap.Value(oEnv, "invalidRemovalHours"),
                               "inactiveRemoval", Soap.Value(oEnv, "inactiveRemovalState") & "/" & Soap.Value(oEnv, "inactiveRemovalHours"))
            Case "UpdateUserAccountValidity"
                If Not oAccounts.Exists(sUser) Then Return HpFault(1008, "User account '" & sUser & "' does not exist.")
                oAccounts.Save(sUser, "validity", Soap.Value(oEnv, "validityMode") & " " & Soap.Value(oEnv, "validityString"))
            Case "DeleteUserAccount"
                If Not oAccounts.Remove(sUser) Then Return HpFault(1008, "User account '" & sUser & "' does not exist.")
            Case Else
                Return Soap.Fault("Client", "Operation " & sOperation & " is not supported.")
        End Select
        Return Soap.Reply("<" & sOperation & "Response xmlns=""" & Ns & """/>")
    End Function

    ''' <summary>A fault whose detail holds one element with errorcode and error, as WLAN.vb reads it.</summary>
    Private Function HpFault(iCode As Integer, sText As String) As HttpResponse
        Return Soap.Fault("Server", sText, "<errors xmlns=""" & Ns & """><errorcode>" & iCode & "</errorcode><error>" & Soap.Esc(sText) & "</error></errors>")
    End Function
End Module
