' Sends guest-user account changes to one of three back ends, chosen by guest.Provider: 1 for the
' HP.soapapi SOAP proxy, 2 for the Aruba.GuestManagerWebServices proxy and 3 for
' ISE.ISEXMLRequest. The public shared AddLocalUser, UpdateLocalUser and DeleteLocalUser are the
' entry points, and each hands off to a private per-back-end method. Each of those builds a fresh
' proxy or request from the guest object's TargetUrl, credentials and ValidFor on every call, and
' the class has no fields, so calls share no state. A service-reported error becomes an Exception
' carrying the service's message, which is passed on to the caller. The HP add path falls back to
' the update path on one service error code, and the ISE update and delete paths first search for
' the user to learn its id.
Imports Proxy.HP
Imports System.Linq
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Text
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Namespace Global.Proxy
    Public Class WLAN
        ''' <summary>
        ''' For provider 1 this only constructs and disposes an HP.soapapi proxy, with no request
        ''' sent. Providers 2 and 3 and any other value do nothing.
        ''' </summary>
        Public Shared Sub Initialize(guest As Types.GuestNetHP)
            Select Case guest.Provider
                Case 1
                    Dim session As New HP.soapapi
                    session.Dispose()
                Case 2

                Case 3

            End Select
        End Sub

        ''' <summary>
        ''' Dispatches on guest.Provider: 1 goes to UpdateHPUser, 2 to UpdateClearPassUser and 3 to
        ''' UpdateCiscoISEUser. Any other value returns without contacting a service. AddHPUser also
        ''' calls this method to turn a failed add into an update.
        ''' </summary>
        Public Shared Sub UpdateLocalUser(username As String, password As String, guest As Types.GuestNetHP)
            Try
                Select Case guest.Provider
                    Case 1
                        UpdateHPUser(username, password, guest)
                    Case 2
                        UpdateClearPassUser(username, password, guest)
                    Case 3
                        UpdateCiscoISEUser(username, password, guest)

                End Select
            Catch
                ' A bare Throw passes the exception on with its original stack trace, so callers
                ' see where in the back-end method it failed.
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Same dispatch as UpdateLocalUser, on guest.Provider 1, 2 or 3. Only the user name is
        ''' needed, because every back end finds the account by name.
        ''' </summary>
        Public Shared Sub DeleteLocalUser(username As String, guest As Types.GuestNetHP)
            Try
                Select Case guest.Provider
                    Case 1
                        DeleteHPUser(username, guest)
                    Case 2
                        DeleteClearPassUser(username, guest)
                    Case 3
                        DeleteCiscoISEUser(username, guest)


                End Select
            Catch
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Same dispatch as the other entry points. Provider 3 runs GetVersionInfo before
        ''' AddCiscoISEUser, so an exception from the version request stops the add before the user
        ''' is created.
        ''' </summary>
        Public Shared Sub AddLocalUser(username As String, password As String, guest As Types.GuestNetHP)
            Try
                Select Case guest.Provider
                    Case 1
                        AddHPUser(username, password, guest)
                    Case 2
                        AddClearPassUser(username, password, guest)
                    Case 3
                        Dim version As Integer = GetVersionInfo(username, password, guest)
                        AddCiscoISEUser(username, password, guest)


                End Select
            Catch
                Throw
            End Try
        End Sub

        Private Shared Sub AddClearPassUser2(username As String, password As String, guest As Types.GuestNet)
            Try

            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Creates the guest in one CreateUser call on Aruba.GuestManagerWebServices. It points the
        ''' proxy at guest.TargetUrl, picks credentials, pings, and then sends an enabled UserType.
        ''' A nonzero error in the reply becomes an Exception with the service's message.
        ''' </summary>
        Private Shared Sub AddClearPassUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim session As Aruba.GuestManagerWebServices = New Aruba.GuestManagerWebServices
                session.Url = guest.TargetUrl
                ' Only this create path sets UTF-8 request encoding. The edit and delete paths
                ' keep the proxy's default encoding.
                session.RequestEncoding = Text.Encoding.UTF8
                Dim soap As Web.Services.Protocols.SoapProtocolVersion = session.SoapVersion
                ' Credential rule, used by every SOAP method here: an empty guest.Username means
                ' the process's default credentials. A user name with an empty Domain gives a
                ' two-part NetworkCredential, otherwise the domain is included. In VB, comparing a
                ' String that is Nothing to "" is True, so Nothing counts as empty.
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                ' The Ping goes out before any change, so a bad URL or rejected credentials
                ' surfaces as a WebException or SoapException before CreateUser is called.
                Dim ping1Result As Aruba.ResultType = session.Ping(New Aruba.EmptyType())
                Dim guestuser As Aruba.UserType = New Aruba.UserType()
                guestuser.enabled = True
                guestuser.username = username
                guestuser.password = password
                guestuser.role_id = "2"
                guestuser.creator_accept_terms = True
                ' XmlSerializer writes the optional creator_accept_terms element only when this
                ' Specified flag is True. Without it, the True value above would not be sent.
                guestuser.creator_accept_termsSpecified = True
                ' ValidFor is sent as its decimal text, so for example 24 is sent as "24".
                guestuser.expire_after = guest.ValidFor.ToString
                Dim resultcreate As Aruba.IdResultType = session.CreateUser(guestuser)
                ' The service reports failure in the reply body, not as a SOAP fault, so the error
                ' field has to be checked explicitly.
                If resultcreate.error <> 0 Then
                    Throw New Exception(resultcreate.message)
                End If
                session.Dispose()
            Catch ex As WebException
                Throw ex
            Catch ex As SoapException
                Throw ex
            Catch ex As Exception
                Throw ex
            End Try
        End Sub


        ''' <summary>
        ''' Sends the same record that AddClearPassUser builds, but through EditUser. The password,
        ''' enabled flag and expire_after of the existing user are therefore replaced with these
        ''' values.
        ''' </summary>
        Private Shared Sub UpdateClearPassUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim session As Aruba.GuestManagerWebServices = New Aruba.GuestManagerWebServices
                session.Url = guest.TargetUrl
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                Dim ping1Result As Aruba.ResultType = session.Ping(New Aruba.EmptyType())
                Dim guestuser As Aruba.UserType = New Aruba.UserType()
                guestuser.enabled = True
                guestuser.username = username
                guestuser.password = password
                guestuser.role_id = "2"
                guestuser.creator_accept_terms = True
                guestuser.creator_accept_termsSpecified = True
                guestuser.expire_after = guest.ValidFor.ToString
                Dim result As Aruba.ResultType = session.EditUser(guestuser)
                If result.error <> 0 Then
                    Throw New Exception(result.message)
                End If
            Catch ex As WebException
                Throw ex
            Catch ex As SoapException
                Throw ex
            Catch ex As Exception

                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Sends a UserType filled like the edit record but without a password. A nonzero error in
        ''' the DeleteUser reply becomes an Exception with the service's message.
        ''' </summary>
        Private Shared Sub DeleteClearPassUser(username As String, guest As Types.GuestNet)
            Try
                Dim session As Aruba.GuestManagerWebServices = New Aruba.GuestManagerWebServices
                session.Url = guest.TargetUrl
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                Dim ping1Result As Aruba.ResultType = session.Ping(New Aruba.EmptyType())
                Dim guestuser As Aruba.UserType = New Aruba.UserType()
                guestuser.enabled = True
                guestuser.username = username
                guestuser.role_id = "2"
                guestuser.creator_accept_terms = True
                guestuser.creator_accept_termsSpecified = True
                guestuser.expire_after = guest.ValidFor.ToString
                Dim result As Aruba.ResultType = session.DeleteUser(guestuser)
                If result.error <> 0 Then
                    Throw New Exception(result.message)
                End If
            Catch ex As WebException
                Throw ex
            Catch ex As SoapException
                Throw ex
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Looks a user up by name through FindUser on a proxy whose URL and credentials are left
        ''' as constructed. A nonzero error becomes an Exception, and on success nothing is returned
        ''' to the caller.
        ''' </summary>
        Private Shared Sub FindClearPassUser(username As String, guest As Types.GuestNet)
            Try
                Dim session As Aruba.GuestManagerWebServices = New Aruba.GuestManagerWebServices
                Dim ping1Result As Aruba.ResultType = session.Ping(New Aruba.EmptyType())
                Dim guestuser As Aruba.UserType = New Aruba.UserType()
                guestuser.username = username
                Dim result As Aruba.UserResultType = session.FindUser(guestuser)
                If result.error <> 0 Then
                    Throw New Exception(result.message)
                End If
            Catch ex As WebException
                Throw ex
            Catch ex As SoapException
                Throw ex
            Catch ex As Exception
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Returns the text form of one address of the local host, as resolved by DNS for its own
        ''' host name. The ArubaXMLRequest builders below send this as the client IpAddress.
        ''' </summary>
        Private Shared Function GetIpAddress() As String
            Dim result As String = ""
            Try
                ' IPv4 addresses pass this filter because the three IPv6 checks are False for
                ' them. Order in AddressList decides which match is taken, and First throws
                ' InvalidOperationException when nothing matches, which is then rethrown.
                result = Dns.GetHostEntry(Dns.GetHostName).AddressList.Where(Function(x) Not x.IsIPv6LinkLocal AndAlso Not x.IsIPv6Multicast AndAlso Not x.IsIPv6SiteLocal).First.ToString
            Catch ex As Exception
                Throw ex
            End Try
            Return result

        End Function

        ''' <summary>
        ''' Fills an Aruba.ArubaXMLRequest with the guest's name and password, the local address and
        ''' role "Guest". ExecuteClearPass then runs it as an AddUser request, with guest.TargetUrl
        ''' as the controller address.
        ''' </summary>
        Private Shared Sub AddArubaUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim request As Aruba.ArubaXMLRequest = New Aruba.ArubaXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.IpAddress = GetIpAddress()
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                ' The session timeout takes the same ValidFor number that the SOAP paths use for
                ' expiry.
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                request.ExecuteClearPass(Types.ControllerRequest.AddUser)
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' Builds the same request as AddArubaUser but executes it as DeleteUser. Exceptions are
        ''' caught here and not passed to the caller.
        ''' </summary>
        Private Shared Sub DeleteArubaUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim request As Aruba.ArubaXMLRequest = New Aruba.ArubaXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.IpAddress = GetIpAddress()
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                request.ExecuteClearPass(Types.ControllerRequest.DeleteUser)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Builds the same request as AddArubaUser but executes it as Authenticate. Exceptions are
        ''' caught here and not passed to the caller.
        ''' </summary>
        Private Shared Sub AuthenticateArubaUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim request As Aruba.ArubaXMLRequest = New Aruba.ArubaXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.IpAddress = GetIpAddress()
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                request.ExecuteClearPass(Types.ControllerRequest.Authenticate)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Creates the account on the HP.soapapi service in up to three calls: add the enabled
        ''' account, optionally set removal rules, then set validity until a computed date. A SOAP
        ''' fault with error code 1009 is retried as an update, and any other fault is raised with
        ''' the service's error text.
        ''' </summary>
        Private Shared Sub AddHPUser(username As String, password As String, guest As Types.GuestNetHP)
            Try
                Dim session As HP.soapapi = New HP.soapapi
                session.Url = guest.TargetUrl
                Dim soap As Web.Services.Protocols.SoapProtocolVersion = session.SoapVersion
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                ' Both EnabledDisabled arguments are Enabled, so the account can be used as soon
                ' as it is created.
                session.AddUserAccount(username, password, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Enabled)
                ' Removal settings are sent only when at least one delete option is on. Otherwise
                ' the service's settings for the account are left as they are.
                If guest.DeleteInactive Or guest.DeleteInvalid Then
                    ' IIf returns Object. Option Strict Off lets it convert to EnabledDisabled,
                    ' and each flag is chosen independently, so for example DeleteInvalid on and
                    ' DeleteInactive off sends Enabled and then Disabled.
                    session.UpdateUserAccountRemovalSettings(username, IIf(guest.DeleteInvalid, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Disabled), guest.DeleteInvalidAfter, IIf(guest.DeleteInactive, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Disabled), guest.DeleteInactiveAfter)
                End If

                ' The account stays valid until ValidFor hours from now, rounded to ten minutes by
                ' CreateHPStringDate.
                session.UpdateUserAccountValidity(username, HP.ValidityMode.Valid_Until, CreateHPStringDate(guest.ValidFor))
                session.Dispose()

            Catch ex As SoapException
                ' Without a Detail element there is no error text to read, so the original fault
                ' is rethrown unchanged.
                If ex.Detail Is Nothing Then Throw
                Try
                    Dim results As XmlNodeList
                    Dim document As XmlDocument = New XmlDocument()
                    ' The fault detail is read as its own XML document. Its first errorcode
                    ' element gives the code, and its first error element gives the message.
                    document.LoadXml(ex.Detail.InnerXml)
                    results = document.GetElementsByTagName("error")
                    Dim errorCodes As XmlNodeList = document.GetElementsByTagName("errorcode")
                    Dim errorCode As Integer
                    ' A numeric code of 1009 switches to the update path. Any other code, or text
                    ' that does not parse as an integer, raises the first error element's text.
                    If Integer.TryParse(errorCodes(0).InnerText, errorCode) Then
                        If errorCode = 1009 Then
                            ' With provider 1, UpdateLocalUser reaches UpdateHPUser. That method
                            ' never falls back to an add, so this retry cannot loop.
                            UpdateLocalUser(username, password, guest)
                        Else
                            Throw New Exception(results(0).InnerText)
                        End If

                    Else
                        Throw New Exception(results(0).InnerText)
                    End If


                Catch
                    ' An exception thrown inside a Catch block is not caught by the sibling Catch
                    ' clauses below. This rethrow therefore sends it straight out of the method.
                    Throw

                End Try
            Catch ex As WebException
                Throw
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Removes the account by name on the HP.soapapi service. Credentials are chosen with the
        ''' same rule as AddHPUser.
        ''' </summary>
        Private Shared Sub DeleteHPUser(username As String, guest As Types.GuestNetHP)
            Try
                Dim session As HP.soapapi = New HP.soapapi
                session.Url = guest.TargetUrl
                Dim soap As Web.Services.Protocols.SoapProtocolVersion = session.SoapVersion
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                session.DeleteUserAccount(username)
                session.Dispose()
            Catch ex As SoapException
                If ex.Detail Is Nothing Then Throw
                Try
                    Dim results As XmlNodeList
                    Dim document As XmlDocument = New XmlDocument()
                    document.LoadXml(ex.Detail.InnerXml)
                    results = document.GetElementsByTagName("error")
                    Dim errorCodes As XmlNodeList = document.GetElementsByTagName("errorcode")
                    ' No code is checked here, unlike AddHPUser. Any fault with a Detail element
                    ' is raised with the first error element's text.
                    Throw New Exception(results(0).InnerText)
                Catch
                    Throw
                End Try
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Runs the same three-step sequence as AddHPUser, but the first call is UpdateUserAccount,
        ''' so the account has to exist already. The new password and enabled flags replace the old
        ''' ones, and the removal rules and validity date are recomputed.
        ''' </summary>
        Private Shared Sub UpdateHPUser(username As String, password As String, guest As Types.GuestNetHP)
            Try
                Dim session As HP.soapapi = New HP.soapapi
                session.Url = guest.TargetUrl
                Dim soap As Web.Services.Protocols.SoapProtocolVersion = session.SoapVersion
                If guest.Username = "" Then
                    session.UseDefaultCredentials = True
                ElseIf guest.Domain = "" Then
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password)
                Else
                    session.Credentials = New System.Net.NetworkCredential(guest.Username, guest.Password, guest.Domain)
                End If
                session.UpdateUserAccount(username, password, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Enabled)
                If guest.DeleteInactive Or guest.DeleteInvalid Then
                    session.UpdateUserAccountRemovalSettings(username, IIf(guest.DeleteInvalid, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Disabled), guest.DeleteInvalidAfter, IIf(guest.DeleteInactive, HP.EnabledDisabled.Enabled, HP.EnabledDisabled.Disabled), guest.DeleteInactiveAfter)
                End If

                session.UpdateUserAccountValidity(username, HP.ValidityMode.Valid_Until, CreateHPStringDate(guest.ValidFor))
                session.Dispose()
            Catch ex As SoapException
                If ex.Detail Is Nothing Then Throw
                Try
                    Dim results As XmlNodeList
                    Dim document As XmlDocument = New XmlDocument()
                    document.LoadXml(ex.Detail.InnerXml)
                    results = document.GetElementsByTagName("error")
                    Dim errorCodes As XmlNodeList = document.GetElementsByTagName("errorcode")
                    Throw New Exception(results(0).InnerText)
                Catch
                    Throw
                End Try
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Builds "yyyy-MM-dd HH:m:00" for val hours after the local time, with the minute rounded
        ''' to a multiple of ten. At 14:37 with val 24, the minute becomes 40 and the time moves
        ''' forward 3 minutes, giving tomorrow's date followed by " 14:40:00". At 14:56 the minute
        ''' becomes 60, the time moves to 15:00, and the result ends " 15:0:00".
        ''' </summary>
        Private Shared Function CreateHPStringDate(val As Integer) As String
            Dim builder As New StringBuilder
            Dim current As DateTime = Now
            ' Math.Round rounds halves to the even neighbour, so minute 25 gives 2.5, which rounds
            ' to 2 and so to 20, while minute 35 gives 3.5, which rounds to 4 and so to 40.
            Dim minute As Integer = (System.Math.Round(current.Minute / 10) * 10)
            ' The minute difference is added before formatting, so when the rounded minute is 60
            ' the carry goes into the hour and day here.
            builder.Append(current.AddHours(val).AddMinutes(minute - current.Minute).ToString("yyyy-MM-dd HH", System.Globalization.CultureInfo.InvariantCulture))
            ' Mod 60 turns a rounded 60 into 0, and that hour was already carried above. CStr does
            ' not pad, so minutes 0 to 9 give a single digit.
            builder.Append(":" + CStr(minute Mod 60) + ":00")
            Return builder.ToString

        End Function


        ''' <summary>
        ''' Runs a Version request through ISE.ISEXMLRequest for the guest being added, with fixed
        ''' request credentials. Every exception type is rethrown unchanged to AddLocalUser.
        ''' </summary>
        Private Shared Function GetVersionInfo(username As String, password As String, guest As Types.GuestNet) As Integer
            Try
                Dim request As ISE.ISEXMLRequest = New ISE.ISEXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.UserName = "YOUR_ISE_USERNAME"
                request.UserPassword = "YOUR_ISE_PASSWORD"
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                request.ExecuteISE(Types.ControllerRequest.Version)
            Catch ex As SoapException
                Throw
            Catch ex As WebException
                Throw
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Creates the guest through ISE.ISEXMLRequest. Here guest.Username and guest.Password are
        ''' the request's own login, not network credentials on a proxy. ExecuteISE with AddUser
        ''' sends the new name and password with role "Guest" and ValidFor as the session timeout.
        ''' </summary>
        Private Shared Sub AddCiscoISEUser(username As String, password As String, guest As Types.GuestNet)
            Try
                Dim request As ISE.ISEXMLRequest = New ISE.ISEXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.UserName = guest.Username
                request.UserPassword = guest.Password
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                request.ExecuteISE(Types.ControllerRequest.AddUser)
            Catch ex As SoapException
                Throw
            Catch ex As WebException
                Throw
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Needs two ExecuteISE calls: a GetUser search by name, then DeleteUser against the id
        ''' that the search returned.
        ''' </summary>
        Private Shared Sub DeleteCiscoISEUser(username As String, guest As Types.GuestNet)
            Try
                Dim request As ISE.ISEXMLRequest = New ISE.ISEXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.UserName = guest.Username
                request.UserPassword = guest.Password
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                ' The guest user is addressed by its id, which a search by user name gives.
                request.ElementId = username
                ' The id is read from the first resource element of the search reply. If the
                ' search returns no resource, indexing yields Nothing and the Attributes access
                ' throws, so DeleteUser is never sent.
                request.ElementId = request.ExecuteISE(Types.ControllerRequest.GetUser).GetElementsByTagName("resource")(0).Attributes("id").Value
                request.ExecuteISE(Types.ControllerRequest.DeleteUser)
            Catch ex As SoapException
                Throw
            Catch ex As WebException
                Throw
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Uses the same two-step lookup as DeleteCiscoISEUser, and then sends UpdateUser with the
        ''' new password and ValidFor for the found id.
        ''' </summary>
        Private Shared Sub UpdateCiscoISEUser(username As String, password As String, guest As Types.GuestNetHP)
            Try
                Dim request As ISE.ISEXMLRequest = New ISE.ISEXMLRequest
                request.ControllerIP = guest.TargetUrl
                request.Name = username
                request.Password = password
                request.UserName = guest.Username
                request.UserPassword = guest.Password
                request.Authorization = ""
                request.MacAddress = ""
                request.Role = "Guest"
                request.SessionTimeout = guest.ValidFor
                request.SharedKey = ""
                ' The guest user is addressed by its id, which a search by user name gives.
                request.ElementId = username
                request.ElementId = request.ExecuteISE(Types.ControllerRequest.GetUser).GetElementsByTagName("resource")(0).Attributes("id").Value
                request.ExecuteISE(Types.ControllerRequest.UpdateUser)
            Catch ex As SoapException
                Throw
            Catch ex As WebException
                Throw
            Catch ex As XmlException
                Throw
            Catch ex As InvalidCastException
                Throw
            Catch ex As Exception
                Throw
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' The explicit values fix each verb's numeric code, so casting to or from Integer keeps
    ''' meaning the same verb if members are reordered.
    ''' </summary>
    Public Enum HttpVerb
        [GET] = 0
        POST = 1
        PUT = 2
        DELETE = 3
    End Enum
End Namespace
