Imports LANBETEC.Guestbook.Utilities.LicenseService
Imports System.Globalization

Public NotInheritable Class LicenceKey
    Inherits License

    Sub New()

    End Sub

    Sub New(ByVal key As String)
        MyBase.New(key)

    End Sub

    ''' <summary>
    ''' Create and encrypt a new licencekey
    ''' </summary>
    ''' <param name="iCompanies">int16-number of companies allowed</param>
    ''' <param name="sDate">String-CreateDate</param>
    ''' <param name="sValidDate">String-ExpireDate</param>
    ''' <param name="sCompany">String-Company fullname</param>
    ''' <param name="sOptions">string-options add to licence</param>
    ''' <returns> 3x5 String-LicenceKey or "" at error</returns>
    ''' <remarks></remarks>
    ''' 

    Public Function GetNewLicenceKey(ByRef iCompanies As Int16, ByRef sDate As String, _
                                     Optional ByRef sValidDate As String = "", _
                                     Optional ByRef sCompany As String = "", Optional ByRef sOptions As String = "") As String
        Try
            Dim nDate, nValidDate, dParsed As Date
            Dim nKey As String

            If iCompanies > 999 Or iCompanies < 0 Then Return ""

            If Date.TryParse(sDate, dParsed) = True Then
                nDate = dParsed
            Else
                nDate = Date.ParseExact(sDate, "dd.MM.yyyy", CultureInfo.InvariantCulture)
            End If

            If IsDate(nDate) = False Then Return ""

            If Date.TryParse(sValidDate, dParsed) = True Then
                nValidDate = dParsed
            Else
                nValidDate = Date.ParseExact(sValidDate, "dd.MM.yyyy", CultureInfo.InvariantCulture)
            End If

            If IsDate(nValidDate) = False Then Return ""

            Randomize()

            'Create licencekey
            nKey = Mid(Rnd(), 3, 3)
            nKey = nKey & "-" & TorriVio.Convert.ConvertToClarionDate(nDate)
            nKey = nKey & "-" & TorriVio.Convert.ConvertToClarionDate(nValidDate)
            nKey = nKey & "-" & ConvertCompanyName(sCompany)
            nKey = nKey & "-" & Format(iCompanies, "000")

            'encrypt
            GetNewLicenceKey = EncryptLicenceKey(nKey)
            If sOptions <> "" Then GetNewLicenceKey = GetNewLicenceKey & EncryptOptions(sOptions)

        Catch ex As Exception
            Return ""

        End Try

    End Function

    Public Sub GetNewLicense()
        Dim Client As LicenseServiceClient
        Dim dto As New LicenseDTO
        Try

            Client = New LicenseServiceClient
            dto.licensecode = Me.Key
            Dim res As LicenseService.LicenseValue = Client.GetLicense(dto)

            If res.ResponseCode = 200 Then
                oKey = res.LicenseCode
                Company = res.CompanyName
            ElseIf (res.ResponseCode >= 400 And res.ResponseCode < 500) Then
                Throw New LicenseKeyException(res.ResponseCode.ToString, False, False)
            Else
                Throw New Exception(res.ResponseMessage)
            End If

        Catch
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Encrypts the licence key
    ''' </summary>
    ''' <param name="sKey">original string to be encrypted</param>
    ''' <returns>3x5 String-LicenceKey or "" at error</returns>
    ''' <remarks></remarks>
    '''
    Public Function EncryptLicenceKey(ByRef sKey As String) As String
        Try
            Dim nCryptKey As String

            nCryptKey = ""
            'Pos1 = contains number 1, Pos6 = contains number 6 , etc
            'Pos 1 and 6 should contain arange 0 till 9  from licence key
            '+65 for clarion

            ' Pos1 :dec 2
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 1, 1))))
            ' Pos2 :dec 3
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 2, 1))))
            ' Pos3 :dec 6
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 5, 1))))
            ' Pos4 : dec 26
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 21, 1))))
            ' Pos5 : dec 23
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 18, 1))))

            nCryptKey = nCryptKey & "-"
            ' Pos7 :dec 5
            nCryptKey = nCryptKey & Mid(sKey, 3, 1)
            ' Pos8,9,10 dec 3
            nCryptKey = nCryptKey & Mid(sKey, 6, 3)
            ' Pos11: dec 0
            nCryptKey = nCryptKey & Mid(sKey, 11, 1)

            nCryptKey = nCryptKey & "-"
            ' pos13: dec 3
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 23, 1))))
            ' pos14: dec 4+dec8=1+9=10
            nCryptKey = nCryptKey & UCase(Chr(65 + Val((CDbl(Mid(sKey, 17, 1)) + Val(Mid(sKey, 1, 1))))))
            ' pos15 : dec 18
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 20, 1))))
            ' pos16 : dec 19+dec3=2+3 = 5
            nCryptKey = nCryptKey & UCase(Chr(65 + Val((CDbl(Mid(sKey, 19, 1)) + Val(Mid(sKey, 2, 1))))))
            ' pos17 : dec 15
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sKey, 15, 1))))

            nCryptKey = nCryptKey & "-"
            ' pos19,20,21: dec 12,9,24
            nCryptKey = nCryptKey & Mid(sKey, 12, 3)
            nCryptKey = nCryptKey & Mid(sKey, 9, 1)
            nCryptKey = nCryptKey & Mid(sKey, 24, 1)

            nCryptKey = nCryptKey & "-"
            ' pos23 : dec 25 +dec 3=1+3 = 4
            nCryptKey = nCryptKey & UCase(Chr(65 + Val((CDbl(Mid(sKey, 25, 1)) + Val(Mid(sKey, 2, 1))))))

            Return nCryptKey

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Decrypt an encrypted string
    ''' </summary>
    ''' <param name="sKey">encrypted string</param>
    ''' <returns>3x5 string-decrypted string</returns>
    ''' <remarks></remarks>
    '''
    Public Function DecryptLicenceKey(ByVal sKey As String, Optional ByVal Cmpny As String = "") As String
        Try
            Dim nCheck, sLicenceKey, sCheck, sOptions, nCryptKey As String

            nCryptKey = ""
            sCheck = ""
            sOptions = ""
            Company = Cmpny

            If Len(sKey) = 29 Then
                '4 extra characters for OPTIONS
                sOptions = Right(sKey, 4)
                sLicenceKey = Left(sKey, 25)
            Else
                'licence key without options
                sLicenceKey = Left(sKey, 25)
            End If

            If Len(sLicenceKey) <> 25 Then Return ""

            nCryptKey = DecryptKey(sLicenceKey)

            If Len(nCryptKey) <> 25 Then
                Return ""
            End If

            'expiredate used for validation
            oExpire = TorriVio.Convert.ConvertFromClarionDate(Mid(nCryptKey, 11, 5))

            If Company <> "" Then
                nCheck = CheckCompany(Mid(nCryptKey, 17, 5), Company)
                If nCheck <> "" Then
                Else
                    Return ""
                End If
            Else
                DecryptLicenceKey = ""
            End If

            'decrypt options
            If sOptions <> "" Then
                sCheck = DecryptOptions(sOptions)
                If sCheck = "" Then
                    Return ""
                Else
                    nCryptKey = nCryptKey & "-" & sCheck
                End If
            End If

            iCompanies = GetStoredValue(Key, 1S)
            oBarcode = IIf(Val(Mid(sCheck, 1, 1)) = 1, True, False)
            oInfo = IIf(Val(Mid(sCheck, 2, 1)) = 1, True, False)
            oSms = IIf(Val(Mid(sCheck, 3, 1)) = 1, True, False)

            Return nCryptKey

        Catch ex As Exception
            Return ""

        End Try


    End Function

    ''' <summary>
    ''' Used to convert companyname to key number
    ''' </summary>
    ''' <param name="sName">Company fullname</param>
    ''' <returns>String-5 positions. First two lenght companyname, 
    ''' others number after ascii convertion and addition</returns>
    ''' <remarks></remarks>
    '''
    Public Function ConvertCompanyName(ByRef sName As String) As String
        Try
            Dim sNew, sString As String
            Dim bPositive As Boolean
            Dim iAsc As Short
            Dim iNum As Short
            Dim i As Integer
            iAsc = Len(sName)
            iNum = 0

            bPositive = True
            For i = 1 To Len(sName)
                If bPositive = True Then
                    iNum = iNum + Asc(UCase(Mid(sName, i, 1)))
                    bPositive = False
                Else
                    iNum = iNum - Asc(UCase(Mid(sName, i, 1)))
                    bPositive = True
                End If
            Next i
            If iNum < 0 Then
                iNum = 1000 + iNum
            End If
            If iAsc < 10 Then
                sString = "0" & iAsc
            Else
                sString = iAsc
            End If

            Select Case iNum
                Case 0 To 9
                    sNew = "00" & iNum
                Case 10 To 99
                    sNew = "0" & iNum
                Case 100 To 999
                    sNew = iNum
                Case Else
                    sNew = Right(iNum, 3)
            End Select
            Return sString & sNew

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Check checknumber. Mid(sKey,1,2)=len(sComp) & Mid(sKey,3,3)=ConvertComapnyname(sComp)
    ''' </summary>
    ''' <param name="sKey">String to be check against</param>
    ''' <param name="sComp">Company fullname</param>
    ''' <returns>String-sComp if equal sKey, other "" </returns>
    ''' <remarks></remarks>
    '''
    Public Function CheckCompany(ByRef sKey As String, ByRef sComp As String) As String
        Try
            Dim bFlag As Boolean
            Dim iLine As Integer
            Dim iAsc As Short
            Dim iNum As Short

            bFlag = True

            iAsc = Len(sComp)
            If iAsc = CShort(Mid(sKey, 1, 2)) Then
                iNum = 0

                For iLine = 1 To Len(sComp)
                    If bFlag = True Then
                        iNum = iNum + Asc(UCase(Mid(sComp, iLine, 1)))
                        bFlag = False
                    Else
                        iNum = iNum - Asc(UCase(Mid(sComp, iLine, 1)))
                        bFlag = True
                    End If
                Next iLine

                If iNum < 0 Then
                    iNum = 1000 + iNum
                End If

                iAsc = CShort(Mid(sKey, 3, 3))

                If iNum = iAsc Then
                    Return sComp
                Else
                    Return ""
                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Get number of Companies allowed
    ''' </summary>
    ''' <param name="sKey">original key</param>
    ''' <param name="iVal">1-number</param>
    ''' <returns>int16-number of companies adjusted between 0 and 999</returns>
    ''' <remarks></remarks>
    Public Function GetStoredValue(ByRef sKey As String, ByRef iVal As Int16) As Int16
        Try
            'number pos19,20,21: 2-0-9
            Dim i As Int16

            Select Case iVal
                Case 1
                    i = Val(Mid(DecryptKey(sKey), 23, 3))
                    If i < 0 Then i = 0
                    If i > 999 Then i = 999
                    Return i
                Case Else
                    Return -1
            End Select

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Finds the expiredate if key is encrypted
    ''' </summary>
    ''' <param name="dato">expired-date</param>
    ''' <returns>String-expiredate as string</returns>
    ''' <remarks></remarks>
    '''
    Public Function GetExpireDate(ByRef dato As DateTime) As String
        Try
            Return CType(dato.Date, String)

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Finds the expiredate if key is encrypted
    ''' </summary>
    ''' <param name="sKey">encrypted string</param>
    ''' <returns>String-expiredate as string</returns>
    ''' <remarks></remarks>
    '''
    Public Function GetExpireDate(ByRef sKey As String) As String
        Try
            Return CType(TorriVio.Convert.ConvertFromClarionDate(Mid(DecryptKey(sKey), 11, 5)).Date, String)

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Returns an option from licence
    ''' </summary>
    ''' <param name="sKey">licencekey number</param>
    ''' <param name="iPos">wich option</param>
    ''' <returns>int16-option 0/1</returns>
    ''' <remarks></remarks>
    '''  
    Public Function GetStoredOption(ByRef sKey As String, ByRef iPos As Int16) As Int16
        Try
            Dim nValue As Int16

            'HARD CODED LINE
            nValue = Val(Mid(DecryptLicenceKey(sKey, Company), 26 + iPos, 1))

            Return nValue

        Catch ex As Exception
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Decryption of licencekey
    ''' </summary>
    ''' <param name="sKey">encrypted string</param>
    ''' <returns>3x5 String-decrypted licence key or "" at error</returns>
    ''' <remarks></remarks>
    '''
    Private Function DecryptKey(ByRef sKey As String) As String
        Try
            Dim nCryptKey As String
            'licencekey without options

            'NOTICE!!!! LOOK OUT FOR EMPTY BAWS

            nCryptKey = ""

            ' pos1 : 1st dec 1
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 1, 1))) - 65
            ' pos2 : 1st dec 2
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 2, 1))) - 65
            ' pos7 : 2nd dec 6
            nCryptKey = nCryptKey & Mid(sKey, 7, 1)

            nCryptKey = nCryptKey & "-"
            ' pos3 : 
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 3, 1))) - 65
            ' pos8,9,10
            nCryptKey = nCryptKey & Mid(sKey, 8, 3)
            ' pos22
            nCryptKey = nCryptKey & Mid(sKey, 22, 1)

            nCryptKey = nCryptKey & "-"
            ' pos11 : 4th dec 0
            nCryptKey = nCryptKey & Mid(sKey, 11, 1)
            ' pos19,20,21
            nCryptKey = nCryptKey & Mid(sKey, 19, 3)
            ' pos17 : 2nd dec3
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 17, 1))) - 65

            nCryptKey = nCryptKey & "-"
            ' pos14 : 1st dec2
            nCryptKey = nCryptKey & Right(Asc(UCase(Mid(sKey, 14, 1))) - 65 + 20 - Val(Mid(nCryptKey, 1, 1)), 1)
            ' pos5dec 2
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 5, 1))) - 65
            ' pos16 : 2nd dec3
            nCryptKey = nCryptKey & Right(Asc(UCase(Mid(sKey, 16, 1))) - 65 + 20 - Val(Mid(nCryptKey, 2, 1)), 1)
            ' pos15 1st dec5
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 15, 1))) - 65
            ' pos4 1st dec4
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 4, 1))) - 65

            nCryptKey = nCryptKey & "-"
            ' pos13
            nCryptKey = nCryptKey & Asc(UCase(Mid(sKey, 13, 1))) - 65
            ' pos23
            nCryptKey = nCryptKey & Mid(sKey, 23, 1)
            ' pos25
            nCryptKey = nCryptKey & Right(Asc(UCase(Mid(sKey, 25, 1))) - 65 + 20 - Val(Mid(nCryptKey, 2, 1)), 1)

            Return nCryptKey

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Encrypt options as licence key option
    ''' </summary>
    ''' <param name="sOptions">original string</param>
    ''' <returns>4 digits string-encrypted options</returns>
    ''' <remarks></remarks>
    '''
    Private Function EncryptOptions(ByRef sOptions As String) As String
        Try
            Dim nCryptKey As String
            Dim nRnd As Int16

            nCryptKey = ""
            If Len(sOptions) <> 3 Then
                MsgBox("Invalid options string entered")
                Return ""
            End If

            Randomize()
            nRnd = Int(8 * Rnd() + 1)

            'characters for addition 1 and 2
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sOptions, 1, 1)) + nRnd))
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sOptions, 2, 1)) + nRnd))
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(Mid(sOptions, 3, 1)) + nRnd))
            nCryptKey = nCryptKey & UCase(Chr(65 + Val(nRnd) + 1))

            Return nCryptKey

        Catch ex As Exception
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Decryption of options. Same key decrypt encrypted strings!!!!!! 
    ''' </summary>
    ''' <param name="sOptions">original string</param>
    ''' <returns>3 digits string-decrypted options</returns>
    ''' <remarks></remarks>
    Private Function DecryptOptions(ByRef sOptions As String) As String
        Try
            Dim nAdd As Integer
            Dim nOption As String

            If Len(sOptions) <> 4 Then
                MsgBox("Invalid options string entered")
                Return ""
            End If

            nAdd = (Asc(UCase(Mid(sOptions, 4, 1))) - 65) - 1
            'characters for addition 
            nOption = Asc(UCase(Mid(sOptions, 1, 1))) - 65 - nAdd
            nOption = nOption & Asc(UCase(Mid(sOptions, 2, 1))) - 65 - nAdd
            nOption = nOption & Asc(UCase(Mid(sOptions, 3, 1))) - 65 - nAdd

            Return nOption

        Catch ex As Exception
            Return ""

        End Try

    End Function

    Public Sub ValidateKey()
        Dim sCheck, sLicenceKey, sOptions, nCryptKey, nOptions As String

        Try
            sOptions = ""
            iStatus = KeyStatus.Registered

            If Len(Key) = 29 Then
                sOptions = Right(Key, 4)
                sLicenceKey = Left(Key, 25)
            Else
                sLicenceKey = Left(Key, 25)
            End If

            nCryptKey = DecryptKey(sLicenceKey)
            nOptions = DecryptOptions(sOptions)

            sCheck = CheckCompany(Mid(nCryptKey, 17, 5), Company)
            If sCheck = "" Then
                iStatus = KeyStatus.Locked
                Throw New LicenseKeyException("Feil i lisensnøkkel!", True, False)
            End If

            oExpire = TorriVio.Convert.ConvertFromClarionDate(Mid(nCryptKey, 11, 5))

            iCompanies = GetStoredValue(Key, 1S)
            oBarcode = IIf(CInt(nOptions.Substring(0, 1)) = 1, True, False)
            oInfo = IIf(CInt(nOptions.Substring(1, 1)) = 1, True, False)
            oSms = IIf(CInt(nOptions.Substring(2, 1)) = 1, True, False)
            iLocations = 1

            If oExpire < Now Then
                iStatus = KeyStatus.Expired
            End If

        Catch ex As Exception
            iStatus = KeyStatus.Locked
            Throw
        End Try

    End Sub


End Class
