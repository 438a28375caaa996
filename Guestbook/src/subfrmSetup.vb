' Declares the subfrmSetup settings form as a partial Windows Forms class: a long run of Friend
' WithEvents control fields grouped by tab page (barcode, company, label, self-service, setup and
' buttons), followed by private state fields. Every control field is declared WithEvents, so any
' method with a Handles clause on one of them is attached when the field is assigned and detached
' when it is reassigned. Controls must therefore be stored in these fields, not in local
' variables, for such handlers to fire. The DesignerGenerated attribute marks the class as
' maintained by the Windows Forms Designer, which rewrites its declarations when the form is
' edited visually, so hand edits here can be lost.
Imports System.Runtime.InteropServices
Imports System.DirectoryServices
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.ServiceModel
Imports LANBETEC.Guestbook.Utilities
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four fields make up the usual WinForms printing chain. When given a Document, the
    ''' print dialog, page setup dialog and preview dialog work on its PrinterSettings and
    ''' PageSettings. The PrintDocument raises PrintPage once per page, whether the output goes to a
    ''' printer or to the preview window.
    ''' </summary>
    Friend WithEvents labelPrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents labelPageSetupDialog As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' A single OpenFileDialog instance keeps its last Filter, InitialDirectory and FileName
    ''' between ShowDialog calls, so each use should set those properties again before showing it.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A BindingSource keeps a current position over its DataSource, and bound controls follow that
    ''' position. EndEdit must be called to push a pending edit from a bound control into the
    ''' underlying list before saving.
    ''' </summary>
    Friend WithEvents BarcodeActionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents labelPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents labelPrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents autoFillInfoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LanguageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents arrangementTabPage As System.Windows.Forms.TabPage
    Friend WithEvents barcodeTabPage As System.Windows.Forms.TabPage
    Friend WithEvents barcodeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents grpBarcodeSound As System.Windows.Forms.GroupBox
    Friend WithEvents barcodeSoundErrorButton As System.Windows.Forms.Button
    Friend WithEvents barcodeSoundOKButton As System.Windows.Forms.Button
    Friend WithEvents barcodeSoundErrorFileButton As System.Windows.Forms.Button
    Friend WithEvents barcodeSoundOKFileButton As System.Windows.Forms.Button
    Friend WithEvents txtBarcodeErrorSound As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcodeSound As System.Windows.Forms.TextBox
    Friend WithEvents barcodeErrorLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeOKLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share one parent container are mutually exclusive under WinForms rules.
    ''' The three sound choices stay exclusive only while they share a parent, and the parent is
    ''' decided by where they are placed, not by this declaration.
    ''' </summary>
    Friend WithEvents optSoundFromFile As System.Windows.Forms.RadioButton
    Friend WithEvents optBeep As System.Windows.Forms.RadioButton
    Friend WithEvents optNoSound As System.Windows.Forms.RadioButton
    Friend WithEvents grpBarcodeAdmin As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The admin and self-service scanner-action combo boxes are six separate controls. If two of
    ''' them share the same DataSource within one binding context, they also share its current
    ''' position, so changing the selection in one changes the other.
    ''' </summary>
    Friend WithEvents cboScannerActionPreAdmin As System.Windows.Forms.ComboBox
    Friend WithEvents cboScannerActionCheckOutAdmin As System.Windows.Forms.ComboBox
    Friend WithEvents cboScannerActionCheckInAdmin As System.Windows.Forms.ComboBox
    Friend WithEvents barcodeAdminPreLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeAdminCheckoutLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeAdminCheckinLabel As System.Windows.Forms.Label
    Friend WithEvents grpBarcodeSelfService As System.Windows.Forms.GroupBox
    Friend WithEvents cboScannerActionPreSelf As System.Windows.Forms.ComboBox
    Friend WithEvents cboScannerActionCheckOutSelf As System.Windows.Forms.ComboBox
    Friend WithEvents cboScannerActionCheckInSelf As System.Windows.Forms.ComboBox
    Friend WithEvents barcodeSelfPreLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeSelfCheckoutLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeSelfCheckinLabel As System.Windows.Forms.Label
    Friend WithEvents barcodeHelpGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents lblBarcodeInfo As System.Windows.Forms.Label
    Friend WithEvents companyTabPage As System.Windows.Forms.TabPage
    Friend WithEvents companyMainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents grpActiveDirectory As System.Windows.Forms.GroupBox
    Friend WithEvents grpCompDetails As System.Windows.Forms.GroupBox
    Friend WithEvents lblSizeMode As System.Windows.Forms.Label
    Friend WithEvents cboSizeMode As System.Windows.Forms.ComboBox
    Friend WithEvents logoParkingButton As System.Windows.Forms.Button
    Friend WithEvents logoLabelButton As System.Windows.Forms.Button
    Friend WithEvents logoSelfButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A PictureBox holds a reference to its Image. An image loaded with Image.FromFile keeps its
    ''' file locked until the image is disposed, which matters if a logo file is replaced while the
    ''' form is open.
    ''' </summary>
    Friend WithEvents logoCompanyPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lblCompanyParkingLogo As System.Windows.Forms.Label
    Friend WithEvents lblcompanyLogo As System.Windows.Forms.Label
    Friend WithEvents lblcompanyLogoSelf As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyLogoParking As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyLogoLabel As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyLogoSelf As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents companyGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents labelTabPage As System.Windows.Forms.TabPage
    Friend WithEvents labelGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The font buttons, the cboLabel combo boxes and the chkPre check boxes each use the numerals
    ''' 1 to 6. Nothing in these declarations links same-numbered controls together, so any pairing
    ''' comes only from how they are used.
    ''' </summary>
    Friend WithEvents btnFont6 As System.Windows.Forms.Button
    Friend WithEvents btnFont5 As System.Windows.Forms.Button
    Friend WithEvents btnFont4 As System.Windows.Forms.Button
    Friend WithEvents btnFont3 As System.Windows.Forms.Button
    Friend WithEvents btnFont2 As System.Windows.Forms.Button
    Friend WithEvents btnFont1 As System.Windows.Forms.Button
    Friend WithEvents grpLabelPrinter As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrinterProps As System.Windows.Forms.Label
    ''' <summary>
    ''' The margins are entered in TextBoxes, so they arrive as free text and must be parsed and
    ''' range-checked before being used as numbers. Empty or non-numeric text would otherwise fail
    ''' at conversion.
    ''' </summary>
    Friend WithEvents txtLeftMarg As System.Windows.Forms.TextBox
    Friend WithEvents lblLeftMarg As System.Windows.Forms.Label
    Friend WithEvents txtTopMarg As System.Windows.Forms.TextBox
    Friend WithEvents lblTopMarg As System.Windows.Forms.Label
    Friend WithEvents cboLabelPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents btnlabelPrintSetup As System.Windows.Forms.Button
    Friend WithEvents printerLabel As System.Windows.Forms.Label
    Friend WithEvents cpLabel As Guestbook.CustomPanel
    Friend WithEvents pbLabelLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cboLabel1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLabel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLabel3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLabel6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLabel5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboLabel4 As System.Windows.Forms.ComboBox
    Friend WithEvents imagePlacementLabel As System.Windows.Forms.Label
    Friend WithEvents cboImageAlign As System.Windows.Forms.ComboBox
    Friend WithEvents txtLabelImage As System.Windows.Forms.TextBox
    Friend WithEvents imageButton As System.Windows.Forms.Button
    Friend WithEvents imageLabel As System.Windows.Forms.Label
    Friend WithEvents chkPre6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPre5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPre4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPre3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPre2 As System.Windows.Forms.CheckBox
    Friend WithEvents line6Label As System.Windows.Forms.Label
    Friend WithEvents line5Label As System.Windows.Forms.Label
    Friend WithEvents line4Label As System.Windows.Forms.Label
    Friend WithEvents line3Label As System.Windows.Forms.Label
    Friend WithEvents line2Label As System.Windows.Forms.Label
    Friend WithEvents chkPre1 As System.Windows.Forms.CheckBox
    Friend WithEvents line1Label As System.Windows.Forms.Label
    Friend WithEvents boldLabel As System.Windows.Forms.Label
    Friend WithEvents prefixLabel As System.Windows.Forms.Label
    Friend WithEvents LineLabel As System.Windows.Forms.Label
    Friend WithEvents selfserviceTabPage As System.Windows.Forms.TabPage
    Friend WithEvents grpColors As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The colour template grid sits beside the four colour panels and their buttons. A Panel's
    ''' BackColor is a convenient place to hold and show a picked Color, but the panels have no link
    ''' to the grid unless code sets one up.
    ''' </summary>
    Friend WithEvents ColorTemplatesDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents rbDefault As System.Windows.Forms.RadioButton
    Friend WithEvents rbUseSelfColor As System.Windows.Forms.RadioButton
    Friend WithEvents pnlLight As System.Windows.Forms.Panel
    Friend WithEvents pnlMid As System.Windows.Forms.Panel
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents pnlDark As System.Windows.Forms.Panel
    Friend WithEvents btnMid As System.Windows.Forms.Button
    Friend WithEvents btnLight As System.Windows.Forms.Button
    Friend WithEvents btnText As System.Windows.Forms.Button
    Friend WithEvents btnDark As System.Windows.Forms.Button
    Friend WithEvents setupTabPage As System.Windows.Forms.TabPage
    Friend WithEvents grpLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents chkUserEntryPrintCarLabel As System.Windows.Forms.CheckBox
    Friend WithEvents languageLabel As System.Windows.Forms.Label
    Friend WithEvents cboCulture As System.Windows.Forms.ComboBox
    Friend WithEvents cboCarField As System.Windows.Forms.ComboBox
    Friend WithEvents chkPrintThisAsCarLabel As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserEntryPrintLabel As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserAutoEntryLabel As System.Windows.Forms.CheckBox
    Friend WithEvents cboAutoDelete As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoDelete As System.Windows.Forms.CheckBox
    Friend WithEvents cboAutoCheckOut As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoCheckOut As System.Windows.Forms.CheckBox
    Friend WithEvents rbOSK As System.Windows.Forms.RadioButton
    Friend WithEvents rbLANBETEC As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' The message display length is typed into a TextBox, so it is a string until converted. Blank
    ''' or non-numeric input has to be handled before it is treated as a duration or count.
    ''' </summary>
    Friend WithEvents txtMsgDisplayLength As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkPreRegister As System.Windows.Forms.CheckBox
    Friend WithEvents grpMessage As System.Windows.Forms.GroupBox
    Friend WithEvents txtCheckOut As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckIn As System.Windows.Forms.TextBox
    Friend WithEvents lblCheckOutMsg As System.Windows.Forms.Label
    Friend WithEvents lblCheckinMsg As System.Windows.Forms.Label
    Friend WithEvents lngRegisteredLabel As System.Windows.Forms.Label
    Friend WithEvents txtRegDone As System.Windows.Forms.TextBox
    Friend WithEvents buttonTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblButtonInfo As System.Windows.Forms.Label
    Friend WithEvents grpButtons As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbUpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDownButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' bgvButtons is a DataGridView edited through the new, save, delete, up and down toolstrip
    ''' buttons above it. Reordering rows in the grid does not by itself change any order value in
    ''' the bound data.
    ''' </summary>
    Friend WithEvents bgvButtons As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpButtonDetails As System.Windows.Forms.GroupBox
    Friend WithEvents chkLopenummer As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cboRegPath As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' The start, maximum and current number fields are all TextBoxes, so any comparison between
    ''' them, such as current not exceeding maximum, needs numeric parsing first. Compared as
    ''' strings, "9" sorts after "10".
    ''' </summary>
    Friend WithEvents txtStartNum As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtPhonenumber As System.Windows.Forms.TextBox
    Friend WithEvents chkSMS As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtMaxNum As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentNum As System.Windows.Forms.TextBox
    Friend WithEvents chkPrintLabel As System.Windows.Forms.CheckBox
    Friend WithEvents btnCompanynumber As System.Windows.Forms.Button
    Friend WithEvents ButtonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grpLng As System.Windows.Forms.GroupBox
    Friend WithEvents txtButtonText As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ButtonTextBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' These three text columns are the grid's declared columns. If AutoGenerateColumns stays at
    ''' its default of True, binding a data source adds further columns for any other public
    ''' properties of the bound items.
    ''' </summary>
    Friend WithEvents IdDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DisplayOrderDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Global variables"

    ''' <summary>
    ''' iLabel and iParkingLabel are distinct Short values, 0 and 1. As Private Const members they
    ''' are substituted at compile time and visible only inside this class.
    ''' </summary>
    Private Const iLabel As Short = 0
    Private Const iParkingLabel As Short = 1

    Private li As ListViewItem
    Private da As SqlClient.SqlDataAdapter
    Private ds As DataSet

    Private guest As Proxy.Types.GuestNetHP
    Private lk As LicenceKey

    'Keeping original colors when dark-, mid-, light- and text color are changed

    Private Locations As List(Of Types.Location)

    ''' <summary>
    ''' _Buttons holds Types.Button objects, while _DeletedButtons holds only strings, so removed
    ''' entries are tracked by a string key rather than as objects. Both fields are declared without
    ''' New, so they are Nothing until assigned, and using one earlier throws
    ''' NullReferenceException.
    ''' </summary>
    Private _Buttons As List(Of Types.Button)
    Private _DeletedButtons As List(Of String)

    ''' <summary>
    ''' _ButtonText is also Nothing until a list is assigned. It is kept apart from _Buttons, so the
    ''' two lists stay in step only if every change to one is matched in the other.
    ''' </summary>
    Private _ButtonText As List(Of Types.ButtonText)

#End Region

End Class
