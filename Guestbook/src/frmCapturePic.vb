' Lets the user pick a camera, shows its live preview inside the visitor picture box, and stores a
' snapshot on the entry passed to the constructor. Load fills the camera list and selects the
' first camera, which raises the selection handler that opens the preview. Reset reopens the
' preview, and Cancel or OK close the form. Every handler that opens a preview or closes the form
' first calls ClosePreviewWindow.
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Public Class frmCapturePic

    Private Sub lbCam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCam.SelectedIndexChanged
        pic.ClosePreviewWindow()
        pic.Device = Me.lbCam.SelectedIndex
        ' The preview is sized to the picture box and drawn into its window handle; if it cannot
        ' open, the form closes.
        If Not pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32) Then
            Dim sMsg_ As String = My.Resources.ERR_CAM_CONNECT
            Dim sMsg2_ As String = ""

            MsgBox(PMSG(sMsg_, sMsg2_))
            Me.Close()
        End If

    End Sub

    Private pic As CapturePic
    Private entry As Types.Entry

    Sub New(ByRef en As Types.Entry)
        ' Dette kallet er kreves av den Windows Form-forfatter.
        InitializeComponent()

        pic = New CapturePic()
        entry = en

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        pic.ClosePreviewWindow()
        Me.Close()

    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            pic.ClosePreviewWindow()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPic.Click
        ' The bytes go onto the caller's entry, so a later Cancel still leaves the snapshot on it.
        entry.Picture = pic.Save()

        ' Decodes the same bytes to show the still image in the picture box.
        Me.pbVisitor.Image = Image.FromStream(New MemoryStream(entry.Picture))
    End Sub

    Private Sub frmCapturePic_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        For Each s In pic.CamList
            Me.lbCam.Items.Add(s)
        Next

        ' Setting index 0 raises SelectedIndexChanged, which opens the preview; with no cameras
        ' nothing opens.
        If Me.lbCam.Items.Count > 0 Then Me.lbCam.SelectedIndex = 0
    End Sub

    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click
        pic.ClosePreviewWindow()
        If Me.lbCam.SelectedIndex <> -1 Then
            pic.Device = Me.lbCam.SelectedIndex
            pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32)
        Else
            MsgBox("Du må velge kamera fra liste")
        End If
    End Sub
End Class
