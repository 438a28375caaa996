' Reads and writes the mail and SMS alert settings held in the Alerts table. LoadSettings copies
' the columns of each row into the shared alertActions object and decrypts the two stored
' passwords. It reports failure through its return value and LastError. SaveAlerts works the other
' way from a Types.Alerts value: it encrypts non-empty passwords, tries an update keyed on ID, and
' inserts a row carrying the culture when no row was updated. Both get a connection from
' ConnectionManager and close it in Finally, so each call stands alone.
#Region " Alerts "
Imports System.Data.SqlClient

Namespace DataAccess
    Public NotInheritable Class AlertsDAC
        ''' <summary>
        ''' Holds the message of the latest exception caught by LoadSettings. SaveAlerts does not
        ''' set it and success never clears it, so it only means something right after LoadSettings
        ''' returns False.
        ''' </summary>
        Public Shared LastError As String

        ''' <summary>
        ''' Returns True once the query and the read finish, even when the table is empty;
        ''' alertActions then keeps the values it already had. Returns False after logging through
        ''' HandleError.
        ''' </summary>
        Public Shared Function LoadSettings() As Boolean
            Dim sqlcmd As New SqlCommand("Select * From Alerts")

            Try
                sqlcmd.Connection = ConnectionManager.GetConnection()
                Dim reader = sqlcmd.ExecuteReader()
                If reader.HasRows Then
                    ' Each row overwrites the same alertActions fields, so with several rows the
                    ' last row read wins. SaveAlerts later updates by this ID.
                    Do While reader.Read()
                        ' ID
                        alertActions.ID = reader.Item("Id")
                        ' Mail
                        alertActions.Culture = Tools.Safe(reader, "Culture")
                        alertActions.SMTPServer = Tools.Safe(reader, "MAILSMTPServer")
                        alertActions.MailSubject = Tools.Safe(reader, "MAILSubject")
                        alertActions.MailSender = Tools.Safe(reader, "MAILSender")
                        alertActions.MailMessage = PMSG(Tools.Safe(reader, "MAILMessage"), "")
                        alertActions.SendMailOnRegistration = Tools.SafeBool(reader, "MAILSend")
                        alertActions.SendMailOnCheckIn = Tools.SafeBool(reader, "MAILCheckIn")

                        ' SMS-Settings
                        alertActions.Provider = Tools.Safe(reader, "SMSProvider")
                        alertActions.CID = Tools.Safe(reader, "SMSCID")
                        ' An empty stored password stays empty and is not passed to Decrypt. A
                        ' non-empty value is the text that Crypto.Encrypt produced in SaveAlerts.
                        If Tools.Safe(reader, "SMSPWD") = "" Then
                            alertActions.Password = ""
                        Else
                            alertActions.Password = LANBETEC.Guestbook.Utilities.Crypt.Crypto.Decrypt(Tools.Safe(reader, "SMSPWD"))
                        End If
                        alertActions.SMSSender = Tools.Safe(reader, "SMSSender")
                        alertActions.SendSMSOnCheckIn = Tools.SafeBool(reader, "SMSCheckIn")
                        alertActions.SendSMSOnRegistration = Tools.SafeBool(reader, "SMSSend")
                        alertActions.SMSMessage = PMSG(Tools.Safe(reader, "SMSMessage"), "")
                        alertActions.AlertExcludeMinutes = Tools.SafeInt(reader, "ExcludeMinutes")

                        alertActions.SendEvacuationSMSToVisitor = Tools.SafeBool(reader, "SMSSendEvacVisitor")
                        alertActions.SendEvacuationSMSToEmployee = Tools.SafeBool(reader, "SMSSendEvacEmployee")
                        alertActions.SMSEvacuationMessage = Tools.Safe(reader, "SMSEvacMessage")
                        alertActions.SMSSendWifi = Tools.SafeBool(reader, "SMSSendWifi")
                        alertActions.SMSWifiMessage = Tools.Safe(reader, "SMSWifiMessage")

                        alertActions.MailUsername = Tools.Safe(reader, "MailUsername")
                        If Tools.Safe(reader, "MailPassword") <> "" Then
                            alertActions.MailPassword = LANBETEC.Guestbook.Utilities.Crypt.Crypto.Decrypt(Tools.Safe(reader, "MailPassword"))
                        Else
                            alertActions.MailPassword = ""
                        End If
                        alertActions.MailDomain = Tools.Safe(reader, "MailDomain")
                        alertActions.EnableSSL = Tools.SafeBool(reader, "MAILSSL")
                    Loop
                End If
                ' Reached only when reading succeeded. The connection is closed in Finally on
                ' every path.
                reader.Close()
                Return True
            Catch ex As SqlException
                ' SQL errors pass the SqlException error code and a flag of 1 to HandleError.
                ' Other exceptions pass 0 for both.
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
                LastError = ex.Message
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                LastError = ex.Message
                Return False
            Finally
                ' The check is needed because GetConnection can throw before Connection is
                ' assigned, which leaves it Nothing.
                If sqlcmd.Connection IsNot Nothing Then sqlcmd.Connection.Close()
                sqlcmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Saves the settings by updating the row whose Id equals alert.ID, or inserting a row when
        ''' none matched. Errors are logged through HandleError and not rethrown, and LastError is
        ''' not set, so the caller gets no failure result.
        ''' </summary>
        Public Shared Sub SaveAlerts(ByVal alert As Types.Alerts)
            Dim sqlcmd As New SqlCommand()
            Try
                sqlcmd.Connection = ConnectionManager.GetConnection()

                ' Mail
                sqlcmd.Parameters.Add("@Id", SqlDbType.Int).Value = alert.ID
                sqlcmd.Parameters.Add("@Server", SqlDbType.VarChar).Value = IIf(alert.SMTPServer Is Nothing, DBNull.Value, DirectCast(alert.SMTPServer, Object))
                sqlcmd.Parameters.Add("@Subject", SqlDbType.VarChar).Value = IIf(alert.MailSubject Is Nothing, DBNull.Value, DirectCast(alert.MailSubject, Object))
                sqlcmd.Parameters.Add("@MailSender", SqlDbType.VarChar).Value = IIf(alert.MailSender Is Nothing, DBNull.Value, DirectCast(alert.MailSender, Object))
                ' A False flag is written as NULL, not 0. The SMS registration and check-in flags
                ' below do the same, and LoadSettings reads them back through SafeBool.
                sqlcmd.Parameters.Add("@MailSend", SqlDbType.Bit).Value = IIf(alert.SendMailOnRegistration = False, DBNull.Value, DirectCast(alert.SendMailOnRegistration, Object))
                sqlcmd.Parameters.Add("@MailCheckin", SqlDbType.Bit).Value = IIf(alert.SendMailOnCheckIn = False, DBNull.Value, DirectCast(alert.SendMailOnCheckIn, Object))
                sqlcmd.Parameters.Add("@MailMessage", SqlDbType.Text).Value = IIf(alert.MailMessage Is Nothing, DBNull.Value, DirectCast(alert.MailMessage, Object))

                ' SMS
                sqlcmd.Parameters.Add("@Provider", SqlDbType.VarChar).Value = alert.Provider
                sqlcmd.Parameters.Add("@CID", SqlDbType.VarChar).Value = IIf(alert.CID Is Nothing, DBNull.Value, DirectCast(alert.CID, Object))
                ' Only a non-empty password is encrypted. An empty one is stored as NULL.
                If alert.Password <> "" Then
                    sqlcmd.Parameters.Add("@PWD", SqlDbType.VarChar).Value = LANBETEC.Guestbook.Utilities.Crypt.Crypto.Encrypt(alert.Password)
                Else
                    sqlcmd.Parameters.Add("@PWD", SqlDbType.VarChar).Value = DBNull.Value
                End If

                sqlcmd.Parameters.Add("@SMSSender", SqlDbType.VarChar).Value = IIf(alert.SMSSender Is Nothing, DBNull.Value, DirectCast(alert.SMSSender, Object))
                sqlcmd.Parameters.Add("@SMSSend", SqlDbType.Bit).Value = IIf(alert.SendSMSOnRegistration = False, DBNull.Value, DirectCast(alert.SendSMSOnRegistration, Object))
                sqlcmd.Parameters.Add("@SMSCheckin", SqlDbType.Bit).Value = IIf(alert.SendSMSOnCheckIn = False, DBNull.Value, DirectCast(alert.SendSMSOnCheckIn, Object))
                sqlcmd.Parameters.Add("@SMSMessage", SqlDbType.Text).Value = IIf(alert.SMSMessage Is Nothing, DBNull.Value, DirectCast(alert.SMSMessage, Object))

                ' Zero minutes is stored as NULL. Any other value is stored as given, so 15 is
                ' written as 15.
                sqlcmd.Parameters.Add("@ExcludeMin", SqlDbType.Int).Value = IIf(alert.AlertExcludeMinutes = 0, DBNull.Value, DirectCast(alert.AlertExcludeMinutes, Object))

                ' Unlike the send flags above, the evacuation and Wi-Fi flags store False as 0,
                ' and their empty messages are stored as empty text instead of NULL.
                sqlcmd.Parameters.Add("@smsvisit", SqlDbType.Bit).Value = IIf(alert.SendEvacuationSMSToVisitor = False, False, DirectCast(alert.SendEvacuationSMSToVisitor, Object))
                sqlcmd.Parameters.Add("@smsemp", SqlDbType.Bit).Value = IIf(alert.SendEvacuationSMSToEmployee = False, False, DirectCast(alert.SendEvacuationSMSToEmployee, Object))
                sqlcmd.Parameters.Add("@evacmsg", SqlDbType.Text).Value = IIf(alert.SMSEvacuationMessage = "", "", DirectCast(alert.SMSEvacuationMessage, Object))


                sqlcmd.Parameters.Add("@smswifi", SqlDbType.Bit).Value = IIf(alert.SMSSendWifi = False, False, DirectCast(alert.SMSSendWifi, Object))
                sqlcmd.Parameters.Add("@wifimsg", SqlDbType.Text).Value = IIf(alert.SMSWifiMessage = "", "", DirectCast(alert.SMSWifiMessage, Object))

                ' Username, domain and SSL are bound directly, with no NULL substitution.
                sqlcmd.Parameters.Add("@un", SqlDbType.VarChar).Value = alert.MailUsername
                If alert.MailPassword <> "" Then
                    sqlcmd.Parameters.Add("@mpwd", SqlDbType.VarChar).Value = LANBETEC.Guestbook.Utilities.Crypt.Crypto.Encrypt(alert.MailPassword)
                Else
                    sqlcmd.Parameters.Add("@mpwd", SqlDbType.VarChar).Value = DBNull.Value
                End If
                sqlcmd.Parameters.Add("@domain", SqlDbType.VarChar).Value = alert.MailDomain
                sqlcmd.Parameters.Add("@ssl", SqlDbType.Bit).Value = alert.EnableSSL


                ' The insert below reuses this parameter collection, so the parameter names must
                ' match in both statements.
                Dim sqlstr As String = "Update Alerts Set MAILSMTPServer=@Server,MAILSubject=@Subject,MAILSender=@MailSender,MAILSend=@Mailsend,MAILCheckin=@MailCheckin,MAILMessage=@MailMessage,SMSProvider=@Provider,SMSCID=@CID,SMSPWD=@PWD,SMSSender=@SMSSender,SMSSend=@SMSSend,SMSCheckin=@SMSCheckin,SMSMessage=@SMSMessage, " & _
                    "ExcludeMinutes=@ExcludeMin,SMSSendEvacVisitor=@smsvisit,SMSSendEvacEmployee=@smsemp,SMSEvacMessage=@evacmsg,SMSSendWifi=@smswifi,SMSWifiMessage=@wifimsg, MailUsername=@un, " & _
                    "MailPassword=@mpwd, MailDomain=@domain, MAILSSL=@ssl WHERE Id = @Id"
                sqlcmd.CommandText = sqlstr

                ' No row matched Id, as on the first save into an empty table, so the row is
                ' inserted instead. Id is removed because the insert lists no Id column. Culture
                ' is added because only the insert writes it.
                If sqlcmd.ExecuteNonQuery <= 0 Then
                    sqlcmd.Parameters.RemoveAt("@Id")
                    sqlcmd.Parameters.Add("@Culture", SqlDbType.VarChar).Value = IIf(alert.Culture Is Nothing, DBNull.Value, DirectCast(alert.Culture, Object))
                    sqlstr = "Insert into Alerts (Culture,MAILSMTPServer,MAILSubject,MAILSender,MAILSend,MAILCheckIn,MAILMessage,SMSProvider,SMSCID,SMSPWD,SMSSender,SMSSend,SMSCheckin,SMSMessage,ExcludeMinutes,SMSSendEvacVisitor,SMSSendEvacEmployee,SMSEvacMessage,SMSSendWifi,SMSWifiMessage,MailUsername,MailPassword,MailDomain,MAILSSL) Values (@Culture,@Server,@Subject,@MailSender,@MailSend,@MailCheckin,@MailMessage,@Provider,@CID,@PWD,@SMSSender,@SMSSend,@SMSCheckin,@SMSMessage,@ExcludeMin,@smsvisit,@smsemp,@evacmsg,@smswifi,@wifimsg,@un,@mpwd,@domain,@ssl)"
                    sqlcmd.CommandText = sqlstr
                    sqlcmd.ExecuteNonQuery()
                End If
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
            Finally
                If sqlcmd.Connection IsNot Nothing Then sqlcmd.Connection.Close()
                sqlcmd.Dispose()
            End Try
        End Sub
    End Class
End Namespace
#End Region
