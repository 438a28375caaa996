' Stand-in for the Windows Image Acquisition 2.0 COM library (Interop.WIA), which exists only on
' Windows. It has the types and members WiaScan.vb calls. This machine has no scanner: the device
' list is empty, and the dialogs raise the COMException WIA raises when no device is available.
Imports System.Runtime.InteropServices

Namespace WIA

    Public Enum WiaDeviceType
        UnspecifiedDeviceType = 0
        ScannerDeviceType = 1
    End Enum

    Public Enum WiaImageIntent
        UnspecifiedIntent = 0
        ColorIntent = 1
    End Enum

    Public Enum WiaImageBias
        MinimizeSize = 65536
    End Enum

    Public Interface CommonDialog
        Function ShowSelectDevice(ByVal DeviceType As WiaDeviceType, ByVal AlwaysSelectDevice As Boolean, ByVal CancelError As Boolean) As Device
        Function ShowAcquireImage(ByVal DeviceType As WiaDeviceType, ByVal Intent As WiaImageIntent, ByVal Bias As WiaImageBias, ByVal FormatID As String, ByVal AlwaysSelectDevice As Boolean, ByVal UseCommonUI As Boolean, ByVal CancelError As Boolean) As ImageFile
    End Interface

    Public Class CommonDialogClass
        Implements CommonDialog

        Private Const WIA_S_NO_DEVICE_AVAILABLE As Integer = &H80210015

        ''' <summary>
        ''' CancelError and AlwaysSelectDevice have no effect in this stub, and no dialog is ever
        ''' shown.
        ''' </summary>
        Public Function ShowSelectDevice(ByVal DeviceType As WiaDeviceType, ByVal AlwaysSelectDevice As Boolean, ByVal CancelError As Boolean) As Device Implements CommonDialog.ShowSelectDevice
            Return SelectFirst(DeviceType).Connect
        End Function

        Public Function ShowAcquireImage(ByVal DeviceType As WiaDeviceType, ByVal Intent As WiaImageIntent, ByVal Bias As WiaImageBias, ByVal FormatID As String, ByVal AlwaysSelectDevice As Boolean, ByVal UseCommonUI As Boolean, ByVal CancelError As Boolean) As ImageFile Implements CommonDialog.ShowAcquireImage
            Return SelectFirst(DeviceType).Connect.Items(1).Transfer(FormatID)
        End Function

        ''' <summary>
        ''' DeviceType is ignored here, where WIA offers only devices of the requested type.
        ''' </summary>
        Private Function SelectFirst(ByVal DeviceType As WiaDeviceType) As DeviceInfo
            For Each info As DeviceInfo In New DeviceManager().DeviceInfos
                Return info
            Next
            Throw New COMException("Ingen WIA-enhet er tilgjengelig.", WIA_S_NO_DEVICE_AVAILABLE)
        End Function
    End Class

    Public Class DeviceManager
        ''' <summary>The connected devices: none on this machine.</summary>
        Public ReadOnly Property DeviceInfos As New List(Of DeviceInfo)
    End Class

    Public Class DeviceInfo
        Public Property DeviceID As String = ""
        Public ReadOnly Property Properties As New Properties
        Public Function Connect() As Device
            Return New Device With {.DeviceID = DeviceID}
        End Function
    End Class

    Public Class Properties
        Inherits List(Of Object)
    End Class

    Public Class Device
        Public Property DeviceID As String = ""
        Public ReadOnly Property Items As New Items
    End Class

    ''' <summary>WIA collections count from 1.</summary>
    Public Class Items
        Private oItems As New List(Of Item)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Item
            Get
                Return oItems(index - 1)
            End Get
        End Property
    End Class

    Public Class Item
        Public Property Data As Byte() = New Byte() {}
        ''' <summary>
        ''' FormatID is ignored: the stored bytes come back as they are, where WIA converts the
        ''' image to the requested format.
        ''' </summary>
        Public Function Transfer(ByVal FormatID As String) As ImageFile
            Return New ImageFile With {.FileData = New Vector With {.BinaryData = Data}}
        End Function
    End Class

    Public Class ImageFile
        Public Property FileData As Vector
        Public Property ActiveFrame As Integer = 1
    End Class

    Public Class Vector
        Public Property BinaryData As Byte()
    End Class

End Namespace
