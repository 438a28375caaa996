Imports System.DirectoryServices
Imports System.DirectoryServices.ActiveDirectory
Imports System.Runtime.InteropServices
Imports Guestbook.DataAccess
Imports Guestbook.Types
Imports System.Collections.Generic
''' <summary>
''' Keeps one company's employee list in line with the directory. The working lists and the
''' empID search key are Shared, so every instance uses the same state, and calls must not
''' overlap.
''' </summary>
Public Class ADSynchronizer

    Private dsSkippedData As DataSet
    Private dsCurrentEmployees As DataSet
    ''' <summary>
    ''' FindID takes no argument except the employee, so callers set empID just before each
    ''' List.Find call.
    ''' </summary>
    Private Shared empID As String 'ID to be found in current list

    Private Shared EmployeesAD As New List(Of Employee)    ' New list for adding to db
    Private Shared Companies As New List(Of Company)
    Private Shared EmployeeSkipList As New List(Of Employee)
    Private Shared CurrentEmployees As New List(Of Employee)

    Private Sub LoadSkippedEmployees(ByVal c As Company)
        dsSkippedData = EmployeeSkipData.GetData(c.ID)
        ConvertSkippedDSToEmployeeList(dsSkippedData)
    End Sub

    Private Sub LoadCurrentEmployees(ByVal c As Company)
        dsCurrentEmployees = EmployeeDAC.GetData(c.ID)
        ConvertCurrentDSToEmployeeList(dsCurrentEmployees)
    End Sub

    ''' <summary>
    ''' Order matters. The skip list must be loaded before LoadFromAD filters on it. Current
    ''' employees are read before Save, so RemoveNotInAD works on the rows from before this run.
    ''' </summary>
    Public Sub Synchronize(ByVal comp As Company)

        'Get skipped employees and current employees in dataset
        If Not dsSkippedData Is Nothing Then
            dsSkippedData.Clear()
        End If
        LoadSkippedEmployees(comp)
        LoadCurrentEmployees(comp)

        'Load and save all employees          
        LoadFromAD(comp)
        Save()

        'Delete any expired employees from the database
        RemoveNotInAD(comp)

    End Sub

    ''' <summary>
    ''' Loads LDAP path used for searching AD.
    ''' Will only return the path if the Ldap path has been set in configuration
    ''' </summary>
    Public Function GetLDAPPath(ByVal comp As Company) As String
        Dim split As String = comp.SchemaPath
        Dim ar() As String = split.Split(".")
        Dim startdn As Integer
        Dim dn As String = ""
        Dim LdapPath As String = ""

        If (comp.Schema) Then
            LdapPath = "LDAP://" & comp.SchemaPath
        End If

        dn = ""
        For startdn = 0 To ar.GetLength(0) - 1

            If dn = "" Then
                dn = dn & "dc=" & ar(startdn)
            Else
                dn = dn & ",dc=" & ar(startdn)

            End If
        Next

        Return LdapPath
    End Function

    Private Sub LoadFromAD(ByVal comp As Company)

        Dim LDAPPath As String = GetLDAPPath(comp)
        Dim EmpEntry As DirectoryEntry = Nothing 'Retrieves employee objects            
        Dim Query As DirectorySearcher 'Performs the query           
        Dim res As SearchResult        'Stores the result of the search  
        Dim emp As Employee

        'Get employee objects.
        Try
            If (comp.Login = True) Then
                EmpEntry = New DirectoryEntry(LDAPPath, comp.UserName, comp.Password)
            Else
                EmpEntry = New DirectoryEntry(LDAPPath)
            End If
        Catch ex As COMException
            Throw
        End Try


        'Create the query and specify the entry at which you start searching.
        Query = New DirectorySearcher(EmpEntry)

        'Add filters
        Try
            Dim TS As TimeSpan
            ' The client gives up on the search after 60 seconds.
            TS = New TimeSpan(0, 0, Convert.ToInt32(60))
            Query.ClientTimeout = TS
            Query.PageSize = 1000

            ' When ObjectCategory is False, the searcher keeps its default filter
            ' "(objectClass=*)".
            If comp.ObjectCategory Then
                Query.Filter = comp.ObjectCategoryName
            End If
        Catch ex As Exception
            Throw
        End Try


        Try
            ' The list is cleared so that Save and RemoveNotInAD only see accounts from this
            ' run.
            EmployeesAD.Clear()
            For Each res In Query.FindAll()
                ' One entry a result. The directory objects are left undisposed: under Mono
                ' disposing one closes the LDAP connection while its reader thread still reads.
                Dim resEntry As DirectoryEntry = res.GetDirectoryEntry
                emp = New Employee
                emp.UserName = CStr(resEntry.Properties("samAccountName").Value)
                ' The VB string = treats Nothing as equal to "", so a missing samAccountName
                ' also falls back to userPrincipalName.
                If emp.UserName = "" Then
                    emp.UserName = CStr(resEntry.Properties("userPrincipalName").Value)
                End If

                emp.EmployeeNo = CStr(resEntry.Properties("employeeID").Value)
                emp.Name = CStr(resEntry.Properties("displayname").Value)
                emp.FirstName = CStr(resEntry.Properties("givenName").Value)
                emp.LastName = CStr(resEntry.Properties("sn").Value)
                emp.Department = CStr(resEntry.Properties("department").Value)
                emp.Title = CStr(resEntry.Properties("title").Value)
                emp.Phone = CStr(resEntry.Properties("telephonenumber").Value)
                emp.HomePhone = CStr(resEntry.Properties("homephone").Value)
                emp.Mobile = CStr(resEntry.Properties("mobile").Value)
                emp.MailAddress = CStr(resEntry.Properties("mail").Value)
                emp.WebAddress = CStr(resEntry.Properties("wwwHomePage").Value)
                emp.RegFunction = 2
                ' A new barcode, Id and RegDate are made for every account on every run.
                emp.Barcode = Barcodes.CreateBarCodeID()
                emp.RegDate = Now
                emp.InDate = Date.MinValue
                emp.OutDate = Date.MinValue
                emp.Id = Guid.NewGuid.ToString
                emp.Status = 2
                emp.CompanyId = comp.ID

                'Only add employee if username is not empty

                If emp.UserName <> "" Then
                    ' Skip matching is an exact, case-sensitive compare against the trimmed
                    ' UserId values from the skip table.
                    empID = emp.UserName    ' used for search key
                    'Find current existing employee in EmployeeSkipList
                    Dim currentemp As Employee = EmployeeSkipList.Find(AddressOf FindID)

                    'Only add employee if account is not skipped in user import settings
                    If currentemp Is Nothing Then
                        EmployeesAD.Add(emp)
                    End If
                End If
            Next
        Catch ex As ArgumentException
            ' Any failure while searching or reading entries is rethrown with the connect
            ' message in front. ArgumentException and COMException keep their type; any other
            ' exception becomes a plain Exception.
            Throw New ArgumentException(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message)
        Catch ex As COMException
            Throw New COMException(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message)
        Catch ex As Exception
            Throw New Exception(My.Resources.ERR_AD_COULDNOTCONNECT & Environment.NewLine & ex.Message)
        End Try


    End Sub

    ' Get all list of employee from DataSet : EmployeeSkip
    Public Shared Sub ConvertSkippedDSToEmployeeList(ByVal ds As System.Data.DataSet)
        ' Clearing first makes each load replace the list. ds must hold at least one table
        ' with a UserId column, or Tables(0) throws.
        EmployeeSkipList.Clear()
        For Each row As DataRow In ds.Tables(0).Rows
            Dim emp As New Employee
            emp.UserName = row("UserId").ToString.Trim
            emp.Id = row("UserId").ToString.Trim
            EmployeeSkipList.Add(emp)
        Next
    End Sub

    ' Get all list of current employees from DataSet
    Public Shared Sub ConvertCurrentDSToEmployeeList(ByVal ds As System.Data.DataSet)
        CurrentEmployees.Clear()
        For Each row As DataRow In ds.Tables(0).Rows
            Dim emp As New Employee
            emp.UserName = row("UserId").ToString.Trim
            ' Id is the database key that RemoveNotInAD later passes to EmployeeDAC.Delete.
            emp.Id = row("Id").ToString.Trim
            CurrentEmployees.Add(emp)
        Next
    End Sub

    ' Used for searching EmployeeList by ID  
    Private Function FindID(ByVal e As Employee) As Boolean
        ' Exact, case-sensitive match on the shared empID.
        If e.UserName = empID Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Saves all Employee from AD
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Save()
        ' The first failed save stops the loop and ends Synchronize, so RemoveNotInAD does not
        ' run on that pass.
        For Each emp As Employee In EmployeesAD

            Try
                EmployeeDAC.SaveFromAD(emp)
            Catch ex As Exception
                Throw
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Deletes from the database Employees that are no longer in AD
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveNotInAD(ByVal comp As Company)

        For Each empcurr As Employee In CurrentEmployees
            empID = empcurr.UserName   ' Store current username       

            ' A row with a blank username cannot be matched against the directory. It is
            ' deleted only when SynchOverwriteManual is enabled.
            If empID.ToString.Trim = "" Then    ' ---- no username

                ' Check if setting to overwrite manual registration is enabled
                If (comp.SynchOverwriteManual = True) Then
                    EmployeeDAC.Delete(empcurr.Id)
                End If
            Else
                'Find current existing employee in AD
                Dim empEx As Employee = EmployeesAD.Find(AddressOf FindID)

                'If empEx is nothing then this employee are not in the AD anymore
                If empEx Is Nothing Then
                    EmployeeDAC.Delete(empcurr.Id)
                End If
            End If
        Next

    End Sub

End Class
