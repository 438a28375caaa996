' Persists and reads the application settings kept in the Settings table. Save writes the row
' matching the Id of the passed Types.Settings with one parameterized UPDATE. Load reads every row
' into a single Types.Settings, so if there are several rows the last one read wins. Both get a
' connection from ConnectionManager and close it in Finally. On failure Save logs through
' HandleError and rethrows, while Load logs, sets LastError and returns Nothing.
Namespace DataAccess
    Public NotInheritable Class SettingsDAC
        ''' <summary>
        ''' Set only by Load; Save reports failures by rethrowing instead.
        ''' </summary>
        Public Shared LastError As String

        ''' <summary>
        ''' Only updates an existing row. If no row has setting.Id, the UPDATE changes nothing and
        ''' no error is raised.
        ''' </summary>
        Public Shared Sub Save(setting As Types.Settings)
            Dim SQLCommandtext As String = "Update Settings " &
                "Set Recognize=@Rec, " &
                "AutoCheckOut=@Checkout, " &
                "AutoCheckOutValue=@CheckOutVal, " &
                "AutoDelete=@Delete, " &
                "AutoDeleteValue=@DeleteVal, " &
                "PrintLabel=@Label," &
                "PrintParking=@Park," &
                "PrintIfField=@IfField," &
                "PrintParkingField=@Field," &
                "EvakFilePath=@Evak," &
                "SelfServicePassword=@SelfPWD," &
                "SelfServicePasswordValue=@SelfPWDVal," &
                "SelfServiceLng=@SelfLng," &
                "TouchScreen=@Touch," &
                "SelfServiceImg=@img," &
                "SelfServiceImgPath=@imgpath," &
                "SelfServiceImgSize=@imgsize," &
                "SelfServiceColorTemplate=@color," &
                "SelfServiceUseColor=@colormode," &
                "InfoDefaultColor=@InfoDefault," &
                "InfoTemplate=@InfoColor," &
                "Groups=@group," &
                "CompanySelector=@Btns," &
                "EvakPrinter=@EvacPrinter,EvakSMTPServer=@EvacSMTP,EvakMailSubject=@EvacMS,EvakMailFrom=@EvacMF,EvakMailTo=@EvacMT,EvakMailMessage=@EvacMM, " &
                "ProxyAddress=@proxyaddress, ProxyPort=@proxyport, " &
                 "SelfServiceRefreshWindow=@Refresh, " &
                 "SelfServiceUpperCase=@UpperCase, " &
                 "SelfServiceDontShowCheckOut=@DontShow, " &
                 "PortautomationProvider=@portprovider,ComPort=@comport,PortIn=@PortIn,PortOut=@PortOut, " &
                 "SelfServiceMessageLength=@msglength " &
            "Where id = @id"
            ' The order of the parameters below does not matter, because every value is bound by
            ' name to a placeholder in the UPDATE text.
            Dim sqlCmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLCommandtext)
            sqlCmd.Parameters.Add("@Rec", SqlDbType.Bit).Value = setting.Recognition
            sqlCmd.Parameters.Add("@CheckOut", SqlDbType.Bit).Value = setting.AutoCheckOut
            sqlCmd.Parameters.Add("@CheckOutVal", SqlDbType.Int).Value = setting.AutoCheckoutValue
            sqlCmd.Parameters.Add("@Delete", SqlDbType.Bit).Value = setting.AutoDelete
            sqlCmd.Parameters.Add("@DeleteVal", SqlDbType.Int).Value = setting.AutoDeleteValue
            sqlCmd.Parameters.Add("@Label", System.Data.SqlDbType.Bit).Value = setting.PrintLabel
            sqlCmd.Parameters.Add("@Park", System.Data.SqlDbType.Bit).Value = setting.PrintParking
            sqlCmd.Parameters.Add("@IfField", System.Data.SqlDbType.Bit).Value = setting.PrintIfField
            sqlCmd.Parameters.Add("@Field", System.Data.SqlDbType.VarChar).Value = setting.PrintParkingField
            ' An empty path is stored as NULL rather than as an empty string. IIf evaluates both
            ' branches, which has no effect here because neither branch has side effects.
            sqlCmd.Parameters.Add("@Evak", SqlDbType.VarChar).Value = IIf(setting.EvakFilePath = "", DBNull.Value, setting.EvakFilePath)
            sqlCmd.Parameters.Add("@Touch", SqlDbType.Bit).Value = setting.TouchScreen
            sqlCmd.Parameters.Add("@img", SqlDbType.Bit).Value = setting.SelfServiceImage
            sqlCmd.Parameters.Add("@imgpath", SqlDbType.VarChar).Value = IIf(setting.SelfServiceImagePath = "", DBNull.Value, setting.SelfServiceImagePath)
            ' The TinyInt type means only 0 to 255 can be saved, although Load reads the value
            ' back as a Short.
            sqlCmd.Parameters.Add("@imgsize", SqlDbType.TinyInt).Value = setting.SelfServiceImageSize
            sqlCmd.Parameters.Add("@color", SqlDbType.VarChar).Value = setting.SelfServiceColorTemplate
            ' The flag is stored as TinyInt 1 or 0. Load turns 1 back into True and any other
            ' value into False.
            sqlCmd.Parameters.Add("@colormode", SqlDbType.TinyInt).Value = IIf(setting.SelfServiceDefaultColor, 1, 0)
            sqlCmd.Parameters.Add("@id", SqlDbType.Int).Value = setting.Id
            sqlCmd.Parameters.Add("@group", System.Data.SqlDbType.Text).Value = setting.Groups
            sqlCmd.Parameters.Add("@SelfPWD", SqlDbType.Bit).Value = setting.SelfServicePassword
            sqlCmd.Parameters.Add("@SelfPWDVal", SqlDbType.VarChar).Value = setting.SelfServicePasswordValue
            ' An empty language becomes the literal no, and the size of 5 sends at most five
            ' characters. Load then returns no, not the empty string.
            sqlCmd.Parameters.Add("@SelfLng", SqlDbType.VarChar, 5).Value = IIf(setting.SelfServiceStartupLng = "", "no", setting.SelfServiceStartupLng)
            ' These three values come from globalsettings, not from the setting argument, so for
            ' these columns only globalsettings is written.
            sqlCmd.Parameters.AddWithValue("@InfoDefault", globalsettings.InfoDefaultColor)
            sqlCmd.Parameters.AddWithValue("@InfoColor", globalsettings.InfoTemplate)
            sqlCmd.Parameters.AddWithValue("@Btns", globalsettings.ButtonSelector)
            sqlCmd.Parameters.Add("@EvacPrinter", SqlDbType.VarChar).Value = setting.EvacuationPrinter
            sqlCmd.Parameters.Add("@EvacSMTP", SqlDbType.VarChar).Value = setting.EvacuationSMTP
            sqlCmd.Parameters.Add("@EvacMS", SqlDbType.VarChar).Value = setting.EvacuationMailSubject
            sqlCmd.Parameters.Add("@EvacMF", SqlDbType.VarChar).Value = setting.EvacuationMailFrom
            sqlCmd.Parameters.Add("@EvacMT", SqlDbType.VarChar).Value = setting.EvacuationMailTo
            sqlCmd.Parameters.Add("@EvacMM", SqlDbType.VarChar).Value = setting.EvacuationMailMessage
            sqlCmd.Parameters.Add("@proxyaddress", SqlDbType.VarChar).Value = setting.ProxyAddress
            sqlCmd.Parameters.Add("@proxyport", SqlDbType.VarChar).Value = setting.ProxyPort
            sqlCmd.Parameters.Add("@Refresh", SqlDbType.Int).Value = setting.SelfServiceRefreshAfter
            sqlCmd.Parameters.Add("@UpperCase", SqlDbType.Bit).Value = setting.SelfServiceUpperCase
            sqlCmd.Parameters.Add("@DontShow", SqlDbType.Bit).Value = setting.SelfServiceDontShowCheckOut
            sqlCmd.Parameters.Add("@comport", SqlDbType.VarChar).Value = setting.ComPort
            sqlCmd.Parameters.Add("@portprovider", SqlDbType.Int).Value = setting.PortautomationProvider
            sqlCmd.Parameters.Add("@PortIn", SqlDbType.Bit).Value = setting.PortOpenOnCheckIn
            sqlCmd.Parameters.Add("@PortOut", SqlDbType.Bit).Value = setting.PortOpenOnCheckOut
            sqlCmd.Parameters.Add("@msglength", SqlDbType.Int).Value = setting.SelfServiceMessageLength
            ' Errors are logged and then rethrown, so a caller of Save must handle them itself.
            Try
                sqlCmd.Connection = ConnectionManager.GetConnection
                sqlCmd.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                HandleError(ex.Message, ex.ErrorCode, "Settings.Save()", 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "Settings.Save()", 0, False)
                Throw
            Finally
                ' Connection stays Nothing if GetConnection threw, so only an assigned connection
                ' is closed.
                If sqlCmd.Connection IsNot Nothing Then sqlCmd.Connection.Close()
                sqlCmd.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' If the table has no rows, the Settings created above is returned with its default
        ''' values, not Nothing.
        ''' </summary>
        Public Shared Function Load() As Types.Settings
            Dim sSQL As String = "Select * From Settings"
            Dim sqlCmd As New SqlClient.SqlCommand(sSQL)
            Dim dr As SqlClient.SqlDataReader
            Dim setting As New Types.Settings
            Try
                sqlCmd.Connection = ConnectionManager.GetConnection
                dr = sqlCmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        ' Select * returns columns that are matched by name through the Tools
                        ' helpers, except Id, which is read by position and so must be the first
                        ' column and an int.
                        setting.Id = dr.GetInt32(0)
                        setting.Recognition = CType(Tools.Safe(dr, "Recognize"), Boolean)
                        setting.AutoCheckOut = CType(Tools.Safe(dr, "AutoCheckOut"), Boolean)
                        setting.AutoCheckoutValue = Tools.SafeInt(dr, "AutoCheckoutValue")
                        setting.AutoDelete = CType(Tools.Safe(dr, "AutoDelete"), Boolean)
                        setting.AutoDeleteValue = Tools.SafeInt(dr, "AutoDeleteValue")
                        setting.PrintLabel = CType(Tools.Safe(dr, "PrintLabel"), Boolean)
                        setting.PrintParking = CType(Tools.Safe(dr, "PrintParking"), Boolean)
                        setting.PrintIfField = CType(Tools.Safe(dr, "PrintIfField"), Boolean)
                        setting.PrintParkingField = Tools.Safe(dr, "PrintParkingField")
                        setting.EvakFilePath = Tools.Safe(dr, "EvakFilePath")
                        setting.TouchScreen = CType(Tools.Safe(dr, "TouchScreen"), Boolean)
                        setting.SelfServicePassword = CType(Tools.Safe(dr, "SelfServicePassword"), Boolean)
                        setting.SelfServicePasswordValue = Tools.Safe(dr, "SelfServicePasswordValue")
                        setting.SelfServiceStartupLng = Tools.Safe(dr, "SelfServiceLng")
                        setting.SelfServiceImage = CType(Tools.Safe(dr, "SelfServiceImg"), Boolean)
                        setting.SelfServiceImagePath = Tools.Safe(dr, "SelfServiceImgPath")
                        setting.SelfServiceImageSize = CType(Tools.Safe(dr, "SelfServiceImgSize"), Short)
                        setting.SelfServiceColorTemplate = Tools.Safe(dr, "SelfServiceColorTemplate")
                        ' Example: a stored 0 gives SelfServiceDefaultColor False, and the If
                        ' below then sets SelfServiceOwnColor True. A stored 1 gives the reverse.
                        setting.SelfServiceDefaultColor = CType(IIf(Tools.SafeInt(dr, "SelfServiceUseColor") = 1, True, False), Boolean)
                        ' BrandText and BrandLogo are read here, but Save does not write them.
                        setting.BrandText = Tools.Safe(dr, "SelfserviceBrandText")
                        setting.BrandLogo = Tools.Safe(dr, "SelfserviceBrandLogo")
                        setting.InfoDefaultColor = CType(IIf(Tools.SafeBool(dr, "InfoDefaultColor"), True, False), Boolean)
                        ' Reads the same column as the line above with the branches swapped, so
                        ' InfoSelfColor is always the opposite of InfoDefaultColor.
                        setting.InfoSelfColor = CType(IIf(Tools.SafeBool(dr, "InfoDefaultColor"), False, True), Boolean)
                        setting.InfoTemplate = Tools.Safe(dr, "InfoTemplate")
                        setting.ButtonSelector = Tools.SafeBool(dr, "CompanySelector")
                        If setting.SelfServiceDefaultColor Then
                            setting.SelfServiceOwnColor = False
                        Else
                            setting.SelfServiceOwnColor = True
                        End If
                        setting.SelfServiceRefreshAfter = Tools.SafeInt(dr, "SelfServiceRefreshWindow")
                        setting.SelfServiceUpperCase = Tools.SafeBool(dr, "SelfServiceUpperCase")
                        setting.SelfServiceDontShowCheckOut = Tools.SafeBool(dr, "SelfServiceDontShowCheckOut")
                        setting.Groups = Tools.Safe(dr, "Groups")
                        setting.EvacuationPrinter = Tools.Safe(dr, "EvakPrinter")
                        setting.EvacuationSMTP = Tools.Safe(dr, "EvakSMTPServer")
                        setting.EvacuationMailSubject = Tools.Safe(dr, "EvakMailSubject")
                        setting.EvacuationMailFrom = Tools.Safe(dr, "EvakMailFrom")
                        setting.EvacuationMailTo = Tools.Safe(dr, "EvakMailTo")
                        setting.EvacuationMailMessage = Tools.Safe(dr, "EvakMailMessage")
                        setting.ProxyAddress = Tools.Safe(dr, "ProxyAddress")
                        setting.ProxyPort = Tools.Safe(dr, "ProxyPort")
                        setting.PortautomationProvider = Tools.SafeInt(dr, "PortautomationProvider")
                        setting.ComPort = Tools.Safe(dr, "ComPort")
                        setting.PortOpenOnCheckIn = Tools.SafeBool(dr, "PortIn")
                        setting.PortOpenOnCheckOut = Tools.SafeBool(dr, "PortOut")
                        setting.SelfServiceMessageLength = Tools.SafeInt(dr, "SelfServiceMessageLength")
                    End While
                End If
                ' The reader is closed only on this success path; the Finally closes the
                ' connection on every path.
                dr.Close()
                Return setting
            Catch ex As SqlClient.SqlException
                LastError = ex.Message
                HandleError(ex.Message, ex.ErrorCode, "Settings.Load()", 1, False)
                ' Returning Nothing on failure lets a caller tell a failed load from an empty
                ' table, which yields a default object.
                Return Nothing
            Catch ex As Exception
                LastError = ex.Message
                HandleError(ex.Message, 0, "Settings.Load()", 0, False)
                Return Nothing
            Finally
                If sqlCmd.Connection IsNot Nothing Then sqlCmd.Connection.Close()
                sqlCmd.Dispose()
            End Try
        End Function

    End Class
End Namespace
