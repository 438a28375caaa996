' A user control that shows a scanned image in the picture box pbVisitor and keeps its raw bytes.
' Setting Picture decodes the bytes into the box, or clears the box when given Nothing. The
' capture button asks WiaScan.SelectDeviceID for a device when none is stored, takes the bytes
' from WiaScan.ADFScan and shows them. Errors from both buttons are reported through
' DisplayMessage on the parent form, which the code casts to frmSelfService, so the control must
' sit on that form.
Imports System.Drawing.Imaging
Imports LANBETEC.Guestbook.Utilities

Public Class CoolScannedImage
    Private _pic As Byte()
    Private _DeviceId As String
    Private _bObligatory As Boolean

    Public Property Picture() As Byte()
        Get
            Return _pic
        End Get
        Set(ByVal value As Byte())
            _pic = value
            ' A byte array that FromStream cannot read throws, and the exception is passed to the
            ' caller with _pic already holding the new bytes.
            If _pic IsNot Nothing Then
                Try
                    pbVisitor.Image = Bitmap.FromStream(New System.IO.MemoryStream(_pic))
                    pbVisitor.Refresh()
                Catch ex As System.Exception
                    Throw
                End Try
            Else
                Try
                    pbVisitor.Image = Nothing
                    pbVisitor.Refresh()
                Catch ex As System.Exception
                    Throw
                End Try
            End If
        End Set
    End Property

    Public Property DeviceId() As String
        Get
            Return _DeviceId
        End Get
        Set(ByVal value As String)
            _DeviceId = value
        End Set
    End Property
    Public Property Obligatory() As Boolean
        Get
            Return _bObligatory
        End Get
        Set(ByVal value As Boolean)
            _bObligatory = value
        End Set
    End Property

    Public Property Hwnd() As IntPtr


    Public Event Finished()
    ''' <summary>
    ''' Holds the heading text so it can be put back after the scan, on success or failure.
    ''' </summary>
    Private origTxt As String

    Private Sub btnCapture_Click(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles btnCapture.Click
        Try
            origTxt = TextLabel.Text
            ' The heading shows the current field's prompt in the chosen language while scanning,
            ' and is put back after the scan, whether it succeeded or not.
            TextLabel.Text() = fh.Fields(DirectCast(Me.ParentForm, frmSelfService).CurrentField).Text.Item(fh.Fields(DirectCast(Me.ParentForm, frmSelfService).CurrentField).TextIndexAt(frmSelfService.CurrentLanguage)).DefaultText
            Me.Refresh()

            ' In VB an empty string and Nothing both compare equal to "", so the user is asked for
            ' a device only while none is stored.
            If DeviceId = "" Then
                _DeviceId = WiaScan.SelectDeviceID
            End If

            ' Writing _pic directly skips the Picture setter, so the image is decoded below. The
            ' old image is disposed only after the box holds the new one.
            _pic = WiaScan.ADFScan(DeviceId)
            Dim oldImage As System.Drawing.Image = pbVisitor.Image
            pbVisitor.Image = Bitmap.FromStream(New System.IO.MemoryStream(Picture))
            If oldImage IsNot Nothing Then oldImage.Dispose()
            pbVisitor.Refresh()
            TextLabel.Text = origTxt
            Me.Refresh()
        Catch ex As Exception
            TextLabel.Text = origTxt
            ' The message length is SelfServiceMessageLength when it is positive, otherwise 5.
            DirectCast(Me.ParentForm, frmSelfService).DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub


    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try

            ' Always asks the user again and replaces any stored device, so the next capture uses
            ' the new choice.
            _DeviceId = WiaScan.SelectDeviceID
        Catch ex As Exception
            DirectCast(Me.ParentForm, frmSelfService).DisplayMessage(ex.Message, True, False, IIf(globalsettings.SelfServiceMessageLength > 0, globalsettings.SelfServiceMessageLength, 5))
        End Try
    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
