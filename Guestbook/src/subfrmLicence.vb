' Shows and registers the application's licence key inside the MDIMain window. Load reads the
' stored licence into lk, and Activated fills it again only if that returned Nothing. Activated
' then validates it, merges this form's menu into the main menu and fills the company and key
' boxes. ValidateLicence turns lk.Status into the label text, locks or unlocks the application and
' sets which buttons are enabled. The use-licence handler validates the typed key, stores it
' through LicenseDAC, reloads lk from the store and shows the result again.
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

Friend Class subfrmLicence
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Licence shown by the form; set on Load, filled on Activated if still Nothing, and replaced
    ''' after a key is registered.
    ''' </summary>
    Dim lk As LicenceKey

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Creating the form attaches it to MDIMain and makes the main window visible.
        Me.MdiParent = MDIMain
        MDIMain.Show()
    End Sub

    Private Sub subfrmLicence_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Only fetches and validates when Load left lk as Nothing; a licence loaded earlier is
        ' kept as it is.
        If lk Is Nothing Then
            lk = New LicenceKey
            lk = LicenseDAC.GetLicense()
            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    ' Retries validation through the License cast; an exception here is not caught
                    ' and leaves Activated.
                    CType(lk, License).ValidateKey()
                End Try
            End If
        End If
        ' Reverting before merging keeps LicenseMenu from being merged into mnuMain a second time
        ' when the form is activated again.
        ToolStripManager.RevertMerge(MDIMain.mnuMain)
        ToolStripManager.Merge(LicenseMenu, MDIMain.mnuMain)
        ValidateLicence()
        txtCompany.Text = lk.Company
        txtLicence.Text = lk.Key
        ' Selecting the whole key lets the user type over it at once.
        txtLicence.SelectAll()
        txtLicence.Focus()
    End Sub

    Private Sub subfrmLicence_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode

        Select Case KeyCode
            Case System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.R
                ' Modifiers must equal Control exactly, so Ctrl+F3 or Ctrl+R runs the remove
                ' handler but Ctrl+Shift+R does not.
                If eventArgs.Modifiers = System.Windows.Forms.Keys.Control Then
                    btnRemoveLicence_Click(btnRemoveLicence, New System.EventArgs())
                End If
        End Select
    End Sub

    Public Function RegisterWithKey(ByRef sKey As String, ByRef sComp As String, Optional ByRef sUser As String = "Default") As Boolean
        Dim conn As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim sSQL As String
        Try
            conn = ConnectionManager.GetConnection
            ' With no company on the loaded licence the method returns False and runs no SQL.
            If lk.Company = "" Then
                RegisterWithKey = False
                Exit Function
            End If

            ' An empty key skips the update but still returns True.
            If Len(sKey) > 0 Then
                sSQL = " Update License Set License=@License, CompanyName = @CompanyName" & _
                    " Where userid=@UserId "

                cmd = New SqlClient.SqlCommand(sSQL, conn)
                cmd.Parameters.AddWithValue("@License", sKey)
                ' A Nothing company or user id is sent as an empty string.
                cmd.Parameters.AddWithValue("@CompanyName", If(sComp, ""))
                cmd.Parameters.AddWithValue("@UserId", If(sUser, ""))
                cmd.ExecuteNonQuery()
                conn.Close()
            End If
            RegisterWithKey = True

            Exit Function

        Catch sqlex As SqlClient.SqlException
            ' Errors are logged through HandleError and then rethrown, so callers still see the
            ' exception.
            HandleError(sqlex.Message, sqlex.ErrorCode, "RegisterWithKey", 1, False)
            Throw
        Catch ex As Exception
            HandleError(ex.Message, Err.Number, "RegisterWithKey", 0, False)
            Throw
        End Try
    End Function

    Public Sub ValidateLicence()
        Try
            ' Tries the key's own ValidateKey and falls back to the License cast. Failures from
            ' both are swallowed, so the Select below reads whatever Status lk holds afterwards.
            Try
                lk.ValidateKey()
            Catch ex As Exception
                CType(lk, License).ValidateKey()
            End Try
        Catch
        End Try

        Select Case lk.Status

            ' Valid unlocks the application and lists the key, the identity count, the four
            ' feature flags and the expiry date.
            Case License.KeyStatus.Valid
                Call UnLockApplication()
                Try
                    ' A failure while building this text is only logged, and Continue is still
                    ' enabled below.
                    lblLicence.Text = PMSG(My.Resources.LICENSE_VALID, lk.Key) & Environment.NewLine & Environment.NewLine & _
                            PMSG(My.Resources.LICENCE_LABEL_IDENTITIES_ALLOWED, CStr(lk.NumOfCompanies)) & _
                            Environment.NewLine & Environment.NewLine & _
                            IIf(lk.HasBarcode, PMSG(My.Resources.LICENCE_LABEL_BARCODES_ALLOWED, ""), _
                                               PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED, "")) & _
                            Environment.NewLine & Environment.NewLine & _
                            IIf(lk.HasInfo, PMSG(My.Resources.LICENCE_LABEL_INFO_ALLOWED, ""), _
                                            PMSG(My.Resources.LICENCE_LABEL_INFO_NOTALLOWED, "")) & _
                            Environment.NewLine & Environment.NewLine & _
                            IIf(lk.HasSMS, PMSG(My.Resources.LICENCE_LABEL_SMS_ALLOWED, ""), _
                                           PMSG(My.Resources.LICENCE_LABEL_SMS_NOTALLOWED, "")) & _
                            Environment.NewLine & Environment.NewLine & _
                            IIf(lk.HasGuestNet, PMSG(My.Resources.LICENSE_LABEL_GUEST_ALLOWED, ""), _
                                                PMSG(My.Resources.LICENSE_LABEL_GUEST_NOTALLOWED, "")) & _
                            Environment.NewLine & Environment.NewLine & _
                            PMSG(lblExpire.Text, lk.GetExpireDate(lk.Expire))
                Catch exc As Exception
                    HandleError(exc.Message, 0, "subfrmLicense.ValidateLicense()", 0, False)
                End Try
                btnContinue.Enabled = True
            ' A grace licence unlocks and shows only the identity count. It is the only case that
            ' enables the SMS button.
            Case License.KeyStatus.GraceLicence
                Call UnLockApplication()
                lblLicence.Text = Environment.NewLine & Environment.NewLine & _
                        PMSG(My.Resources.LICENCE_LABEL_IDENTITIES_ALLOWED, CStr(lk.NumOfCompanies))
                btnContinue.Enabled = True
                btnSMS.Enabled = True
            ' Invalid shows the same feature summary as Valid but starts with the invalid message,
            ' then locks the application and disables Continue and SMS.
            Case License.KeyStatus.Invalid
                lblLicence.Text = PMSG(My.Resources.LICENSE_INVALID, "") & Environment.NewLine & Environment.NewLine & _
                        PMSG(My.Resources.LICENCE_LABEL_IDENTITIES_ALLOWED, CStr(lk.NumOfCompanies)) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasBarcode, PMSG(My.Resources.LICENCE_LABEL_BARCODES_ALLOWED, ""), _
                                           PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasInfo, PMSG(My.Resources.LICENCE_LABEL_INFO_ALLOWED, ""), _
                                        PMSG(My.Resources.LICENCE_LABEL_INFO_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasSMS, PMSG(My.Resources.LICENCE_LABEL_SMS_ALLOWED, ""), _
                                       PMSG(My.Resources.LICENCE_LABEL_SMS_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasGuestNet, PMSG(My.Resources.LICENSE_LABEL_GUEST_ALLOWED, ""), _
                                            PMSG(My.Resources.LICENSE_LABEL_GUEST_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        PMSG(lblExpire.Text, lk.GetExpireDate(lk.Expire))

                Call LockApplication()
                btnContinue.Enabled = False
                btnSMS.Enabled = False
            ' Every other status is reported with the expired message and handled like Invalid.
            Case Else
                lblLicence.Text = PMSG(My.Resources.LICENCE_EXPIRED, "") & Environment.NewLine & Environment.NewLine & _
                        PMSG(My.Resources.LICENCE_LABEL_IDENTITIES_ALLOWED, CStr(lk.NumOfCompanies)) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasBarcode, PMSG(My.Resources.LICENCE_LABEL_BARCODES_ALLOWED, ""), _
                                           PMSG(My.Resources.LICENCE_LABEL_BARCODES_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasInfo, PMSG(My.Resources.LICENCE_LABEL_INFO_ALLOWED, ""), _
                                        PMSG(My.Resources.LICENCE_LABEL_INFO_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasSMS, PMSG(My.Resources.LICENCE_LABEL_SMS_ALLOWED, ""), _
                                       PMSG(My.Resources.LICENCE_LABEL_SMS_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        IIf(lk.HasGuestNet, PMSG(My.Resources.LICENSE_LABEL_GUEST_ALLOWED, ""), _
                                            PMSG(My.Resources.LICENSE_LABEL_GUEST_NOTALLOWED, "")) & _
                        Environment.NewLine & Environment.NewLine & _
                        PMSG(lblExpire.Text, lk.GetExpireDate(lk.Expire))

                Call LockApplication()
                btnContinue.Enabled = False
                btnSMS.Enabled = False

        End Select

    End Sub

    Private Sub btnUseLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUseLicence.Click, RegistrerKodeToolStripMenuItem.Click
        Dim TempKey As LicenceKey

        ' The key is built from the trimmed text boxes and is never checked against lk.
        TempKey = New LicenceKey(Trim(txtLicence.Text))
        TempKey.Company = Trim(txtCompany.Text)
        Try
            ' If both validation attempts throw, the outer Catch shows the invalid-licence message
            ' and nothing is registered.
            Try
                TempKey.ValidateKey()
            Catch
                CType(TempKey, License).ValidateKey()
            End Try


            Try
                ' If registering or reloading fails, the registration-error message is shown
                ' together with the exception text.
                LicenseDAC.RegisterLicense(TempKey)
                ' Reloads from the store instead of keeping TempKey, so the form shows what was
                ' actually saved.
                lk = LicenseDAC.GetLicense()
                ValidateLicence()
                Me.ParentForm.Refresh()

            Catch ex As Exception
                MsgBox(PMSG(My.Resources.ERR_APP_LICENCE_REGISTRATIONERROR, "") & Environment.NewLine & ex.Message)
            End Try
        Catch ex As Exception
            MsgBox(PMSG(My.Resources.ERR_APP_INVALIDLICENCE, ""), MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click, FortsettToolStripMenuItem.Click
        ' Hides wbLicense, closes this form and then opens the form held in subfrmIn through
        ' MDIMain.
        wbLicense.Visible = False
        Me.Close()
        MDIMain.ShowMe(subfrmIn, sender)
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click, KjøpLisensToolStripMenuItem.Click
        Try
            ' If no mail client can be started, the exception text is shown in a message box.
            Process.Start("mailto:sales@vendor.example?subject=Bestille Gjestebok Lisenskode")
        Catch ex As Exception
            MsgBox("Kunne ikke starte e-post klient!" & Environment.NewLine & ex.Message)
        End Try

    End Sub

    Private Sub btnRemoveLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveLicence.Click
        ' The prepare flag is set before the question is asked, so it is set whichever answer is
        ' given. The answer only decides whether the printer name is removed.
        MDIMain.bPrepareDatabase = True
        If _
                (MsgBox(PMSG(My.Resources.QUESTION_DB_PREPARE, "") _
                 , CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle) _
                , Nothing) = MsgBoxResult.Yes) Then
            MDIMain.bPrepareDatabaseRemovePrinterName = True
        Else
            MDIMain.bPrepareDatabaseRemovePrinterName = False
        End If
    End Sub

    Private Sub btnErrorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErrorReport.Click
        Try
            ' Opens a mail message for error reports; as with the purchase button, a failure is
            ' reported in a message box.
            Process.Start("mailto:support@vendor.example?subject=FeilLogg Gjestebok")
        Catch ex As Exception
            MsgBox("Kunne ikke starte e-post klient!" & Environment.NewLine & ex.Message)
        End Try

    End Sub

    Private Sub AvsluttToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvsluttToolStripMenuItem.Click
        ' Ends the whole application, not only this form.
        Application.Exit()
    End Sub

    Private Sub btnSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMS.Click

    End Sub

    Private Sub subfrmLicence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load runs before the first Activated, so Activated normally finds lk already set and
        ' does not fetch it again.
        lk = LicenseDAC.GetLicense()
    End Sub
End Class
