''' <summary>
''' Turns WinForms key-down events into text for user input, and title-cases strings.
''' KeyDownToString checks a module-level Shift flag first, then the punctuation table in
''' KeycodeToChar, then Shift and Ctrl+Alt digit combinations, and finally falls back to the key
''' code itself.
''' </summary>
Module modUtility

    ''' <summary>
    ''' Set only by a Shift key event (code 16) and cleared by any other key, so it affects just the
    ''' next key event after Shift.
    ''' </summary>
    Private ShiftActive As Boolean = False

    ' This function converts KeyEventArgs to a string that can be added to user input
    Public Function KeyDownToString(ByRef e As KeyEventArgs) As String
        Try
            ' Check some extended keys
            If ShiftActive AndAlso e.KeyCode = 53 Then
                ShiftActive = False
                Return "%"
            Else
                ShiftActive = False
                If e.KeyCode = 16 Then ShiftActive = True
            End If
            ' Table keys are checked first, so they take precedence over every modifier check
            ' below.
            Dim TheKey As String = KeycodeToChar(e.KeyCode)
            If TheKey <> "" Then
                Return TheKey
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 51 Then
                Return "#"
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 52 Then
                Return "¤"
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 53 Then
                Return "%"
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 54 Then
                Return "&"
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 191 Then
                Return "*"
            ElseIf e.Modifiers = Keys.Shift AndAlso e.KeyCode = 56 Then
                Return "*"
            ElseIf e.Modifiers = (Keys.Control Or Keys.Alt) AndAlso _
                e.KeyCode = 52 Then
                ' Control plus Alt together, as Windows reports AltGr, maps the 4, 3 and 2 keys to
                ' these symbols.
                Return "$"
            ElseIf e.Modifiers = (Keys.Control Or Keys.Alt) AndAlso _
                e.KeyCode = 51 Then
                Return "£"
            ElseIf e.Modifiers = (Keys.Control Or Keys.Alt) AndAlso _
                e.KeyCode = 50 Then
                Return "@"
            ElseIf e.KeyCode = 16 Then
                Return ""
            Else
                ' Letter keys have codes 65-90, so letters come back upper case; digit keys 48-57
                ' and number-pad digits give "0"-"9". Arrow keys give nothing.
                If e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                    ' The offset from NumPad0 is the digit: NumPad7 is 103, 103 - 96 = 7, and
                    ' Chr(48 + 7) gives "7".
                    Return Chr(48 + CInt(e.KeyCode - Keys.NumPad0))
                ElseIf e.KeyCode >= Keys.Left AndAlso e.KeyCode <= Keys.Down Then
                    Return ""
                End If
                Return Chr(e.KeyCode)
            End If
        Catch ex As Exception
            ' Any failure is reported, and the raw key code comes back as a character, so the
            ' caller still gets a string.
            HandleError(ex.Message, _
                        0, _
                        "modUtility:KeyDownToString()", _
                        0, _
                        False)
            Return Chr(e.KeyCode)
        Finally
        End Try
    End Function

    ' Keycodes to string
    Public Function KeycodeToChar(ByVal keyCode As Windows.Forms.Keys) As String
        ' Any unlisted key gives an empty string, which KeyDownToString treats as no match.
        Select Case keyCode
            Case Keys.Add : Return "+"
            Case Keys.Decimal : Return "."
            Case Keys.Divide : Return "/"
            Case Keys.Multiply : Return "*"
            Case Keys.OemBackslash : Return "\"
            Case Keys.OemCloseBrackets : Return "]"
            Case Keys.OemMinus : Return "-"
            Case Keys.OemOpenBrackets : Return "["
            Case Keys.OemPeriod : Return "."
            Case Keys.OemPipe : Return "|"
            Case Keys.OemQuestion : Return "?"
            Case Keys.OemQuotes : Return """"
            Case Keys.OemSemicolon : Return ";"
            Case Keys.Oemcomma : Return ","
            Case Keys.Oemplus : Return "+"
            Case Keys.Oemtilde : Return "~"
            Case Keys.Separator : Return "-"
            Case Keys.Subtract : Return "-"
            Case Else : Return ""
        End Select
    End Function

    ' Upper case first letter
    Public Function UpperCaseFirstLetter(ByRef txt As String) As String
        Try
            ' txt is ByRef, so the caller's variable is recased in place as well as returned.
            If Len(txt) > 0 Then
                ' Lower case load
                txt = LCase(txt)
                ' First letter to upper case 
                Mid(txt, 1, 1) = UCase(Mid(txt, 1, 1))
                Dim i As Integer
                For i = 1 To Len(txt)
                    If Mid(txt, i, 1) = " " Or Mid(txt, i, 1) = "-" Then
                        ' Capitalises the character after each space or hyphen, so "anna-lisa
                        ' SMITH" becomes "Anna-Lisa Smith".
                        Mid(txt, i + 1, 1) = UCase(Mid(txt, i + 1, 1))
                    End If
                Next
            End If
            Return txt
        Catch
            ' Returns txt as changed so far, so a failure partway leaves the string partly
            ' recased.
            Return txt
        End Try
    End Function

End Module
