''' <summary>
''' user32 calls used by the capture window, the scrolling lists and the kiosk screen. Window
''' handles are taken both as Integer and as IntPtr, as the callers pass them. Where user32 is not
''' there (Mono on Linux) a call does nothing and returns 0/False.
''' </summary>
Module modWin32

    ''' <summary>
    ''' Window rectangle in screen coordinates, as GetWindowRect fills it.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> _
    Public Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    Private Declare Function User32SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function User32LockWindowUpdate Lib "user32.dll" Alias "LockWindowUpdate" (ByVal hWnd As IntPtr) As Boolean
    Private Declare Function User32DestroyWindow Lib "user32.dll" Alias "DestroyWindow" (ByVal hWnd As IntPtr) As Boolean
    Private Declare Function User32SetWindowPos Lib "user32.dll" Alias "SetWindowPos" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Integer, ByVal y As Integer, _
                                                          ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Boolean
    Private Declare Function User32GetWindowRect Lib "user32.dll" Alias "GetWindowRect" (ByVal hWnd As IntPtr, ByRef lpRect As RECT) As Boolean
    Private Declare Function User32GetForegroundWindow Lib "user32.dll" Alias "GetForegroundWindow" () As IntPtr

    ''' <summary>
    ''' Runs a user32 call; without user32 it returns the type's default.
    ''' </summary>
    Private Function CallUser32(Of T)(ByVal fCall As Func(Of T)) As T
        Try
            Return fCall()
        Catch ex As EntryPointNotFoundException
            Return Nothing
        Catch ex As DllNotFoundException
            Return Nothing
        End Try
    End Function

    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return CallUser32(Function() User32SendMessage(hWnd, wMsg, wParam, lParam))
    End Function

    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return SendMessage(New IntPtr(hWnd), wMsg, wParam, lParam)
    End Function

    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Boolean, ByVal lParam As Integer) As Integer
        Return SendMessage(New IntPtr(hWnd), wMsg, If(wParam, 1, 0), lParam)
    End Function

    ''' <summary>
    ''' Stops painting of one window until it is called again with 0.
    ''' </summary>
    Public Function LockWindowUpdate(ByVal hWnd As IntPtr) As Boolean
        Return CallUser32(Function() User32LockWindowUpdate(hWnd))
    End Function

    Public Function LockWindowUpdate(ByVal hWnd As Integer) As Boolean
        Return LockWindowUpdate(New IntPtr(hWnd))
    End Function

    Public Function DestroyWindow(ByVal hWnd As Integer) As Boolean
        Return CallUser32(Function() User32DestroyWindow(New IntPtr(hWnd)))
    End Function

    Public Function SetWindowPos(ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, _
                                 ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Boolean
        Return CallUser32(Function() User32SetWindowPos(New IntPtr(hWnd), New IntPtr(hWndInsertAfter), x, y, cx, cy, wFlags))
    End Function

    Public Function GetWindowRect(ByVal hWnd As IntPtr, ByRef lpRect As RECT) As Boolean
        Dim oRect As RECT = lpRect
        Dim bResult As Boolean = CallUser32(Function() User32GetWindowRect(hWnd, oRect))
        lpRect = oRect
        Return bResult
    End Function

    Public Function GetWindowRect(ByVal hWnd As Integer, ByRef lpRect As RECT) As Boolean
        Return GetWindowRect(New IntPtr(hWnd), lpRect)
    End Function

    Public Function GetForegroundWindow() As IntPtr
        Return CallUser32(Function() User32GetForegroundWindow())
    End Function

End Module
