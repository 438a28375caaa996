' Stands in for a Microsoft SQL Server instance: listens on 127.0.0.1 for TDS clients and keeps each
' database in a SQLite file <name>.db under the data folder (master.db holds the logins).
' Usage: SqlServerStandIn --data DIR --login USER:PASSWORD [--create NAME SCRIPT.sql]... [--port N]
'   --login   the administrator (sysadmin) login, added to master's syslogins or given that password
'   --create  makes database NAME anew (an existing one is replaced) and runs the T-SQL script in it,
'             batches split at lines starting with GO, in one transaction
'   --port    serve clients on 127.0.0.1:N; without it the program ends after --create
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    Private sDataDir As String

    ''' <summary>The file of a database, found without regard to case; Nothing when there is none.</summary>
    Public Function DbFile(sName As String) As String
        Return Directory.GetFiles(sDataDir, "*.db").FirstOrDefault(
            Function(f) Path.GetFileNameWithoutExtension(f).Equals(sName, StringComparison.OrdinalIgnoreCase))
    End Function

    Function Main(args As String()) As Integer
        Dim iPort As Integer = 0
        Dim sLogin As String = "sa:"
        Dim oCreate As New List(Of String())
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : i += 1 : iPort = CInt(args(i))
                Case "--data" : i += 1 : sDataDir = Path.GetFullPath(args(i))
                Case "--login" : i += 1 : sLogin = args(i)
                Case "--create" : oCreate.Add({args(i + 1), args(i + 2)}) : i += 2
                Case Else
                    Console.Error.WriteLine("usage: --data DIR --login USER:PASSWORD [--create NAME SCRIPT.sql]... [--port N]")
                    Return 2
            End Select
        Next
        If sDataDir Is Nothing Then Console.Error.WriteLine("--data DIR is needed") : Return 2
        Directory.CreateDirectory(sDataDir)
        Dim sAdmin As String = sLogin.Split(":"c)(0)

        ' master: the logins, and the administrator login with the given password.
        If DbFile("master") Is Nothing Then File.WriteAllBytes(Path.Combine(sDataDir, "master.db"), {})
        Using m = Session.OpenDb("master")
            Session.Exec(m, "CREATE TABLE IF NOT EXISTS syslogins (name varchar(128) COLLATE NOCASE, loginname varchar(128) COLLATE NOCASE NOT NULL, password varchar(128), dbname varchar(128), isntname int, sysadmin int)")
            Session.Exec(m, "DELETE FROM syslogins WHERE loginname = @0", sAdmin)
            Session.Exec(m, "INSERT INTO syslogins (name, loginname, password, dbname, isntname, sysadmin) VALUES (@0, @0, @1, 'master', 0, 1)", sAdmin, sLogin.Substring(sAdmin.Length + 1))
        End Using

        For Each c In oCreate
            Dim sFile As String = If(DbFile(c(0)), Path.Combine(sDataDir, c(0) & ".db"))
            For Each sEnd In {"", "-wal", "-shm"}
                File.Delete(sFile & sEnd)
            Next
            File.WriteAllBytes(sFile, {})
            Dim s As New Session(sAdmin, c(0))
            Dim w As New TdsWriter
            Dim bOk As Boolean = s.RunBatch("BEGIN TRANSACTION", New Dictionary(Of String, Object), w, False)
            For Each sBatch In Regex.Split(File.ReadAllText(c(1)), "^GO", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
                If bOk AndAlso sBatch.Trim() <> "" Then bOk = s.RunBatch(sBatch, New Dictionary(Of String, Object), w, False)
            Next
            If Not bOk OrElse Not s.RunBatch("COMMIT", New Dictionary(Of String, Object), w, False) Then
                Console.Error.WriteLine("--create " & c(0) & " failed: " & s.LastError)
                Return 1
            End If
            Console.WriteLine("created database " & c(0) & " from " & c(1))
        Next

        If iPort = 0 Then Return 0
        Dim oListener As New TcpListener(IPAddress.Loopback, iPort)
        oListener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & iPort & ", data in " & sDataDir)
        Do
            Dim oClient As TcpClient = oListener.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New Session().Run(oClient)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
