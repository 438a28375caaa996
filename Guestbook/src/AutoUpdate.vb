Imports System.IO
Imports System.Net

Public Class AutoUpdate

    ''' <summary>
    ''' Downloads the published version file into the temp folder and compares it with two versions:
    ''' the one the user chose to skip, and the running assembly. If it is newer it offers the
    ''' installer. Any exception, from the download, the INI reads or the number parsing, ends in
    ''' False.
    ''' </summary>
    Public Shared Function CheckForUpdate() As Boolean

        Dim iSystemInt, iSystemMinor, iSystemMajor, iRet As Integer
        Dim iUpdateInt, iUpdateMinor, iUpdateMajor As Integer
        Dim sSystemVersion, sLastTime As String
        Dim bRet As Boolean
        Try
            ' Deleting the old copy first means a failed download leaves no earlier file behind
            ' for ReadIni to read.
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini") Then
                IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini")
            End If

            Using WebClient As New System.Net.WebClient()
                WebClient.DownloadFile("http://www.updates.example/filer/versjon.txt", My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini")
            End Using

            'Get version test
            sLastTime = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Application.Info.DirectoryPath & "\Guestbook.ini", "Update", "DontShow")
            ' If no skipped version is stored, iRet stays 0.
            If sLastTime <> "" Then
                iSystemInt = CInt(sLastTime.Split(".")(0))
                iSystemMinor = CInt(sLastTime.Split(".")(1))
                iSystemMajor = CInt(sLastTime.Split(".")(2))
            End If
            ' The three parts are packed as first*1000000 + second*10000 + third*100, so a stored
            ' "1.2.3" gives 1000000 + 20000 + 300 = 1020300.
            iRet = iSystemMajor * 100 + iSystemMinor * 10000 + iSystemInt * 1000000

            sSystemVersion = LANBETEC.Guestbook.Utilities.Ini.ReadIni(My.Computer.FileSystem.SpecialDirectories.Temp & "/versjon.ini", "Gjestebok", "Versjon")
            iUpdateInt = CInt(sSystemVersion.Split(".")(0))
            iUpdateMinor = CInt(sSystemVersion.Split(".")(1))
            iUpdateMajor = CInt(sSystemVersion.Split(".")(2))
            ' iSystemInt is reused here to hold the downloaded version, packed with the same
            ' weights.
            iSystemInt = iUpdateMajor * 100 + iUpdateMinor * 10000 + iUpdateInt * 1000000

            Dim currentVersion As Integer = My.Application.Info.Version.Build * 100 + My.Application.Info.Version.Minor * 10000 + My.Application.Info.Version.Major * 1000000

            ' A download that matches the skipped version is not offered, even when it is newer
            ' than the running build.
            If (iSystemInt = iRet) Then
                bRet = False
            ElseIf (iSystemInt > currentVersion) Then

                ' Only a Yes answer launches setup.exe from the temp folder and returns True.
                If (UpdateForm.ShowDialog() = System.Windows.Forms.DialogResult.Yes) Then
                    System.Diagnostics.Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp & "/setup.exe")
                    bRet = True
                Else
                    bRet = False
                End If
            Else
                bRet = False
            End If
        Catch
            bRet = False
        End Try
        Return bRet
    End Function
End Class
