' Reads and writes the License row whose userid is 'Default', which holds the licence key and
' company name. GetLicense turns that row into a LicenceKey and RegisterLicense overwrites it with
' a given key. Both report errors through HandleError instead of throwing.
Imports LANBETEC.Guestbook.Utilities
Imports System.Data.Sqlclient

Namespace DataAccess
Public NotInheritable Class LicenseDAC

    Public Shared Function GetLicense() As LicenceKey
        ' Starts as an empty LicenceKey, so a table without the Default row yields a blank key;
        ' Nothing is returned only on error.
        Dim lic As New LicenceKey
        Dim Sql As String = "select License, CompanyName from License where userid ='Default'"
        Dim licCom As New SqlCommand

        Try
            Dim reader As SqlDataReader

            licCom.Connection = ConnectionManager.GetConnection
            licCom.CommandText = Sql
            reader = licCom.ExecuteReader
            If reader.HasRows Then
                While reader.Read
                    lic = New LicenceKey(Safe(reader, "License"))
                    lic.Company = Safe(reader, "CompanyName")
                    ' Only the first row is used, even if several rows share the Default userid.
                    Exit While
                End While
            End If
            reader.Close()
            Return lic
        Catch sqlEx As SqlException
            HandleError(sqlEx.Message, sqlEx.ErrorCode, "CheckLicence", ErrorLvl.Medium, False)
            Return Nothing
        Catch ex As Exception
            HandleError(ex.Message, 0, "CheckLicence", ErrorLvl.High, False)
            Return Nothing
        Finally
            licCom.Connection.Close()
            licCom.Dispose()
        End Try
    End Function

    Public Shared Sub RegisterLicense(ByVal lk As LicenceKey)
        Dim Sql As String = "Update License set License = @Lic, CompanyName = @Comp where userid ='Default'"
        Dim licCom As New SqlCommand

        Try
            licCom.Connection = ConnectionManager.GetConnection
            licCom.CommandText = Sql
            licCom.Parameters.AddWithValue("@Lic", lk.Key)
            licCom.Parameters.AddWithValue("@Comp", lk.Company)
            ' This only updates: if no Default row exists, zero rows change, nothing is inserted
            ' and no error is reported.
            licCom.ExecuteNonQuery()
        Catch sqlEx As SqlException
            HandleError(sqlEx.Message, sqlEx.ErrorCode, "CheckLicence", ErrorLvl.Medium, False)
        Catch ex As Exception
            HandleError(ex.Message, 0, "CheckLicence", ErrorLvl.High, False)
        Finally
            licCom.Connection.Close()
            licCom.Dispose()
        End Try
    End Sub
End Class
End Namespace
