' Shared helpers for the guestbook: pausing window redraw through LockWindowUpdate, cleaning
' strings from screens, barcodes and user input, reading SqlDataReader columns without failing on
' DBNull, parsing dates and phone numbers, and filling visitor message templates. Every reader
' helper follows one pattern: a DBNull value or any exception gives a fixed default, and
' exceptions go to HandleError tagged with a helper name and the column. MakeMessage and
' MakeAddress both walk the in-use fields of fh.Fields and map each field's StoreIndex to the
' Entry property Value1 to Value16, so templates and address lookup depend on that numbering.
Imports System.Text
Imports Guestbook.Types

Module Tools

    ''' <summary>
    ''' Pair every call with UnlockWindow, because passing 0 to LockWindowUpdate is what releases
    ''' the lock and lets the window repaint.
    ''' </summary>
    Public Sub LockWindow(ByRef hwnd As Integer)
        LockWindowUpdate(hwnd)
    End Sub
    Public Sub UnlockWindow()
        LockWindowUpdate(0)
    End Sub

    Public Function GetScreenDeviceName(ByVal obj As System.Windows.Forms.Screen) As String
        Try
            Dim s As String = obj.DeviceName
            Dim sb As New StringBuilder
            ' Keeps only letters and digits and stops at the first NUL character, so a device name
            ' such as \\.\DISPLAY1 becomes DISPLAY1.
            For Each c As Char In s.ToCharArray
                If Char.IsLetterOrDigit(c) Then
                    sb.Append(c)
                    If c = Chr(0) Then Exit For
                Else
                    If c = Chr(0) Then Exit For
                End If
            Next
            s = sb.ToString
            Return s
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Removes every percent sign, wherever it appears in the scanned text.
    ''' </summary>
    Public Function CleanBarcode(ByRef barcode As String) As String
        Return Replace(barcode, "%", "")
    End Function

    ''' <summary>
    ''' Trims the text, drops single quotes, square brackets and semicolons, then cuts the result to
    ''' iMaxLength characters when iMaxLength is above zero; zero means no limit.
    ''' </summary>
    Function StripIllegals(ByRef sTmp As String, Optional ByRef iMaxLength As Short = 0) As String
        On Error Resume Next
        StripIllegals = Trim(sTmp).Replace("'", "").Replace("[", "").Replace("]", "").Replace(";", "")
        If iMaxLength > 0 Then
            StripIllegals = Left(StripIllegals, iMaxLength)
        End If
    End Function

    ''' <summary>
    ''' ASCIIEncoding turns each character outside ASCII into a question mark byte, so the result
    ''' has one byte per input character.
    ''' </summary>
    Function StrToByteArray(ByVal str As String) As Byte()
        Dim encoding As New System.Text.ASCIIEncoding
        Return encoding.GetBytes(str)
    End Function

#Region "Safe functions"

    ' Safe functions for reading DBNull
    Function Safe(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As String
        Try
            ' IIf evaluates both branches, so dr(fld) is read even when the value is DBNull; an
            ' unknown column name, including the default empty name, throws and is logged here.
            Safe = IIf(dr(fld) Is DBNull.Value, "", dr(fld))
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "Safe", 0, False)
            Safe = ""
        End Try
    End Function
    Function SafeFontSize(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As Integer
        Try
            ' A NULL font size falls back to 8, and so does any cast or lookup failure.
            If dr(fld) Is DBNull.Value Then SafeFontSize = 8 Else SafeFontSize = CType(dr(fld), Int32)
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeFontSize", 0, False)
            SafeFontSize = 8
        End Try
    End Function
    Function SafeFont(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As String
        Try
            SafeFont = IIf(dr(fld) Is DBNull.Value, "Arial", dr(fld))
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeFont", 0, False)
            SafeFont = "Arial"
        End Try
    End Function

    Function SafeInt(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As Integer
        Try
            ' Callers cannot tell a stored zero from a NULL or a failed read, since all three give
            ' 0.
            If (dr(fld) Is DBNull.Value) Then Return 0
            Return CType(dr(fld), Integer)
        Catch ex As Exception
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeInt", 0, False)
            Return 0
        End Try
    End Function

    Function SafeBool(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As Boolean
        Try
            If (dr(fld) Is DBNull.Value) Then Return False
            Return CType(dr(fld), Boolean)
        Catch ex As Exception
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeBool", 0, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same as Safe, but the column is chosen by its zero-based ordinal rather than its name.
    ''' </summary>
    Function SafeByPos(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As Integer = 0) As String
        Try
            SafeByPos = IIf(dr(fld) Is DBNull.Value, "", dr(fld))
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeByPos", 0, False)
            SafeByPos = ""
        End Try
    End Function

    Function SafeDate(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As Date
        Try
            ' A NULL column returns Nothing, which for Date is the default value; when an
            ' exception is caught, no value is set, so the default Date is returned too.
            If (Not dr(fld) Is DBNull.Value) Then
                Return CType(dr(fld), Date)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeDate", 0, False)
        End Try
    End Function

    Function SafeDateString(ByRef dr As SqlClient.SqlDataReader, Optional ByRef fld As String = "") As String
        Try
            If dr(fld) Is DBNull.Value = False Then
                ' The value is converted to text by VB's implicit conversion, so the format
                ' follows the current culture; errors are logged under the name SafeDate.
                SafeDateString = dr(fld)
            Else
                Return ""
            End If
        Catch ex As Exception
            ' Log the error but swallow it otherwise
            HandleError(ex.Message & " (" & fld & ")", 0, "SafeDate", 0, False)
            SafeDateString = ""
        End Try
    End Function

#End Region

    Function IsEmail(ByVal mail As String) As Boolean
        Dim regexEmail As New System.Text.RegularExpressions.Regex( _
            "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
        Return regexEmail.IsMatch(mail)
    End Function

    Public Function ParseBuggyDate(ByVal value As String) As Date

        Dim exDate As Date = New Date

        Try
            ' Tries the culture's parser first; only if that fails is the value read as a
            ' day.month.year date and an hour.minute.second time separated by a space.
            If Date.TryParse(value, exDate) = False Then

                Dim sDateParser As String
                Dim sTimeParser As String

                If value.Contains(" ") Then

                    sDateParser = value.Split(" ")(0)
                    sTimeParser = value.Split(" ")(1)

                Else

                    ' This exception is caught by the outer empty Catch, so an unparsable value
                    ' without a space returns the default Date rather than throwing.
                    Throw New ArgumentException(value & " er ikke en gyldig dato!")

                End If

                Try
                    ' When the parts do not count three and at least three, exDate keeps the
                    ' default value TryParse left in it.
                    If sDateParser.Split(".").Length = 3 And sTimeParser.Split(".").Length >= 3 Then
                        ' The date parts are passed to the Date constructor in reverse, year from
                        ' the third piece, month from the second, day from the first; any
                        ' non-numeric or out-of-range piece throws and is logged.
                        exDate = New Date(sDateParser.Split(".")(2), sDateParser.Split(".")(1), sDateParser.Split(".")(0), sTimeParser.Split(".")(0), sTimeParser.Split(".")(1), sTimeParser.Split(".")(2))
                    End If

                Catch ex As Exception
                    HandleError(ex.Message, 0, "ParseBuggyDate()", 1, False)
                    exDate = Nothing
                End Try


            End If

        Catch

        End Try

        Return exDate

    End Function

    Public Function GetMobilePhoneNumber(ByVal emp As Guestbook.Types.Employee) As String

        ' Method is used to obtain the contact employee mobile phone number, but in case this is
        ' empty, if the phone number number is a mobile number the mobile phone number
        ' will be set to the phone number

        If emp.Mobile = "" AndAlso Not emp.Phone = "" Then
            Dim sTmp As String = ""
            ' Both ordinary and non-breaking spaces (character 160) are removed before the prefix
            ' checks.
            Dim sPhone As String = emp.Phone.Replace(" ", "").Replace(ChrW(160), "")
            ' Any number starting with + but not +47 is left alone, so the method falls through
            ' and returns the empty Mobile.
            If sPhone.StartsWith("+") And Not sPhone.StartsWith("+47") Then
                ' Do nothing, this is an international number
            Else
                If sPhone.StartsWith("+47") Then
                    sTmp = sPhone.Substring(3)
                ElseIf sPhone.StartsWith("(+47)") Then
                    sTmp = sPhone.Substring(5)
                ElseIf sPhone.StartsWith("0047") Then
                    sTmp = sPhone.Substring(4)
                Else
                    sTmp = sPhone
                End If
                ' After the prefix is removed, eight digits starting with 4 or 9 count as mobile;
                ' "+47 9xx xx xxx" qualifies and the original Phone text, spaces included, is
                ' returned.
                If sTmp.Length = 8 And (sTmp.StartsWith("4") Or sTmp.StartsWith("9")) Then
                    Return emp.Phone
                End If
            End If
        End If

        Return emp.Mobile

    End Function

    Public Function MakeMessage(ByVal message As String, ByVal e As Entry, ByVal MessageType As String) As String
        ' Each in-use field's [Name] token is replaced with the Entry value stored at the field's
        ' StoreIndex; a StoreIndex outside 1 to 16 leaves its token untouched.
        For Each f As Field In fh.Fields
            If f.IsInUse Then
                Select Case f.StoreIndex()
                    Case 1 : message = Replace(message, "[" & f.Name & "]", e.Value1)
                    Case 2 : message = Replace(message, "[" & f.Name & "]", e.Value2)
                    Case 3 : message = Replace(message, "[" & f.Name & "]", e.Value3)
                    Case 4 : message = Replace(message, "[" & f.Name & "]", e.Value4)
                    Case 5 : message = Replace(message, "[" & f.Name & "]", e.Value5)
                    Case 6 : message = Replace(message, "[" & f.Name & "]", e.Value6)
                    Case 7 : message = Replace(message, "[" & f.Name & "]", e.Value7)
                    Case 8 : message = Replace(message, "[" & f.Name & "]", e.Value8)
                    Case 9 : message = Replace(message, "[" & f.Name & "]", e.Value9)
                    Case 10 : message = Replace(message, "[" & f.Name & "]", e.Value10)
                    Case 11 : message = Replace(message, "[" & f.Name & "]", e.Value11)
                    Case 12 : message = Replace(message, "[" & f.Name & "]", e.Value12)
                    Case 13 : message = Replace(message, "[" & f.Name & "]", e.Value13)
                    Case 14 : message = Replace(message, "[" & f.Name & "]", e.Value14)
                    Case 15 : message = Replace(message, "[" & f.Name & "]", e.Value15)
                    Case 16 : message = Replace(message, "[" & f.Name & "]", e.Value16)
                End Select
            End If
        Next

        message = Replace(message, "[" & My.Resources.STATIC_GROUP & "]", e.GroupId)
        message = Replace(message, "[" & My.Resources.STATIC_COMPANY & "]", e.VisitCompany.Name)

        If MessageType = "text/html" Then
            Dim b() As Byte = LANBETEC.Guestbook.Utilities.TorriVio.Convert.StringToByteArray(message, System.Text.Encoding.UTF8)
            ' Splitting on line feed and appending <BR> after every piece turns "a" LF "b" into
            ' "a<BR>b<BR>"; carriage returns stay in the text.
            Dim sTxt() As String = message.Split(vbLf)
            message = ""
            Dim sSlask As String
            For Each sSlask In sTxt
                message += sSlask & "<BR>"
            Next
        End If

        Return message
    End Function
    ''' <summary>
    ''' Unlike the overload above, this one also fills the username and password tokens and never
    ''' converts line breaks to HTML.
    ''' </summary>
    Public Function MakeMessage(ByVal message As String, ByVal e As Entry) As String
        For Each f As Field In fh.Fields
            If f.IsInUse Then
                Select Case f.StoreIndex()
                    Case 1 : message = Replace(message, "[" & f.Name & "]", e.Value1)
                    Case 2 : message = Replace(message, "[" & f.Name & "]", e.Value2)
                    Case 3 : message = Replace(message, "[" & f.Name & "]", e.Value3)
                    Case 4 : message = Replace(message, "[" & f.Name & "]", e.Value4)
                    Case 5 : message = Replace(message, "[" & f.Name & "]", e.Value5)
                    Case 6 : message = Replace(message, "[" & f.Name & "]", e.Value6)
                    Case 7 : message = Replace(message, "[" & f.Name & "]", e.Value7)
                    Case 8 : message = Replace(message, "[" & f.Name & "]", e.Value8)
                    Case 9 : message = Replace(message, "[" & f.Name & "]", e.Value9)
                    Case 10 : message = Replace(message, "[" & f.Name & "]", e.Value10)
                    Case 11 : message = Replace(message, "[" & f.Name & "]", e.Value11)
                    Case 12 : message = Replace(message, "[" & f.Name & "]", e.Value12)
                    Case 13 : message = Replace(message, "[" & f.Name & "]", e.Value13)
                    Case 14 : message = Replace(message, "[" & f.Name & "]", e.Value14)
                    Case 15 : message = Replace(message, "[" & f.Name & "]", e.Value15)
                    Case 16 : message = Replace(message, "[" & f.Name & "]", e.Value16)
                End Select
            End If
        Next

        message = Replace(message, "[" & My.Resources.STATIC_GROUP & "]", e.GroupId)
        message = Replace(message, "[" & My.Resources.STATIC_COMPANY & "]", e.VisitCompany.Name)
        message = Replace(message, "[" & My.Resources.STATIC_USERNAME & "]", e.Username)
        message = Replace(message, "[" & My.Resources.STATIC_PASSWORD & "]", e.Password)
        Return message
    End Function

    Public Function MakeAddress(ByVal e As Entry) As String
        Try
            For Each f As Field In fh.Fields
                If f.IsInUse Then
                    ' The BindingContext reads the Entry property named "Value" plus StoreIndex by
                    ' reflection, so a StoreIndex of 3 reads Value3.
                    Dim objBind As New System.Windows.Forms.BindingContext
                    Dim objPm As PropertyManager = objBind.Item(e, "Value" & f.StoreIndex())
                    Dim sString As String = objPm.Current
                    ' The first in-use field whose value matches IsEmail wins, in the order of
                    ' fh.Fields; if none matches, an empty string is returned.
                    If IsEmail(sString) Then Return sString
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        Return ""
    End Function

End Module
