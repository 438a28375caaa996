' Declares the controls and private state of a Windows Forms form, along with its constructor and
' disposal logic. The control fields are declared WithEvents, so event handlers can be attached to
' them with Handles clauses anywhere in the partial class. The constructor must build the controls
' through InitializeComponent before any control field is used. Dispose frees the components
' container first and then lets the base form finish its own cleanup.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class subfrmLog
    Inherits System.Windows.Forms.Form

#Region "Locals"
    ''' <summary>
    ''' Container for non-control components that need disposal; Dispose frees it only when it was
    ''' created, so it may stay Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tsmnuCheckOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuPre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuSetDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuNewCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExcel As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblManuellDescription As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Together with SearchBindingSource and the SearchId and SearchName columns, this grid is set
    ''' up by InitializeComponent, so all of them are Nothing until the constructor has run.
    ''' </summary>
    Friend WithEvents SearchDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SearchBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmnuSearching As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmnuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmnuDeleteSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpDate As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The two pickers live in tlpDate and are paired with the After and Before labels.
    ''' </summary>
    Friend WithEvents dtOutAfter As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtOutBefore As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents lblOut As System.Windows.Forms.Label
    Friend WithEvents lblAfter As System.Windows.Forms.Label
    Friend WithEvents lblBefore As System.Windows.Forms.Label
    Friend WithEvents SearchId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SearchName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsmnuMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnCheckIn As System.Windows.Forms.Button
    Friend WithEvents img As System.Windows.Forms.ImageList
    Friend WithEvents ListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtikettToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParkeringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtikettToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParkeringsbevisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroupMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cboArrangement As System.Windows.Forms.ComboBox
    Friend WithEvents cboArrangementMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblArrangement As System.Windows.Forms.Label
    Friend WithEvents NDAImg As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGuestNet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddUserAndPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintGuest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreviewGuest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGuestnet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddUserAndPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPrintPreview As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The table is created along with the form under the name SearchList and starts with no
    ''' columns or rows.
    ''' </summary>
    Private dt As New DataTable("SearchList")

    ''' <summary>
    ''' Starts False because Boolean fields default to False.
    ''' </summary>
    Private bLoaded As Boolean
    ''' <summary>
    ''' Keys must be unique because adding a key that is already present throws, so callers need to
    ''' check first or assign through the indexer.
    ''' </summary>
    Private SelectedRows As New Dictionary(Of Int32, String)
    ''' <summary>
    ''' Starts as an empty list, never Nothing, so it can be enumerated or counted without a null
    ''' check.
    ''' </summary>
    Private colSearches As New List(Of Types.Search)

    ''' <summary>
    ''' Sort state: the header index defaults to 0, a Nothing column name means no sorted column is
    ''' recorded yet, and the direction starts as Ascending.
    ''' </summary>
    Private iCurrentSortHeader As Int32
    Private sSortedColumn As String = Nothing
    Private iSortOrder As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending

    ''' <summary>
    ''' The two searches are separate instances, so changing one leaves the other untouched.
    ''' </summary>
    Private currentSearch As New Types.Search
    Private currentSelfSearch As New Types.Search

    ''' <summary>
    ''' Both stay Nothing until assigned, so any use before that raises a NullReferenceException.
    ''' </summary>
    Private oBinder As Data.Bind.DataSourceBinder
    Private oTable As DataTable

    ''' <summary>
    ''' Also Nothing until assigned.
    ''' </summary>
    Private lk As LANBETEC.Guestbook.Utilities.LicenceKey
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure base disposal still runs if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects such
            ' as the container are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
