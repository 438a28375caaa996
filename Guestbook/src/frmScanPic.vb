''' <summary>
''' Lets the user pick a camera, preview it inside pbVisitor and capture a still into the Entry
''' passed to the constructor. One CapturePic instance serves all handlers: switching camera or
''' leaving the form closes the current preview first, then Device is set from the list index before
''' reopening.
''' </summary>
Public Class frmScanPic

    Dim pic As CapturePic
    Dim entry As Types.Entry

    Private Sub lbCam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCam.SelectedIndexChanged
        pic.ClosePreviewWindow()
        pic.Device = lbCam.SelectedIndex
        If (Not pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32)) Then
            MsgBox(modLanguages.PMSG(My.Resources.ERR_CAM_CONNECT, ""))
        End If
    End Sub

    Public Sub New(ByRef en As Types.Entry)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pic = New CapturePic
        entry = en
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        pic.ClosePreviewWindow()
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK does not capture anything itself; the picture is already written to the entry by the
    ''' capture button.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            pic.ClosePreviewWindow()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic.Click
        entry.Picture = pic.Save
        ' The captured bytes are decoded back into an image so the stored picture is shown in the
        ' box.
        pbVisitor.Image = Image.FromStream(New IO.MemoryStream(entry.Picture))
    End Sub

    Private Sub frmCapturePic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each cam As String In pic.CamList
            lbCam.Items.Add(cam)
        Next
        If (lbCam.Items.Count > 0) Then
            ' Selecting the first camera raises SelectedIndexChanged, which opens its preview;
            ' with no cameras, nothing opens.
            lbCam.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        pic.ClosePreviewWindow()
        If (lbCam.SelectedIndex <> -1) Then
            pic.Device = lbCam.SelectedIndex
            pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32)
        Else
            MsgBox("Du må velge kamera fra liste")
        End If
    End Sub
End Class
