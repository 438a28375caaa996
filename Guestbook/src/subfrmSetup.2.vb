' Declares the setup form's state fields and a constructor that applies the culture from settings
' to the UI thread before the form's controls are built.
Imports System.Threading
Imports System.Globalization
Imports System.Resources
Imports LANBETEC.Guestbook.Proxy.ServiceVehicleTyp
Imports LANBETEC.Guestbook.Proxy.ServiceVisitorType

Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Dim bLoadingFields As Boolean = True
    Dim bLoadingTemplates As Boolean = True
    Dim bLoadingArrangements As Boolean = True
    Dim filename As String = ""
    Dim origDark As Color = Color.FromArgb(16, 66, 166)
    Dim origMid As Color = Color.FromArgb(90, 126, 220)
    Dim origLight As Color = Color.FromArgb(150, 173, 233)
    Dim origText As Color = Color.FromArgb(255, 255, 255)
    Dim loading As Boolean = True

    Public Sub New()
        MyBase.New()

        ' This runs before InitializeComponent so localized resources are loaded in the configured
        ' culture; an unknown culture name makes the CultureInfo constructor throw.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(My.Settings.Culture)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region


End Class
