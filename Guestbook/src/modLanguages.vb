' Provides a shared message collection and helpers for formatting message text and testing
' controls.
Option Explicit On

Imports System.Runtime.InteropServices

Module modLanguages
   
    Public colMsg As New Collection

    Public Function IsControlAnArray(ByRef ctl As Control) As Boolean

        On Error GoTo L0
        If IsArray(ctl) Then
            Return True
        End If

        Return False

L0:     Return False


    End Function


    ''' <summary>
    ''' The argument is used as the message text itself. Each # becomes a line break and each %
    ''' becomes the replacement, so "Saved % items#Done" with "3" gives "Saved 3 items", a newline,
    ''' then "Done".
    ''' </summary>
    Public Function PMSG(ByRef sMsgKey As String, Optional ByRef sReplaceText As String = "") As String

        On Error Resume Next
        If sReplaceText = "" Then
            PMSG = Replace(sMsgKey, "#", Environment.NewLine)
            Exit Function
        Else
            PMSG = Replace(Replace(sMsgKey, "#", Environment.NewLine), "%", sReplaceText)
            Exit Function
        End If

    End Function

End Module
