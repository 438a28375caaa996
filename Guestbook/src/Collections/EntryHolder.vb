' Loads visit records from the VISITINFO table into an in-memory holder. The holder keeps a
' dictionary keyed by visit Id, a parallel list in read order and a running count. The two
' LoadEntries overloads and Search each clear that shared state and refill it from one query.
' SearchForBarcode instead returns its own Collection and leaves the holder untouched. Every
' reader loop maps much the same row columns onto a new Types.Entry and resolves the company
' through colCompanies; some paths also look up the employee and location through their
' data-access classes. Each query method takes a connection from ConnectionManager and closes it
' in its Finally block.
Imports System.Data.SqlClient
Imports Guestbook.DataAccess
Imports System.Text

Namespace Collections

    Public Class EntryHolder

        ''' <summary>
        ''' Holds the message of the most recent failure that set it. The LoadEntries overloads and
        ''' SearchForBarcode set it only for SqlException, while Search sets it for any exception.
        ''' It is never cleared on success, so it can still describe an earlier call.
        ''' </summary>
        Public LastError As String

        ''' <summary>
        ''' The status LoadEntries is called with: 1 loads the visits still checked in.
        ''' </summary>
        Public Enum VisitorType
            Visitors_Still_Present = 1
        End Enum

        ''' <summary>
        ''' Maps each loaded entry's Id to the entry. Filling uses Add, so two rows with the same Id
        ''' make a load or search fail.
        ''' </summary>
        Private m_Entries As New Dictionary(Of String, Guestbook.Types.Entry)
        ''' <summary>
        ''' Holds the same entries as m_Entries, in the order the reader returned them. SetEntry
        ''' updates only the dictionary, so the two can drift apart.
        ''' </summary>
        Private m_EntryList As New List(Of Guestbook.Types.Entry)
        ''' <summary>
        ''' Incremented once per row alongside the two collections and reset to 0 before each
        ''' refill.
        ''' </summary>
        Private m_Count As Integer

        ''' <summary>
        ''' Exposes the dictionary itself, not a copy, so changes made by callers are seen by
        ''' SetEntry and EntryExist. The setter assigns to a Dictionary field, so the value given
        ''' must be a Dictionary at run time.
        ''' </summary>
        Public Property Entries() As IDictionary(Of String, Guestbook.Types.Entry)
            Get
                Return m_Entries
            End Get
            Set(ByVal value As IDictionary(Of String, Guestbook.Types.Entry))
                m_Entries = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the list itself. As with Entries, a value assigned here must be a List at run
        ''' time because the backing field is a List.
        ''' </summary>
        Public Property EntryList() As IList(Of Guestbook.Types.Entry)
            Get
                Return m_EntryList
            End Get
            Set(ByVal value As IList(Of Guestbook.Types.Entry))
                m_EntryList = value
            End Set
        End Property

        ''' <summary>
        ''' Reports the rows added by the last load or search, not the current size of Entries.
        ''' Neither SetEntry nor the property setters change it.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return m_Count
            End Get
        End Property

        ''' <summary>
        ''' Scans the reader's columns by position and compares names case-insensitively, so
        ''' "arrangement" would match "Arrangement". It is called once per row, so its cost grows
        ''' with the column count.
        ''' </summary>
        Private Shared Function HasColumn(ByVal dr As SqlDataReader, ByVal sName As String) As Boolean
            For i As Integer = 0 To dr.FieldCount - 1
                If String.Equals(dr.GetName(i), sName, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Replaces the holder's contents with the visits at the configured location. An iState of
        ''' -1 selects every visit there; any other value filters on Status, for example 1 as listed
        ''' in VisitorType. Returns True on success, even when no rows match, and False after any
        ''' exception, which it reports through HandleError.
        ''' </summary>
        Public Function LoadEntries(ByVal iState As Integer) As Boolean

            ' The collections are cleared before the query runs, so a failed load leaves the
            ' holder empty or holding only the rows read before the error.
            m_Entries.Clear()
            m_EntryList.Clear()
            m_Count = 0

            Dim command As New SqlCommand
            Dim dr As SqlDataReader
            Dim nEntry As Types.Entry
            Dim sSQL As String

            ' The -1 branch reads VISITINFO alone and filters on its own LocationId. Other states
            ' join COMPANY and filter on the company's LocationId instead, so the two branches can
            ' return different columns.
            If iState = -1 Then
                sSQL = "select * from VISITINFO Where LocationId = @Loc"
            Else
                sSQL = "select * from VISITINFO inner join COMPANY ON VisitInfo.CompanyId = Company.Id where Status = @Status And Company.LocationId = @Loc"
                command.Parameters.Add("@Status", SqlDbType.TinyInt).Value = iState
            End If
            ' Both branches use @Loc, so it is added after the If. Its SQL type is inferred from
            ' the settings value.
            command.Parameters.AddWithValue("@Loc", My.Settings.Location)

            Try
                command.CommandText = sSQL
                ' ExecuteReader needs an open connection, so GetConnection must hand back one that
                ' is already open; the Finally block closes it.
                command.Connection = ConnectionManager.GetConnection
                command.CommandType = CommandType.Text

                dr = command.ExecuteReader
                ' With no rows the loop is skipped, the holder stays empty and the method still
                ' returns True.
                If dr.HasRows Then
                    Do While dr.Read
                        nEntry = New Types.Entry
                        nEntry.VisitStatus = CType(Safe(dr, "Status"), Short)
                        nEntry.Id = Safe(dr, "Id")
                        nEntry.RegDate = SafeDate(dr, "RegDate")
                        nEntry.InDate = SafeDate(dr, "InDate")
                        nEntry.OutDate = SafeDate(dr, "OutDate")
                        nEntry.GroupId = Safe(dr, "GroupId")
                        ' Companies come from the shared colCompanies lookup, keyed by CompanyId.
                        ' A row whose company is missing there leaves VisitCompany unset, which
                        ' makes Location Nothing below.
                        If (colCompanies.ContainsKey(Safe(dr, "CompanyId"))) Then
                            nEntry.VisitCompany = colCompanies(Safe(dr, "CompanyId"))
                        End If
                        ' An empty EmployeeId means no employee. Otherwise EmployeeDAC makes one
                        ' extra lookup per row.
                        If Safe(dr, "EmployeeId") <> "" Then
                            nEntry.VisitEmployee = EmployeeDAC.GetEmployee(Safe(dr, "EmployeeId"))
                        End If

                        ' Arrangement is read only when the result set has that column, because
                        ' the columns returned by select * depend on which branch built the query.
                        If HasColumn(dr, "Arrangement") Then
                            nEntry.VisitArrangement = Safe(dr, "Arrangement")
                        End If

                        If nEntry.VisitCompany Is Nothing Then
                            nEntry.Location = Nothing
                        Else
                            nEntry.Location = LocationDAC.Location(nEntry.VisitCompany.Location)
                        End If

                        nEntry.Barcode = Safe(dr, "Barcode")
                        nEntry.MagnetStripe = Safe(dr, "MagnetCode")
                        ' IIf evaluates both arguments, so the column is read either way. DBNull
                        ' is turned into Nothing before the cast because DBNull cannot be cast to
                        ' Byte().
                        nEntry.Picture = CType(IIf(dr("Picture") Is DBNull.Value, Nothing, dr("Picture")), Byte())
                        nEntry.Document = CType(IIf(dr("Document") Is DBNull.Value, Nothing, dr("Document")), Byte())
                        ' The two string columns follow the same DBNull-to-Nothing pattern, so a
                        ' null column yields Nothing rather than an empty string.
                        nEntry.Username = CStr(IIf(dr("GNUsername") Is DBNull.Value, Nothing, dr("GNUsername")))
                        nEntry.Password = CStr(IIf(dr("GNPassword") Is DBNull.Value, Nothing, dr("GNPassword")))

                        nEntry.Value1 = Safe(dr, "Value1")
                        nEntry.Value2 = Safe(dr, "Value2")
                        nEntry.Value3 = Safe(dr, "Value3")
                        nEntry.Value4 = Safe(dr, "Value4")
                        nEntry.Value5 = Safe(dr, "Value5")
                        nEntry.Value6 = Safe(dr, "Value6")
                        nEntry.Value7 = Safe(dr, "Value7")
                        nEntry.Value8 = Safe(dr, "Value8")
                        nEntry.Value9 = Safe(dr, "Value9")
                        nEntry.Value10 = Safe(dr, "Value10")
                        nEntry.Value11 = Safe(dr, "Value11")
                        nEntry.Value12 = Safe(dr, "Value12")
                        nEntry.Value13 = Safe(dr, "Value13")
                        nEntry.Value14 = Safe(dr, "Value14")
                        nEntry.Value15 = Safe(dr, "Value15")
                        nEntry.Value16 = Safe(dr, "Value16")

                        ' Dictionary.Add throws on a repeated Id. The general handler below
                        ' catches it, and the method returns False while keeping the rows added so
                        ' far.
                        m_Entries.Add(nEntry.Id, nEntry)
                        m_EntryList.Add(nEntry)

                        m_Count += 1
                    Loop
                End If
                dr.Close()
                Return True
            Catch sqlEx As SqlException
                LastError = sqlEx.Message
                HandleError(sqlEx.Message, sqlEx.ErrorCode, "EntryHolder:LoadEntries()", 1, False)
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "EntryHolder:LoadEntries()", 0, False)
                Return False
            Finally
                ' Runs on success and failure alike. The check covers a failure that happened
                ' before a connection was assigned.
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Replaces the holder's contents with the visits whose Id is in args, limited to the
        ''' configured location through the COMPANY join. A null or empty list returns True with the
        ''' holder already cleared and no query sent.
        ''' </summary>
        Public Function LoadEntries(ByVal args As List(Of String)) As Boolean
            m_Entries.Clear()
            m_EntryList.Clear()
            m_Count = 0

            Dim command As New SqlCommand
            If (args Is Nothing) OrElse args.Count = 0 Then
                Return True
            End If

            command.Parameters.AddWithValue("@Loc", My.Settings.Location)

            Dim dr As SqlDataReader
            Dim nEntry As Types.Entry
            Dim sID As String
            Dim sSQL As String
            Dim objBuilder As New StringBuilder


            ' Builds one placeholder per Id so every value is passed as a parameter. For args
            ' {"a","b","c"} the list becomes "@Id0,@Id1,@Id2", and parameters @Id0 to @Id2 receive
            ' "a", "b" and "c".
            For i As Integer = 0 To args.Count - 1
                command.Parameters.AddWithValue("@Id" & i, args(i))
                If (i = args.Count - 1) Then
                    objBuilder.Append("@Id" & i)
                Else
                    objBuilder.Append("@Id" & i & ",")
                End If
            Next
            sID = objBuilder.ToString
            ' Ids that are not found, or that belong to another location, are simply absent from
            ' the result. An Id repeated in args still matches its row only once.
            sSQL = "select * from VISITINFO inner join COMPANY ON VisitInfo.CompanyId = Company.Id where Company.LocationId = @Loc AND VisitInfo.ID In (" + sID + ")"
            Try
                command.CommandText = sSQL
                command.Connection = ConnectionManager.GetConnection
                command.CommandType = CommandType.Text

                dr = command.ExecuteReader
                If dr.HasRows Then
                    ' Maps each row the same way as the other LoadEntries overload, including the
                    ' employee and location lookups.
                    Do While dr.Read
                        nEntry = New Types.Entry
                        nEntry.VisitStatus = CType(Safe(dr, "Status"), Short)
                        nEntry.Id = Safe(dr, "Id")
                        nEntry.RegDate = SafeDate(dr, "RegDate")
                        nEntry.InDate = SafeDate(dr, "InDate")
                        nEntry.OutDate = SafeDate(dr, "OutDate")
                        nEntry.GroupId = Safe(dr, "GroupId")
                        If (colCompanies.ContainsKey(Safe(dr, "CompanyId"))) Then
                            nEntry.VisitCompany = colCompanies(Safe(dr, "CompanyId"))
                        End If
                        If Safe(dr, "EmployeeId") <> "" Then
                            nEntry.VisitEmployee = EmployeeDAC.GetEmployee(Safe(dr, "EmployeeId"))
                        End If

                        If HasColumn(dr, "Arrangement") Then
                            nEntry.VisitArrangement = Safe(dr, "Arrangement")
                        End If

                        If nEntry.VisitCompany Is Nothing Then
                            nEntry.Location = Nothing
                        Else
                            nEntry.Location = LocationDAC.Location(nEntry.VisitCompany.Location)
                        End If
                        nEntry.Barcode = Safe(dr, "Barcode")
                        nEntry.MagnetStripe = Safe(dr, "MagnetCode")
                        nEntry.Picture = CType(IIf(dr("Picture") Is DBNull.Value, Nothing, dr("Picture")), Byte())
                        nEntry.Document = CType(IIf(dr("Document") Is DBNull.Value, Nothing, dr("Document")), Byte())
                        nEntry.Username = CStr(IIf(dr("GNUsername") Is DBNull.Value, Nothing, dr("GNUsername")))
                        nEntry.Password = CStr(IIf(dr("GNPassword") Is DBNull.Value, Nothing, dr("GNPassword")))

                        nEntry.Value1 = Safe(dr, "Value1")
                        nEntry.Value2 = Safe(dr, "Value2")
                        nEntry.Value3 = Safe(dr, "Value3")
                        nEntry.Value4 = Safe(dr, "Value4")
                        nEntry.Value5 = Safe(dr, "Value5")
                        nEntry.Value6 = Safe(dr, "Value6")
                        nEntry.Value7 = Safe(dr, "Value7")
                        nEntry.Value8 = Safe(dr, "Value8")
                        nEntry.Value9 = Safe(dr, "Value9")
                        nEntry.Value10 = Safe(dr, "Value10")
                        nEntry.Value11 = Safe(dr, "Value11")
                        nEntry.Value12 = Safe(dr, "Value12")
                        nEntry.Value13 = Safe(dr, "Value13")
                        nEntry.Value14 = Safe(dr, "Value14")
                        nEntry.Value15 = Safe(dr, "Value15")
                        nEntry.Value16 = Safe(dr, "Value16")

                        m_Entries.Add(nEntry.Id, nEntry)
                        m_EntryList.Add(nEntry)

                        m_Count += 1
                    Loop
                End If
                dr.Close()
                Return True
            Catch sqlEx As SqlException
                LastError = sqlEx.Message
                HandleError(sqlEx.Message, sqlEx.ErrorCode, "EntryHolder:LoadEntries()", 1, False)
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "EntryHolder:LoadEntries()", 0, False)
                Return False
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Adds or replaces one entry in Entries by Id: Remove on a missing key does nothing, and
        ''' Add then inserts the entry. EntryList and Count are left unchanged. A null entry throws
        ''' inside the Try, so the caller gets False rather than an exception.
        ''' </summary>
        Public Function SetEntry(ByVal newEntry As Types.Entry) As Boolean
            Try
                If Not newEntry Is Nothing Then
                    Entries.Remove(newEntry.Id)
                    Entries.Add(newEntry.Id, newEntry)
                Else
                    Throw New Exception("Entry finnes ikke")
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Returns True only when sId is a key of Entries with a non-null value. An empty or
        ''' Nothing sId returns False without a lookup, because VB compares Nothing as equal to "".
        ''' With a Dictionary, a missing key makes the indexer throw, and the catch turns that into
        ''' False.
        ''' </summary>
        Public Function EntryExist(ByVal sId As String) As Boolean
            Try
                If sId <> "" Then

                    Dim entry As Types.Entry
                    entry = Entries(sId)
                    If Not entry Is Nothing Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Finds every visit with the given barcode across all locations, newest RegDate first, and
        ''' returns them in a new Collection keyed by Id. The holder's own collections and count are
        ''' not changed. Unlike the loaders, it copies EmployeeId onto the entry and neither reads
        ''' MagnetCode nor sets Location.
        ''' </summary>
        Public Function SearchForBarcode(ByVal sBarCode As String) As Collection
            Dim colEntries As New Collection
            Dim dr As SqlDataReader
            Dim nEntry As Types.Entry

            Dim sqlSearch As String = "select * from VISITINFO where barcode = @Barcode order by RegDate DESC"
            Dim command As New SqlCommand(sqlSearch)
            command.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = sBarCode

            Try
                command.Connection = ConnectionManager.GetConnection
                dr = command.ExecuteReader
                If dr.HasRows Then

                    Do While dr.Read
                        nEntry = New Types.Entry
                        nEntry.VisitStatus = CType(Safe(dr, "Status"), Short)
                        nEntry.Id = Safe(dr, "Id")
                        nEntry.RegDate = SafeDate(dr, "RegDate")
                        nEntry.InDate = SafeDate(dr, "InDate")
                        nEntry.OutDate = SafeDate(dr, "OutDate")
                        nEntry.GroupId = Safe(dr, "GroupId")
                        If (colCompanies.ContainsKey(Safe(dr, "CompanyId"))) Then
                            nEntry.VisitCompany = colCompanies(Safe(dr, "CompanyId"))
                        End If
                        ' Arrangement is read without a HasColumn check, so VISITINFO itself must
                        ' have that column for this method to succeed.
                        nEntry.VisitArrangement = Safe(dr, "Arrangement")
                        nEntry.Barcode = Safe(dr, "Barcode")
                        nEntry.EmployeeId = Safe(dr, "EmployeeId")

                        nEntry.Picture = CType(IIf(dr("Picture") Is DBNull.Value, Nothing, dr("Picture")), Byte())
                        nEntry.Document = CType(IIf(dr("Document") Is DBNull.Value, Nothing, dr("Document")), Byte())

                        ' The employee is looked up only when the row has an EmployeeId, as in the
                        ' loaders.
                        If nEntry.EmployeeId <> "" Then
                            nEntry.VisitEmployee = EmployeeDAC.GetEmployee(nEntry.EmployeeId)
                        End If

                        nEntry.Username = CStr(IIf(dr("GNUsername") Is DBNull.Value, Nothing, dr("GNUsername")))
                        nEntry.Password = CStr(IIf(dr("GNPassword") Is DBNull.Value, Nothing, dr("GNPassword")))

                        nEntry.Value1 = Safe(dr, "Value1")
                        nEntry.Value2 = Safe(dr, "Value2")
                        nEntry.Value3 = Safe(dr, "Value3")
                        nEntry.Value4 = Safe(dr, "Value4")
                        nEntry.Value5 = Safe(dr, "Value5")
                        nEntry.Value6 = Safe(dr, "Value6")
                        nEntry.Value7 = Safe(dr, "Value7")
                        nEntry.Value8 = Safe(dr, "Value8")
                        nEntry.Value9 = Safe(dr, "Value9")
                        nEntry.Value10 = Safe(dr, "Value10")
                        nEntry.Value11 = Safe(dr, "Value11")
                        nEntry.Value12 = Safe(dr, "Value12")
                        nEntry.Value13 = Safe(dr, "Value13")
                        nEntry.Value14 = Safe(dr, "Value14")
                        nEntry.Value15 = Safe(dr, "Value15")
                        nEntry.Value16 = Safe(dr, "Value16")

                        ' Collection.Add throws on a key that is already present, which ends the
                        ' search early with the entries gathered so far.
                        colEntries.Add(nEntry, nEntry.Id)
                    Loop
                End If
                dr.Close()
                Return colEntries
            Catch sqlEx As SqlException
                LastError = sqlEx.Message
                HandleError(sqlEx.Message, sqlEx.ErrorCode, "EntryHolder:SearchForBarcode()", 1, False)
                ' Errors still return the collection, holding whatever was read before the
                ' failure. An empty result can therefore mean either no match or a failure, and
                ' only SqlException also sets LastError.
                Return colEntries
            Catch ex As Exception
                HandleError(ex.Message, 0, "EntryHolder:SearchForBarcode()", 0, False)
                Return colEntries
            Finally
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Runs the query built by s.MakeSearchCommand and loads the result into the holder like
        ''' the loaders do, but without looking up employees or locations. Returns True on success
        ''' and False after any exception, setting LastError in both error cases.
        ''' </summary>
        Public Function Search(ByVal s As Types.Search) As Boolean
            Dim command As New SqlCommand
            Dim dr As SqlDataReader
            Dim nEntry As Types.Entry

            Try
                ' The SqlCommand created above is replaced here. The command returned by
                ' MakeSearchCommand is the one that gets connected, executed and disposed.
                command = s.MakeSearchCommand
                command.Connection = ConnectionManager.GetConnection
                dr = command.ExecuteReader

                ' The collections are cleared only after ExecuteReader succeeds, so a search whose
                ' command fails to run keeps the holder's previous contents.
                m_Entries.Clear()
                m_EntryList.Clear()
                m_Count = 0

                If dr.HasRows Then
                    Do While dr.Read
                        nEntry = New Types.Entry
                        nEntry.VisitStatus = CType(Safe(dr, "Status"), Short)
                        nEntry.Id = Safe(dr, "Id")
                        nEntry.RegDate = SafeDate(dr, "RegDate")
                        nEntry.InDate = SafeDate(dr, "InDate")
                        nEntry.OutDate = SafeDate(dr, "OutDate")
                        nEntry.GroupId = Safe(dr, "GroupId")
                        If (colCompanies.ContainsKey(Safe(dr, "CompanyId"))) Then
                            nEntry.VisitCompany = colCompanies(Safe(dr, "CompanyId"))
                        End If
                        ' Arrangement is read without a HasColumn check, so the search command
                        ' must return that column.
                        nEntry.VisitArrangement = Safe(dr, "Arrangement")
                        nEntry.Barcode = Safe(dr, "Barcode")
                        nEntry.MagnetStripe = Safe(dr, "MagnetCode")
                        nEntry.Picture = CType(IIf(dr("Picture") Is DBNull.Value, Nothing, dr("Picture")), Byte())
                        nEntry.Document = CType(IIf(dr("Document") Is DBNull.Value, Nothing, dr("Document")), Byte())
                        nEntry.Username = CStr(IIf(dr("GNUsername") Is DBNull.Value, Nothing, dr("GNUsername")))
                        nEntry.Password = CStr(IIf(dr("GNPassword") Is DBNull.Value, Nothing, dr("GNPassword")))

                        nEntry.Value1 = Safe(dr, "Value1")
                        nEntry.Value2 = Safe(dr, "Value2")
                        nEntry.Value3 = Safe(dr, "Value3")
                        nEntry.Value4 = Safe(dr, "Value4")
                        nEntry.Value5 = Safe(dr, "Value5")
                        nEntry.Value6 = Safe(dr, "Value6")
                        nEntry.Value7 = Safe(dr, "Value7")
                        nEntry.Value8 = Safe(dr, "Value8")
                        nEntry.Value9 = Safe(dr, "Value9")
                        nEntry.Value10 = Safe(dr, "Value10")
                        nEntry.Value11 = Safe(dr, "Value11")
                        nEntry.Value12 = Safe(dr, "Value12")
                        nEntry.Value13 = Safe(dr, "Value13")
                        nEntry.Value14 = Safe(dr, "Value14")
                        nEntry.Value15 = Safe(dr, "Value15")
                        nEntry.Value16 = Safe(dr, "Value16")

                        ' A repeated Id throws here. The generic catch then returns False and
                        ' keeps the rows added before it.
                        m_Entries.Add(nEntry.Id, nEntry)
                        m_EntryList.Add(nEntry)
                        m_Count += 1
                    Loop
                End If
                dr.Close()
                Return True
            Catch sqlEx As SqlException
                LastError = sqlEx.Message
                HandleError(sqlEx.Message, sqlEx.ErrorCode, "EntryHolder:Search()", 1, False)
                Return False
            Catch ex As Exception
                LastError = ex.Message
                HandleError(ex.Message, 0, "EntryHolder:Search()", 0, False)
                Return False
            Finally
                ' Closes the connection on every path. If MakeSearchCommand itself threw, command
                ' is still the unconnected one created above, so the check skips the close.
                If command.Connection IsNot Nothing Then command.Connection.Close()
                command.Dispose()
            End Try
        End Function

    End Class

End Namespace
