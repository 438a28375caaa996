' Reads and writes the single set of barcode action settings in the Barcode table, and checks
' whether a barcode is already used by a visit or an employee. LoadSettings copies table values
' into barcodeActions. SaveSettings writes a Barcodes value back, updating by Id and inserting
' when no row matches. CheckBarcode first consults the licence and only queries the database when
' the licence reports barcode support. Each method takes a connection from ConnectionManager and
' closes it in its Finally block.
Imports System.Data.SqlClient
Imports Guestbook.Types

Namespace DataAccess
    Public NotInheritable Class BarcodeDAC
        Public Shared LastError As String

        ''' <summary>
        ''' Returns True on success and False on failure, recording the message in LastError. An
        ''' empty table still returns True and leaves barcodeActions unchanged.
        ''' </summary>
        Public Shared Function LoadSettings() As Boolean
            Dim SQL As SqlCommand

            SQL = New SqlCommand("Select * From Barcode")
            Try
                SQL.Connection = ConnectionManager.GetConnection
                Dim Results As SqlDataReader
                Results = SQL.ExecuteReader

                If Results.HasRows Then
                    ' Each row overwrites the same barcodeActions fields, so with several rows the
                    ' values from the last row read are the ones kept.
                    Do While Results.Read
                        barcodeActions.ID = Tools.SafeInt(Results, "Id")
                        barcodeActions.SelfCheckIn = CShort(Tools.SafeInt(Results, "SelfCheckin"))
                        barcodeActions.SelfCheckOut = CShort(Tools.SafeInt(Results, "SelfCheckout"))
                        barcodeActions.SelfPreChecked = CShort(Tools.SafeInt(Results, "SelfPre"))
                        barcodeActions.AdminCheckIn = CShort(Tools.SafeInt(Results, "AdminCheckin"))
                        barcodeActions.AdminCheckOut = CShort(Tools.SafeInt(Results, "AdminCheckout"))
                        barcodeActions.AdminPreChecked = CShort(Tools.SafeInt(Results, "AdminPre"))
                    Loop
                End If
                Results.Close()
                Return True
            Catch SQLex As SqlException
                HandleError(SQLex.Message, SQLex.ErrorCode, SQLex.StackTrace, 1)
                LastError = SQLex.Message
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace)
                LastError = ex.Message
                Return False
            Finally
                If SQL.Connection IsNot Nothing Then SQL.Connection.Close()
                SQL.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Errors are passed to HandleError and not rethrown, and LastError is not set, so callers
        ''' get no signal of failure.
        ''' </summary>
        Public Shared Sub SaveSettings(ByVal barcode As Barcodes)
            Dim SQL As SqlCommand
            Dim SQLText As String

            SQL = New SqlCommand

            Try
                SQL.Connection = ConnectionManager.GetConnection

                SQL.Parameters.Add("@Id", SqlDbType.Int).Value = barcode.ID
                ' A value of 0 is stored as NULL rather than zero. For example, SelfCheckIn = 0
                ' writes NULL, while SelfCheckIn = 3 writes 3; the same rule applies to all six
                ' action columns.
                SQL.Parameters.Add("@SelfCheckin", SqlDbType.TinyInt).Value = IIf(barcode.SelfCheckIn = 0, DBNull.Value, barcode.SelfCheckIn)
                SQL.Parameters.Add("@SelfCheckOut", SqlDbType.TinyInt).Value = IIf(barcode.SelfCheckOut = 0, DBNull.Value, barcode.SelfCheckOut)
                SQL.Parameters.Add("@SelfPre", SqlDbType.TinyInt).Value = IIf(barcode.SelfPreChecked = 0, DBNull.Value, barcode.SelfPreChecked)
                SQL.Parameters.Add("@AdminCheckin", SqlDbType.TinyInt).Value = IIf(barcode.AdminCheckIn = 0, DBNull.Value, barcode.AdminCheckIn)
                SQL.Parameters.Add("@AdminCheckOut", SqlDbType.TinyInt).Value = IIf(barcode.AdminCheckOut = 0, DBNull.Value, barcode.AdminCheckOut)
                SQL.Parameters.Add("@AdminPre", SqlDbType.TinyInt).Value = IIf(barcode.AdminPreChecked = 0, DBNull.Value, barcode.AdminPreChecked)


                SQLText = "Update Barcode Set SelfCheckin=@SelfCheckin,SelfCheckOut=@SelfCheckout,SelfPre=@SelfPre,AdminCheckin=@AdminCheckin,AdminCheckout=@AdminCheckout,AdminPre=@AdminPre Where ID = @Id"
                SQL.CommandText = SQLText
                ' When the update touches no row, the same command is reused for an insert. @Id is
                ' removed first because the insert text does not refer to it.
                If SQL.ExecuteNonQuery() <= 0 Then
                    SQL.Parameters.RemoveAt("@Id")
                    SQLText = "Insert into Barcode (SelfCheckin,SelfCheckout,SelfPre,AdminCheckin,AdminCheckout,AdminPre) Values (@SelfCheckin,@SelfCheckout,@SelfPre,@AdminCheckin,@AdminCheckout,@AdminPre)"
                    SQL.CommandText = SQLText
                    SQL.ExecuteNonQuery()
                End If

            Catch SQLex As SqlException
                HandleError(SQLex.Message, SQLex.ErrorCode, "SaveSettings()", 1)
            Catch ex As Exception
                HandleError(ex.Message, 0, "SaveSettings()")
            Finally
                If SQL.Connection IsNot Nothing Then SQL.Connection.Close()
                SQL.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Returns 0 when the licence lacks barcode support, -1 on any error, and otherwise the
        ''' number of other records already holding Code.
        ''' </summary>
        Public Shared Function CheckBarcode(ByVal Code As String, ByVal id As String) As Integer
            Dim sql As SqlCommand
            Dim count As Integer
            Dim seek As New LANBETEC.Guestbook.Utilities.LicenceKey
            seek = LicenseDAC.GetLicense()
            If Not (seek) Is Nothing Then
                Try
                    ' A failed validation is retried once. A second failure is not caught here and
                    ' leaves the method before any query runs.
                    seek.ValidateKey()
                Catch
                    seek.ValidateKey()
                End Try
            End If
            If Not seek.HasBarcode Then
                Return 0
            End If
            sql = New SqlCommand
            Try
                ' Nothing for Code or id becomes an empty string so that both parameters always
                ' carry a value.
                sql.Parameters.AddWithValue("@Code", If(Code, String.Empty))
                sql.Parameters.AddWithValue("@Id", If(id, String.Empty))
                ' Rows whose Id equals id are excluded, so a record does not count as a clash with
                ' its own barcode.
                sql.CommandText = "select Count(Barcode) from VISITINFO where Barcode = @Code and Id <> @Id"
                sql.Connection = ConnectionManager.GetConnection
                count = CInt(sql.ExecuteScalar)
                ' Employees are checked only when no visit uses the code. The method returns the
                ' first non-zero count, or 0 when neither table has a match.
                If count <= 0 Then
                    sql.CommandText = "Select Count(Barcode) from Employees Where Barcode = @Code and Id <> @Id"
                    count = CInt(sql.ExecuteScalar)
                End If
                Return count
            Catch sqlex As SqlException
                HandleError(sqlex.Message, sqlex.ErrorCode, "BarcodeDAC.CheckBarcode()", 1)
                Return -1
            Catch ex As Exception
                HandleError(ex.Message, 0, "BarcodeDAC.CheckBarcode()")
                Return -1
            Finally
                If sql.Connection IsNot Nothing Then sql.Connection.Close()
                sql.Dispose()
            End Try
        End Function

    End Class
End Namespace
