''' <summary>
''' A user control that previews a camera, through a CapturePic, inside the pbVisitor picture box.
''' Entering the control opens the preview on device 0 unless it is already open. The capture button
''' either copies a saved frame into the picture box or, once the camera reports Captured mode,
''' raises Finished. Reset and IsCamConnected both close the preview and reopen it on device 0.
''' </summary>
Public Class CoolVisitorImage

    Public Event Finished()
    Private pic As CapturePic

    Public ReadOnly Property Picture() As System.Drawing.Image
        Get
            Return pbVisitor.Image
        End Get
    End Property

    Public ReadOnly Property PictureMode() As CapturePic.PictureMode
        Get
            Return pic.Mode
        End Get
    End Property

    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapture.Click
        ' A click while the mode is Captured signals completion; any other mode takes a snapshot
        ' instead.
        If pic.Mode = CapturePic.PictureMode.Captured Then
            RaiseEvent Finished()
        Else
            Dim buffer As Byte() = pic.Save
            ' Nothing from Save leaves the current picture unchanged.
            If Not buffer Is Nothing Then
                Dim oldImage As System.Drawing.Image = pbVisitor.Image
                pbVisitor.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(buffer))
                ' The old image is disposed only after the replacement is assigned, so the box
                ' never shows a disposed image.
                If Not oldImage Is Nothing Then oldImage.Dispose()
            End If

        End If

    End Sub

    Private Sub CoolVisitorImage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' This check keeps re-entering the control from restarting a preview that is already open.
        If pic.Mode <> CapturePic.PictureMode.Opened Then
            pic.Device = 0
            pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, CInt(pbVisitor.Handle))
        End If
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try

            pic.ClosePreviewWindow()
            pic.Device = 0
            pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32)
        Catch

        End Try

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pic = New CapturePic
    End Sub

    Public ReadOnly Property IsCamConnected() As Boolean
        Get
            ' Reading this property restarts the preview as a side effect; its result is whatever
            ' OpenPreviewWindow returns.
            pic.ClosePreviewWindow()
            pic.Device = 0
            Return pic.OpenPreviewWindow(pbVisitor.Height, pbVisitor.Width, pbVisitor.Handle.ToInt32)
        End Get
    End Property
End Class
