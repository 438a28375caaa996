' Loads and saves the guest network settings held in the Wifi table, mapping its columns to and
' from a GuestNetHP object. LoadSettings reads the table through the Tools.Safe helpers and
' returns a filled object. SaveSettings writes the row with ID 1, updating it if present and
' inserting it otherwise. Both methods report errors through HandleError without rethrowing, so a
' failed load shows up only as Nothing and a failed save not at all.
Imports System.Data.SqlClient
Imports Proxy.Types

Namespace DataAccess

    Public NotInheritable Class GuestNetDAC
        ''' <summary>
        ''' Every row is read into the same object, so with several rows the last one read wins.
        ''' With no rows the result is a new GuestNetHP holding its defaults, and on an error the
        ''' result is Nothing.
        ''' </summary>
        Public Shared Function LoadSettings() As Proxy.Types.GuestNetHP
            Dim comm As New SqlCommand("Select * From Wifi")
            Dim temp As GuestNetHP = New GuestNetHP

            Try
                comm.Connection = ConnectionManager.GetConnection()
                Dim reader As SqlDataReader = comm.ExecuteReader()

                If reader.HasRows Then
                    While reader.Read()
                        ' Column names differ from property names in several places: Prefix feeds
                        ' PreUsername, WebserviceUrl feeds TargetUrl, and Valid feeds ValidFor.
                        ' Renaming either side means updating both here and in SaveSettings.
                        temp.Provider = Tools.SafeInt(reader, "Provider")
                        temp.PreUsername = Tools.Safe(reader, "Prefix")
                        temp.PasswordLength = Tools.SafeInt(reader, "PasswordLength")
                        temp.TargetUrl = Tools.Safe(reader, "WebserviceUrl")
                        temp.Username = Tools.Safe(reader, "Username")
                        temp.Password = Tools.Safe(reader, "Password")

                        temp.Domain = Tools.Safe(reader, "Domain")
                        temp.AskPrintLabel = Tools.SafeBool(reader, "AskPrintLabel")
                        temp.OwnPrintLabel = Tools.SafeBool(reader, "OwnPrintLabel")
                        temp.ValidFor = Tools.SafeInt(reader, "Valid")
                        temp.DeleteByCheckOut = Tools.SafeBool(reader, "DeleteCheckOut")
                        temp.DeleteInactive = Tools.SafeBool(reader, "DeleteInactive")
                        temp.DeleteInactiveAfter = Tools.SafeInt(reader, "DeleteInactAfter")
                        temp.DeleteInvalid = Tools.SafeBool(reader, "DeleteInvalid")
                        temp.DeleteInvalidAfter = Tools.SafeInt(reader, "DeleteInvAfter")
                        temp.SSID = Tools.Safe(reader, "SSID")
                        temp.PrintSSID = Tools.SafeBool(reader, "PrintSSID")

                    End While
                End If
                reader.Close()

                Return temp
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, "GuestNETDAC.LoadSettings()", 1, False)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Return Nothing
            Finally
                If comm.Connection IsNot Nothing Then comm.Connection.Close()
                comm.Dispose()
            End Try

        End Function

        Public Shared Sub SaveSettings(ByVal guest As GuestNetHP)
            Const id As Integer = 1
            Dim comm As New SqlCommand
            Dim comText As String

            Try

                comm.Connection = ConnectionManager.GetConnection()
                comm.Parameters.Add("@Prov", SqlDbType.Int).Value = guest.Provider
                ' In VB a string equals Nothing when it is Nothing or empty, so an empty
                ' PreUsername is stored as NULL rather than an empty string. The same holds for
                ' every string setting below.
                comm.Parameters.Add("@Un", SqlDbType.VarChar).Value = IIf(guest.PreUsername = Nothing, DBNull.Value, guest.PreUsername)
                ' For numbers, comparing with Nothing means comparing with 0. A PasswordLength of
                ' 0 is therefore stored as NULL, while 8 is stored as 8. TinyInt holds 0 through
                ' 255.
                comm.Parameters.Add("@Pw", SqlDbType.TinyInt).Value = IIf(guest.PasswordLength = Nothing, DBNull.Value, guest.PasswordLength)
                comm.Parameters.Add("@Url", SqlDbType.VarChar).Value = IIf(guest.TargetUrl = Nothing, DBNull.Value, guest.TargetUrl)
                comm.Parameters.Add("@User", SqlDbType.VarChar).Value = IIf(guest.Username = Nothing, DBNull.Value, guest.Username)
                comm.Parameters.Add("@Pass", SqlDbType.VarChar).Value = IIf(guest.Password = Nothing, DBNull.Value, guest.Password)
                comm.Parameters.Add("@Domain", SqlDbType.VarChar).Value = IIf(guest.Domain = Nothing, DBNull.Value, guest.Domain)
                ' Here the IIf yields the flag's own value either way, so False is stored as
                ' False, never NULL.
                comm.Parameters.Add("@PrintAsk", SqlDbType.Bit).Value = IIf(guest.AskPrintLabel = False, False, guest.AskPrintLabel)
                comm.Parameters.Add("@PrintOwn", SqlDbType.Bit).Value = IIf(guest.OwnPrintLabel = False, False, guest.OwnPrintLabel)
                comm.Parameters.Add("@Val", SqlDbType.TinyInt).Value = IIf(guest.ValidFor = Nothing, DBNull.Value, guest.ValidFor)
                ' For Boolean values, comparing with Nothing means comparing with False. A cleared
                ' DeleteInvalid, DeleteInactive or DeleteByCheckOut is therefore written as NULL
                ' and True as True, whereas PrintSSID below writes False.
                comm.Parameters.Add("@DelInv", SqlDbType.Bit).Value = IIf(guest.DeleteInvalid = Nothing, DBNull.Value, guest.DeleteInvalid)
                comm.Parameters.Add("@DelInact", SqlDbType.Bit).Value = IIf(guest.DeleteInactive = Nothing, DBNull.Value, guest.DeleteInactive)
                comm.Parameters.Add("@DelOut", SqlDbType.Bit).Value = IIf(guest.DeleteByCheckOut = Nothing, DBNull.Value, guest.DeleteByCheckOut)
                comm.Parameters.Add("@DelInvAfter", SqlDbType.Int).Value = IIf(guest.DeleteInvalidAfter = Nothing, DBNull.Value, guest.DeleteInvalidAfter)
                comm.Parameters.Add("@DelInactAfter", SqlDbType.Int).Value = IIf(guest.DeleteInactiveAfter = Nothing, DBNull.Value, guest.DeleteInactiveAfter)
                comm.Parameters.Add("@SSID", SqlDbType.VarChar).Value = IIf(guest.SSID = Nothing, DBNull.Value, guest.SSID)
                comm.Parameters.Add("@PrintSSID", SqlDbType.Bit).Value = IIf(guest.PrintSSID = Nothing, False, guest.PrintSSID)

                'Try Update
                comText = "Update Wifi Set Provider=@Prov, WebServiceUrl=@Url, Prefix=@UN, " & _
                    "PasswordLength=@PW, AskPrintLabel=@PrintAsk, OwnPrintLabel=@PrintOwn,Valid=@Val, Username=@User, Password=@Pass, " & _
                    "Domain=@Domain, DeleteInvalid=@DelInv, DeleteInvAfter=@DelInvAfter, " & _
                    "DeleteInactive=@DelInact, DeleteInactAfter=@DelInactAfter, " & _
                    "DeleteCheckOut=@DelOut, PrintSSID=@PrintSSID, SSID=@SSID " & _
                    "Where ID = 1 "

                comm.CommandText = comText
                ' r counts the rows the UPDATE changed; 0 means no row with ID 1 exists yet.
                Dim r As Integer = comm.ExecuteNonQuery()

                If r = 0 Then
                    ' @Id is added only here because the UPDATE hard-codes ID 1. The INSERT reuses
                    ' every parameter already on the command.
                    comm.Parameters.Add("@Id", SqlDbType.Int).Value = id
                    comText = "Insert into Wifi (ID,Provider,WebServiceUrl,Username,Password,Domain,Prefix,PasswordLength," & _
                    "AskPrintLabel,OwnPrintLabel,Valid,DeleteInvalid,DeleteInvAfter,DeleteInactive, " & _
                    "DeleteInactAfter,DeleteCheckout,PrintSSID,SSID) " & _
                    "Values (@Id, @Prov, @Url, @User, @Pass, @Domain, @UN, @PW, @PrintAsk, @PrintOwn, @Val, @DelInv, @DelInvAfter, @DelInact, @DelInactAfter, @DelOut, @PrintSSID, @SSID)"

                    comm.CommandText = comText
                    comm.ExecuteNonQuery()

                End If
            Catch sqlex As SqlClient.SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, "GuestNETDAC.SaveSettings()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "GuestNETDAC.SaveSettings()", 0, False)
            Finally
                If comm.Connection IsNot Nothing Then comm.Connection.Close()
                comm.Dispose()
            End Try

        End Sub
    End Class

End Namespace
