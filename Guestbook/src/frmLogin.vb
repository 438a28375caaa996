' Login dialog that loads connection settings from Guestbook.ini, collects server, database and
' credentials, and tests a SQL Server connection before closing with OK. frmLogin_Load reads the
' ini into the fields and checkboxes, the checkbox handlers keep Trusted, Remember and DontShow in
' step with the controls and with each other, and OK_Click writes everything back before probing
' DataAccess.ConnectionManager. If the ini says not to show the login, Load queues an OK click so
' the dialog can finish on its own.
Imports System.Security.Principal
Imports System.DirectoryServices
Imports System.Data.SqlClient
Imports LANBETEC.Guestbook.Utilities
Imports LANBETEC.Guestbook.Utilities.Crypt

Public Class frmLogin
    Private Trusted As Boolean
    Private Server As String
    Private Database As String
    Private Uname As String
    Private PWD As String
    Private LoadingServer As Boolean
    Private DontShow As Boolean
    Private Remember As Boolean
    ''' <summary>
    ''' Role names given to the GenericPrincipal built when chkTrusted is checked.
    ''' </summary>
    Private roles() As String = {"NetWorkUser", "User", "Admin"}
    ''' <summary>
    ''' Number of OK attempts since Load; the fourth failed attempt cancels the dialog.
    ''' </summary>
    Private count As Short

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' With count starting at 0, failures on clicks 1 to 3 leave the form open and the failure
        ' on click 4 (count = 4 > 3) closes it with Cancel.
        count += 1S

        Uname = UsernameTextBox.Text
        PWD = PasswordTextBox.Text

        'setup build connection string for connecting to the database
        Me.Cursor = Cursors.WaitCursor

        Try 'Open database

            ' Settings are written before the connection is tried, so they persist even when the
            ' attempt fails.
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Trusted", Trusted)
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Server", Server)
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Database", Database)
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "DontShowLogin", DontShow)
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Remember", Remember)
            If Remember Then
                ' An empty name or password is not written, so a value stored earlier stays in the
                ' ini.
                If Uname <> "" Then
                    Dim EncStr As String = Crypto.Encrypt(Uname)
                    Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Username", EncStr)
                End If
                If PWD <> "" Then
                    Dim EncStr As String = Crypto.Encrypt(PWD)
                    Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Password", EncStr)
                End If
            End If

            ' When chkTrusted is clear, the process's Windows user becomes My.User; when it is
            ' checked, a GenericPrincipal is built from the typed name and the roles array.
            If Not Trusted Then
                'Using Windows authentication now.
                chkTrusted.Checked = False
                ' Setting Checked raises CheckedChanged only if the value changes, so the handler
                ' is also called directly to keep the controls and Trusted in sync either way.
                Trusted_CheckedChanged(sender, New System.EventArgs())
                My.User.InitializeWithWindowsUser()
            Else
                chkTrusted.Checked = True
                Trusted_CheckedChanged(sender, New System.EventArgs())
                My.User.CurrentPrincipal = New System.Security.Principal.GenericPrincipal(New System.Security.Principal.GenericIdentity(Uname), roles)
            End If

            DataAccess.ConnectionManager.Username = Uname
            DataAccess.ConnectionManager.Password = PWD
            DataAccess.ConnectionManager.MakeConnectionString()

            ' The connection is only a probe and is closed at once; reaching OK proves the built
            ' connection string works.
            Dim cn As SqlConnection = DataAccess.ConnectionManager.GetConnection
            cn.Close() 'close database
            Me.Cursor = Cursors.Default
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(My.Resources.ERR_DB_UNABLETO_OPEN & Environment.NewLine & ex.Message)
            ' Only a working connection sets DialogResult OK (which closes the dialog), so it stays open.
            Me.DialogResult = Windows.Forms.DialogResult.None
            If count > 3 Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' My.Settings are not saved, and the whole application exits rather than returning Cancel
        ' to the caller.
        My.Application.SaveMySettingsOnExit = False
        Application.Exit()
    End Sub

    Private Sub Trusted_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTrusted.CheckedChanged
        ' Credential fields are usable only when checked; unchecking also clears chkRemember,
        ' which raises chkRemember_CheckedChanged and resets Remember.
        If chkTrusted.Checked Then
            UsernameTextBox.Enabled = True
            PasswordTextBox.Enabled = True
            chkDontShowAgain.Enabled = False
            chkRemember.Enabled = True
        Else
            UsernameTextBox.Enabled = False
            PasswordTextBox.Enabled = False
            chkDontShowAgain.Enabled = True
            chkRemember.Enabled = False
            chkRemember.Checked = False
        End If

        Trusted = chkTrusted.Checked
    End Sub


    Private Sub chkDontShowAgain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDontShowAgain.CheckedChanged
        DontShow = chkDontShowAgain.Checked
    End Sub

    ''' <summary>
    ''' chkDontShowAgain stays enabled while chkRemember is checked or chkTrusted is clear, and is
    ''' unchecked when both are off.
    ''' </summary>
    Private Sub chkRemember_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemember.CheckedChanged
        Remember = chkRemember.Checked
        If Remember Then
            chkDontShowAgain.Enabled = True
        Else
            If Not chkTrusted.Checked Then
                chkDontShowAgain.Enabled = True
            Else
                chkDontShowAgain.Enabled = False
                chkDontShowAgain.Checked = False
            End If
        End If
    End Sub
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception from reading the ini, including CBool on a value it cannot convert, falls
        ' through to the catch, which leaves chkTrusted unchecked.
        Try
            count = 0

            Trusted = CBool(Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Trusted"))
            Server = Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Server")
            Database = Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Database")
            DontShow = CBool(Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "DontShowLogin"))
            Remember = CBool(Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Remember"))
            ' Stored credentials are passed through Crypto.Decrypt only when non-empty, matching
            ' OK_Click, which writes them only when non-empty.
            If Remember Then
                Uname = Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Username")
                PWD = Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Data", "Password")

                If Uname <> "" Then
                    UsernameTextBox.Text = Crypto.Decrypt(Uname)
                End If
                If PWD <> "" Then
                    PasswordTextBox.Text = Crypto.Decrypt(PWD)
                End If
            End If
       
            cboServer.Text = Server
            cboDB.Text = Database

            ' The Trusted handler runs before the Remember handler because it disables
            ' chkDontShowAgain, and chkRemember_CheckedChanged may enable it again.
            If Trusted Then
                chkTrusted.Checked = True
                Trusted_CheckedChanged(sender, New System.EventArgs())
            Else
                chkTrusted.Checked = False
                Trusted_CheckedChanged(sender, New System.EventArgs())
            End If

            If Remember Then
                chkRemember.Checked = True
                chkRemember_CheckedChanged(sender, New System.EventArgs())
            Else
                chkRemember.Checked = False
                chkRemember_CheckedChanged(sender, New System.EventArgs())
            End If

            ' chkDontShowAgain is set after both handlers so their changes to it do not overwrite
            ' the stored choice.
            If DontShow Then
                chkDontShowAgain.Checked = True
            Else
                chkDontShowAgain.Checked = False
            End If

            If DontShow Then
                ' BeginInvoke queues the click, so it runs after Load returns and the controls
                ' hold the loaded values.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.OK.PerformClick))
            End If


        Catch 'no ini settings create defaults - false.
            chkTrusted.Checked = False
            Trusted_CheckedChanged(sender, New System.EventArgs())
        End Try
    End Sub

    Private Sub cboServer_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServer.Enter
        Try
            ' LoadingServer is set and then reset within this handler, so it is false again once
            ' Enter returns.
            LoadingServer = True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, ex.GetType.ToString)
        Finally
            LoadingServer = False
        End Try

    End Sub
    Private Sub cboServer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboServer.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter takes the typed server and the current credentials and empties the
            ' database list.
            Server = cboServer.Text
            Uname = UsernameTextBox.Text
            PWD = PasswordTextBox.Text
            cboDB.Items.Clear()
            Try
                
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Dim str As String = ex.Message
            End Try
        End If
    End Sub

    Private Sub cboServer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServer.SelectedIndexChanged
        ' While LoadingServer is true, changes to the server box do not overwrite the Server
        ' field.
        If Not LoadingServer Then
            Server = cboServer.Text
            Uname = UsernameTextBox.Text
            PWD = PasswordTextBox.Text
            cboDB.Items.Clear()
            Try

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Dim str As String = ex.Message
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Both the selection and the text handlers update Database, so a typed name and a picked item
    ''' are each kept.
    ''' </summary>
    Private Sub cboDB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDB.SelectedIndexChanged
        Database = cboDB.Text
    End Sub

    Private Sub cboDB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDB.TextChanged
        Database = cboDB.Text
    End Sub

    Private Sub cboServer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboServer.TextChanged
        ' Typed server text follows the same LoadingServer rule as a selection change.
        If Not LoadingServer Then
            Server = cboServer.Text
        End If
    End Sub
End Class
