' Shows a live webcam preview inside a host window through the Video for Windows capture API in
' avicap32, and grabs single frames as JPEG bytes. The constructor lists the capture drivers into
' CamList. A caller then picks Device and calls OpenPreviewWindow with a parent handle, and later
' calls either Save overload. Save copies the current frame to the clipboard, reads it back as a
' bitmap, closes the preview and encodes the frame. The capture window handle hHwnd is shared by
' all of these calls, so Save and ClosePreviewWindow act only on a window opened before them. Mode
' records which step ran last.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports LANBETEC.Guestbook.Utilities.TorriVio.Convert

Public Class CapturePic
#Region "WM Constants"

    'These constants are taken from the msdn website.
    Private Const WM_CAP As Short = &H400S
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    ''' <summary>
    ''' SWP values are bit flags combined with Or. OpenPreviewWindow passes SWP_NOMOVE Or
    ''' SWP_NOZORDER = 2 Or 4 = 6, so the window keeps its position and stacking order and only its
    ''' size changes. HWND_BOTTOM is therefore ignored, and SWP_NOSIZE is not part of that
    ''' combination.
    ''' </summary>
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1

#End Region
    ''' <summary>
    ''' None is the value until a preview is opened. Opened follows a successful connect. Closed
    ''' follows a failed connect or ClosePreviewWindow. Captured follows a Save that found a bitmap.
    ''' </summary>
    Public Enum PictureMode
        None = 0
        Opened = 1
        Closed = 2
        Captured = 3
    End Enum

    ''' <summary>
    ''' Capture driver index, counted from 0. It is used both as the capture window name and as the
    ''' driver to connect to.
    ''' </summary>
    Private iDevice As Integer = 0
    ''' <summary>
    ''' Handle of the capture child window created by OpenPreviewWindow; every later capture message
    ''' is sent to it.
    ''' </summary>
    Private hHwnd As Integer
    ''' <summary>
    ''' Filled by LoadDeviceList in the constructor. Because enumeration stops at the first missing
    ''' index, entry n holds the name of driver n.
    ''' </summary>
    Private pList As List(Of String) = New List(Of String)
    Private m_Mode As CapturePic.PictureMode

    'Create system API calls.
    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" _
          (ByVal lpszWindowName As String, ByVal dwStyle As Integer, _
          ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, _
          ByVal nHeight As Short, ByVal hWndParent As Integer, _
          ByVal nID As Integer) As Integer

    ''' <summary>
    ''' Fills the two preallocated string buffers with the name and version of driver wDriver, and
    ''' returns False when no driver has that index.
    ''' </summary>
    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" ( _
        ByVal wDriver As Short, ByVal lpszName As String, _
        ByVal cbName As Integer, ByVal lpszVer As String, _
        ByVal cbVer As Integer) As Boolean

#Region "Properties and Constructer"
    Public Property CamList() As List(Of String)
        Get
            Return Me.pList
        End Get
        Set(ByVal value As List(Of String))
            Me.pList = value
        End Set
    End Property

    Public Property Device() As Integer
        Get
            Return Me.iDevice
        End Get
        Set(ByVal value As Integer)
            Me.iDevice = value
        End Set
    End Property

    Public Property Mode() As CapturePic.PictureMode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal value As CapturePic.PictureMode)
            Me.m_Mode = value
        End Set
    End Property

    Public Sub New()
        Try
            Me.LoadDeviceList()
        Catch ex As DllNotFoundException
            ' No avicap32 (Mono on Linux): no capture drivers, so CamList stays empty.
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Asks for driver 0, 1, 2 and so on until the API returns False. With two drivers installed,
    ''' the calls for 0 and 1 succeed and add their names, and the call for 2 fails and ends the
    ''' loop. The 100-character space buffers are the output areas whose sizes go in as cbName and
    ''' cbVer, and Trim drops their unused padding. Names are appended, so running this twice would
    ''' list each driver twice.
    ''' </summary>
    Private Sub LoadDeviceList()

        Dim szDeviceName As String
        Dim szDeviceVersion As String
        Dim intQuit As Boolean
        szDeviceName = Space(100)
        szDeviceVersion = Space(100)
        Dim i As Integer = 0
        Do
            'Get Drivers
            intQuit = capGetDriverDescriptionA(CShort(i), szDeviceName, 100, _
               szDeviceVersion, 100)
            'If no drivers then exit
            If intQuit = True Then
                Me.pList.Add(szDeviceName.Trim())
            End If
            i = i + 1
        Loop While intQuit = True

    End Sub

    ''' <summary>
    ''' Creates a 640 by 480 capture window as a child of handle, connects it to driver Device,
    ''' starts the preview and then resizes the window to width by height. When the driver connect
    ''' fails, it destroys the window and returns False.
    ''' </summary>
    Public Function OpenPreviewWindow(ByVal height As Integer, ByVal width As Integer, ByVal handle As Integer) As Boolean

        Dim lHeight As Integer
        Dim lWidth As Integer

        'Set image size to get the best image.
        lHeight = height
        lWidth = width
        'Create a child window to your form
        'After creating you won't see anything, this occurs next.

        Me.hHwnd = capCreateCaptureWindowA(CStr(Me.iDevice), WS_VISIBLE _
                 Or WS_CHILD, 0, 0, 640, _
                 480, CInt(handle), 0)

        ' Connect to the device
        If SendMessage(Me.hHwnd, WM_CAP_DRIVER_CONNECT, Me.iDevice, 0) Then

            ' Set the preview scale and rate

            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' The preview rate is given in milliseconds per frame, so 66 ms gives about 15 frames
            ' per second (1000 / 66 ≈ 15).
            SendMessage(Me.hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            ' Start previewing the image
            SendMessage(Me.hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' resize window to fit in picturebox
            SetWindowPos(Me.hHwnd, HWND_BOTTOM, 0, 0, width, _
            height, CUShort((SWP_NOMOVE Or SWP_NOZORDER)))
            Me.Mode = PictureMode.Opened
            Return True
        Else
            'Error connecting to device close window
            DestroyWindow(Me.hHwnd)
            Me.Mode = PictureMode.Closed
            Return False
        End If
    End Function


    ''' <summary>
    ''' Disconnects the driver before destroying the window, so the device is released for the next
    ''' OpenPreviewWindow call. Both Save overloads call this after a frame is taken.
    ''' </summary>
    Public Sub ClosePreviewWindow()

        'Disconnect from device
        SendMessage(Me.hHwnd, WM_CAP_DRIVER_DISCONNECT, Me.iDevice, 0)

        'close window
        DestroyWindow(Me.hHwnd)
        Me.Mode = PictureMode.Closed
    End Sub

    ''' <summary>
    ''' Takes the current preview frame through the clipboard, closes the preview and returns the
    ''' frame as JPEG bytes. If the clipboard holds no bitmap, it returns Nothing, and the preview
    ''' stays open with Mode unchanged. As a side effect, the clipboard contents are replaced by the
    ''' frame.
    ''' </summary>
    Public Function Save() As Byte()
        'Copy image to clipboard
        SendMessage(Me.hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim bitmap As Image
        'Get image from clipboard and convert it to a bitmap
        Dim oDataObj As IDataObject
        oDataObj = Clipboard.GetDataObject()
        If (oDataObj.GetDataPresent(GetType(System.Drawing.Bitmap))) Then
            bitmap = CType( _
            oDataObj.GetData(GetType(System.Drawing.Bitmap)), Image)
            ' The preview is closed before encoding, so OpenPreviewWindow must be called again
            ' before the next capture.
            Me.ClosePreviewWindow()
            Me.Mode = PictureMode.Captured
            Dim bytes As Byte() = ConvertImageToByteArray(bitmap, ImageFormat.Jpeg)
            bitmap.Dispose()
            Return bytes
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Follows the same capture path as Save(), but also writes the frame to disk as filename with
    ''' ".jpg" appended before returning the JPEG bytes. For example, "visitor" becomes visitor.jpg,
    ''' and a name without a folder resolves against the current directory.
    ''' </summary>
    Public Function Save(ByVal filename As String) As Byte()
        'Copy image to clipboard
        SendMessage(Me.hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim bitmap As Image
        'Get image from clipboard and convert it to a bitmap
        Dim oDataObj As IDataObject
        oDataObj = Clipboard.GetDataObject()
        If (oDataObj.GetDataPresent(GetType(System.Drawing.Bitmap))) Then
            bitmap = CType(oDataObj.GetData(GetType(System.Drawing.Bitmap)), Image)
            'Save image to file
            Me.ClosePreviewWindow()
            Dim ofd As New SaveFileDialog
            ofd.Filter = "Jpeg|*.jpg"
            ofd.InitialDirectory = "\jpegs"
            ofd.FileName = filename & ".jpg"

            bitmap.Save(ofd.FileName, ImageFormat.Jpeg)
            Me.Mode = PictureMode.Captured
            Return ConvertImageToByteArray(bitmap, ImageFormat.Jpeg)
        End If
        Return Nothing
    End Function

End Class
