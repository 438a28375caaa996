' Holds guestbook configuration in two separate ways: instance properties backed by private
' fields, and shared Save and Load routines that copy application-level My.Settings values to and
' from a Settings.ini file in the program folder. The instance fields never pass through Save or
' Load. Apart from My.Settings, the only value those routines exchange is
' modGlobal.globalsettings.OnScreenKeyboard. Some property setters raise PropertyChanged on every
' assignment, some only when the value really changes, and some never, so listeners see only part
' of the edits. Load ends by calling My.Settings.Save, and that call runs only if every key before
' it was read and converted without error.
Imports LANBETEC.Guestbook

Namespace Types
''' <summary>
''' Apart from Group and GroupList, each property wraps exactly one m_ field. No setter validates
''' its input, so range and null checks are left to the code that fills or reads an instance.
''' </summary>
Public Class Settings
    Public LastError As String

    ''' <summary>
    ''' Until a setter assigns them, the fields keep the language defaults: False for the Boolean
    ''' flags, 0 for the numbers, Nothing for the strings, and the value 0 for the KeyBoardType
    ''' field.
    ''' </summary>
    Private m_id As Integer
    Private m_recognize As Boolean
    Private m_printlabel As Boolean
    Private m_printparking As Boolean
    Private m_printiffield As Boolean
    Private m_printfield As String
    Private m_evakfilepath As String
    Private m_selfservicestartuplng As String
    Private m_touchscreen As Boolean
    Private m_selfservicepwd As Boolean
    Private m_selfservicepwdvalue As String
    Private m_selfserviceimg As Boolean
    Private m_selfserviceimgpath As String
    Private m_selfserviceimgsize As Short
    Private m_selfservicecolortemplate As String
    Private m_SelfserviceLogoButtons As Boolean

    ''' <summary>
    ''' All group names are kept in one string, separated by line feed characters (Chr(10)). Group
    ''' and GroupList split it on every read rather than caching an array, so a new value set
    ''' through Groups is seen at once.
    ''' </summary>
    Private m_group As String
    Private m_autocheckout As Boolean
    Private m_autocheckoutval As Integer
    Private m_autodelete As Boolean
    Private m_autodeleteval As Integer
    Private m_SelfUseDefaultColor As Boolean
    Private m_SelfUseColorTemplate As Boolean
    Private m_SelfserviceRefreshAfter As Integer
    Private m_SelfserviceUpperCase As Boolean
    Private m_SelfServiceDontShowCheckOut As Boolean
    ''' <summary>
    ''' This field is exposed as OnScreenKeyboard, not under a SelfService name.
    ''' </summary>
    Private m_SelfServiceOSK As KeyBoardType
    Private m_SelfServiceMessageLength As Integer
    Private m_SelfServicePreRegister As Boolean

    Private m_InfoUseDefaultColor As Boolean
    Private m_InfoUseSelfColor As Boolean
    Private m_InfoTemplate As String
    Private m_Scannername As String
    Private m_ScannerId As String
    Private m_NDA As String
    Private m_SaveScannerImgToFile As Boolean
    Private m_ScannerImgPath As String

    Private m_Location As String
    Private m_EvacPrinter As String
    Private m_EvacSMTP As String
    Private m_EvacMailSubject As String
    Private m_EvacMailFrom As String
    Private m_EvacMailTo As String
    Private m_EvacMailMessage As String
    Private m_BrandText As String
    Private m_BrandLogo As String
    Private m_ProxyAddress As String
    Private m_ProxyPort As String

    Private m_PortautomationProvider As Integer
    Private m_Comport As String
    Private m_PortOpenOnCheckIn As Boolean
    Private m_PortOpenOnCheckOut As Boolean

    ''' <summary>
    ''' The event carries only the sender and a plain EventArgs, so a handler cannot tell which
    ''' property changed and must re-read whatever it depends on.
    ''' </summary>
    Public Event PropertyChanged As EventHandler
    ''' <summary>
    ''' The port, COM and evacuation properties from here down store their value without raising
    ''' PropertyChanged, so code that listens for changes is not told about them.
    ''' </summary>
    Public Property PortOpenOnCheckIn() As Boolean
        Get
            Return m_PortOpenOnCheckIn
        End Get
        Set(value As Boolean)
            m_PortOpenOnCheckIn = value
        End Set
    End Property
    Public Property PortOpenOnCheckOut() As Boolean
        Get
            Return m_PortOpenOnCheckOut
        End Get
        Set(value As Boolean)
            m_PortOpenOnCheckOut = value
        End Set
    End Property
    Public Property ComPort() As String
        Get
            Return m_Comport
        End Get
        Set(value As String)
            m_Comport = value
        End Set
    End Property
    Public Property PortautomationProvider() As Integer
        Get
            Return m_PortautomationProvider
        End Get
        Set(ByVal value As Integer)
            m_PortautomationProvider = value
        End Set
    End Property
    Public Property EvacuationPrinter() As String
        Get
            Return m_EvacPrinter
        End Get
        Set(ByVal value As String)
            m_EvacPrinter = value
        End Set
    End Property
    Public Property EvacuationSMTP() As String
        Get
            Return m_EvacSMTP
        End Get
        Set(ByVal value As String)
            m_EvacSMTP = value
        End Set
    End Property
    Public Property EvacuationMailSubject() As String
        Get
            Return m_EvacMailSubject
        End Get
        Set(ByVal value As String)
            m_EvacMailSubject = value
        End Set
    End Property
    Public Property EvacuationMailFrom() As String
        Get
            Return m_EvacMailFrom
        End Get
        Set(ByVal value As String)
            m_EvacMailFrom = value
        End Set
    End Property
    Public Property EvacuationMailTo() As String
        Get
            Return m_EvacMailTo
        End Get
        Set(ByVal value As String)
            m_EvacMailTo = value
        End Set
    End Property
    Public Property EvacuationMailMessage() As String
        Get
            Return m_EvacMailMessage
        End Get
        Set(ByVal value As String)
            m_EvacMailMessage = value
        End Set
    End Property
    ''' <summary>
    ''' Id, the auto-delete and auto-checkout pairs, and most self-service display properties raise
    ''' PropertyChanged on every assignment. Re-applying the value a property already holds still
    ''' notifies listeners.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return m_id
        End Get
        Set(value As Integer)
            m_id = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property AutoDelete() As Boolean
        Get
            Return m_autodelete
        End Get
        Set(value As Boolean)
            m_autodelete = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property AutoDeleteValue() As Integer
        Get
            Return m_autodeleteval
        End Get
        Set(value As Integer)
            m_autodeleteval = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property AutoCheckOut() As Boolean
        Get
            Return m_autocheckout
        End Get
        Set(value As Boolean)
            m_autocheckout = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property AutoCheckoutValue() As Integer
        Get
            Return m_autocheckoutval
        End Get
        Set(value As Integer)
            m_autocheckoutval = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' This setter and the next few compare first and raise PropertyChanged only on a real change.
    ''' Assigning True twice fires the event once.
    ''' </summary>
    Public Property Recognition() As Boolean
        Get
            Return m_recognize
        End Get
        Set(ByVal value As Boolean)
            If m_recognize <> value Then
                m_recognize = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property PrintLabel() As Boolean
        Get
            Return m_printlabel
        End Get
        Set(ByVal value As Boolean)
            If m_printlabel <> value Then
                m_printlabel = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property PrintParking() As Boolean
        Get
            Return m_printparking
        End Get
        Set(ByVal value As Boolean)
            If m_printparking <> value Then
                m_printparking = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property PrintIfField() As Boolean
        Get
            Return m_printiffield
        End Get
        Set(ByVal value As Boolean)
            If m_printiffield <> value Then
                m_printiffield = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property PrintParkingField() As String
        Get
            Return m_printfield
        End Get
        Set(ByVal value As String)
            ' Under VB string comparison, Nothing and an empty string compare equal. Changing
            ' PrintParkingField from Nothing to "" therefore leaves the field as Nothing and
            ' raises no event. EvakFilePath and SelfServiceStartupLng behave the same way.
            If m_printfield <> value Then
                m_printfield = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property EvakFilePath() As String
        Get
            Return m_evakfilepath
        End Get
        Set(ByVal value As String)
            If m_evakfilepath <> value Then
                m_evakfilepath = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property SelfServiceStartupLng() As String
        Get
            Return m_selfservicestartuplng
        End Get
        Set(ByVal value As String)
            If m_selfservicestartuplng <> value Then
                m_selfservicestartuplng = value
                RaiseEvent PropertyChanged(Me, New EventArgs)
            End If
        End Set
    End Property
    Public Property TouchScreen() As Boolean
        Get
            Return m_touchscreen
        End Get
        Set(value As Boolean)
            m_touchscreen = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' Save and Load read and write modGlobal.globalsettings.OnScreenKeyboard. A value set on any
    ''' other instance is not persisted by them.
    ''' </summary>
    Public Property OnScreenKeyboard() As KeyBoardType
        Get
            Return m_SelfServiceOSK
        End Get
        Set(value As KeyBoardType)
            m_SelfServiceOSK = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property ButtonSelector() As Boolean
        Get
            Return m_SelfserviceLogoButtons
        End Get
        Set(ByVal value As Boolean)
            m_SelfserviceLogoButtons = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServicePassword() As Boolean
        Get
            Return m_selfservicepwd
        End Get
        Set(ByVal value As Boolean)
            m_selfservicepwd = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServicePasswordValue() As String
        Get
            Return m_selfservicepwdvalue
        End Get
        Set(ByVal value As String)
            m_selfservicepwdvalue = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServiceImage() As Boolean
        Get
            Return m_selfserviceimg
        End Get
        Set(ByVal value As Boolean)
            m_selfserviceimg = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServiceImagePath() As String
        Get
            Return m_selfserviceimgpath
        End Get
        Set(ByVal value As String)
            m_selfserviceimgpath = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' Held as Short, so the size is limited to the range -32768 to 32767.
    ''' </summary>
    Public Property SelfServiceImageSize() As Short
        Get
            Return m_selfserviceimgsize
        End Get
        Set(ByVal value As Short)
            m_selfserviceimgsize = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' The two self-service colour-choice flags here and the Info properties below set their fields
    ''' silently. They are plain storage with no notification.
    ''' </summary>
    Public Property SelfServiceDefaultColor() As Boolean
        Get
            Return m_SelfUseDefaultColor
        End Get
        Set(value As Boolean)
            m_SelfUseDefaultColor = value
        End Set
    End Property
    Public Property SelfServiceOwnColor() As Boolean
        Get
            Return m_SelfUseColorTemplate
        End Get
        Set(value As Boolean)
            m_SelfUseColorTemplate = value
        End Set
    End Property
    Public Property SelfServiceColorTemplate() As String
        Get
            Return m_selfservicecolortemplate
        End Get
        Set(value As String)
            m_selfservicecolortemplate = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServiceRefreshAfter() As Integer
        Get
            Return m_SelfserviceRefreshAfter
        End Get
        Set(value As Integer)
            m_SelfserviceRefreshAfter = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServiceUpperCase() As Boolean
        Get
            Return m_SelfserviceUpperCase
        End Get
        Set(value As Boolean)
            m_SelfserviceUpperCase = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property SelfServiceDontShowCheckOut() As Boolean
        Get
            Return m_SelfServiceDontShowCheckOut
        End Get
        Set(value As Boolean)
            m_SelfServiceDontShowCheckOut = value
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Set
    End Property
    Public Property InfoDefaultColor As Boolean
        Get
            Return m_InfoUseDefaultColor
        End Get
        Set(value As Boolean)
            m_InfoUseDefaultColor = value
        End Set
    End Property
    Public Property InfoSelfColor As Boolean
        Get
            Return m_InfoUseSelfColor
        End Get
        Set(value As Boolean)
            m_InfoUseSelfColor = value
        End Set
    End Property
    Public Property InfoTemplate As String
        Get
            Return m_InfoTemplate
        End Get
        Set(value As String)
            m_InfoTemplate = value
        End Set
    End Property

    Public Property Location() As String
        Get
            Return m_Location
        End Get
        Set(ByVal value As String)
            m_Location = value
        End Set
    End Property

    Public Property BrandText As String
        Get
            Return m_BrandText
        End Get
        Set(value As String)
            m_BrandText = value
        End Set
    End Property
    Public Property BrandLogo As String
        Get
            Return m_BrandLogo
        End Get
        Set(value As String)
            m_BrandLogo = value
        End Set
    End Property
    Public Property ProxyAddress As String
        Get
            Return m_ProxyAddress
        End Get
        Set(value As String)
            m_ProxyAddress = value
        End Set
    End Property
    Public Property ProxyPort As String
        Get
            Return m_ProxyPort
        End Get
        Set(value As String)
            m_ProxyPort = value
        End Set
    End Property
    ''' <summary>
    ''' SelfServiceMessageLength and SelfServicePreRegister are also stored without notification.
    ''' This PreRegister flag is separate from My.Settings.SelfServicePreRegister, which is the
    ''' value Save and Load read and write.
    ''' </summary>
    Public Property SelfServiceMessageLength() As Integer
        Get
            Return m_SelfServiceMessageLength
        End Get
        Set(ByVal value As Integer)
            m_SelfServiceMessageLength = value
        End Set
    End Property
    Public Property SelfServicePreRegister() As Boolean
        Get
            Return m_SelfServicePreRegister
        End Get
        Set(ByVal value As Boolean)
            m_SelfServicePreRegister = value
        End Set
    End Property
    ''' <summary>
    ''' As the class's default property, obj(i) returns the i-th line of Groups. The whole string is
    ''' split on each call, so looping with Group(i) does one split per element. GroupList splits
    ''' once for the whole loop.
    ''' </summary>
    Default Public ReadOnly Property Group(ByVal index As Integer) As String
        Get
            ' Split with limit -1 returns every piece. For Groups = "A" & Chr(10) & "B", Group(1)
            ' is "B" and Group(2) throws IndexOutOfRangeException. An empty or unset Groups gives
            ' a one-element array holding "", so Group(0) returns "". A trailing line feed adds an
            ' empty last item. Carriage-return line-feed breaks leave the carriage return on each
            ' item. CompareMethod.Text has no effect with a line-feed delimiter.
            Return Split(m_group, Chr(10), -1, CompareMethod.Text)(index)
        End Get
    End Property
    ''' <summary>
    ''' Returns a new array on each call, so changing its elements does not alter Groups. The same
    ''' split rules as Group apply.
    ''' </summary>
    Public ReadOnly Property GroupList() As String()
        Get
            Return Split(m_group, Chr(10), -1, CompareMethod.Text)
        End Get
    End Property
    ''' <summary>
    ''' Groups holds the raw line-feed separated text and raises no PropertyChanged when it is
    ''' replaced.
    ''' </summary>
    Public Property Groups() As String
        Get
            Return m_group
        End Get
        Set(ByVal value As String)
            m_group = value
        End Set
    End Property

    ''' <summary>
    ''' Being Shared, this saves nothing from any Settings instance. It writes My.Settings values,
    ''' plus the keyboard type from modGlobal.globalsettings, into the Settings, Info, Selfservice,
    ''' Scanner, NDA and Evacuation sections of Settings.ini beside the executable. Each key has its
    ''' own WriteIni call. An exception partway through leaves the earlier keys already written and
    ''' the later ones not written by this call.
    ''' </summary>
    Public Shared Sub Save()
        Try
            ' If file doesn't exist: create it
            If Not IO.File.Exists(My.Application.Info.DirectoryPath & "\Settings.ini") Then
                ' File.Create returns an open FileStream. Closing it at once releases the handle,
                ' so this process does not hold the new empty file open while the WriteIni calls
                ' run.
                IO.File.Create(My.Application.Info.DirectoryPath & "\Settings.ini").Close()
            End If

            ' General settings
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Culture", My.Settings.Culture)
            ' Boolean and numeric settings are passed to WriteIni as they are. Load turns the
            ' stored text back with CBool, CInt, CShort or CDec, so each written value has to stay
            ' convertible by the matching function.
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Update", My.Settings.UpdateList)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "UpdateValue", My.Settings.UpdateListValue)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "AskForPrint", My.Settings.WriteLabelManual)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "EvacuationSaveToExcel", My.Settings.SaveEvacFile)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_MarginLeft", My.Settings.LabelLeftMarg)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_MarginTop", My.Settings.LabelTopMarg)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Name", My.Settings.LabelPrinter)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_MarginLeft", My.Settings.ParkingLeftMarg)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_MarginTop", My.Settings.ParkingTopMarg)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_Name", My.Settings.ParkingPrinter)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundFile_Fail", My.Settings.BarcodeSoundError)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundFile_OK", My.Settings.BarcodeSoundOk)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode0", My.Settings.BarCodeNoSound)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode1", My.Settings.BarcodeSystemSound)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode2", My.Settings.BarcodeUserSound)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "In_optFontSize", My.Settings.GuestListFontSize)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Emp_optFontSize", My.Settings.EmployeeListFontSize)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Log_optFontSize", My.Settings.SearchListFontSize)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "ActiveArrangement", My.Settings.ActiveArrangement)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "DisplayArrangement", My.Settings.DisplayArrangement)

            ' Info settings
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Screen", My.Settings.InfoScreen)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Interval", My.Settings.InfoInterval)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Heading", My.Settings.InfoHeading)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Helptext", My.Settings.InfoHelpText)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "ImageFile", My.Settings.InfoImgFile)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "ImageAlign", My.Settings.InfoImgAlign)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Scroll", My.Settings.InfoScroll)

            ' Selfservice settings
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "Screen", My.Settings.SelfScreen)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "DisplayEvacButton", My.Settings.DisplayEvacButton)
            ' KeyboardType is the one value taken from the global settings object instead of
            ' My.Settings. Load reads it back into the same place and falls back to "1" when the
            ' key is absent.
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "KeyboardType", modGlobal.globalsettings.OnScreenKeyboard)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "PreRegister", My.Settings.SelfServicePreRegister)

            ' Scanner settings
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "Name", My.Settings.ScannerName)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "Id", My.Settings.ScannerId)
            ' The NDA keys go to their own NDA section even though they sit among the scanner
            ' lines. Load reads them from that same section.
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "NDA", "Path", My.Settings.NDAFile)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "NDA", "View", My.Settings.NDAView)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "FilePath", My.Settings.ScannedFilePath)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "SaveToFile", My.Settings.ScannedFileToDisk)

            ' This is the only call given a fifth argument, "1". Load separately turns an empty
            ' Location into "1".
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Location", My.Settings.Location, "1")
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "LocalAlert", My.Settings.LocalAlert)

            ' Static text
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Static", My.Settings.StaticText)

            ' Evacuation
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Evacuation", "Print", My.Settings.EvakPrint)
            Utilities.Ini.WriteIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Evacuation", "Sendmail", My.Settings.EvakSendMail)

        Catch ex As Exception
            ' The error is reported through modError.HandleError with the routine name. Throw then
            ' rethrows the same exception with its stack trace, so callers still see the failure
            ' and must handle it.
            modError.HandleError(ex.Message, 0, "Settings.Save()", 0, False)
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Reads each key back into My.Settings in turn, converting the text to the setting's type, and
    ''' applies defaults for Culture, Location and the keyboard type. If one conversion fails, for
    ''' example CBool on empty text, it throws and control jumps to the Catch. That skips the
    ''' remaining keys and the final My.Settings.Save, so assignments made before the failure exist
    ''' only in memory.
    ''' </summary>
    Public Shared Sub Load()
        Try
            ' General settings
            My.Settings.Culture = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Culture")
            ' CBool accepts "True" and "False" as well as numeric text, so "1" reads as True and
            ' "0" as False. CInt rounds to the nearest even number on a tie, so "2.5" becomes 2
            ' and "3.5" becomes 4.
            My.Settings.UpdateList = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Update"))
            My.Settings.UpdateListValue = CInt(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "UpdateValue"))
            My.Settings.WriteLabelManual = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "AskForPrint"))
            My.Settings.SaveEvacFile = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "EvacuationSaveToExcel"))
            My.Settings.LabelLeftMarg = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_MarginLeft")
            My.Settings.LabelTopMarg = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_MarginTop")
            My.Settings.LabelPrinter = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Name")
            My.Settings.ParkingLeftMarg = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_MarginLeft")
            My.Settings.ParkingTopMarg = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_MarginTop")
            My.Settings.ParkingPrinter = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Printer_Parking_Name")
            My.Settings.BarcodeSoundError = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundFile_Fail")
            My.Settings.BarcodeSoundOk = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundFile_OK")
            My.Settings.BarCodeNoSound = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode0"))
            My.Settings.BarcodeSystemSound = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode1"))
            My.Settings.BarcodeUserSound = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Barcode_SoundMode2"))
            ' The employee list font size comes from Emp_optFontSize. Files written without that
            ' key fall back to the guest list size in In_optFontSize.
            My.Settings.EmployeeListFontSize = CShort(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Emp_optFontSize", Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "In_optFontSize")))
            ' CShort throws OverflowException for values outside -32768 to 32767, so a stored font
            ' size beyond that range stops the load here.
            My.Settings.GuestListFontSize = CShort(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "In_optFontSize"))
            My.Settings.SearchListFontSize = CShort(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Log_optFontSize"))
            My.Settings.ActiveArrangement = (Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "ActiveArrangement"))
            My.Settings.DisplayArrangement = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "DisplayArrangement"))
            ' This default is applied only if every conversion from Update through
            ' DisplayArrangement succeeded. A failure in any of them skips it, and Culture stays
            ' empty in memory.
            If My.Settings.Culture = "" Then My.Settings.Culture = "no"
            ' Info settings
            My.Settings.InfoScreen = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Screen")
            ' CDec keeps the fractional part, unlike the CInt and CShort reads, so "1.5" stays
            ' 1.5. The decimal separator is interpreted using the current culture.
            My.Settings.InfoInterval = CDec(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Interval"))
            My.Settings.InfoHeading = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Heading")
            My.Settings.InfoHelpText = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Helptext")
            My.Settings.InfoImgFile = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "ImageFile")
            My.Settings.InfoImgAlign = CShort(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "ImageAlign"))
            My.Settings.InfoScroll = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Info", "Scroll"))

            ' Selfservice settings
            My.Settings.SelfScreen = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "Screen")
            My.Settings.DisplayEvacButton = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "DisplayEvacButton"))
            My.Settings.SelfServicePreRegister = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "PreRegister"))
            ' The stored keyboard number is converted with CInt. When no key exists, the fallback
            ' "1" is converted instead.
            modGlobal.globalsettings.OnScreenKeyboard = CInt(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Selfservice", "KeyboardType", "1"))
            ' Only the flag for the matching keyboard type is set to True. The other two flags
            ' keep whatever values My.Settings already held. A number that matches none of the
            ' cases sets no flag.
            Select Case modGlobal.globalsettings.OnScreenKeyboard
                Case KeyBoardType.Gjestebok
                    My.Settings.KeyboardGjestebok = True
                Case KeyBoardType.OSK
                    My.Settings.KeyboardOSK = True
                Case KeyBoardType.TABTIP
                    My.Settings.KeyboardTABTIP = True
            End Select

            ' Scanner settings
            My.Settings.ScannerName = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "Name")
            My.Settings.ScannerId = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "Id")
            My.Settings.ScannedFilePath = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "FilePath")
            My.Settings.ScannedFileToDisk = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Scanner", "SaveToFile"))
            My.Settings.NDAFile = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "NDA", "Path")
            My.Settings.NDAView = CInt(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "NDA", "View"))

            ' Location is plain text with no conversion, so this read cannot make the load fail.
            My.Settings.Location = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Location")
            ' An empty Location becomes "1", the same text Save passes as WriteIni's extra
            ' argument for this key.
            If My.Settings.Location = "" Then My.Settings.Location = "1"
            My.Settings.LocalAlert = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "LocalAlert"))

            ' StaticText is also read without conversion and has no default, so an empty key stays
            ' empty.
            My.Settings.StaticText = Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Settings", "Static")

            ' Evacuation
            My.Settings.EvakPrint = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Evacuation", "Print"))
            My.Settings.EvakSendMail = CBool(Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Settings.ini", "Evacuation", "Sendmail"))

            ' Persists every value read above to the user settings store. This line is reached
            ' only when all reads and conversions succeeded.
            My.Settings.Save()
        Catch ex As Exception
            ' Reported the same way as Save's errors and rethrown, so the code that called Load
            ' receives the exception.
            modError.HandleError(ex.Message, 0, "Settings.Load()", 0, False)
            Throw
        End Try

    End Sub

End Class
End Namespace
