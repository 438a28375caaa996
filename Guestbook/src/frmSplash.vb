''' <summary>
''' Splash screen of My.Application. It runs on the splash thread, while MDIMain_Load reports its
''' progress from the main thread, so UpdateStatus and Close run on the splash thread through
''' Invoke.
''' </summary>
Public Class frmSplash

    Delegate Sub UpdateStatusDelegate(ByVal sText As String)
    Delegate Sub CloseDelegate()

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Versjon " & My.Application.Info.Version.ToString
    End Sub

    Public Sub UpdateStatus(ByVal sText As String)
        If Me.InvokeRequired Then
            Dim d As New UpdateStatusDelegate(AddressOf UpdateStatus)
            Me.Invoke(d, New Object() {sText})
        Else
            lblStatus.Text = sText
            lblStatus.Refresh()
        End If
    End Sub

    Public Shadows Sub Close()
        If Me.InvokeRequired Then
            Me.Invoke(New CloseDelegate(AddressOf Close))
        Else
            MyBase.Close()
        End If
    End Sub
End Class
