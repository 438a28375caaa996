' Stands in for the T-SQL built-in functions the program's SQL calls (GETDATE, DATEPART, DATEDIFF,
' DATEADD, NEWID, LEN) and for LIKE as SQL Server's case-insensitive default collation has it,
' registered as SQLite functions. Dates are kept as ISO text.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Module SqlFunctions
    Private ReadOnly oLikeCache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Public Function DateText(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Private Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Private Function ToDate(v As Object) As DateTime
        Return DateTime.Parse(CStr(v), CultureInfo.InvariantCulture)
    End Function

    Public Sub Register(c As SqliteConnection)
        ' GETDATE gives ISO text with milliseconds here, not a datetime value rounded to 1/300
        ' second as SQL Server's is.
        c.CreateFunction(Of Object)("getdate", Function() DateText(DateTime.Now), False)
        c.CreateFunction(Of Object)("newid", Function() Guid.NewGuid().ToString().ToUpperInvariant(), False)
        c.CreateFunction(Of Object, Object)("len", Function(s) If(IsNull(s), Nothing, CObj(CLng(CStr(s).TrimEnd(" "c).Length))), True)
        c.CreateFunction(Of String, Object, Object)("datepart", Function(p, d) If(IsNull(d), Nothing, CObj(DatePart(p, ToDate(d)))), True)
        c.CreateFunction(Of String, Object, Object, Object)("datediff", Function(p, a, b) If(IsNull(a) OrElse IsNull(b), Nothing, CObj(DateDiff(p, ToDate(a), ToDate(b)))), True)
        ' CLng rounds a fractional count to the nearest integer, ties to even, whereas T-SQL
        ' DATEADD truncates the fraction.
        c.CreateFunction(Of String, Object, Object, Object)("dateadd", Function(p, n, d) If(IsNull(n) OrElse IsNull(d), Nothing, CObj(DateText(DateAdd(p, CLng(n), ToDate(d))))), True)
        c.CreateFunction(Of Object, Object, Object)("like", Function(p, v) SqlLike(p, v, Nothing), True)
        c.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, v, e) SqlLike(p, v, e), True)
    End Sub

    Private Function Part(p As String) As String
        ' Quarter, week, millisecond and the finer units are not listed, so qq, wk or ms throw
        ' here although T-SQL accepts them.
        Select Case p.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "year"
            Case "mm", "m", "month" : Return "month"
            Case "dd", "d", "day" : Return "day"
            Case "dy", "y", "dayofyear" : Return "dayofyear"
            Case "dw", "w", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
        End Select
        Throw New ArgumentException("Invalid parameter 1 specified for datepart: " & p)
    End Function

    Private Function DatePart(p As String, d As DateTime) As Long
        Select Case Part(p)
            Case "year" : Return d.Year
            Case "month" : Return d.Month
            Case "day" : Return d.Day
            Case "dayofyear" : Return d.DayOfYear
            ' Sunday gives 1, as under SQL Server's default DATEFIRST of 7; a SET DATEFIRST has no
            ' effect on this stub.
            Case "weekday" : Return d.DayOfWeek + 1
            Case "hour" : Return d.Hour
            Case "minute" : Return d.Minute
            Case Else : Return d.Second
        End Select
    End Function

    ''' <summary>Boundaries crossed between a and b, as T-SQL DATEDIFF counts them.</summary>
    Private Function DateDiff(p As String, a As DateTime, b As DateTime) As Long
        Select Case Part(p)
            Case "year" : Return b.Year - a.Year
            Case "month" : Return (b.Year - a.Year) * 12 + b.Month - a.Month
            Case "hour" : Return CLng(Math.Floor((b - a.Date).TotalHours) - Math.Floor((a - a.Date).TotalHours))
            Case "minute" : Return CLng(Math.Floor((b - a.Date).TotalMinutes) - Math.Floor((a - a.Date).TotalMinutes))
            Case "second" : Return CLng(Math.Floor((b - a.Date).TotalSeconds) - Math.Floor((a - a.Date).TotalSeconds))
            Case Else : Return (b.Date - a.Date).Days
        End Select
    End Function

    Private Function DateAdd(p As String, n As Long, d As DateTime) As DateTime
        Select Case Part(p)
            Case "year" : Return d.AddYears(CInt(n))
            Case "month" : Return d.AddMonths(CInt(n))
            Case "hour" : Return d.AddHours(n)
            Case "minute" : Return d.AddMinutes(n)
            Case "second" : Return d.AddSeconds(n)
            Case Else : Return d.AddDays(n)
        End Select
    End Function

    ''' <summary>value LIKE pattern with %, _, [set] and [^set], ignoring case.</summary>
    Private Function SqlLike(p As Object, v As Object, e As Object) As Object
        If IsNull(p) OrElse IsNull(v) Then Return Nothing
        Dim sEsc As String = If(IsNull(e), "", CStr(e))
        Dim r As Regex = oLikeCache.GetOrAdd(CStr(p) & vbNullChar & sEsc, Function(k) LikeRegex(CStr(p), sEsc))
        Return If(r.IsMatch(Convert.ToString(v, CultureInfo.InvariantCulture)), 1L, 0L)
    End Function

    Private Function LikeRegex(p As String, sEsc As String) As Regex
        Dim sb As New StringBuilder("^")
        Dim i As Integer = 0
        While i < p.Length
            Dim c As Char = p(i)
            If sEsc <> "" AndAlso c = sEsc(0) AndAlso i + 1 < p.Length Then
                i += 1 : sb.Append(Regex.Escape(p(i)))
            ElseIf c = "%"c Then
                sb.Append(".*")
            ElseIf c = "_"c Then
                sb.Append(".")
            ElseIf c = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                Dim j As Integer = p.IndexOf("]"c, i + 1)
                Dim sSet As String = p.Substring(i + 1, j - i - 1)
                Dim bNot As Boolean = sSet.StartsWith("^")
                If bNot Then sSet = sSet.Substring(1)
                sb.Append("[" & If(bNot, "^", "") & sSet.Replace("\", "\\").Replace("[", "\[") & "]")
                i = j
            Else
                sb.Append(Regex.Escape(c))
            End If
            i += 1
        End While
        Return New Regex(sb.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
    End Function
End Module
