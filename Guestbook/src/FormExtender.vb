' Routes form keystrokes into barcode capture, choosing between an admin handler with the main
' window's timer and a self-service handler with the self-service form's timer according to
' bAdmin. HandleKeyDown turns each key into a character code and passes it on. HandleKeyPress
' forwards typed characters except a fixed set of symbols, and uses "%" to stop admin recording.
' Both methods log exceptions through HandleError and do not rethrow them.
Imports System.Windows.Forms

Friend Class FormExtender

#Region "Barcode Handlers"

    ''' <summary>
    ''' Enter is swallowed only while the matching barcode timer runs, so outside a scan Enter still
    ''' reaches the control.
    ''' </summary>
    Public Sub HandleKeyDown(ByRef sender As Object, ByRef e As KeyEventArgs)
        Try
            If bAdmin Then  'If admin, then hack the ENTER key thats added.  This is hacked because it effects AutoCompleting Textboxes.
                If e.KeyCode = Keys.Enter And MDIMain.tmrBarcode.Enabled Then
                    e.Handled = True
                    Return
                End If
            Else
                If e.KeyCode = Keys.Enter And frmSelfService.tmrSelfBarcode.Enabled Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
            ' An empty string from KeyDownToString means the key has no character to record, so
            ' nothing is forwarded.
            Dim sKey As String = KeyDownToString(e)
            If sKey = "" Then Exit Sub
            ' Asc takes the code of the first character only, e.g. "A" gives 65.
            Dim iVal As Short = Asc(sKey)
            If bAdmin Then
                barcodeAdmin.HandleBarcode(iVal, MDIMain.tmrBarcode)
            Else
                barcodeSelfService.HandleBarcode(iVal, frmSelfService.tmrSelfBarcode)
            End If
            ' If iVal is zero after the handler call, the key is both handled and suppressed so
            ' the focused control never receives it.
            If iVal = 0 Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        Catch ex As Exception
            HandleError(ex.Message, 0, "FormExtender:HandleKeyDown()", 0, False)
        End Try
    End Sub

    Public Sub HandleKeyPress(ByRef sender As Object, ByRef e As KeyPressEventArgs)

        Try
            ' Each listed symbol returns without reaching any barcode handler.
            Select Case e.KeyChar
                Case "@"
                    Exit Sub
                Case "£"
                    Exit Sub
                Case "$"
                    Exit Sub
                Case "#"
                    Exit Sub
                Case "¤"
                    Exit Sub
                Case "*"
                    Exit Sub
                Case "("
                    Exit Sub
                Case ")"
                    Exit Sub
                Case "%"
                    ' "%" only turns off admin recording; when recording is already off it does
                    ' nothing, because Select Case never falls through to Case Else.
                    If barcodeAdmin.bBarcodeRecording = True Then
                        barcodeAdmin.bBarcodeRecording = False
                        Exit Sub
                    End If
                Case "'"
                    Exit Sub
                Case Else
                    If bAdmin Then
                        barcodeAdmin.HandleBarcode(e, MDIMain.tmrBarcode)
                    Else
                        barcodeSelfService.HandleBarcode(e, frmSelfService.tmrSelfBarcode)
                    End If
            End Select

        Catch ex As Exception
            HandleError(ex.Message, 0, "FormExtender:HandleKeyDown()", 0, False)
        End Try

    End Sub


#End Region

End Class
