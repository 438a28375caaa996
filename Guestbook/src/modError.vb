' Writes application errors to an HTML log, errorlog.htm, in the program's startup folder.
' HandleError formats a timestamped entry with the description, location and error number, then
' passes it to LogErrorToFile. LogErrorToFile first calls WriteEmptyPage when the file is absent,
' so the header and colour legend always come before any entry. It then appends the entry with a
' marker coloured by importance. Failures while writing the file are swallowed, so logging does
' not interrupt the caller.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports System.Reflection
Imports System.Data.OleDb
Imports LANBETEC.Guestbook.Proxy
Imports LANBETEC.Guestbook.Utilities

Module modError

    Public Sub HandleError(ByVal sDescription As String, Optional ByVal lNum As Long = 0, Optional ByVal SWhere As String = "", Optional ByVal lRating As Long = 1, Optional ByVal bHideError As Boolean = False)

        Try
            If Not bHideError Then
            End If

            ' lRating defaults to 1, so entries logged here without a rating get the amber
            ' database-error marker rather than the grey one. CInt throws on a rating outside
            ' Integer range, and that exception lands in the Catch below.
            LogErrorToFile(Application.StartupPath & "\errorlog.htm", "<B>" & CStr(Now) & "</B>&nbsp;&nbsp;<B>description</B>:" & sDescription _
                & "&nbsp;&nbsp;<B>where:</B>" & SWhere & "&nbsp;&nbsp;<B>errnum:</B>:" & CStr(lNum) & ")", CInt(lRating))

        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Sub

    Public Sub LogErrorToFile(ByVal fileref As String, ByVal msg As String, Optional ByVal importance As Integer = 0)

        Try
            If Dir(fileref) = "" Then
                WriteEmptyPage(fileref)
            End If

            Dim byLineWithNewLine() As Byte
            ' FileMode.Append creates the file if needed and positions at its end, so entries
            ' accumulate in call order after the header.
            Using str As FileStream = File.Open(fileref, FileMode.Append)

            ' Importance selects the marker colour described by the legend in WriteEmptyPage: 1
            ' gives amber, 2 gives red, and any other value, including the default 0, gives grey.
            Select Case importance
                Case 1
                    ' Code page 1252 matches the windows-1252 charset declared in the page header.
                    byLineWithNewLine = TorriVio.Convert.StringToByteArray("<font color=""#CC9900""><b>&sect; </b></font>" & msg & "<BR>", System.Text.Encoding.GetEncoding(1252))
                Case 2
                    byLineWithNewLine = TorriVio.Convert.StringToByteArray("<font color=""#FF0000""><b>&sect; </b></font>" & msg & "<BR>", System.Text.Encoding.GetEncoding(1252))
                Case Else
                    byLineWithNewLine = TorriVio.Convert.StringToByteArray("<font color=""#CCCCCC""><b>&sect; </b></font>" & msg & "<BR>", System.Text.Encoding.GetEncoding(1252))
            End Select


            str.Write(byLineWithNewLine, 0, byLineWithNewLine.Length)
            str.Close()
            End Using

        Catch ex As Exception

        End Try

    End Sub

    Public Sub WriteEmptyPage(ByVal fileref As String)
        Dim byLineWithNewLine() As Byte

        Try
            Dim iFile
            iFile = FreeFile()

            ' CreateNew throws if the file already exists, and the empty Catch absorbs that, so an
            ' existing log is never overwritten.
            Dim str As FileStream = File.Open(fileref, FileMode.CreateNew)

            byLineWithNewLine = Tools.StrToByteArray("<HTML><HEAD><TITLE>LANBETEC Error Log</TITLE>" & Environment.NewLine & _
                    "<META content=""; text / html; charset=windows-1252; "" http-equiv=Content-Type></HEAD>" & Environment.NewLine & _
                    "<style type=""text/css""><!--body {  font-family: Arial, Helvetica, sans-serif; font-size: 10pt; font-style: normal}--></style>" & _
                    "<BODY><P><H1>LANBETEC Error Log</H1>" & _
                    "&nbsp;&nbsp;&nbsp;<font color=""#CCCCCC""><b>&sect;</b></font> = General or unknown error<BR>" & _
                    "&nbsp;&nbsp;&nbsp;<font color=""#CC9900""><b>&sect;</b></font> = Database error, Either Database is unavailable or handled uncorrectly<BR>" & _
                    "&nbsp;&nbsp;&nbsp;<font color=""#FF0000""><b>&sect;</b></font> = Mission Critical, Internal error or some components missing<BR>" & _
                    "</P>")

            str.Write(byLineWithNewLine, 0, byLineWithNewLine.Length)
            str.Close()

        Catch e As Exception

        End Try

    End Sub


End Module
