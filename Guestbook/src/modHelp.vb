Option Explicit On
Imports System.Runtime.InteropServices

' Holds general application help-related procedures

Module modHelp
    ' ************************************************************************
    ' **** Help Topic constants ****
    ' *** Manager Help Topics ***
    Public Const Hlp_Home_Manager As Short = 10
    Public Const Hlp_New_Asset As Short = 20
    Public Const Hlp_Progress_ As Short = 30
    Public Const Hlp_New_Activitiyxxx As Short = 40
    Public Const Hlp_Choose_assetxxx As Short = 50
    Public Const Hlp_Copy_asset As Short = 60
    Public Const Hlp_Multilink_ As Short = 70
    Public Const Hlp_AssetProps_ As Short = 80
    Public Const Hlp_SingleLink_ As Short = 90
    Public Const Hlp_Add_property As Short = 100
    Public Const Hlp_Print_Cart As Short = 110
    Public Const Hlp_Remove_item As Short = 120
    Public Const Hlp_Remove_Property As Short = 130
    Public Const Hlp_About_ As Short = 140

    ' *** Wizard Help Topics ***
    Public Const Hlp_Home_Wizard As Short = 150
    Public Const Hlp_TemplateProps_ As Short = 160
    Public Const Hlp_Add_Template As Short = 170
    Public Const Hlp_Add_x As Short = 180
    Public Const Hlp_Add_Existing As Short = 190
    Public Const Hlp_Paste_Properties As Short = 200
    Public Const Hlp_Backup_x As Short = 210
    Public Const Hlp_Backup_to As Short = 220
    Public Const Hlp_Server_settings As Short = 230
    Public Const Hlp_Uploading_filexxx As Short = 240
    Public Const Hlp_Downloading_filexxx As Short = 250
    Public Const Hlp_Restore_from As Short = 260
    Public Const Hlp_Password_Protection As Short = 270
    Public Const Hlp_Set_Password As Short = 280
    Public Const Hlp_Add_Imagexxx As Short = 290
    Public Const Hlp_Value_Reporting As Short = 300

    ' *** What-to-do constants ***
    Public Const HELP_CONTEXT As Short = &H1 ' Display topic in ulTopic
    Public Const HELP_QUIT As Short = &H2 ' Terminate help
    Public Const HELP_FINDER As Short = &HB ' Display topic via Finder
    Public Const HELP_INDEX As Short = &H3 ' Display index
    Public Const HELP_HELPONHELP As Short = &H4 ' Display help on using help
    Public Const HELP_SETINDEX As Short = &H5 ' Set current Index for multi index help
    Public Const HELP_KEY As Short = &H101 ' Display topic for keyword in offabData
    Public Const HELP_MULTIKEY As Short = &H201 ' Display topic for keyword in offabData
    Public Const HELP_CONTENTS As Short = &H3
    Public Const HELP_SETCONTENTS As Short = &H5
    Public Const HELP_CONTEXTPOPUP As Short = &H8
    Public Const HELP_FORCEFILE As Short = &H9
    Public Const HELP_COMMAND As Short = &H102
    Public Const HELP_PARTIALKEY As Short = &H105
    Public Const HELP_SETWINPOS As Short = &H203

    ''' <summary>
    ''' Four declarations of the same ANSI WinHelpA entry point, so dwData can be passed as a
    ''' pointer, a structure, a string or an integer. Strings are marshalled as ANSI.
    ''' </summary>
    Public Declare Function WinHelp Lib "User32.dll" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As System.IntPtr) As Integer
    Public Declare Function WinHelpByInfo Lib "User32.dll" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByRef dwData As HELPWININFO) As Integer
    Public Declare Function WinHelpByStr Lib "User32.dll" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As String) As Integer
    Public Declare Function WinHelpByNum Lib "User32.dll" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer


    ''' <summary>
    ''' Stays 0 until SetAppHelp runs. Help calls made earlier are sent with no owner window.
    ''' </summary>
    Private m_hWndMainWindow As Integer

    Private MainWindowInfo As HELPWININFO

    ''' <summary>
    ''' Follows the Win32 HELPWININFO layout. rgChMember is marshalled as exactly two characters.
    ''' </summary>
    Public Structure HELPWININFO
        Dim wStructSize As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim dX As Integer
        Dim dy As Integer
        Dim wMax As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> _
        <VBFixedString(2)> _
        Public rgChMember() As Char
    End Structure

    ''' <summary>
    ''' Call this before any other help procedure in this module, so the owner window handle is set.
    ''' The Object argument is converted implicitly to Integer.
    ''' </summary>
    Public Sub SetAppHelp(ByVal hWndMainWindow As Object)
        ' ************************************************************************
        ' Objective: Sets application help information.
        ' Extrap.  : Should be called as soon as possible in your application
        '            to ensure help-related procedures function properly.
        ' Called by: Any procedure
        ' ************************************************************************
        ' Get MainWindow ID
        m_hWndMainWindow = hWndMainWindow
        ' Set WinHelp file name...
        If Right(Trim(My.Application.Info.DirectoryPath), 1) = "\" Then
            ' Both branches assign Err.HelpFile to itself, so the help file is whatever
            ' Err.HelpFile already holds.
            Err.HelpFile = Err.HelpFile
        Else
            Err.HelpFile = Err.HelpFile
        End If

        ' Set main window information
        With MainWindowInfo
            ' Places the window at 256,256 with a size of 512 by 512.
            .wStructSize = 26
            .X = 256
            .Y = 256
            .dX = 512
            .dy = 512
            ' Two null characters fill the fixed two-character member name, leaving it empty.
            .rgChMember = vbNullChar & vbNullChar
        End With
    End Sub

    Public Sub QuitHelp()
        ' ************************************************************************
        ' Objective: Quits WinHelp for current application.
        ' ************************************************************************
        Dim Res As Object
        ' Like every WinHelp call in this module, the return value is stored and never checked.
        Res = WinHelp(m_hWndMainWindow, Err.HelpFile, HELP_QUIT, IntPtr.Zero)
    End Sub

    Public Sub ShowHelpTopic(ByVal ContextID As Integer)
        ' ************************************************************************
        ' Objective: Display a help topic using the Context ID
        ' Extrap.  : Any form/module should be able to set Err.HelpContextID and
        '            just call this procedure to display help, e.g.:
        '            Err.HelpContext = 100: ShowHelpTopic Err.HelpContext
        ' Called by: Any procedure
        ' ************************************************************************
        Dim Res As Object
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_CONTEXT, ContextID)
    End Sub

    Public Sub ShowHelpTopic2(ByVal ContextID As Integer)

        ' Windows-like help window (HlpWnd02)
        Dim Res As Object
        ' The ">HlpWnd02" suffix after the file name tells WinHelp to open the topic in that named
        ' secondary window from the help file.
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile & ">HlpWnd02", HELP_CONTEXT, ContextID)
    End Sub

    Public Sub ShowHelpTopic3(ByVal ContextID As Integer)

        ' "Bare" external help window (HlpWnd03)
        Dim Res As Object

        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile & ">HlpWnd03", HELP_CONTEXT, ContextID)

    End Sub

    Public Sub ShowGlossary()

        Dim Res As Object

        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_CONTEXT, 64000)

    End Sub

    Public Sub ShowPopupHelp(ByVal ContextID As Integer)

        ' Display a topic as popup help
        Dim Res As Object
        ' Shows the topic in a popup instead of the main help window.
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_CONTEXTPOPUP, ContextID)

    End Sub

    Public Sub DoHelpMacro(ByVal MacroString As String)
        ' Perform a WinHelp2 macro (internal window only)
        Dim Res As Object
        ' Uses the string overload so the macro text is passed as an ANSI string.
        Res = WinHelpByStr(m_hWndMainWindow, Err.HelpFile, HELP_COMMAND, MacroString)
    End Sub

    Public Sub ShowHelpContents()
        '
        ' ************************************************************************
        ' Objective: Display the help's contents using the container's
        '            Contents parameter.
        ' Extrap.  : Calling this screen is useful on the main form.
        ' Called by: Any procedure
        ' ************************************************************************

        Dim Res As Object
        ' This command ignores the data argument, so 0 is passed.
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_CONTENTS, 0)

    End Sub

    Public Sub ShowContentsTab()
        Dim Res As Object
        ' HELP_FINDER opens the Help Topics dialog instead of a single topic.
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_FINDER, 0)
    End Sub

    Public Sub ShowHelpOnHelp()
        ' ************************************************************************
        ' Objective: Display help's Help On Help
        ' Called by: Any procedure
        ' ************************************************************************

        Dim Res As Object
        Res = WinHelpByNum(m_hWndMainWindow, Err.HelpFile, HELP_HELPONHELP, 0)

    End Sub
End Module
