Imports System.ComponentModel
Imports System.Net
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' Shows an update dialog that, on load, reads a version string from versjon.ini in the temp folder
''' and fills rtbVersjon with text downloaded over HTTP. Button2 disables both buttons and starts an
''' asynchronous download of the installer to setup.exe in the temp folder, taking the address from
''' the Link key of the same ini. The progress and completion handlers then drive ProgressBar1,
''' Label1 and the buttons. Only a finished download sets DialogResult to Yes and closes the form,
''' while Button1, cancellation or failure set No. The version read on load is what Button1 stores
''' when the user opts out of further update prompts.
''' </summary>
Public Class UpdateForm

    ''' <summary>
    ''' Button1 writes this to Guestbook.ini only when chkDontShowUpdate is checked, and it stays
    ''' unset if the load step threw before assigning it.
    ''' </summary>
    Dim version As String

    Private Sub UpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Using client As Object = New WebClient()
                version = Ini.ReadIni(My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini", "Gjestebok", "Versjon")
                rtbVersjon.Text = client.DownloadString("http://updates.example/filer/readme.txt")
            End Using
        Catch
        End Try
    End Sub

    Private Sub DownloadFile()
        ProgressBar1.Visible = True
        Try
            Dim link As String = Ini.ReadIni(My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini", "Gjestebok", "Link")
            ' Removes any earlier setup.exe first, so the new download starts with no existing
            ' file.
            If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "/setup.exe") Then
                IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "/setup.exe")
            End If

            Dim uriAddress As New Uri(link)
            Using client = New WebClient()

                AddHandler client.DownloadFileCompleted, AddressOf Completed
                AddHandler client.DownloadProgressChanged, AddressOf DownloadProgressChanged
                ' Returns at once while the download runs in the background and reports through
                ' the two handlers added above, so the buttons stay disabled until Completed runs.
                client.DownloadFileAsync(uriAddress, My.Computer.FileSystem.SpecialDirectories.Temp & "/setup.exe")
            End Using
        Catch ex As Exception
            ' Only errors raised before the download starts land here, such as a malformed link
            ' rejected by the Uri constructor. Failures during the transfer arrive in Completed
            ' instead.
            ProgressBar1.Visible = False
            Button1.Enabled = True
            Button2.Enabled = True
            Label1.Text = "Nedlasting feilet: " & ex.Message
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button1.Enabled = False
        Button2.Enabled = False
        DownloadFile()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If chkDontShowUpdate.Checked Then
            Ini.WriteIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Update", "DontShow", version)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        ' When the server sends no length, TotalBytesToReceive is -1 and the percentage means
        ' nothing, so the bar is hidden and only the byte count is shown.
        If e.TotalBytesToReceive > 0 Then
            ProgressBar1.Value = e.ProgressPercentage
        Else
            ProgressBar1.Visible = False
        End If
        ' Dividing bytes by 1024 twice gives megabytes, so 3,670,016 bytes is shown as 3.50.
        Label1.Text = String.Format("Laster ned oppdatering: {0} MB's lastet ned!", (e.BytesReceived / 1024 / 1024).ToString("0.00"))

    End Sub

    Private Sub Completed(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Button1.Enabled = True
        Button2.Enabled = True
        ' Cancellation is checked before Error, and only the success branch closes the form
        ' itself.
        If e.Cancelled = True Then
            Label1.Text = "Nedlasting er avbrutt!"
            Me.DialogResult = Windows.Forms.DialogResult.No
        ElseIf e.Error IsNot Nothing Then
            Label1.Text = "Nedlasting feilet: " & e.Error.Message
            Me.DialogResult = Windows.Forms.DialogResult.No
        Else
            Label1.Text = "Nedlasting er ferdig!"
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
        End If

    End Sub
End Class
