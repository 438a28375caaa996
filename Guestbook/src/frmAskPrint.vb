''' <summary>
''' Shows a prompt that asks which labels to print. The answer is stored in three Shared Boolean
''' flags that other code reads once the form is hidden. Load and Activated reset the flags to print
''' only the main label. Each button then sets the flags and hides the form instead of closing it,
''' so the answer stays available. The "don't ask again" checkbox changes the setup screen's
''' ask-for-print option.
''' </summary>
Friend Class frmAskPrint

  '#region "Fields"
  Public Shared bPrintLabel As Boolean
  ''' <summary>
  ''' Shared, like the other flags, so it can be read through the class name without holding the
  ''' form instance.
  ''' </summary>
  Public Shared bPrintCarLabel As Boolean
  Public Shared bPrintGuestLabel As Boolean
  '#end region


  '**********************OnCheckChanged*************************************************
  '**                
  '** Name: OnCheckChanged
  '** Desc: uncheck the "Ask for Print Label" box in SetUp screen
  '**         
  '** Return: Nothing
  '***************************************************************************************
  '
  Private Sub chkDontAskAgain_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDontAskAgain.CheckStateChanged
    ' The two boxes hold opposite states: checking "don't ask again" clears the setup option, and
    ' unchecking it sets the option again.
    If chkDontAskAgain.CheckState = System.Windows.Forms.CheckState.Checked Then
      subfrmSetup.chkAskForPrintLabel.CheckState = System.Windows.Forms.CheckState.Unchecked
    Else
      subfrmSetup.chkAskForPrintLabel.CheckState = System.Windows.Forms.CheckState.Checked
    End If
  End Sub

  '**********************Activated******************************************************
  '**                
  '** Name: frmAskPrint_Activated
  '** Desc: Default inits
  '**         
  '** Return: Nothing
  '***************************************************************************************
  '
  Private Sub frmAskPrint_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
    ' Activated runs each time the form gains focus, so reshowing the prompt restores the default.
    ' A caller must read the flags after a button hides the form and before it is shown again.
    bPrintCarLabel = False
    bPrintLabel = True
    bPrintGuestLabel = False
    ' Focus on OK means Enter accepts the current checkbox choices.
    btnOk.Focus()
  End Sub


  '**********************Load***********************************************************
  '**                
  '** Name: frmAskPrint_Load
  '** Desc: Reset the print flags
  '**         
  '** Return: Nothing
  '***************************************************************************************
  '
  Private Sub frmAskPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    ' This is the same default as Activated. Load runs once per form instance, while Activated
    ' runs on every activation.
    bPrintGuestLabel = False
    bPrintCarLabel = False
    bPrintLabel = True
  End Sub


  '**********************OnClick********************************************************
  '**                
  '** Name: btnPrintLabel_Click
  '** Desc: Print the label
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub btnPrintLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintLabel.Click
    bPrintCarLabel = False
    bPrintGuestLabel = False
    bPrintLabel = True
    ' Hide keeps the instance, so the next prompt reuses it.
    Hide()
  End Sub


  '**********************OnClick********************************************************
  '**                
  '** Name: btnPrintCarLabel_Click
  '** Desc: Print the parking space label
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub btnPrintCarLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintCarLabel.Click
    ' bPrintGuestLabel is not touched here and stays False from activation.
    bPrintCarLabel = True
    bPrintLabel = False
    Hide()
  End Sub


  '**********************OnClick********************************************************
  '**                
  '** Name: btnPrintBoth_Click
  '** Desc: Print both labels
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub btnPrintBoth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintBoth.Click
    ' Both the main and parking labels print, and the guest flag stays False.
    bPrintCarLabel = True
    bPrintLabel = True
    Hide()
  End Sub


  '**********************OnClick********************************************************
  '**                
  '** Name: btnCancel_Click
  '** Desc: Cancel Print
  '**         
  '** Return: Nothing
  '*************************************************************************************
  '
  Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    ' Every flag ends False, because the guest flag is still False from activation.
    bPrintCarLabel = False
    bPrintLabel = False
    Hide()
  End Sub

  '**********************OnClick********************************************************
  Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
    ' Each flag copies its checkbox. With all three unchecked, OK gives the same result as Cancel.
    bPrintCarLabel = chkParking.Checked
    bPrintGuestLabel = chkGuestNet.Checked
    bPrintLabel = chkLabel.Checked
    Hide()
  End Sub

End Class
