Imports LANBETEC.Guestbook.Utilities
Imports LANBETEC.Guestbook.Utilities.Crypt

Public Class UtilitiesTests

    <Fact>
    Public Sub IniWritesAndReadsKeysPerSection()
        Dim sFile As String = Path.GetTempFileName
        Ini.WriteIni(sFile, "Data", "Server", "127.0.0.1,14330")
        Ini.WriteIni(sFile, "Update", "Server", "other")
        Ini.WriteIni(sFile, "Data", "Server", "changed")
        Ini.WriteIni(sFile, "Settings", "Location", "", "1")
        ' Section and key are given in lower case here, so the lookup must ignore case.
        Assert.Equal("changed", Ini.ReadIni(sFile, "data", "server"))
        Assert.Equal("other", Ini.ReadIni(sFile, "Update", "Server"))
        Assert.Equal("1", Ini.ReadIni(sFile, "Settings", "Location"))
        Assert.Equal("dflt", Ini.ReadIni(sFile, "Data", "Missing", "dflt"))
    End Sub

    <Fact>
    Public Sub CryptoRoundTrips()
        Dim sEncrypted As String = Crypto.Encrypt("hemmelig passord")
        Assert.NotEqual("hemmelig passord", sEncrypted)
        Assert.Equal("hemmelig passord", Crypto.Decrypt(sEncrypted))
        Assert.Equal("tekst", EncDec.Decrypt(EncDec.Encrypt("tekst", "nøkkel"), "nøkkel"))
    End Sub

    <Fact>
    Public Sub PasswordHasAskedLength()
        ' 8S is a Short literal, matching the parameter type.
        Dim sPassword As String = New PWGenerator().GenratePassword(8S)
        Assert.Equal(8, sPassword.Length)
        Assert.True(sPassword.All(Function(c) Char.IsLetterOrDigit(c)))
    End Sub

    <Fact>
    Public Sub ExcelWorkbookReadsBackWhatWasWritten()
        Dim sFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".xlsx")
        Dim ds As New DataSet
        Dim dt As DataTable = ds.Tables.Add("VisitInfo")
        dt.Columns.Add("Navn")
        dt.Columns.Add("Firma")
        dt.Rows.Add("Kari Nordmann", "Firma AS")
        Excel.Excel2010.ExcelFile.CreateExcelDocument(ds, sFile)
        ' The header row written from the column names comes back as captions, so the data row is
        ' row 0.
        Dim dtRead As DataTable = Excel.Excel2010.ExcelFile.ReadAsDataTable(sFile)
        Assert.Equal("Navn", dtRead.Columns(0).Caption)
        Assert.Equal("Firma AS", dtRead.Rows(0)(1))
    End Sub

    <Fact>
    Public Sub LegacyExcelFileIsWrittenAsBiffRecords()
        Dim sFile As String = Path.GetTempFileName
        Dim xl As New Excel.ExcelFile
        Assert.Equal(0, xl.CreateFile(sFile))
        xl.WriteValue(Excel.ExcelFile.ValueTypes.None, Excel.ExcelFile.CellFont.none, Excel.ExcelFile.CellAlignment.dHorAllign_Left, Excel.ExcelFile.CellHiddenLocked.None, 2, 3, "Ola", Nothing)
        xl.CloseFile()
        Dim b() As Byte = File.ReadAllBytes(sFile)
        ' BOF, one LABEL at row 1 / column 2 (0-based) and EOF
        Assert.Equal(New Byte() {9, 0, 4, 0}, b.Take(4).ToArray)
        Assert.Equal(New Byte() {4, 0, 11, 0, 1, 0, 2, 0}, b.Skip(8).Take(8).ToArray)
        Assert.Equal(New Byte() {10, 0, 0, 0}, b.Skip(b.Length - 4).ToArray)
    End Sub

    <Fact>
    Public Sub MailReachesTheSmtpServer()
        Dim sMailDir As String = Environment.GetEnvironmentVariable("GUESTBOOK_MAILDIR")
        ' Falls back to a fixed folder when the environment variable is unset or empty.
        If String.IsNullOrEmpty(sMailDir) Then sMailDir = "/tmp/guestbook-mail"
        Dim sSubject As String = "Besøk " & Guid.NewGuid.ToString
        Dim mc As New Mail.MailClient("vert@example.com", "resepsjon@example.com", sSubject, "Du har besøk.", "127.0.0.1")
        Mail.MailClient.SendMail(mc)
        Dim bFound As Boolean = False
        ' Polls up to 50 times with 100 ms between tries, about five seconds, since delivery to
        ' the folder is not immediate.
        For i As Integer = 1 To 50
            ' Substring(6) drops "Besøk " so only the GUID is matched, whatever encoding the
            ' stored message gives the ø.
            bFound = Directory.Exists(sMailDir) AndAlso Directory.GetFiles(sMailDir, "*", SearchOption.AllDirectories).Any(Function(f) File.ReadAllText(f).Contains(sSubject.Substring(6)))
            If bFound Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(bFound)
    End Sub

    <Fact>
    Public Sub MailToAMissingServerThrows()
        Dim mc As New Mail.MailClient("vert@example.com", "resepsjon@example.com", "x", "y", "127.0.0.2")
        Assert.ThrowsAny(Of Exception)(Sub() Mail.MailClient.SendMail(mc))
    End Sub

    <Fact>
    Public Sub EmptyLicenceKeyIsRefused()
        Dim lk As New LicenceKey("")
        lk.Company = "Firma AS"
        ' ValidateKey may open message boxes, so CloseDialogs answers them while the exception is
        ' still asserted.
        CloseDialogs(Sub() Assert.Throws(Of LicenseKeyException)(Sub() lk.ValidateKey()))
        ' The same call made through the License type must also throw.
        Assert.Throws(Of LicenseKeyException)(Sub() CType(lk, License).ValidateKey())
        Assert.Equal(License.KeyStatus.UNREGISTERED, lk.Status)
        Assert.False(lk.HasSMS)
    End Sub

    <Fact>
    Public Sub MalformedLicenceKeyIsRefused()
        Dim lk As New LicenceKey("ABCDE-FGHIJ-KLMNO-PQRST-UVWXY")
        lk.Company = "Firma AS"
        CloseDialogs(Sub() Assert.ThrowsAny(Of Exception)(Sub() lk.ValidateKey()))
        ' A key in the right shape that fails validation leaves the status Locked, not
        ' Unregistered as an empty key does.
        Assert.Equal(License.KeyStatus.Locked, lk.Status)
        Assert.NotEqual(License.KeyStatus.Valid, lk.Status)
    End Sub

End Class
