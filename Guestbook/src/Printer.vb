' Opens Windows shell printer dialogs for a named printer by calling SHInvokePrinterCommand from
' shell32 with an action code from enPrinterActions. Each public method passes the caller's window
' handle as the owner of the dialog and discards the result.
Imports System.Runtime.InteropServices

Friend Class Printer


    ''' <summary>
    ''' The values are the uAction codes SHInvokePrinterCommand expects; the methods here pass only
    ''' DOCUMENTDEFAULTS and PROPERTIES.
    ''' </summary>
    Public Enum enPrinterActions
        PRINTACTION_OPEN = 0
        PRINTACTION_PROPERTIES = 1
        PRINTACTION_NETINSTALL = 2
        PRINTACTION_NETINSTALLLINK = 3
        PRINTACTION_TESTPAGE = 4
        PRINTACTION_OPENNETPRN = 5
        PRINTACTION_DOCUMENTDEFAULTS = 6
        PRINTACTION_SERVERPROPERTIES = 7
    End Enum

    Public Const MARGIN_TOP As Short = 1
    Public Const MARGIN_BOTTOM As Short = 2
    Public Const MARGIN_LEFT As Short = 3
    Public Const MARGIN_RIGHT As Short = 4

    Private Const PHYSICALOFFSETX As Short = 112
    Private Const PHYSICALOFFSETY As Short = 113

    ''' <summary>
    ''' A modal argument of 0 makes the shell call return without waiting for the dialog to close.
    ''' </summary>
    <DllImport("shell32.dll", EntryPoint:="SHInvokePrinterCommand", SetLastError:=True)> _
    Private Shared Function SHInvokePrinterCommand(ByVal hWnd As IntPtr, ByVal uAction As Integer, ByVal buffer1 As String, ByVal buffer2 As String, ByVal modal As Integer) As Integer
    End Function

    Public Sub DisplayDocumentDefaults(ByVal PrinterName As String, ByVal hWnd As IntPtr)
        ' On Error Resume Next suppresses any runtime error from the interop call, so a failure
        ' reaches the caller neither as an exception nor as a return value.
        On Error Resume Next

        Dim lngResult As Integer
        lngResult = SHInvokePrinterCommand(hWnd, enPrinterActions.PRINTACTION_DOCUMENTDEFAULTS, PrinterName, "", 0)

    End Sub
    Public Sub DisplayPrinterProperties(ByVal PrinterName As String, ByVal hWnd As IntPtr)
        On Error Resume Next

        Dim lngResult As Integer
        lngResult = SHInvokePrinterCommand(hWnd, enPrinterActions.PRINTACTION_PROPERTIES, PrinterName, "", 0)

    End Sub

End Class
