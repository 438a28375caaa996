' Creates and uses guest network credentials for a visitor entry. GenerateUserNameAndPassword
' writes a username built from the entry's barcode and a fresh password onto the entry. Print puts
' those credentials and the SSID on a label, and AddUser and DeleteUser pass them to AddLocalUser
' and DeleteLocalUser. Credentials must be generated first, because Print refuses an entry without
' them.
Imports System.Drawing.Printing
Imports Proxy.Types
Imports Proxy.WLAN
Imports Guestbook.Types
Public NotInheritable Class GuestNetHelper


    Public Shared Sub GenerateUserNameAndPassword(ByRef guest As GuestNetHP, ByRef en As Entry)
        Dim un As String, pw As String

        ' The username is derived from the entry's Barcode, so the barcode has to be set before
        ' this call.
        un = guest.CreateUsername(en.Barcode)
        pw = guest.CreatePassword()

        en.Username = un
        en.Password = pw
    End Sub

    Public Shared Sub Print(ByVal en As Entry, ByVal guest As GuestNetHP, ByVal bPreview As Boolean)
        ' VB's string = compares Nothing as an empty string, so an empty username or password is
        ' refused here too.
        If en.Username = Nothing Or en.Password = Nothing Then
            MsgBox(PMSG(My.Resources.GUESTNET_NO_USERNAMEORPASSWORD, ""), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            Using labelPrint As New guestnetPrintDocument
            Dim standardController As PrintController
            standardController = New StandardPrintController()
            ' Single.Parse throws on a non-numeric margin setting, which ends in the Catch below.
            labelPrint.Left = Single.Parse(My.Settings.LabelLeftMarg)
            labelPrint.Top = Single.Parse(My.Settings.LabelTopMarg)
            labelPrint.PrintSSID = guest.PrintSSID
            labelPrint.SSID = guest.SSID
            labelPrint.Username = en.Username
            labelPrint.Password = en.Password
            ' With no printer configured, the document's default printer is kept.
            If My.Settings.LabelPrinter <> "" Then labelPrint.PrinterSettings.PrinterName = My.Settings.LabelPrinter
            ' A StandardPrintController prints without the status dialog that Windows Forms shows
            ' by default.
            labelPrint.PrintController = standardController

            'Printing start
            If bPreview Then
                Using dialog As New PrintPreviewDialog()
                Dim result As System.Windows.Forms.DialogResult
                dialog.Document = labelPrint
                result = dialog.ShowDialog()
                ' The preview only prints when the dialog closes with OK or Yes; any other result
                ' prints nothing.
                If result = System.Windows.Forms.DialogResult.OK Or result = System.Windows.Forms.DialogResult.Yes Then labelPrint.Print() 'Or prints If the result Is yes Or ok.
                End Using
            Else
                labelPrint.Print()
            End If
            End Using
        Catch ex As Exception
            ' The message is stored and logged, then rethrown so the caller also sees the failure.
            sLastError = ex.Message
            HandleError(ex.Message, 0, "modAppTools:PrintLabelsByIds()", 0, False)
            Throw
        End Try

    End Sub

    Public Shared Sub AddUser(ByVal guest As GuestNetHP, ByVal en As Entry)
        ' A Provider of zero turns both AddUser and DeleteUser into no-ops.
        If guest.Provider = 0 Then
            Exit Sub
        End If
        AddLocalUser(en.Username, en.Password, guest)
    End Sub

    Public Shared Sub DeleteUser(ByVal guest As GuestNetHP, ByVal en As Entry)
        If guest.Provider = 0 Then
            Exit Sub
        End If
        DeleteLocalUser(en.Username, guest)
    End Sub

End Class
