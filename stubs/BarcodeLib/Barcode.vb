' Stand-in for the BarcodeLib barcode-image library (not served by NuGet): only the members the
' Guestbook program calls. The encoding is handed on to ZXing.Net, so the bars are real and scan.
Imports System.Linq
Imports ZXing
Imports ZXing.OneD

''' <summary>
''' The symbologies the program offers. The numbers are BarcodeLib's, as LabelLines.BarcodeType
''' stores them.
''' </summary>
Public Enum TYPE
    UNSPECIFIED = 0
    UPCA = 1
    CODE39 = 13
    CODE128 = 31
End Enum

Public Class Barcode
    Implements IDisposable

    Private sEncodedValue As String = ""
    Private oImage As Image

    ''' <summary>
    ''' When True the encoded text is printed under the bars of the image.
    ''' </summary>
    Public Property IncludeLabel As Boolean

    ''' <summary>
    ''' The modules of the last Encode, one character each: "1" a bar, "0" a space.
    ''' </summary>
    Public ReadOnly Property EncodedValue As String
        Get
            Return sEncodedValue
        End Get
    End Property

    ''' <summary>
    ''' Encodes sData and returns it drawn in iWidth x iHeight pixels (0 gives the smallest size).
    ''' UNSPECIFIED, or data the symbology cannot hold, throws.
    ''' </summary>
    Public Function Encode(ByVal iType As TYPE, ByVal sData As String, ByVal oForeColor As Color, ByVal oBackColor As Color, ByVal iWidth As Integer, ByVal iHeight As Integer) As Image
        Dim oFormat As BarcodeFormat
        Dim oWriter As OneDimensionalCodeWriter
        Dim sModuleData As String = sData
        Select Case iType
            Case TYPE.UPCA
                ' UPC-A is EAN-13 with a leading zero, so its bars come from the EAN-13 encoder.
                oFormat = BarcodeFormat.UPC_A
                oWriter = New EAN13Writer
                sModuleData = "0" & sData
            Case TYPE.CODE39
                oFormat = BarcodeFormat.CODE_39
                oWriter = New Code39Writer
            Case TYPE.CODE128
                oFormat = BarcodeFormat.CODE_128
                oWriter = New Code128Writer
            Case Else
                Throw New ArgumentException("Unspecified encoding type.")
        End Select

        sEncodedValue = String.Concat(oWriter.encode(sModuleData).Select(Function(b) If(b, "1", "0")))

        Dim oBarWriter As New BarcodeWriter With {
            .Format = oFormat,
            .Options = New Common.EncodingOptions With {.Width = iWidth, .Height = iHeight, .PureBarcode = Not IncludeLabel},
            .Renderer = New Rendering.BitmapRenderer With {.Foreground = oForeColor, .Background = oBackColor}}
        oImage = oBarWriter.Write(sData)
        Return oImage
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If oImage IsNot Nothing Then oImage.Dispose()
        oImage = Nothing
    End Sub
End Class
