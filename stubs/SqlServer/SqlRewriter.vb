' Stands in for SQL Server's T-SQL dialect: splits a T-SQL batch into statements and rewrites the
' T-SQL forms that the Guestbook program and its UpdateDB*.sql scripts use into SQLite SQL
' (TOP n, DatePart/DateDiff parts, + between strings, N'...', dbo. and master.. prefixes,
' IDENTITY, CLUSTERED, (max), case-insensitive text columns as SQL Server's default collation).
Imports System.Text

Public Class Tok
    ''' <summary>w word, s string, i [identifier], p @parameter, n number, o other symbol, " " space.</summary>
    Public Kind As Char
    Public Text As String

    Public Sub New(cKind As Char, sText As String)
        Kind = cKind
        Text = sText
    End Sub

    ''' <summary>The word or identifier without brackets, upper case.</summary>
    Public ReadOnly Property Up As String
        Get
            If Kind = "i"c Then Return Text.Substring(1, Text.Length - 2).ToUpperInvariant()
            Return Text.ToUpperInvariant()
        End Get
    End Property

    Public Function IsWord(ParamArray sWords() As String) As Boolean
        Return (Kind = "w"c OrElse Kind = "i"c) AndAlso sWords.Contains(Up)
    End Function
End Class

Public Module SqlRewriter
    Private ReadOnly StatementWords As String() = {"CREATE", "ALTER", "INSERT", "UPDATE", "DELETE", "DROP", "EXEC", "EXECUTE",
        "USE", "BEGIN", "COMMIT", "ROLLBACK", "PRINT", "GRANT", "SET", "SELECT", "TRUNCATE"}
    Private ReadOnly TextTypes As String() = {"CHAR", "VARCHAR", "NCHAR", "NVARCHAR", "TEXT", "NTEXT", "SYSNAME"}

#Region "Tokens"
    Public Function Tokenize(s As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i)
            Dim j As Integer = i + 1
            If Char.IsWhiteSpace(c) Then
                While j < s.Length AndAlso Char.IsWhiteSpace(s(j)) : j += 1 : End While
                l.Add(New Tok(" "c, " "))
            ElseIf c = "-"c AndAlso j < s.Length AndAlso s(j) = "-"c Then
                While j < s.Length AndAlso s(j) <> vbLf : j += 1 : End While
                l.Add(New Tok(" "c, " "))
            ElseIf c = "/"c AndAlso j < s.Length AndAlso s(j) = "*"c Then
                j = s.IndexOf("*/", j + 1)
                j = If(j < 0, s.Length, j + 2)
                l.Add(New Tok(" "c, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < s.Length AndAlso s(j) = "'"c) Then
                If c <> "'"c Then i += 1 : j += 1
                Do
                    While j < s.Length AndAlso s(j) <> "'"c : j += 1 : End While
                    j += 1
                    If j < s.Length AndAlso s(j) = "'"c Then j += 1 Else Exit Do
                Loop
                l.Add(New Tok("s"c, s.Substring(i, Math.Min(j, s.Length) - i)))
            ElseIf c = "["c OrElse c = """"c Then
                Dim cEnd As Char = If(c = "["c, "]"c, """"c)
                ' The first closing character ends the identifier, so a doubled ]] or "" inside it
                ' is not read as one character the way T-SQL reads it.
                j = s.IndexOf(cEnd, j)
                j = If(j < 0, s.Length, j + 1)
                l.Add(New Tok("i"c, "[" & s.Substring(i + 1, j - i - 2) & "]"))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_#$@".Contains(s(j))) : j += 1 : End While
                l.Add(New Tok(If(c = "@"c AndAlso Not s.Substring(i).StartsWith("@@"), "p"c, "w"c), s.Substring(i, j - i)))
            ElseIf Char.IsDigit(c) Then
                ' Only digits and dots are taken, so a 0x binary literal or an exponent as in 1E5
                ' splits into a number and a word.
                While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                l.Add(New Tok("n"c, s.Substring(i, j - i)))
            Else
                If j < s.Length AndAlso {"<>", "<=", ">=", "!=", "||"}.Contains(s.Substring(i, 2)) Then j += 1
                l.Add(New Tok("o"c, s.Substring(i, j - i)))
            End If
            i = j
        End While
        Return l
    End Function

    ''' <summary>Splits a batch into statements: at ';' and, as T-SQL needs no ';', before a word that
    ''' begins a statement at the outer level.</summary>
    Public Function SplitStatements(sBatch As String) As List(Of List(Of Tok))
        Dim oAll As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim iDepth As Integer = 0
        Dim prev As Tok = Nothing
        For Each t In Tokenize(sBatch)
            If t.Kind = "o"c AndAlso t.Text = "(" Then iDepth += 1
            If t.Kind = "o"c AndAlso t.Text = ")" Then iDepth -= 1
            Dim bSplit As Boolean = False
            If t.Kind = "o"c AndAlso t.Text = ";" Then
                AddStatement(oAll, cur) : cur = New List(Of Tok) : prev = Nothing : Continue For
            End If
            If iDepth = 0 AndAlso t.Kind = "w"c AndAlso StatementWords.Contains(t.Up) AndAlso prev IsNot Nothing Then
                Dim sFirst As String = cur.First(Function(x) x.Kind <> " "c).Up
                bSplit = Not prev.IsWord("ON", "INSTEAD", "FOR", "UNION", "ALL", "EXCEPT", "INTERSECT") AndAlso
                    Not {"GRANT", "DENY", "REVOKE"}.Contains(sFirst) AndAlso
                    Not (t.Up = "SET" AndAlso sFirst = "UPDATE") AndAlso
                    Not (t.Up = "SELECT" AndAlso {"INSERT", "CREATE", "ALTER"}.Contains(sFirst)) AndAlso
                    Not (sFirst = "BEGIN" AndAlso cur.Where(Function(x) x.Kind <> " "c).Count() = 1)
            End If
            If bSplit Then AddStatement(oAll, cur) : cur = New List(Of Tok)
            cur.Add(t)
            If t.Kind <> " "c Then prev = t
        Next
        AddStatement(oAll, cur)
        Return oAll
    End Function

    Private Sub AddStatement(oAll As List(Of List(Of Tok)), cur As List(Of Tok))
        While cur.Count > 0 AndAlso cur(cur.Count - 1).Kind = " "c : cur.RemoveAt(cur.Count - 1) : End While
        While cur.Count > 0 AndAlso cur(0).Kind = " "c : cur.RemoveAt(0) : End While
        If cur.Count > 0 Then oAll.Add(cur)
    End Sub

    ''' <summary>Index of the next token after i that is not space, or -1.</summary>
    Public Function NextIdx(l As List(Of Tok), i As Integer) As Integer
        For j As Integer = i + 1 To l.Count - 1
            If l(j).Kind <> " "c Then Return j
        Next
        Return -1
    End Function

    Private Function PrevIdx(l As List(Of Tok), i As Integer) As Integer
        For j As Integer = i - 1 To 0 Step -1
            If l(j).Kind <> " "c Then Return j
        Next
        Return -1
    End Function

    ''' <summary>Index of the ')' closing the '(' at i.</summary>
    Private Function CloseIdx(l As List(Of Tok), i As Integer) As Integer
        Dim d As Integer = 0
        For j As Integer = i To l.Count - 1
            If l(j).Kind = "o"c AndAlso l(j).Text = "(" Then d += 1
            If l(j).Kind = "o"c AndAlso l(j).Text = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Return l.Count - 1
    End Function
#End Region

#Region "Rewrite"
    ''' <summary>One T-SQL statement as SQLite SQL. Parameter names come out in lower case, as T-SQL
    ''' names are case-insensitive.</summary>
    Public Function ToSqlite(st As List(Of Tok)) As String
        Dim l As New List(Of Tok)(st)
        Dim sLimit As String = Nothing
        Dim bDdl As Boolean = l(0).IsWord("CREATE", "ALTER") AndAlso NextIdx(l, 0) > 0 AndAlso l(NextIdx(l, 0)).IsWord("TABLE")
        Dim i As Integer = 0
        While i < l.Count
            Dim t As Tok = l(i)
            Dim n As Integer = NextIdx(l, i)
            Dim tn As Tok = If(n > 0, l(n), Nothing)
            If t.Kind = "p"c Then
                t.Text = t.Text.ToLowerInvariant()
            ElseIf t.IsWord("DBO") AndAlso tn IsNot Nothing AndAlso tn.Text = "." Then
                ' dbo.Table -> Table; master.dbo.x and master..x -> master.x
                l.RemoveRange(i, n - i + 1)
                Continue While
            ElseIf t.Text = "." AndAlso tn IsNot Nothing AndAlso n = i + 1 AndAlso tn.Text = "." Then
                l.RemoveAt(i)
                Continue While
            ElseIf t.Kind = "o"c AndAlso t.Text = "+" AndAlso ((tn IsNot Nothing AndAlso tn.Kind = "s"c) OrElse
                    (PrevIdx(l, i) >= 0 AndAlso l(PrevIdx(l, i)).Kind = "s"c)) Then
                t.Text = "||"
            ElseIf t.IsWord("TOP") AndAlso tn IsNot Nothing AndAlso PrevIdx(l, i) >= 0 AndAlso l(PrevIdx(l, i)).IsWord("SELECT", "DISTINCT") Then
                Dim e As Integer = If(tn.Text = "(", CloseIdx(l, n), n)
                sLimit = String.Concat(l.GetRange(n, e - n + 1).Select(Function(x) x.Text))
                l.RemoveRange(i, e - i + 1)
                Continue While
            ElseIf t.IsWord("DATEPART", "DATEDIFF", "DATEADD") AndAlso tn IsNot Nothing AndAlso tn.Text = "(" Then
                Dim k As Integer = NextIdx(l, n)
                If k > 0 AndAlso l(k).Kind = "w"c Then l(k) = New Tok("s"c, "'" & l(k).Text.ToLowerInvariant() & "'")
            ElseIf t.IsWord("ISNULL") AndAlso tn IsNot Nothing AndAlso tn.Text = "(" Then
                t.Text = "ifnull"
            ElseIf bDdl Then
                If RewriteDdl(l, i) Then Continue While
            End If
            i += 1
        End While
        Dim s As String = String.Concat(l.Select(Function(x) x.Text))
        If sLimit IsNot Nothing Then s &= " LIMIT " & sLimit
        Return s
    End Function

    ''' <summary>CREATE/ALTER TABLE forms SQLite lacks. True when tokens at i were removed.</summary>
    Private Function RewriteDdl(l As List(Of Tok), i As Integer) As Boolean
        Dim t As Tok = l(i)
        Dim n As Integer = NextIdx(l, i)
        If t.IsWord("CLUSTERED", "NONCLUSTERED") Then
            l.RemoveAt(i) : Return True
        ElseIf t.IsWord("ON", "TEXTIMAGE_ON") AndAlso n > 0 AndAlso l(n).IsWord("PRIMARY") Then
            l.RemoveRange(i, n - i + 1) : Return True
        ElseIf t.IsWord("COLLATE") AndAlso n > 0 Then
            l.RemoveRange(i, n - i + 1) : Return True
        ElseIf t.IsWord("MAX") AndAlso i > 0 AndAlso l(i - 1).Text = "(" Then
            t.Kind = "n"c : t.Text = "-1"
        ElseIf t.IsWord("IDENTITY") Then
            ' The identity column becomes SQLite's auto-numbered row id.
            Dim p As Integer = PrevIdx(l, i)
            If l(p).Text = ")" Then
                While l(p).Text <> "(" : p -= 1 : End While
                p = PrevIdx(l, p)
            End If
            l(p) = New Tok("w"c, "INTEGER")
            ' Seed and increment in IDENTITY(seed, increment) are dropped, so numbering follows
            ' SQLite's AUTOINCREMENT from 1 in steps of 1.
            Dim e As Integer = If(n > 0 AndAlso l(n).Text = "(", CloseIdx(l, n), i)
            l.RemoveRange(i, e - i + 1)
            l.Insert(i, New Tok("w"c, "PRIMARY KEY AUTOINCREMENT"))
        ElseIf TextTypes.Contains(t.Up) AndAlso (t.Kind = "w"c OrElse t.Kind = "i"c) AndAlso PrevIdx(l, i) >= 0 AndAlso
                "wi".Contains(l(PrevIdx(l, i)).Kind) Then
            ' Text compares and sorts without regard to case, as under SQL Server's default collation.
            Dim e As Integer = If(n > 0 AndAlso l(n).Text = "(", CloseIdx(l, n), i)
            ' SQLite's NOCASE folds only ASCII letters, so letters outside ASCII still compare by
            ' case here, unlike a case-insensitive SQL Server collation.
            l.Insert(e + 1, New Tok("w"c, " COLLATE NOCASE"))
        End If
        Return False
    End Function
#End Region
End Module
