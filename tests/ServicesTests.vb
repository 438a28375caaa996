Imports System.Net
Imports System.Reflection
Imports LANBETEC.Guestbook.Utilities
Imports Proxy

''' <summary>
''' The SMS alert, the guest Wi-Fi account, the licence refresh and the update check at start,
''' against the stand-ins of stubs/Services (started by tools/services), which tell what they were
''' sent.
''' </summary>
Public Class ServicesTests

    Private Shared Function Read(sPath As String) As String
        Using wc As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8090" & sPath)
        End Using
    End Function

    ''' <summary>The fields the controller keeps for the account; Nothing when it has none.</summary>
    Private Shared Function Account(sController As String, sUser As String) As Dictionary(Of String, String)
        Dim sLine As String = Read("/accounts/" & sController).Split(ChrW(10)).FirstOrDefault(Function(l) l.StartsWith(sUser & vbTab))
        If sLine Is Nothing Then Return Nothing
        Return sLine.Split(ChrW(9)).Skip(1).ToDictionary(Function(f) f.Split("="c)(0), Function(f) f.Substring(f.IndexOf("="c) + 1))
    End Function

    Private Shared Function Guest(iProvider As Integer, sUrl As String) As Proxy.Types.GuestNetHP
        Return New Proxy.Types.GuestNetHP With {.Provider = iProvider, .TargetUrl = sUrl, .Username = "admin", .Password = "hemmelig", .Domain = "",
            .PreUsername = "gjest", .PasswordLength = 8, .ValidFor = 8, .DeleteInactive = True, .DeleteInactiveAfter = 2}
    End Function

    <Theory>
    <InlineData(1, "hp", "http://127.0.0.1:8090/hp/SOAP")>
    <InlineData(2, "clearpass", "http://127.0.0.1:8090/clearpass/soap")>
    <InlineData(3, "ise", "127.0.0.1:8443")>
    Public Sub WifiAccountIsCreatedChangedAndRemoved(iProvider As Integer, sController As String, sUrl As String)
        Dim gn As Proxy.Types.GuestNetHP = Guest(iProvider, sUrl)
        Dim sUser As String = gn.CreateUsername(New Random().Next(100000, 999999).ToString)
        Dim sPassword As String = gn.CreatePassword()
        CloseDialogs(Sub() WLAN.AddLocalUser(sUser, sPassword, gn))
        Assert.Equal(sPassword, Account(sController, sUser)("password"))

        Dim sNewPassword As String = gn.CreatePassword()
        CloseDialogs(Sub() WLAN.UpdateLocalUser(sUser, sNewPassword, gn))
        Assert.Equal(sNewPassword, Account(sController, sUser)("password"))

        CloseDialogs(Sub() WLAN.DeleteLocalUser(sUser, gn))
        Assert.Null(Account(sController, sUser))
    End Sub

    <Fact>
    Public Sub HpAddOfAnExistingAccountUpdatesIt()
        Dim gn As Proxy.Types.GuestNetHP = Guest(1, "http://127.0.0.1:8090/hp/SOAP")
        Dim sUser As String = gn.CreateUsername(New Random().Next(100000, 999999).ToString)
        WLAN.AddLocalUser(sUser, "forste", gn)
        ' the controller faults with errorcode 1009, and the add turns into an update
        WLAN.AddLocalUser(sUser, "andre", gn)
        Assert.Equal("andre", Account("hp", sUser)("password"))
        Assert.StartsWith("Valid_Until ", Account("hp", sUser)("validity"))
        Assert.Equal("Enabled/2", Account("hp", sUser)("inactiveRemoval"))
    End Sub

    <Fact>
    Public Sub HpFaultWithoutDetailKeepsTheControllersMessage()
        ' An address that answers with a SOAP fault of its own, with no HP error detail
        Dim gn As Proxy.Types.GuestNetHP = Guest(1, "http://127.0.0.1:8090/clearpass/soap")
        Dim ex = Assert.ThrowsAny(Of Exception)(Sub() WLAN.AddLocalUser(gn.CreateUsername("1"), "passord", gn))
        Assert.Contains("AddUserAccount", ex.Message)
    End Sub

    <Fact>
    Public Sub IseAccountDatesAreWrittenAsTheControllerReadsThemOnANorwegianMachine()
        Dim gn As Proxy.Types.GuestNetHP = Guest(3, "127.0.0.1:8443")
        Dim sUser As String = gn.CreateUsername(New Random().Next(100000, 999999).ToString)
        Dim ciWas As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("nb-NO")
        Try
            CloseDialogs(Sub() WLAN.AddLocalUser(sUser, gn.CreatePassword(), gn))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = ciWas
        End Try
        Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d$", Account("ise", sUser)("fromDate"))
    End Sub

    <Theory>
    <InlineData("Sendega", "4791234567")>
    <InlineData("PSWinCom", "4791234567")>
    <InlineData("InteleSMS", "4791234567")>
    <InlineData("telefonkatalogen", "91234567")>
    Public Sub SmsReachesTheGateway(sProvider As String, sRecipient As String)
        Dim sms As New SmsClass
        Dim sText As String = "Du har besøk av Ola Nordmann " & Guid.NewGuid.ToString("N")
        Dim sResult As String
        Select Case sProvider
            Case "Sendega" : sResult = sms.SendSMS("1234", "passord", "Resepsjon", "+47 912 34 567", sText, SmsClass.Bearer.BearerType.SMS, 0)
            Case "PSWinCom" : sResult = sms.SendSMS("bruker", "passord", Nothing, sText, "Resepsjon", "912 34 567")
            Case "InteleSMS" : sResult = sms.SendInteleSMS("1234", "passord", Nothing, sText, "Resepsjon", "91234567")
            Case Else : sResult = sms.SendEniroSMS2("bruker", "passord", "Resepsjon", "+4791234567", sText)
        End Select
        ' AlertProc counts a reply that is a whole number as sent
        Assert.True(Integer.TryParse(sResult, Nothing), sResult)
        Assert.Contains(String.Join(vbTab, sProvider, sRecipient, "Resepsjon", sText) & vbLf, Read("/sms"))
    End Sub

    <Fact>
    Public Sub NetComSmsWithASlashInThePasswordReachesTheGateway()
        Dim sText As String = "Du har besøk av Ola Nordmann " & Guid.NewGuid.ToString("N")
        Assert.Equal("200", New SmsClass().SendSMS("bruker", "pass/ord", "", "+47 912 34 567", sText))
        Assert.Contains(String.Join(vbTab, "NetCom", "4791234567", "", sText) & vbLf, Read("/sms"))
    End Sub

    ''' <summary>
    ''' Under Mono the first SOAP call hands ConfigurationManager over to System.Web, which reads
    ''' the app.config only through the entry assembly; the test AppDomain has none, so WCF would
    ''' find no endpoint. This gives back the client configuration the AppDomain started with, as
    ''' the program (an entry assembly) keeps it.
    ''' </summary>
    Friend Shared Sub KeepAppConfig()
        Dim tWeb As Type = Type.GetType("System.Web.Configuration.WebConfigurationManager, System.Web, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")
        If Type.GetType("Mono.Runtime") Is Nothing OrElse tWeb Is Nothing Then Exit Sub
        Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static
        tWeb.GetMethod("Init", Flags).Invoke(Nothing, Nothing)
        Dim tManager As Type = GetType(System.Configuration.ConfigurationManager)
        Dim oClient As Object = Activator.CreateInstance(tManager.Assembly.GetType("System.Configuration.ClientConfigurationSystem"), True)
        tManager.GetMethod("ChangeConfigurationSystem", Flags).Invoke(Nothing, {oClient})
    End Sub

    ''' <summary>
    ''' A version published on the update server (the folder tools/services serves) is offered by
    ''' the update check at the start: the update form shows its readme, and "not now" goes on.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckOffersAPublishedVersion()
        Const Published As String = "/tmp/guestbook-updates/"
        Dim sReadme As String = "Gjestebok 99.0.0 " & Guid.NewGuid.ToString("N")
        File.WriteAllText(Published & "versjon.txt", "[Gjestebok]" & vbLf & "Versjon=99.0.0" & vbLf & "Link=http://www.updates.example/filer/setup.exe" & vbLf)
        File.WriteAllText(Published & "readme.txt", sReadme)
        Dim sShown As String = Nothing
        Dim bUpdate As Boolean
        Dim frm As Global.Guestbook.UpdateForm = Nothing
        Try
            Answer(Sub() bUpdate = Global.Guestbook.AutoUpdate.CheckForUpdate(),
                   Sub(f)
                       frm = CType(f, Global.Guestbook.UpdateForm)
                       sShown = frm.rtbVersjon.Text
                       frm.Button1.PerformClick()
                   End Sub)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            File.Delete(Published & "versjon.txt")
            File.Delete(Published & "readme.txt")
        End Try
        Assert.Equal(sReadme, sShown)
        Assert.False(bUpdate)
    End Sub

    ''' <summary>
    ''' "Last ned oppdatering" with a setup file the update server does not have: the form says the
    ''' download failed and the update check starts nothing.
    ''' </summary>
    <Fact>
    Public Sub UpdateDownloadThatFailsIsNotStarted()
        Const Published As String = "/tmp/guestbook-updates/"
        File.WriteAllText(Published & "versjon.txt", "[Gjestebok]" & vbLf & "Versjon=99.0.0" & vbLf & "Link=http://www.updates.example/filer/mangler-" & Guid.NewGuid.ToString("N") & ".exe" & vbLf)
        File.WriteAllText(Published & "readme.txt", "Gjestebok 99.0.0")
        Dim bUpdate As Boolean = True
        Dim frm As Global.Guestbook.UpdateForm = Nothing
        Try
            Answer(Sub() bUpdate = Global.Guestbook.AutoUpdate.CheckForUpdate(),
                   Sub(f)
                       If frm IsNot Nothing Then Exit Sub
                       frm = CType(f, Global.Guestbook.UpdateForm)
                       frm.Button2.PerformClick()
                   End Sub)
            Assert.Equal(DialogResult.No, frm.DialogResult)
            Assert.StartsWith("Nedlasting feilet: ", frm.Label1.Text)
        Finally
            If frm IsNot Nothing Then frm.Dispose()
            File.Delete(Published & "versjon.txt")
            File.Delete(Published & "readme.txt")
        End Try
        Assert.False(bUpdate)
    End Sub

    <Fact>
    Public Sub LicenceServiceRefusesANewKey()
        KeepAppConfig()
        Dim lk As New LicenceKey("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY")
        Dim ex = Assert.Throws(Of LicenseKeyException)(Sub() lk.GetNewLicense())
        Assert.Equal("401", ex.Message)
        Assert.Equal("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY", lk.Key)
    End Sub

End Class
