' Reads every row of the Culture table, in DisplayOrder order, into a list of Language objects,
' one object per row. Each object gets the row's texts, button captions, flag and settings
' columns. The connection comes from ConnectionManager and is closed in the Finally block whatever
' the outcome. Failures are recorded in LastError and passed to HandleError rather than thrown, so
' callers get Nothing on error and an empty list when the table has no rows.
Imports System.Data.Sqlclient
Imports Guestbook.Types
Namespace DataAccess
Public NotInheritable Class LanguageDAC

    ''' <summary>
    ''' Builds a new list on each call and caches nothing, so every call queries the database again.
    ''' </summary>
    Public Shared Function LoadCultures() As IList(Of Language)
        Dim lLangugaes As New List(Of Language)
        Dim command As SqlCommand = New SqlCommand("Select * From Culture order by DisplayOrder")
        Try
            Dim lang As Language
            Dim reader As SqlDataReader
            command.Connection = ConnectionManager.GetConnection
            reader = command.ExecuteReader

            If reader.HasRows Then
                While reader.Read
                    lang = New Language
                    lang.ID = Safe(reader, "CultureID")
                    lang.Name = Safe(reader, "Name")
                    ' A NULL LastModified falls back to the current time, so a row that was never
                    ' edited still reports a date; IIf evaluates both branches and returns Object,
                    ' which is converted on assignment.
                    lang.ModifiedDate = IIf(reader.Item("LastModified") Is DBNull.Value, Now, reader.Item("LastModified"))

                    ' A NULL UserDefined counts as user-defined: DBNull gives True, while a stored
                    ' 0 gives False.
                    lang.IsUserdefined = IIf(reader.Item("UserDefined") Is DBNull.Value, True, reader.Item("UserDefined"))

                    lang.DisplayOrder = SafeInt(reader, "DisplayOrder")

                    lang.IsInUse = SafeBool(reader, "InUse")
                    lang.WelcomeText = Safe(reader, "WelcomeText")
                    lang.WelcomeHelpText = Safe(reader, "WelcomeHelpText")
                    lang.Text = Safe(reader, "Text")
                    lang.HelpText = Safe(reader, "HelpText")
                    lang.PathText = Safe(reader, "PathText")
                    lang.PathHelpText = Safe(reader, "PathHelpText")
                    lang.Message = Safe(reader, "Message")
                    lang.DisplayMessage = Safe(reader, "DisplayMessage")
                    lang.RecognizeText = Safe(reader, "RecognizeText")

                    lang.NextButton = Safe(reader, "NextButton")
                    lang.BackButton = Safe(reader, "BackButton")
                    lang.SpaceButton = Safe(reader, "SpaceButton")
                    lang.DeleteButton = Safe(reader, "DeleteButton")
                    lang.SearchOKButton = Safe(reader, "SearchOkButton")
                    lang.SearchCancelButton = Safe(reader, "SearchCancelButton")
                    lang.Flag = Safe(reader, "Flags")
                    lLangugaes.Add(lang)
                End While
            End If

            reader.Close()
            Return lLangugaes
        Catch sqlEx As SqlException
            LastError = sqlEx.Message
            HandleError(sqlEx.Message, sqlEx.ErrorCode, sqlEx.Source, ErrorLvl.Medium, False)
            ' Nothing rather than an empty list signals failure, so callers must check for it
            ' before iterating.
            Return Nothing
        Catch ex As Exception
            LastError = ex.Message
            HandleError(ex.Message, 0, ex.Source, ErrorLvl.High, False)
            Return Nothing
        Finally
            If command.Connection IsNot Nothing Then command.Connection.Close()
            command.Dispose()
        End Try
    End Function
End Class
End Namespace
