' Shows an agreement document loaded from a file and reports the user's yes or no choice. The
' caller sets FilePath and then calls Init, which moves itself onto the control's thread if
' needed. Init picks the viewer by file extension: a rich text box for ".rtf", a picture box for
' anything else. The yes and no buttons store Answer and raise Finished with the clicked caption.
' The scroll buttons page the rich text box by sending it window messages.
Imports System.IO

Public Class CoolNDA

    Private _FilePath As String
    Private fi As FileInfo
    ''' <summary>
    ''' WM_VSCROLL is the Win32 vertical scroll message, and the SB_ values are its scroll request
    ''' codes.
    ''' </summary>
    Private Const WM_VSCROLL As Integer = &H115
    Private Const SB_LINEUP As Integer = 0
    Private Const SB_LINEDOWN As Integer = 1
    Private Const SB_PAGEUP As Integer = 2
    Private Const SB_PAGEDOWN As Integer = 3
#Region " Properties "

    Public Property FilePath() As String
        Get
            Return _FilePath
        End Get
        Set(ByVal value As String)
            _FilePath = value
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until one of the two answer buttons is clicked.
    ''' </summary>
    Private _Answer As String
    Public ReadOnly Property Answer() As String
        Get
            Return _Answer
        End Get
    End Property
#End Region


#Region " Methods "

    Public Sub Init()
        Try
        ' A missing file makes Init do nothing, so whatever was shown before stays visible.
        If File.Exists(FilePath) Then
            fi = New FileInfo(FilePath)
            ' Lowercasing means ".RTF" also matches, and every other extension goes to the image
            ' path.
            If LCase(fi.Extension) = ".rtf" Then
                ' From another thread, Init is re-run on the control's thread and this call then
                ' returns.
                If Me.InvokeRequired Then
                    Me.Invoke(New InitDelegate(AddressOf Init))
                Else
                    rtbNDA.Visible = True
                    picNDA.Visible = False
                    rtbNDA.LoadFile(FilePath)
                End If
            Else
                If Me.InvokeRequired Then
                    Me.Invoke(New InitDelegate(AddressOf Init))
                Else
                    picNDA.Visible = True
                    rtbNDA.Visible = False
                    ' Keep the previous image so it can be disposed only after the new one is
                    ' assigned.
                    Dim oldImage As Image = picNDA.Image
                    Using fs As New FileStream(FilePath, FileMode.Open, FileAccess.Read)
                        Using img As Image = Image.FromStream(fs)
                            ' Copying into a new Bitmap lets the file stream close, since an image
                            ' made by Image.FromStream needs its stream open.
                            picNDA.Image = New Bitmap(img)
                        End Using
                    End Using
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    picNDA.Refresh()
                End If
            End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region " Events "
    ''' <summary>
    ''' The second argument carries the clicked button's caption.
    ''' </summary>
    Public Event Finished(ByVal result As DialogResult, ByVal s As String)

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        _Answer = "1"
        RaiseEvent Finished(DialogResult.Yes, btnOK.Text)
    End Sub

    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        _Answer = "0"
        RaiseEvent Finished(DialogResult.No, btnCancel.Text)
    End Sub

    Private Sub btnScrollDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollDown.Click
        SendMessage(Me.rtbNDA.Handle, WM_VSCROLL, SB_PAGEDOWN, 0)
    End Sub

    Private Sub btnScrollUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollUp.Click
        SendMessage(Me.rtbNDA.Handle, WM_VSCROLL, SB_PAGEUP, 0)
    End Sub

#End Region
#Region " Delegates "
    Delegate Sub InitDelegate()
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
