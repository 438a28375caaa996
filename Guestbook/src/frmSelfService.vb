' Declares the self-service form's child controls, timers and per-instance state, and releases its
' component container when the form is disposed. The controls, timers, currency managers, entry
' and employee fields are declared WithEvents, so handler methods in the class can attach to them
' through Handles clauses. The remaining fields fall into answer, search, photo, company, message,
' password, colour and binding groups. Apart from the constants, no value is assigned in these
' declarations.
Imports Guestbook.Types

Imports System.DirectoryServices
Imports Guestbook.Data.Bind
Imports LANBETEC.Guestbook.Utilities
Imports System.ServiceModel
Imports System.Windows.Forms.VisualStyles
Imports Microsoft.Win32
Imports System.Data.SqlClient

''' <summary>
''' Self Service Form
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own window resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose call, not on finalization,
            ' where its objects may already be collected. The null check covers a form that never
            ' allocated a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to each control. Assigning a new object to one
    ''' of these fields moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents CoolChoice1 As Guestbook.CoolChoice
    Friend WithEvents hbbBottom As Guestbook.HoverButtonBand
    Friend WithEvents StepLabel As System.Windows.Forms.Label
    Friend WithEvents CoolPass1 As Guestbook.CoolPass
    Friend WithEvents tmrPassWord As System.Windows.Forms.Timer
    Friend WithEvents tmrSelfMessage As System.Windows.Forms.Timer
    Friend WithEvents CoolTopPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lblInstructionText As System.Windows.Forms.Label
    Friend WithEvents lblWelcomeText As System.Windows.Forms.Label
    Friend WithEvents FieldBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents CoolSearchList1 As Guestbook.CoolSearchList
    Friend WithEvents CoolDate1 As Guestbook.CoolDate
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents CoolVisitorImage1 As Guestbook.CoolVisitorImage
    Friend WithEvents tmrSearchList As System.Windows.Forms.Timer
    Friend WithEvents CoolScannedImage1 As Guestbook.CoolScannedImage
    Friend WithEvents CoolNDA1 As Guestbook.CoolNDA
    Friend WithEvents tmrTaskMngrBlock As System.Windows.Forms.Timer
    Friend WithEvents btnEvacuate As Guestbook.HoverGradientButton
    Friend WithEvents tmrExcludelist As System.Windows.Forms.Timer
    Friend WithEvents tmrCheckOut As System.Windows.Forms.Timer
    Friend WithEvents tmrResetWindow As System.Windows.Forms.Timer
    Friend WithEvents tmrKeyboard As System.Windows.Forms.Timer

#Region "Private variables"

    'Answer variables
    Private qAnswer As String

    'Search variables
    Private iCurField As Integer
    Private iCurPosition As Integer

    'Photo variables
    Private bUseImage As Boolean
    ''' <summary>
    ''' Shared, so a single value is held for every instance of the form rather than one per form.
    ''' </summary>
    Private Shared lng As String

    'Variables for the Company Message
    Private bCompanyModeEnabled As Boolean
    Private bCompanyModeOn As Boolean

    Private sSelectedCompany As String

#End Region

#Region " Protected and public variables "

    'Variables for the Password/Message
    Protected Friend bRequestPassword As Boolean
    Protected Friend bMessageVisible As Boolean 'checks the visibility of the index message
    'Timer variables
    Private iMessageDisplayTime As Integer 'countdown variable for the index form
    Private iMessageTimeCount As Integer 'note/message time count variable
    'Password variables
    Private iPasswordDisplayTime As Integer
    Private iPasswordTimeCount As Integer
    Private iRefreshWindow As Integer


    'Color variables
    Private _DarkColor As Color
    Private _MidColor As Color
    Private _LightColor As Color
    Private _TextColor As Color

    Private bNew As Boolean
    Private myEntry As Entry


#End Region 'Combined variables

#Region "Binding Code"

    ''' <summary>
    ''' Because these managers are WithEvents, replacing one detaches its Handles-bound handlers
    ''' from the old manager and attaches them to the new one.
    ''' </summary>
    Private WithEvents oCurrentFieldManager As CurrencyManager
    Private WithEvents oCurrentEmployeeManager As CurrencyManager

    Private WithEvents oCurrencyManager As CurrencyManager
    Private WithEvents oEntry As Entry
    Private WithEvents oEmployee As Employee

#End Region

#Region "Capabilities & Customisation"
    Private oBinder As DataSourceBinder
    Private dt As System.Data.DataTable
    ''' <summary>
    ''' These are compile-time constants, so changing them takes a rebuild. MaxColumns is a Short
    ''' and widens implicitly when combined with Integer values such as MinWidth.
    ''' </summary>
    Const MaxColumns As Short = 5
    Const MinWidth As Integer = 600
    Const MinHeight As Integer = 300


    Private lk As LicenceKey

    Private EvacuationThread As System.Threading.Thread

    Private button As Types.Button

    Protected Friend sPassword As String

    Private ftpThread As System.Threading.Thread

    Private iTop As Integer
    Private iBottom As Integer
    Private iWidth As Integer

#End Region

End Class
