' Holds the application-wide state shared by the forms and modules: data file paths, the
' collections of fields, entries, companies and languages, settings and barcode configuration
' objects, and the numeric codes for actions, label field kinds, record status and barcode
' actions. Module members are shared, so every reader sees the same instances. The collection and
' settings objects are created when the module is first used. ExcludeAlertList and the path
' strings stay Nothing until something assigns them.
Option Explicit On

Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports LANBETEC.Guestbook.Proxy
Imports System.Data.SqlClient
Imports LANBETEC.Guestbook.Utilities
Imports System.Data.OleDb
Imports System.Net.Mail


Module modGlobal

    Public frmext As New FormExtender

    Public Const iMaxFields As Integer = 15
    'Databases (Microsoft Access files ". MDB" )
    Public sFileDb As String
    Public sFileIn As String
    Public sFileFields As String
    Public sFileAppSettings As String

    Public bFieldSetupChanged As Boolean
    Public sFileOut As String
    Public sFileDeleted As String

    Public sLastError As String
    ''' <summary>
    ''' sLastError and LastError are separate fields, so setting one does not change the other.
    ''' </summary>
    Public LastError As String

    Public bGuestBookOnly As Boolean
    Public bGuestbookVisible As Boolean
    Public sCarLabel As String

    ''' <summary>
    ''' inH, logH, delH and histH are four distinct EntryHolder instances rather than one shared
    ''' list.
    ''' </summary>
    Public fh As New Guestbook.Collections.FieldHolder
    Public inH As New Guestbook.Collections.EntryHolder
    Public logH As New Guestbook.Collections.EntryHolder
    Public delH As New Guestbook.Collections.EntryHolder
    Public histH As New Guestbook.Collections.EntryHolder

    Public colCompanies As New Guestbook.Collections.CompanyHolder

    Public ExcludeAlertList As Types.ExcludedEmployeeList

    Public lngH As New Guestbook.Collections.LanguageHolder

    Public lSelfColors As New List(Of Types.ColorTemplates)
    Public lInfoFields As New List(Of Types.Info)
    Public lbls As New Types.LabelSetting
    Public globalsettings As New Types.Settings
    Public alertActions As New Types.Alerts
    Public barcodeActions As New Types.Barcodes
    ''' <summary>
    ''' Starts as True, so administrator mode is on until some code clears it.
    ''' </summary>
    Public bAdmin As Boolean = True
    Public barcodeAdmin As New Types.Barcodes
    Public barcodeSelfService As New Types.Barcodes
    Public usbcomm As Communication
    Public gLogon As Logon

    ''' <summary>
    ''' Logon is a structure, so assigning gLogon elsewhere copies the user, password, server and
    ''' database names instead of sharing them.
    ''' </summary>
    Public Structure Logon
        Dim User As String
        Dim pwd As String
        Dim Server As String
        Dim db As String
    End Structure

    Public Const ACTION_INLIST As Short = 100
    Public Const ACTION_LOGLIST As Short = 101
    Public Const ACTION_MANUALLY As Short = 102
    Public Const ACTION_FIELDS As Short = 103
    Public Const ACTION_SETUP As Short = 104
    Public Const ACTION_GUESTBOOK As Short = 105
    Public Const ACTION_EVACUATION As Short = 106
    Public Const ACTION_ERROR As Short = 107
    Public Const ACTION_LICENCE As Short = 108

    Public bLicenceArrangementsEnabled As Boolean = False

    'define the action of the field labels 
    Public Const LABEL_FIELD_FIELDNAME As Short = 100
    ''' <summary>
    ''' Built-in label fields use the values 200 to 207. LABEL_FIELD_FIELDNAME is 100 and the
    ''' custom-text marker is -1, so the three kinds can be told apart by value.
    ''' </summary>
    Public Const LABEL_FIELD_DATETIMEIN As Short = 200
    Public Const LABEL_FIELD_GROUPCOUNT As Short = 201
    Public Const LABEL_FIELD_DATEIN As Short = 202
    Public Const LABEL_FIELD_TIMEIN As Short = 203
    Public Const LABEL_FIELD_COMPANY As Short = 204
    Public Const LABEL_FIELD_BARCODE As Short = 205
    Public Const LABEL_FIELD_MAGNET As Short = 206
    Public Const LABEL_FIELD_GUESTNET As Short = 207
    Public Const LABEL_FIELD_CUSTOMTEXT As Short = -1
 

    Public Const SQL_STATUS_PRE As Short = 0 'prereservation
    Public Const SQL_STATUS_IN As Short = 1 'checked in
    Public Const SQL_STATUS_OUT As Short = 2  'checked out
    Public Const SQL_STATUS_DEL As Short = 3 'deleted

    Public Const BARCODE_ACTION_NOTHING As Short = 0
    Public Const BARCODE_ACTION_CHECKIN As Short = 1
    Public Const BARCODE_ACTION_CHECKOUT As Short = 2
    Public Const BARCODE_ACTION_EDIT As Short = 3
    Public Const BARCODE_ACTION_CHECKINAGAIN As Short = 4
    ''' <summary>
    ''' Continues the 0 to 4 numbering of the barcode action codes above.
    ''' </summary>
    Public Const BARCODE_DISP_MESSAGE As Short = 5

    Public Const APPLICATION_MAXTRIES As Short = 10

End Module
