Imports Guestbook
Imports Guestbook.DataAccess

''' <summary>
''' The database the tests share: the installer's empty database that tools/services makes on the
''' SQL Server stand-in, signed in to with the administrator login as frmLogin does, and brought up
''' to the newest version by the program's own update scripts, then loaded as MDIMain_Load loads it.
''' </summary>
Public Class DatabaseFixture

    Public Const Server As String = "127.0.0.1,14330"

    Sub New()
        Dim sIni As String = My.Application.Info.DirectoryPath & "\Guestbook.ini"
        LANBETEC.Guestbook.Utilities.Ini.WriteIni(sIni, "Data", "Server", Server)
        LANBETEC.Guestbook.Utilities.Ini.WriteIni(sIni, "Data", "Database", "Guestbook")
        LANBETEC.Guestbook.Utilities.Ini.WriteIni(sIni, "Data", "Trusted", "True")
        ConnectionManager.Username = "sa"
        ConnectionManager.Password = "Passw0rd"
        ConnectionManager.MakeConnectionString()
        Dim iVersion As Integer = Guestbook.modAppTools.CheckVersion()
        If iVersion < 20 Then UpdateDAC.UpdateDatabase(iVersion)
        SetupDefaults()
        If Not fh.LoadFields() Then Throw New Exception(fh.LastError)
        If Not fh.LoadLocalCultures() Then Throw New Exception(fh.LastError)
        If colCompanies.LoadCompanies() Is Nothing Then Throw New Exception(colCompanies.LastError)
        If Not lngH.LoadLocalCultures() Then Throw New Exception(lngH.LastError)
        If Not ArrangementDAC.Load() Then Throw New Exception(ArrangementDAC.Lasterror)
        globalsettings = SettingsDAC.Load()
        If globalsettings Is Nothing Then Throw New Exception(SettingsDAC.LastError)
        If Not lbls.LoadLabelSettings() Then Throw New Exception(lbls.LastError)
        If Not AlertsDAC.LoadSettings() Then Throw New Exception(AlertsDAC.LastError)
        If Not BarcodeDAC.LoadSettings() Then Throw New Exception(BarcodeDAC.LastError)
        LocationDAC.Load()
        lInfoFields = InfoDAC.Load
    End Sub

End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class
