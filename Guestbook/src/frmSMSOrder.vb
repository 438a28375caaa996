''' <summary>
''' Collects a business's details for ordering an SMS module, checks them, and places the order
''' through SmsClass.OrderSMS. Load reads the stored licence key into lk and fills the country list.
''' The order button then validates the fields, tries to look up the public IP address, and builds
''' the sender number from the country code and mobile. On success it writes the returned ID,
''' password and sender into the shared alertActions settings and saves them. An optional e-mail,
''' built from the licence key and the SMTP settings in alertActions, reports the order.
''' </summary>
Public Class frmSMSOrder
#Region "Private variables"
    ''' <summary>
    ''' Filled once in Load from the stored licence and read only when the order e-mail is composed.
    ''' </summary>
    Private lk As LANBETEC.Guestbook.Utilities.LicenceKey 'Descrypted licence key

#End Region

#Region "Private events program"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrder.Click
        ' Nothing is sent unless every field passes ValidateInput; the red labels it sets show the
        ' user what to correct.
        If ValidateInput() = True Then
            MsgBox(My.Resources.MSG_SMS_NOTE, MsgBoxStyle.Information)

            Dim lanbetecSMSClass As New LANBETEC.Guestbook.Utilities.SmsClass
            Dim intCID As String = ""
            Dim strPassword As String = ""

            Dim ip As String = ""
            Try
                Using client As System.Net.WebClient = New System.Net.WebClient()
                    Using stream As System.IO.Stream = client.OpenRead("http://www.findmyipaddress.com/")
                        Using reader As New System.IO.StreamReader(stream)
                            Dim htmlCode As String = reader.ReadToEnd()
                            Dim seperator As String() = {"<title>", "</title>"}
                            ' Splitting on both title tags with RemoveEmptyEntries leaves the
                            ' title text at index 1, and the part after its first colon is taken
                            ' as the address. A page without that shape throws here, and ip stays
                            ' empty.
                            Dim titleSplit As String() = htmlCode.Split(seperator, 3, StringSplitOptions.RemoveEmptyEntries)
                            ip = Trim(titleSplit(1).Split(":"c)(1))
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' The address is only passed on with the order, which goes ahead without it.
                modError.HandleError(ex.Message, 0, "SMSOrder.GetIP()", 0, False)
            End Try

            ' Spaces are stripped before the +47 prefix is removed. So "+47 123 45 678" becomes
            ' "12345678", and with the country value 47 in front the sender is "4712345678".
            Dim SMSSender As String = CStr(CType(cboCountry.SelectedItem, Guestbook.Types.ValueDescriptionPair).Value & System.Text.RegularExpressions.Regex.Replace(txtMobile.Text.Replace(" ", ""), "^\+47", ""))
            Dim strerr As String = lanbetecSMSClass.OrderSMS(txtCompany.Text, txtOrgNo.Text, txtAddress.Text, txtAddress2.Text, txtMail.Text, _
                                                        txtPostCode.Text, txtPost.Text, txtSignature.Text, SMSSender, txtPassword.Text, ip, intCID, strPassword)
            ' An empty return means success; any other text is the error shown below.
            If strerr = "" Then
                'All went ok, save to db
                alertActions.CID = intCID
                alertActions.Password = strPassword
                alertActions.SMSSender = SMSSender

                Try
                    DataAccess.AlertsDAC.SaveAlerts(alertActions)
                    MsgBox(My.Resources.MSG_REGISTRATION_OK, MsgBoxStyle.Information)
                Catch ex As Exception
                    ' A failed save is reported but does not stop the e-mail or the closing of the
                    ' form.
                    modError.HandleError(ex.Message, 0, "SMSOrder.Save()", 0, False)
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                End Try

                If chkSendToLANBETEC.Checked = True Then

                    Dim sendernr As New System.Text.StringBuilder
                    sendernr.Append("Bestilling av SMS modul" & Environment.NewLine & Environment.NewLine)
                    sendernr.Append("Firma: " & txtCompany.Text & Environment.NewLine)
                    sendernr.Append("Firma lisens: " & lk.Company & Environment.NewLine)
                    sendernr.Append("Lisens: " & lk.Key & Environment.NewLine & Environment.NewLine)
                    sendernr.Append("Hilsen" & Environment.NewLine & txtSignature.Text)

                    ' The mail goes to a fixed order address, using the sender, SMTP server,
                    ' credentials and SSL setting already held in alertActions.
                    Dim mc As New LANBETEC.Guestbook.Utilities.Mail.MailClient("orders@vendor.example", alertActions.MailSender, "Bestilling av SMS modul", sendernr.ToString, alertActions.SMTPServer)
                    mc.Username = alertActions.MailUsername
                    mc.Password = alertActions.MailPassword
                    mc.Domain = alertActions.MailDomain
                    mc.EnableSSL = alertActions.EnableSSL

                    Try
                        LANBETEC.Guestbook.Utilities.Mail.MailClient.SendMail(mc)
                    Catch ex As Exception
                        modError.HandleError(ex.Message, 0, "SMSOrder.SendMail()", 0, False)
                        ' The form still closes after this message.
                        MsgBox(ex.Message & Environment.NewLine & Environment.NewLine & _
                               "Du må sende forespørsel til SolmeRa AS for å få ny lisenskode.", _
                               MsgBoxStyle.Exclamation)
                    End Try

                End If
                Close()

            Else 'Something went wrong: strerr contains error message
                ' On failure the form stays open, so the user can change the input and order
                ' again.
                modError.HandleError(strerr, 0, "SMSOrder.Order()", 0, False)
                MsgBox(strerr, MsgBoxStyle.Exclamation, "Sendega")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates that the data the user has entered are valid
    ''' </summary>
    ''' <returns>True if all data is valid</returns>
    Private Function ValidateInput() As Boolean
        ' Every check runs even after one fails, so all failing fields are marked red at once; the
        ' result is False if any check failed.
        Dim boolValidForm As Boolean = True
        'Validate postcode
        If Not System.Text.RegularExpressions.Regex.IsMatch(txtPostCode.Text, "^\s*(\d{4})\s*$") Then
            lblPostalCode.ForeColor = Color.Red
            boolValidForm = False
        Else
            ' The place name is checked only when the postcode is four digits with optional
            ' surrounding whitespace, as in " 0150 ". Both checks colour the postcode label.
            lblPostalCode.ForeColor = Color.Black
            'validate post
            If txtPost.Text.Length <= 0 Then
                lblPostalCode.ForeColor = Color.Red
                boolValidForm = False
            Else
                lblPostalCode.ForeColor = Color.Black
            End If
        End If

        'Validate company
        If txtCompany.Text.Length <= 0 Then
            lblCompany.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblCompany.ForeColor = Color.Black
        End If


        'validate company no 
        If txtOrgNo.Text.Length() <= 0 Then
            lblOrgNo.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblOrgNo.ForeColor = Color.Black
        End If

        'validate email
        If Not System.Text.RegularExpressions.Regex.IsMatch(txtMail.Text, "^([\w-]+\.)*?[\w-]+@[\w-]+\.([\w-]+\.)*?[\w]+$") Then
            lblMail.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblMail.ForeColor = Color.Black
        End If

        'Validate mobile
        If Not System.Text.RegularExpressions.Regex.IsMatch(txtMobile.Text, "^(\+47\s+)?(\d{3}(\s*)\d{2}(\s*)\d{3}|\d{2}(\s)\d{2}(\s)\d{2}(\s)\d{2})$") Then
            ' Accepted forms are an optional "+47" plus spaces, followed by eight digits. The
            ' digits may be grouped 3-2-3 with optional spaces, e.g. "123 45 678" or "12345678",
            ' or 2-2-2-2 with exactly one space between pairs.
            lblMobile.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblMobile.ForeColor = Color.Black
        End If

        'Validate password
        If txtPassword.Text.Length <= 5 Then
            ' Passwords need at least six characters.
            lblPassword.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblPassword.ForeColor = Color.Black
        End If

        'Validate signature
        If txtSignature.Text.Length <= 0 Then
            lblSignature.ForeColor = Color.Red
            boolValidForm = False
        Else
            lblSignature.ForeColor = Color.Black
        End If

        Return boolValidForm
    End Function

    Private Sub btnReadContract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadContract.Click
        Try
            ' The contract is opened by a file name relative to the working directory, with its
            ' associated program; any failure is ignored.
            System.Diagnostics.Process.Start("Neovada Telecom AS - Sendega customer agreement no rev2.docx")
        Catch ex As Exception
            'Do nothing
        End Try
    End Sub

    Private Sub frmSMSOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The licence is read only on the first Load of this instance, and the new object is
        ' replaced at once by the stored one.
        If lk Is Nothing Then
            lk = New LANBETEC.Guestbook.Utilities.LicenceKey
            lk = DataAccess.LicenseDAC.GetLicense

            If Not lk Is Nothing Then
                'Validates the licence key
                Try
                    'throws exception if licence key is exipired or invalid
                    lk.ValidateKey()
                Catch
                    ' If this second validation also throws, Load ends before the country list is
                    ' filled.
                    CType(lk, LANBETEC.Guestbook.Utilities.License).ValidateKey() 'throws exception if licence key is exipired or invalid
                End Try
            End If
        End If

        cboCountry.Items.Clear()
        cboCountry.Items.Add(New Types.ValueDescriptionPair("47", "Norge"))
        cboCountry.DisplayMember = "Description"
        cboCountry.ValueMember = "Value"

        ' Selecting the only entry makes sure SelectedItem is set when btnOrder_Click reads the
        ' country code.
        If cboCountry.SelectedIndex = -1 Then
            cboCountry.SelectedIndex = 0
        End If

    End Sub

    Private Sub llblSMSSendega_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSMSSendega.LinkClicked
        Try
            ' Opens the site in the default browser; failures are shown to the user rather than
            ' ignored.
            System.Diagnostics.Process.Start("http://www.sendega.com")
        Catch ex As Exception
            MsgBox("Kunne ikke åpne siden!" & Environment.NewLine & ex.Message)
        End Try
    End Sub

#End Region

End Class
