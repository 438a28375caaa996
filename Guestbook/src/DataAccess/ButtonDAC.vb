' Reads and writes button records and their two child tables, per-company phone numbers and
' per-culture text, against SQL Server. Each shared routine gets its own connection from
' ConnectionManager, runs parameterized SQL, and closes the connection in a Finally block. Readers
' copy reader columns into Types objects, mostly through the Tools helpers. Saves follow an
' update-then-insert pattern: the insert runs only when the update touched no row. Errors go to
' HandleError; the readers also show a message box and return Nothing, so callers must check for
' Nothing separately from an empty result.
Imports System.Data.SqlClient

Namespace DataAccess
    ''' <summary>
    ''' Every member is Shared and no field is declared, so no state is kept between calls; each
    ''' call builds and disposes its own command and connection.
    ''' </summary>
    Public NotInheritable Class ButtonDAC

        ''' <summary>
        ''' Loads the Button whose Id matches. If several rows matched, each one overwrites
        ''' toReturn, so the last row read is the one returned. Nothing is returned only when an
        ''' exception is caught.
        ''' </summary>
        Public Shared Function GetButton(ByVal id As String) As Guestbook.Types.Button

            ' Default result when no row matches: a new Button that was never marked IsSaved,
            ' rather than Nothing.
            Dim toReturn As New Types.Button
            Dim cmd As New SqlCommand("Select * From Button where Id = @id")
            Try
                Dim dr As SqlDataReader
                Dim btn As Types.Button
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                ' AddWithValue takes the parameter type from the String argument instead of
                ' setting SqlDbType as Save does.
                cmd.Parameters.AddWithValue("@id", id)
                dr = cmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        btn = New Types.Button
                        With btn
                            .Id = Tools.Safe(dr, "Id")
                            .Name = Tools.Safe(dr, "Name")
                            ' Column names differ from property names here: DisplayIndex fills
                            ' DisplayOrder, PhoneNumber fills MobileNumber and FieldMap fills
                            ' FieldMapping. Save writes them back under the same column names.
                            .DisplayOrder = Tools.SafeInt(dr, "DisplayIndex")
                            .SendSMS = Tools.SafeBool(dr, "SendSMS")
                            .SMSMessage = Tools.Safe(dr, "SMSMessage")
                            .MobileNumber = Tools.Safe(dr, "PhoneNumber")
                            .PrintLabel = Tools.SafeBool(dr, "PrintLabel")
                            .FieldMapping = Tools.Safe(dr, "FieldMap")
                            ' Marks the object as coming from the database; Save sets the same
                            ' flag after writing a row.
                            .IsSaved = True
                            toReturn = btn
                        End With
                    End While
                End If
                dr.Close()
                Return toReturn
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.GetButton()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.GetButton()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                ' Finally runs even after the Return statements in Try and Catch, so the
                ' connection is closed on every path. The Nothing check covers GetConnection
                ' throwing before the connection was assigned.
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try

        End Function

        ''' <summary>
        ''' Returns every button ordered by DisplayIndex. An empty table gives an empty list, while
        ''' a failure gives Nothing.
        ''' </summary>
        Public Shared Function GetButtons() As IList(Of Types.Button)
            Dim toReturn As New List(Of Types.Button)
            Dim cmd As New SqlCommand("Select * From Button order by DisplayIndex")
            Try
                Dim dr As SqlDataReader
                Dim btn As Types.Button
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                dr = cmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        btn = New Types.Button
                        With btn
                            .Id = Tools.Safe(dr, "Id")
                            .Name = Tools.Safe(dr, "Name")
                            .DisplayOrder = Tools.SafeInt(dr, "DisplayIndex")
                            .SendSMS = Tools.SafeBool(dr, "SendSMS")
                            .SMSMessage = Tools.Safe(dr, "SMSMessage")
                            .MobileNumber = Tools.Safe(dr, "PhoneNumber")
                            .PrintLabel = Tools.SafeBool(dr, "PrintLabel")
                            .FieldMapping = Tools.Safe(dr, "FieldMap")
                            .IsSaved = True
                            toReturn.Add(btn)
                        End With
                    End While
                End If
                dr.Close()
                Return toReturn
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.GetButtons()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.GetButtons()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Upserts every button in the list, then deletes each Id in deleted together with its
        ''' child rows. Errors are logged only, with no message box and no rethrow, so the caller
        ''' gets no signal that the save stopped partway.
        ''' </summary>
        Public Shared Sub Save(ByVal buttons As List(Of Types.Button), ByRef deleted As List(Of String))
            Dim cmd As New SqlCommand
            Dim strSql As String
            Try
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                For Each btn As Types.Button In buttons
                    ' Parameters are added afresh for each button, and the Clear at the end of the
                    ' loop empties the collection so the next button's Add calls start clean.
                    cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = btn.Id
                    cmd.Parameters.Add("@order", SqlDbType.Int).Value = btn.DisplayOrder
                    ' IIf returns Object and evaluates both branches. A parameter whose Value is
                    ' Nothing is not sent at all, so DBNull.Value is used to write NULL for a
                    ' missing string.
                    cmd.Parameters.Add("@mob", SqlDbType.VarChar).Value = _
                        IIf(btn.MobileNumber Is Nothing, DBNull.Value, btn.MobileNumber)
                    cmd.Parameters.Add("@name", SqlDbType.VarChar).Value = _
                        IIf(btn.Name Is Nothing, DBNull.Value, btn.Name)
                    cmd.Parameters.Add("@print", SqlDbType.Bit).Value = btn.PrintLabel
                    cmd.Parameters.Add("@sendsms", SqlDbType.Bit).Value = btn.SendSMS
                    cmd.Parameters.Add("@smsmessage", SqlDbType.VarChar).Value = _
                        IIf(btn.SMSMessage Is Nothing, DBNull.Value, btn.SMSMessage)
                    cmd.Parameters.Add("@map", SqlDbType.VarChar).Value = _
                        IIf(btn.FieldMapping Is Nothing, DBNull.Value, btn.FieldMapping)
                    strSql = "Update Button Set Name = @name, DisplayIndex = @order, Phonenumber = @mob, " & _
                        "SendSMS = @sendsms, SMSMessage = @smsmessage, PrintLabel = @print, FieldMap = @map " & _
                        " where Id = @id"
                    cmd.CommandText = strSql
                    ' ExecuteNonQuery returns the number of rows affected. For an Id not yet in
                    ' the table, the update affects 0 rows and the insert below runs with the same
                    ' parameters; for an existing Id it affects 1 and the insert is skipped.
                    If cmd.ExecuteNonQuery <= 0 Then
                        strSql = "Insert into Button (Id, DisplayIndex, Name, Phonenumber, SendSMS, SMSMessage, PrintLabel, FieldMap) " & _
                            "Values (@id, @order, @name, @mob, @sendsms, @smsmessage, @print, @map)"
                        cmd.CommandText = strSql
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Parameters.Clear()
                    ' Set only after this button's row was written, so buttons after a failing one
                    ' keep their earlier flag.
                    btn.IsSaved = True
                Next
                ' Leaves a single @id parameter for the delete loop; only its Value changes for
                ' each Id.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@id", SqlDbType.VarChar)
                For Each id As String In deleted
                    cmd.Parameters("@id").Value = id
                    ' Child rows in ButtonText and ButtonCompanyFunctions are removed before the
                    ' Button row itself, so no child row is left pointing at an Id that no longer
                    ' exists.
                    strSql = "Delete from ButtonText where ButtonId = @id"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    strSql = "Delete from ButtonCompanyFunctions where ButtonId = @id"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                    strSql = "Delete from Button where Id = @id"
                    cmd.CommandText = strSql
                    cmd.ExecuteNonQuery()
                Next
                ' Because deleted is passed ByRef, this empties the caller's list. It is reached
                ' only when every delete has succeeded; on an error the Ids stay in the list and
                ' are deleted again on the next Save.
                deleted.Clear()
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.Save()", 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.Save()", 0, False)
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Sub

#Region " Button Functions - Companies and Login details "

        ''' <summary>
        ''' Loads the per-company phone numbers for one button. Unlike the Button readers, the
        ''' columns are read straight from the reader rather than through the Tools helpers.
        ''' </summary>
        Public Shared Function GetFunctions(ByVal ButtonId As String) As IList(Of Types.ButtonCompanyFunction)
            Dim toReturn As New List(Of Types.ButtonCompanyFunction)
            Dim cmd As New SqlCommand("Select * From ButtonCompanyFunctions Where ButtonId = @btn")
            Dim prv As New LANBETEC.Guestbook.Utilities.Crypt.Crypto()
            Dim tot As Int16 = 0
            Try
                Dim dr As SqlDataReader
                Dim btn As Types.ButtonCompanyFunction
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                cmd.Parameters.AddWithValue("@btn", ButtonId)
                dr = cmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        btn = New Types.ButtonCompanyFunction
                        ' Each row becomes one ButtonCompanyFunction; an empty result gives an
                        ' empty list.
                        btn.ButtonId = dr("ButtonId")
                        btn.CompanyId = dr("CompanyId")
                        btn.PhoneNumber = dr("PhoneNumber")
                        toReturn.Add(btn)
                    End While
                End If
                dr.Close()
                Return toReturn
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.GetFunctions()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.GetFunctions()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Upserts each function row keyed by the ButtonId and CompanyId pair. This is the only
        ''' save here that rethrows SqlException after logging it; other exceptions are logged and
        ''' swallowed.
        ''' </summary>
        Public Shared Sub SaveFunctions(ByVal functions As List(Of Types.ButtonCompanyFunction))
            Dim cmd As New SqlCommand
            Dim strSql As String
            Try
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                For Each btn As Types.ButtonCompanyFunction In functions
                    cmd.Parameters.Add("@btn", SqlDbType.VarChar).Value = btn.ButtonId
                    cmd.Parameters.Add("@comp", SqlDbType.VarChar).Value = btn.CompanyId
                    cmd.Parameters.Add("@num", SqlDbType.VarChar).Value = btn.PhoneNumber
                    strSql = "Update ButtonCompanyFunctions Set Phonenumber = @num where ButtonId = @btn and CompanyId = @comp"
                    cmd.CommandText = strSql
                    ' Example: button B with company C and no existing pair, so the update affects
                    ' 0 rows and a new row (B, C, number) is inserted. If the pair exists, only
                    ' its Phonenumber changes.
                    If cmd.ExecuteNonQuery <= 0 Then
                        strSql = "Insert into ButtonCompanyFunctions (ButtonId, CompanyId, Phonenumber) Values (@btn,@comp,@num)"
                        cmd.CommandText = strSql
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Parameters.Clear()
                Next
            Catch ex As SqlException
                ' The stack trace is passed where the other routines pass a routine name.
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Sub

#End Region

#Region " Button Text - Multilingual "

        ''' <summary>
        ''' Returns one ButtonText per culture for the button, ordered by the Culture table's
        ''' DisplayOrder. The inner join leaves out text rows whose CultureId has no Culture row.
        ''' </summary>
        Public Shared Function GetButtonText(ByVal ButtonId As String) As IList(Of Types.ButtonText)
            Dim toReturn As New List(Of Types.ButtonText)
            Dim cmd As New SqlCommand("Select * From ButtonText t inner join Culture c on t.CultureId = c.CultureId Where ButtonId = @btn order by c.DisplayOrder")
            Try
                Dim dr As SqlDataReader
                Dim btn As Types.ButtonText
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                cmd.Parameters.AddWithValue("@btn", ButtonId)
                dr = cmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        btn = New Types.ButtonText
                        btn.ButtonId = dr("ButtonId")
                        ' Language holds the CultureId value, which the single-culture overload
                        ' and SaveText use as the key.
                        btn.Language = dr("CultureId")
                        btn.Text = Tools.Safe(dr, "Text")
                        toReturn.Add(btn)
                    End While
                End If
                dr.Close()
                Return toReturn
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.GetText()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.GetText()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Returns the text for one button and culture, or Nothing when no row matches. If more
        ''' than one row matched, the last one read wins.
        ''' </summary>
        Public Shared Function GetButtonText(ByVal ButtonId As String, ByVal CultureId As String) As String
            Dim cmd As New SqlCommand("Select * From ButtonText Where ButtonId = @btn and CultureId = @lng")
            Dim toReturn As String = Nothing
            Try
                Dim dr As SqlDataReader
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                cmd.Parameters.AddWithValue("@btn", ButtonId)
                cmd.Parameters.AddWithValue("@lng", CultureId)
                dr = cmd.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        toReturn = Tools.Safe(dr, "Text")
                    End While
                End If
                dr.Close()
                Return toReturn
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, "ButtonDAC.GetText()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "ButtonDAC.GetText()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Saves the text of each button through the list overload below, which opens its own
        ''' connection. That overload catches its own errors, so one button's failure stops only its
        ''' remaining texts and the loop here continues with the next button.
        ''' </summary>
        Public Shared Sub SaveText(ByVal btns As List(Of Types.Button))
            Try
                For Each b As Types.Button In btns
                    Call SaveText(b.ButtonText)
                Next
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
            End Try
        End Sub

        ''' <summary>
        ''' Upserts each text keyed by the ButtonId and CultureId pair. The insert runs only when
        ''' the update matched no row, and parameters are cleared after each item so the next Add
        ''' calls start from an empty collection.
        ''' </summary>
        Public Shared Sub SaveText(ByVal text As List(Of Types.ButtonText))
            Dim cmd As New SqlCommand
            Dim strSql As String
            Try
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                For Each btn As Types.ButtonText In text
                    cmd.Parameters.Add("@btn", SqlDbType.VarChar).Value = btn.ButtonId
                    cmd.Parameters.Add("@lng", SqlDbType.VarChar).Value = btn.Language
                    cmd.Parameters.Add("@txt", SqlDbType.VarChar).Value = btn.Text
                    strSql = "Update ButtonText Set Text = @txt where ButtonId = @btn and CultureId = @lng"
                    cmd.CommandText = strSql
                    ' For a culture with no text yet for this button, the update affects 0 rows
                    ' and a new row is inserted; otherwise the existing Text is replaced.
                    If cmd.ExecuteNonQuery <= 0 Then
                        strSql = "Insert into ButtonText (ButtonId, CultureId, Text) Values (@btn,@lng,@txt)"
                        cmd.CommandText = strSql
                        cmd.ExecuteNonQuery()
                    End If
                    cmd.Parameters.Clear()
                Next
            Catch ex As SqlException
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Sub

#End Region

    End Class
End Namespace
