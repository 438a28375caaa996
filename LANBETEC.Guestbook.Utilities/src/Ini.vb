Imports System.IO
Imports System.Text

''' <summary>
''' Reads and writes keys of Windows-style ini files ([Section], Key=Value).
''' </summary>
Public Class Ini

    ''' <summary>
    ''' Tracks the latest [header] line by line and returns the trimmed value of the first matching
    ''' key in the matching section, comparing names case-insensitively; a missing file or key
    ''' yields sDefault.
    ''' </summary>
    Public Shared Function ReadIni(ByVal file As String, ByVal section As String, ByVal key As String, Optional ByVal sDefault As String = "") As String
        If Not IO.File.Exists(file) Then Return sDefault
        Dim sSection As String = ""
        For Each sLine As String In IO.File.ReadAllLines(file, Encoding.Default)
            Dim sTrim As String = sLine.Trim
            If sTrim.StartsWith("[") AndAlso sTrim.EndsWith("]") Then
                sSection = sTrim.Substring(1, sTrim.Length - 2).Trim
            ElseIf String.Compare(sSection, section, True) = 0 AndAlso sTrim.Contains("=") Then
                ' The first "=" splits the line, so "Url = a=b" reads as key "Url" with value
                ' "a=b".
                Dim iPos As Integer = sTrim.IndexOf("=")
                If String.Compare(sTrim.Substring(0, iPos).Trim, key, True) = 0 Then
                    Return sTrim.Substring(iPos + 1).Trim
                End If
            End If
        Next
        Return sDefault
    End Function

    ''' <summary>
    ''' Writes Key=value in the section; an empty value writes sDefault.
    ''' </summary>
    Public Shared Sub WriteIni(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String, Optional ByVal sDefault As String = "")
        Dim oLines As New List(Of String)
        If IO.File.Exists(file) Then oLines.AddRange(IO.File.ReadAllLines(file, Encoding.Default))
        If String.IsNullOrEmpty(value) Then value = sDefault
        Dim sSection As String = ""
        ' Index where a new key is inserted; it stays -1 until a header matching section is seen.
        Dim iSectionEnd As Integer = -1
        For i As Integer = 0 To oLines.Count - 1
            Dim sTrim As String = oLines(i).Trim
            If sTrim.StartsWith("[") AndAlso sTrim.EndsWith("]") Then
                sSection = sTrim.Substring(1, sTrim.Length - 2).Trim
                If String.Compare(sSection, section, True) = 0 Then iSectionEnd = i + 1
            ElseIf String.Compare(sSection, section, True) = 0 Then
                If sTrim.Contains("=") AndAlso String.Compare(sTrim.Substring(0, sTrim.IndexOf("=")).Trim, key, True) = 0 Then
                    ' The line is rewritten as key=value using the key as passed in, so " host =
                    ' x" becomes "Host=y" for key "Host" and value "y".
                    oLines(i) = key & "=" & value
                    IO.File.WriteAllLines(file, oLines, Encoding.Default)
                    Exit Sub
                End If
                ' Non-blank lines move the insertion point past themselves, so a new key lands
                ' after the section's last entry and before any trailing blank lines: with "[A]",
                ' "x=1", "", "[B]" the key is inserted at index 2.
                If sTrim <> "" Then iSectionEnd = i + 1
            End If
        Next
        ' No matching section exists, so its header is appended at the end and the key goes
        ' directly below it.
        If iSectionEnd < 0 Then
            oLines.Add("[" & section & "]")
            iSectionEnd = oLines.Count
        End If
        oLines.Insert(iSectionEnd, key & "=" & value)
        IO.File.WriteAllLines(file, oLines, Encoding.Default)
    End Sub

End Class
