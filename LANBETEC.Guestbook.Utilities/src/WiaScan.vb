' Uses Windows Image Acquisition (WIA) COM automation to pick a scanner and capture one image as
' encoded file bytes. SelectDeviceID returns the ID of a scanner chosen in the WIA dialog. That ID
' can be passed to the ADFScan overload that connects to the device directly, while the
' parameterless ADFScan lets the user pick and scan in one dialog. Id and Name only hold strings.
Imports LANBETEC.Guestbook.Utilities.SolmeRaSMSService
Imports System.ServiceModel

Public Class WiaScan
    Public Property Id() As String
        Get
            Return m_Id
        End Get
        Set
            m_Id = Value
        End Set
    End Property

    Private m_Id As String

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set
            m_Name = Value
        End Set
    End Property

    Private m_Name As String
    Public Shared Function SelectDeviceID() As String
        Dim dig As WIA.CommonDialog = New WIA.CommonDialogClass()
        Try
            ' Limits the picker to scanners. In WIA's argument order, False means a single scanner
            ' is chosen without showing the dialog, and True makes cancelling raise a
            ' COMException.
            Dim dev As WIA.Device = dig.ShowSelectDevice(WIA.WiaDeviceType.ScannerDeviceType, False, True)
            Return dev.DeviceID
        Catch ex1 As System.Runtime.InteropServices.COMException
            Throw
        Catch ex2 As Exception
            Throw
        Finally
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dig)
        End Try
    End Function
    Public Shared Function ADFScan() As Byte()
        Dim dig As WIA.CommonDialog = New WIA.CommonDialogClass()
        Try
            ' The returned ImageFile is already encoded in the requested format, so
            ' FileData.BinaryData is the finished file's bytes.
            Dim img As WIA.ImageFile = dig.ShowAcquireImage(WIA.WiaDeviceType.ScannerDeviceType, WIA.WiaImageIntent.ColorIntent, WIA.WiaImageBias.MinimizeSize, "{B96B3CAE-0728-11D3-9D7B-0000F81EF32E}", CBool(0), CBool(1), CBool(1))
            Dim v As WIA.Vector = img.FileData
            Return v.BinaryData
        Catch ex1 As System.Runtime.InteropServices.COMException
            Throw
        Catch ex2 As Exception
            Throw
        Finally
            System.Runtime.InteropServices.Marshal.ReleaseComObject(dig)
        End Try
    End Function
    Public Shared Function ADFScan(DeviceId As String) As Byte()
        ' Only Nothing is rejected here. An ID that matches no enumerated device leaves device1 as
        ' Nothing, which is reported inside the next Try.
        If DeviceId Is Nothing Then
            Throw New Exception("Ingen enhet valgt for Scanning.")
        End If
        Dim dig As WIA.CommonDialog = New WIA.CommonDialogClass()
        Dim DeviceManager1 As WIA.DeviceManager = New WIA.DeviceManager
        Dim device1 As WIA.Device = Nothing
        Try
            ' Connects to the first device whose ID matches exactly. If none matches, device1
            ' stays Nothing.
            For Each info As WIA.DeviceInfo In DeviceManager1.DeviceInfos()
                If info.DeviceID = DeviceId Then
                    Dim p As WIA.Properties = Nothing
                    p = info.Properties 'lists device properties-one way of displaying them
                    device1 = info.Connect
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        Dim img As WIA.ImageFile = Nothing
        Try
            If device1 Is Nothing Then
                Throw New Exception("Valgt enhet for Scanning er ikke tilkoblet.")
            End If
            ' WIA collections are 1-based, so Items(1) is the device's first item. Transfer uses
            ' the same format identifier as the dialog overload.
            Dim Item1 As WIA.Item = device1.Items(1)
            img = Item1.Transfer("{B96B3CAE-0728-11D3-9D7B-0000F81EF32E}")
            Dim A As Integer
            A = img.ActiveFrame
            Dim v As WIA.Vector = img.FileData
            Return v.BinaryData
        Catch ex1 As System.Runtime.InteropServices.COMException
            Throw
        Catch ex2 As Exception
            Throw
        Finally

            ' Both COM objects are released whether the transfer succeeds or throws.
            If Not dig Is Nothing Then Runtime.InteropServices.Marshal.ReleaseComObject(dig)
            If Not DeviceManager1 Is Nothing Then Runtime.InteropServices.Marshal.ReleaseComObject(DeviceManager1)
        End Try
    End Function
End Class
