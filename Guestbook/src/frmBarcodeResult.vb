''' <summary>
''' Modeless, topmost pop-up with a countdown that hides it after a number of seconds.
''' </summary>
Friend Class frmBarcodeResult
  '#region "Fields"
  Public bMessageVisible As Boolean
  ''' <summary>
  ''' Counted in seconds, because tmrMessage ticks every 1000 ms.
  ''' </summary>
  Public iMessageDisplayTime As Short
  Public iMessageTimeCount As Short
  '#end region

  '**********************KeyDown********************************************************
  '**                
  '** Name: frmBarcodeResult_KeyDown
  '** Desc: Detect the <ESC> key
  '**       
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub frmBarcodeResult_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Dim KeyCode As System.Windows.Forms.Keys : KeyCode = e.KeyCode

    ' KeyPreview is on, so Escape reaches this handler even when the OK button has focus.
    If e.KeyCode = System.Windows.Forms.Keys.Escape Then
      HideMessage()
    Else
      frmext.HandleKeyDown(sender, e)
    End If
    If KeyCode = System.Windows.Forms.Keys.None Then e.Handled = True
  End Sub

  '**********************Load***********************************************************
  '**                
  '** Name: frmBarcodeResult_Load
  '** Desc: Init the form
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub frmBarcodeResult_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Text = PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_TITLE, "")
  End Sub

  '**********************Resize*********************************************************
  '**                
  '** Name: frmBarcodeResult_Resize
  '** Desc: Align the result images
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub frmBarcodeResult_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
    ' Stacks all three images on imgIn's spot. DisplayMessage makes exactly one of them visible.
    imgOut.Left = imgIn.Left
    imgOut.Top = imgIn.Top
    imgError.Left = imgIn.Left
    imgError.Top = imgIn.Top
  End Sub

  '**********************Timer**********************************************************
  '**                
  '** Name: tmrMessage_Timer
  '** Desc: Decrement the timer
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub tmrMessage_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrMessage.Tick
    ' Ticks every second. With the default of 5, the label reads 5 when shown, then 4, 3, 2 and 1,
    ' and the pop-up hides on the fifth tick. A display time of zero or less hides it on the first
    ' tick.
    iMessageTimeCount = CShort(iMessageTimeCount + 1)
    If iMessageTimeCount >= iMessageDisplayTime Then
      HideMessage()
    Else
      lblMessageTimer.Text = PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_TIMETOHIDE, CStr(iMessageDisplayTime - iMessageTimeCount))
    End If
  End Sub

  '**********************DisplayMessage**************************************************
  '**                
  '** Name: DisplayMessage
  '** Desc: Display a barcode result message
  '**         
  '** Params: sText        - the message to display
  '**         bIsError     - is this an error?
  '**         bCheckedIn   - did this fire a check-in?
  '**         iTimeToDisplay - how long to disaply the message
  '** Return: Nothing
  '****************************************************************************************
  '
  Public Sub DisplayMessage(ByRef sText As String, ByRef bIsError As Boolean, ByRef bCheckedIn As Boolean, Optional ByRef iTimeToDisplay As Short = 5)
    ' Any failure is reported through HandleError and not passed to the caller.
    Try
      iMessageDisplayTime = iTimeToDisplay
      ' Resetting the count restarts the countdown when a new scan arrives while the pop-up is
      ' still showing.
      iMessageTimeCount = 0

      'Set the graphic
      If bIsError Then
        imgError.Visible = True
        imgIn.Visible = False
        imgOut.Visible = False
        lblMessageText.ForeColor = System.Drawing.Color.Red
      Else
        lblMessageText.ForeColor = System.Drawing.Color.Black
        If bCheckedIn Then
          imgError.Visible = False
          imgIn.Visible = True
          imgOut.Visible = False
        Else
          imgError.Visible = False
          imgIn.Visible = False
          imgOut.Visible = True
        End If
      End If

      'Enter the message
      lblMessageText.Text = sText
      ' Shows the full time at first, for example 5.
      lblMessageTimer.Text = PMSG(My.Resources.ADMIN_MESSAGE_BARCODE_TIMETOHIDE, CStr(iMessageDisplayTime - iMessageTimeCount))

      'Play the correct sound
      If bIsError Then
        ' Check-in and check-out share the success sound. Only errors use the other one.
        PlayBarcodeSound(False)
      Else
        PlayBarcodeSound(True)
      End If


      'Enable the display timer and show the form
      tmrMessage.Enabled = True
      tmrMessage.Start()
      ' Show returns at once, so the caller keeps running while the pop-up counts down.
      Show()
      bMessageVisible = True

    Catch ex As Exception
      HandleError(ex.Message, 0, "Barcodes.DisplayMessage()", 0, False)
    End Try
  End Sub


  '**********************HideMessage****************************************************
  '**                
  '** Name: HideMessage
  '** Desc: Hide the barcode result message (If anyone kno wa better method hten a
  '**       vbModeless window, share it with the class!!)
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Public Sub HideMessage()
    Try
      tmrMessage.Enabled = False
      tmrMessage.Stop()
      bMessageVisible = False
      iMessageTimeCount = 0
      ' Closing a form shown with Show disposes it, along with tmrMessage through components. A
      ' later message needs a new instance.
      Close()
    Catch ex As Exception
      HandleError(ex.Message, 0, "Barcodes.HideMessage()", 0, False)
    End Try
  End Sub

  '**********************OnClick********************************************************
  '**                
  '** Name: btnOk_Click
  '** Desc: Close the form
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
    Me.Close()
  End Sub

End Class
