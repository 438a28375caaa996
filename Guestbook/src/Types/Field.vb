' Models the guestbook's entry fields and two small helpers. Field loads its settings from a data
' row and reads its per-culture texts from the Culture_V view by store index, keeping them sorted
' by display order. It builds its selectable options from its own list text, from a separated or
' line-per-option file, or from a company's employees, and it announces changes to stored settings
' through PropertyChanged. ExcludedEmployeeList keeps employees with the time each was added so
' they can be dropped by age. EmployeeField pairs a store index with a column and display name.
#Region " Imports "

Imports Guestbook.Data.Bind
Imports Guestbook.Types
#End Region

Namespace Types

#Region "Employee Field"
    ''' <summary>
    ''' Three string settings with no logic; StoreIndex is kept in the field named id, so it is text
    ''' here, unlike Field.StoreIndex, which is an Integer.
    ''' </summary>
    Public Class EmployeeField
#Region "Instance Variables"
        Private id As String
        Private name As String
        Private dname As String
#End Region

#Region "Properties"
        Public Property StoreIndex() As String
            Get
                Return id
            End Get
            Set(ByVal value As String)
                id = value
            End Set
        End Property

        Public Property ColumnName() As String
            Get
                Return name
            End Get
            Set(ByVal value As String)
                name = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return dname
            End Get
            Set(ByVal value As String)
                dname = value
            End Set
        End Property
#End Region


    End Class
#End Region

#Region "Excluded Employee List"
    ''' <summary>
    ''' Remembers employees with the moment each was added and matches entries by employee Id. Add
    ''' does not look for an existing entry, so one employee can be listed twice; Remove then takes
    ''' out only the first match, and Contains stays True until both are gone.
    ''' </summary>
    Public Class ExcludedEmployeeList
        Private Class ExcludedEmployee
            Private _ExcludeDate As Date
            Private _emp As Employee
            Public Property ExcludeDate() As Date
                Get
                    Return _ExcludeDate
                End Get
                Set(ByVal value As Date)
                    _ExcludeDate = value
                End Set
            End Property
            ''' <summary>
            ''' Returns a new Employee when none is set, so Contains and Remove can read Id without
            ''' a null check; that instance is not stored, so each such read yields another object.
            ''' </summary>
            Public Property Employee() As Employee
                Get
                    If _emp Is Nothing Then
                        Return New Employee
                    End If
                    Return _emp
                End Get
                Set(ByVal value As Employee)
                    _emp = value
                End Set
            End Property
            Sub New()

            End Sub
            Sub New(ByVal d As Date, ByVal e As Employee)
                Me._ExcludeDate = d
                Me._emp = e
            End Sub
        End Class

        Private emplist As New List(Of ExcludedEmployee)
        Public Sub Add(ByVal item As Employee)
            ' Stamps the entry with the current local time, which RemoveByTimer later compares
            ' against.
            emplist.Add(New ExcludedEmployee(Now, item))
        End Sub
        Public Function Contains(ByVal item As Employee) As Boolean
            For Each X As ExcludedEmployee In emplist
                ' Compares by Id with Equals, so two different Employee objects with the same Id
                ' count as the same entry.
                If X.Employee.Id.Equals(item.Id) Then
                    Return True
                End If
            Next
            Return False
        End Function
        Public Sub Remove(ByVal item As Employee)
            For Each X As ExcludedEmployee In Me.emplist
                If X.Employee.Id.Equals(item.Id) Then
                    ' Leaving right after the removal is required, because continuing the For Each
                    ' over a list that has just changed would throw InvalidOperationException.
                    Me.emplist.Remove(X)
                    Exit Sub
                End If
            Next
        End Sub
        ''' <summary>
        ''' Drops every entry older than time minutes; Math.Abs makes the sign of time irrelevant.
        ''' For time = 30 and now 10:31, the cutoff is 10:01, so an entry added at 10:00 goes and
        ''' one added at 10:05 stays. After each removal the method calls itself to restart the scan
        ''' with a fresh enumerator, because the current one can no longer be used; the recursion
        ''' depth equals the number of removed entries.
        ''' </summary>
        Public Sub RemoveByTimer(ByVal time As Integer)
            For Each X As ExcludedEmployee In Me.emplist
                If X.ExcludeDate < Now.AddMinutes(0 - System.Math.Abs(time)) Then
                    Me.emplist.Remove(X)
                    Me.RemoveByTimer(time)
                    Exit Sub
                End If
            Next
        End Sub
    End Class

#End Region


#Region "Field"
    ''' <summary>
    ''' Each Field is the comparer for its own texts: FillText passes Me to List.Sort, which calls
    ''' Compare below.
    ''' </summary>
    Public Class Field
        Implements System.Collections.Generic.IComparer(Of FieldText)
#Region "Instance Variables"
        ''' <summary>
        ''' FieldType values (see EntryFieldType in Types.vb).
        ''' </summary>
        Public Enum FieldTypes As Short
            InfoField = 5
            StaticText = 9
        End Enum

        ''' <summary>
        ''' ListMode values: 1 means the list values come from ListFile.
        ''' </summary>
        Public Enum DataType As Short
            File = 1
        End Enum

        ''' <summary>
        ''' Raised by OnItemChanged with empty EventArgs, so handlers learn only that something
        ''' changed, not which property. Only the setters of the DataField-backed settings raise it;
        ''' Value, BinValue, Options, Employees, Employee, Funcionality and EmployeeFields change
        ''' silently.
        ''' </summary>
        Public Event PropertyChanged As EventHandler

        <DataField("StoreIndex")> Private m_StoreIndex As Integer

        <DataField("Name", Nothing, True)> Private m_Name As String

        <DataField("InUse", Nothing, True)> Private m_InUse As Boolean

        <DataField("IsObligatory", Nothing, True)> Private m_IsObligatory As Boolean

        <DataField("IsEmployee", Nothing, True)> Private m_IsEmployee As Boolean

        <DataField("IsAdministration", Nothing, True)> Private m_IsAdministration As Boolean

        <DataField("IsSearchField", Nothing, True)> Private m_IsSearchField As Boolean

        <DataField("IsEvac", Nothing, True)> Private m_IsEvac As Boolean

        <DataField("DisplayOrder", Nothing, True)> Private m_DisplayOrder As Integer

        ' Type of field
        '    0=Text (Fritext)
        '    1=List
        '    2=Button (Boolean)
        <DataField("Type", Nothing, True)> Private m_Type As Short

        ' ListMode
        ' Value=0 Text should be treated as list values
        ' Value=1 File contains list values
        <DataField("ListMode", Nothing, True)> Private m_ListMode As Short

        ' Text that makes up list. Separator Lf
        <DataField("ListText", Nothing, True)> Private m_ListText As String

        ' Filename of file that contains list values
        <DataField("ListFile", Nothing, True)> Private m_ListFile As String

        ' Fields in row that should be used to build list from.
        ' Separated by ;
        <DataField("ListFileFields", Nothing, True)> Private m_ListFileFields As String

        ' Filed separator for file
        <DataField("ListFileFieldSep", Nothing, True)> Private m_ListFileFieldSep As String

        ' From what row should load be started
        <DataField("ListFileFieldStart", Nothing, True)> Private m_ListFileFieldStart As Integer


        ' Text of field
        Private m_Value As String
        Private m_BinVal As Byte()
        ''' <summary>
        ''' Per-culture texts: FillText keeps them in DisplayOrder order, but AddText appends
        ''' without sorting.
        ''' </summary>
        Private m_Text As List(Of FieldText)
        ''' <summary>
        ''' Option strings built by BuildOptions. Each build replaces this with a new ArrayList, and
        ''' after a failed build it holds the single entry "...".
        ''' </summary>
        Private m_Options As ArrayList
        ''' <summary>
        ''' Filled instead of m_Options when the field is an employee list and BuildOptions receives
        ''' a company. The parameterless constructor leaves it Nothing until BuildOptions runs.
        ''' </summary>
        Private m_Employees As List(Of Employee)
        Private m_Func As Dictionary(Of Integer, FieldFunctionality)
        Private m_Emplyee As Employee
        Private m_EField As List(Of EmployeeField)
#End Region

#Region "Properties"
        ''' <summary>
        ''' Each setter of a DataField-backed setting calls OnItemChanged after storing, so every
        ''' assignment raises PropertyChanged, even when the value is unchanged.
        ''' </summary>
        Public Property StoreIndex() As Integer
            Get
                Return m_StoreIndex
            End Get
            Set(ByVal value As Integer)
                m_StoreIndex = value
                OnItemChanged()
            End Set
        End Property
        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsInUse() As Boolean
            Get
                Return m_InUse
            End Get
            Set(ByVal value As Boolean)
                m_InUse = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsObligatory() As Boolean
            Get
                Return m_IsObligatory
            End Get
            Set(ByVal value As Boolean)
                m_IsObligatory = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsEmployee() As Boolean
            Get
                Return m_IsEmployee
            End Get
            Set(ByVal value As Boolean)
                m_IsEmployee = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsAdministration() As Boolean
            Get
                Return m_IsAdministration
            End Get
            Set(ByVal value As Boolean)
                m_IsAdministration = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsSearchField() As Boolean
            Get
                Return m_IsSearchField
            End Get
            Set(ByVal value As Boolean)
                m_IsSearchField = value
                OnItemChanged()
            End Set
        End Property
        Public Property IsEvacuation() As Boolean
            Get
                Return m_IsEvac
            End Get
            Set(ByVal value As Boolean)
                m_IsEvac = value
                OnItemChanged()
            End Set
        End Property
        Public ReadOnly Property IsFirstField() As Boolean
            Get
                ' Walks fh.Fields in their stored order, stops at the first one in use, and
                ' reports whether its DisplayOrder equals this field's. With in-use fields ordered
                ' 3, 1, 5 and this field at 3, the result is True even though 1 is lower; if no
                ' field is in use, the result is False.
                For Each item As Field In fh.Fields
                    If item.IsInUse = True Then
                        If item.DisplayOrder = DisplayOrder Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Next
                Return False
            End Get
        End Property
        Public Property DisplayOrder() As Integer
            Get
                Return m_DisplayOrder
            End Get
            Set(ByVal value As Integer)
                m_DisplayOrder = value
                OnItemChanged()
            End Set
        End Property
        Public Property FieldType() As Short
            Get
                Return m_Type
            End Get
            Set(ByVal value As Short)
                m_Type = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListMode() As Short
            Get
                Return m_ListMode
            End Get
            Set(ByVal value As Short)
                m_ListMode = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListText() As String
            Get
                Return m_ListText
            End Get
            Set(ByVal value As String)
                m_ListText = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListFile() As String
            Get
                Return m_ListFile
            End Get
            Set(ByVal value As String)
                m_ListFile = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListFileFields() As String
            Get
                Return m_ListFileFields
            End Get
            Set(ByVal value As String)
                m_ListFileFields = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListFileFieldSep() As String
            Get
                Return m_ListFileFieldSep
            End Get
            Set(ByVal value As String)
                m_ListFileFieldSep = value
                OnItemChanged()
            End Set
        End Property
        Public Property ListFileFieldStart() As Integer
            Get
                Return m_ListFileFieldStart
            End Get
            Set(ByVal value As Integer)
                m_ListFileFieldStart = value
                OnItemChanged()
            End Set
        End Property
        ''' <summary>
        ''' Value and BinValue carry the field's entered content and do not raise PropertyChanged;
        ''' both constructors reset Value to Nothing.
        ''' </summary>
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = value
            End Set
        End Property
        Public Property BinValue() As Byte()
            Get
                Return m_BinVal
            End Get
            Set(ByVal value As Byte())
                m_BinVal = value
            End Set
        End Property
        Public ReadOnly Property Text() As IList(Of FieldText)
            Get
                Return m_Text
            End Get
        End Property
        Public Property Funcionality() As IDictionary(Of Integer, FieldFunctionality)
            Get
                ' Returns the live dictionary, so entries added or removed through it change this
                ' field directly.
                Return m_Func
            End Get
            Set(ByVal value As IDictionary(Of Integer, FieldFunctionality))
                m_Func = value
            End Set
        End Property
        Public Property Employees() As List(Of Employee)
            Get
                Return m_Employees
            End Get
            Set(ByVal value As List(Of Employee))
                m_Employees = value
            End Set
        End Property
        Public Property Employee() As Employee
            Get
                Return m_Emplyee
            End Get
            Set(ByVal value As Employee)
                m_Emplyee = value
            End Set
        End Property
        Public Property Options() As ArrayList
            Get
                Return m_Options
            End Get
            Set(ByVal value As ArrayList)
                m_Options = value
            End Set
        End Property
        Public Property EmployeeFields() As List(Of EmployeeField)
            Get
                ' Created on first read, so the getter never returns Nothing; the setter stores
                ' whatever it gets, and an assigned Nothing is replaced by a new empty list at the
                ' next read.
                If m_EField Is Nothing Then
                    m_EField = New List(Of EmployeeField)
                End If
                Return m_EField
            End Get
            Set(ByVal value As List(Of EmployeeField))
                If m_EField Is Nothing Then
                    m_EField = New List(Of EmployeeField)
                End If
                m_EField = value
            End Set
        End Property
#End Region

#Region "Public Methods"
        ' Any Property of the class has Changed
        Public Sub OnItemChanged()
            ' A new EventArgs is made for each call; with no subscribers, RaiseEvent does nothing.
            RaiseEvent PropertyChanged(Me, New EventArgs)
        End Sub

        ' Fill collection of Texts linked to this field.
        Sub FillText(ByVal Index As Integer)
            ' Reads every Culture_V row for the given store index, with the index passed as a
            ' parameter rather than written into the SQL text. Rows are appended to m_Text without
            ' clearing it, so a second call adds the same texts again.
            Dim cmd As New SqlClient.SqlCommand("Select * From Culture_V Where StoreIndex = @StoreIndex Order by DisplayOrder")
            cmd.Parameters.AddWithValue("@StoreIndex", Index)
            Dim dt As New DataTable("FieldText")
            Dim da As New SqlClient.SqlDataAdapter()
            da.SelectCommand = cmd
            da.SelectCommand.CommandTimeout = 60
            Try
                ' The connection comes from ConnectionManager and is closed in Finally, whether or
                ' not the fill succeeds.
                da.SelectCommand.Connection = DataAccess.ConnectionManager.GetConnection
                da.Fill(dt)
                For Each r As DataRow In dt.Rows
                    'new 09.06.2009
                    Dim ft As New FieldText
                    ' A null column leaves that FieldText property at the value FieldText itself
                    ' starts with.
                    If r.IsNull("Culture") = False Then
                        ft.Culture = CStr(r("Culture"))
                    End If
                    If r.IsNull("Name") = False Then
                    End If
                    If r.IsNull("StoreIndex") = False Then
                        ft.StoreIndex = CInt(r("StoreIndex"))
                    End If
                    If r.IsNull("Text") = False Then
                        ft.Text = CStr(r("Text"))
                    End If
                    If r.IsNull("HelpText") = False Then
                        ft.HelpText = CStr(r("HelpText"))
                    End If
                    If r.IsNull("Default") = False Then
                        ft.DefaultText = CStr(r("Default"))
                    End If
                    If r.IsNull("YesButton") = False Then
                        ft.YesButton = CStr(r("YesButton"))
                    End If
                    If r.IsNull("NoButton") = False Then
                        ft.NoButton = CStr(r("NoButton"))
                    End If
                    If r.IsNull("InUse") = False Then
                        ft.IsInUse = CBool(r("InUse"))
                    End If
                    If r.IsNull("DisplayOrder") = False Then
                        ft.DisplayOrder = CInt(r("DisplayOrder"))
                    End If

                    m_Text.Add(ft)
                    ' Sorting after every add keeps m_Text ordered by DisplayOrder at each step.
                    ' List.Sort is not stable, so texts with equal DisplayOrder may not keep the
                    ' query's row order.
                    m_Text.Sort(Me)

                Next
            Catch ex As SqlClient.SqlException
                ' Errors go to HandleError and are not rethrown, so a failed read leaves m_Text
                ' holding the rows added before the failure, and the caller gets no signal.
                HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
            Catch ex As Exception
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
            Finally
                If da.SelectCommand.Connection IsNot Nothing Then
                    da.SelectCommand.Connection.Close()
                End If
                da.Dispose()
                cmd.Dispose()
            End Try
        End Sub

        ' Add a new language field to collection
        Public Sub AddText(ByVal c As System.Globalization.CultureInfo)
            ' The new text takes this field's current StoreIndex and goes to the end of m_Text,
            ' unsorted.
            m_Text.Add(New FieldText(StoreIndex, c, 0))
        End Sub

        ' Remove language field from collection
        Public Sub DeleteText(ByVal Index As Integer)
            ' Index is a position in Text, as returned by TextIndexAt; an index out of range,
            ' including -1, makes RemoveAt throw ArgumentOutOfRangeException.
            m_Text.RemoveAt(Index)
        End Sub

        'get index of Item with lng
        Public Function TextIndexAt(ByVal lng As String) As Integer
            ' Compares cultures case-insensitively through UCase and returns the first match, so
            ' "en-us" finds an entry stored as "en-US"; -1 means there is no such entry.
            For i As Integer = 0 To Text.Count - 1
                If UCase(Text(i).Culture) = UCase(lng) Then
                    Return i
                End If
            Next
            Return -1
        End Function

        '               Build Options
        ' This function builds a options in field based on properties set
        ' Will return false in case of error
        Public Function BuildOptions(Optional ByVal sFile As String = "", Optional ByVal c As Types.Company = Nothing) As Boolean
            ' Only field types 0 and 1 get options; any other type, such as 2, ends with both
            ' lists empty and a True result. For an employee field given a company, m_Employees is
            ' filled and m_Options stays empty; otherwise ListMode chooses the source. A non-empty
            ' sFile replaces ListFile as the file to read.
            Dim strFile As String

            ' Try getting options
            Try

                ' Always rebuild options
                m_Options = New ArrayList
                ' Both lists are recreated first, so a previous build never carries into this one
                ' and the Catch block always has a list to clear.
                m_Employees = New List(Of Employee)


                ' Check if field type has options

                If m_Type = 1 Or m_Type = 0 Then

                    ' Check if it is a employee list
                    If IsEmployee AndAlso Not c Is Nothing Then
                        ' get Employee
                        GetEmployeeList(m_Employees, c)
                    Else
                        ' Get list values
                        Select Case m_ListMode

                            Case 0 ' Text that should be used
                                GetOptionsFromText(m_Options)

                            Case 1 ' File contains values
                                ' For example, BuildOptions("") with ListFile set to a.txt reads
                                ' a.txt, while BuildOptions("b.txt") reads b.txt.
                                strFile = CStr(IIf(sFile = "", ListFile, sFile))
                                ' An empty or missing path throws here so that the Catch below
                                ' turns the result into the single "..." option and False.
                                If strFile = "" Or IO.File.Exists(strFile) = False Then
                                    ' Stop here - File does not exists
                                    Throw New System.IO.FileNotFoundException
                                End If
                                GetOptionsFromFile(m_Options, strFile)

                        End Select
                    End If
                End If
                ' Read errors inside GetOptionsFromText and GetOptionsFromFile are handled there,
                ' so those cases still end here with True and whatever options were read.
                Return True
            Catch ex As Exception
                ' Set options to '...'
                m_Options.Clear()
                ' After any failure, "..." is the only option, so Options is not empty in that
                ' case.
                m_Options.Add("...")

                Return False
            End Try

        End Function

#End Region


#Region "Constructors"
        ''' <summary>
        ''' Copies each non-null column through the property setters; these raise PropertyChanged,
        ''' but no outside handler can be attached before the constructor returns. The row's
        ''' columns, such as Obligatory and Evacuation, differ from the DataField names. StoreIndex
        ''' is set before FillText uses it, and the list settings before BuildOptions, which gets
        ''' ListFile and no company.
        ''' </summary>
        Sub New(ByVal r As DataRow)
            m_Text = New List(Of FieldText)
            m_Func = New Dictionary(Of Integer, FieldFunctionality)
            If Not r.IsNull("StoreIndex") Then StoreIndex = CInt(r("StoreIndex"))
            If Not r.IsNull("Name") Then Name = CStr(r("Name"))
            If Not r.IsNull("InUse") Then IsInUse = CBool(r("InUse"))
            If Not r.IsNull("Fieldtype") Then FieldType = CShort(r("FieldType"))
            If Not r.IsNull("Obligatory") Then IsObligatory = CBool(r("Obligatory"))
            If Not r.IsNull("Administration") Then IsAdministration = CBool(r("Administration"))
            If Not r.IsNull("SearchField") Then IsSearchField = CBool(r("SearchField"))
            If Not r.IsNull("Evacuation") Then IsEvacuation = CBool(r("Evacuation"))
            If Not r.IsNull("Employee") Then IsEmployee = CBool(r("Employee"))
            If Not r.IsNull("DisplayOrder") Then DisplayOrder = CInt(r("DisplayOrder"))
            If Not r.IsNull("Listmode") Then ListMode = CShort(r("ListMode"))
            If Not r.IsNull("ListFile") Then ListFile = CStr(r("ListFile"))
            If Not r.IsNull("ListFileFields") Then ListFileFields = CStr(r("ListFileFields"))
            If Not r.IsNull("ListFileFieldSep") Then ListFileFieldSep = CStr(r("ListFileFieldSep"))
            If Not r.IsNull("ListFileFieldStart") Then ListFileFieldStart = CInt(r("ListFileFieldStart"))
            'new 09.06.2009
            If Not r.IsNull("ListText") Then ListText = PMSG(r("ListText"), "")
            FillText(StoreIndex)
            BuildOptions(ListFile)
            Value = Nothing
        End Sub
        ''' <summary>
        ''' Defaults for a new field that touch no database: not in use, type 0, ListMode 0, ";" as
        ''' separator so a file would be parsed as separated, and start row 1 so no rows are
        ''' skipped. Texts and functionality start empty, Options is an empty list, and Employees
        ''' stays Nothing.
        ''' </summary>
        Sub New()
            StoreIndex = 0
            Name = "Nytt felt"
            IsInUse = False
            IsObligatory = False
            IsAdministration = False
            IsEmployee = False
            DisplayOrder = 0
            FieldType = 0
            ListMode = 0
            ListFile = ""
            ListFileFields = ""
            ListFileFieldSep = ";"
            ListFileFieldStart = 1
            'new 09.06.2009
            ListText = ""

            m_Text = New List(Of FieldText)
            m_Func = New Dictionary(Of Integer, FieldFunctionality)
            Options = New ArrayList
            Value = Nothing
        End Sub
#End Region

        Public Overrides Function ToString() As String
            ' Shows the field as its store index, so StoreIndex 12 prints as "12".
            Return CStr(StoreIndex)
        End Function

#Region "IComparer(of FieldText)"
        ''' <summary>
        ''' Orders by DisplayOrder ascending: 3 against 5 gives -1, 5 against 3 gives 1, and equal
        ''' orders give 0.
        ''' </summary>
        Function Compare(ByVal x As FieldText, ByVal y As FieldText) As Integer Implements System.Collections.Generic.IComparer(Of FieldText).Compare
            If x.DisplayOrder < y.DisplayOrder Then
                Return -1
            ElseIf x.DisplayOrder > y.DisplayOrder Then
                Return 1
            End If
            Return 0
        End Function
#End Region


#Region "Private Methods"
        ''' <summary>
        ''' Appends the company's employees to aOptions without clearing it; BuildOptions passes a
        ''' list it has just created. The rows from EmployeeDAC.GetData are narrowed by a RowFilter
        ''' on CompanyId equal to c.ID, and each remaining row becomes an Employee read through a
        ''' DataTableReader.
        ''' </summary>
        Private Sub GetEmployeeList(ByRef aOptions As List(Of Employee), ByVal c As Types.Company)
            If c Is Nothing Then
                Return
            End If
            Dim ds As New DataSet
            Dim dv As DataView
            Dim searchEmployee As New SearchEmployee
            searchEmployee.Company = c
            searchEmployee.CompanyMatchMode = "0"
            If c Is Nothing Then
                ds = DataAccess.EmployeeDAC.GetData(searchEmployee)
                dv = ds.Tables(0).DefaultView
            Else
                ds = DataAccess.EmployeeDAC.GetData(searchEmployee)
                dv = ds.Tables(0).DefaultView
                dv.RowFilter = "CompanyId = '" & c.ID & "'"
            End If
            ' ToTable copies only the rows that pass the filter, in the view's order, so the
            ' reader sees just this company's employees.
            Dim dr As DataTableReader = dv.ToTable.CreateDataReader
            If dr.HasRows Then
                Do Until dr.Read = False
                    aOptions.Add(New Employee(dr))
                Loop
            End If
        End Sub
        ' GetOptionsFromFile
        '
        ' Will read field options from a specified file
        ' Options will be added to aOptions list of type ArrayList
        ' Will not clear options in list, just add new options
        Private Sub GetOptionsFromFile(ByRef aOptions As IList, ByVal sFile As String)
            ' The file is decoded in the system's default code page, or as the Unicode encoding
            ' its byte order mark names.
            Try


                ' Check if we have a fixed length field
                If ListFileFieldSep = "" Then


                    ' -----
                    ' File uses fixed length, ie not separated by seperator
                    ' read lines
                    Using sr As New IO.StreamReader(sFile, System.Text.Encoding.Default)

                    ' With no separator, each line, including the first, becomes one option
                    ' unchanged; ListFileFieldStart does not apply in this branch.
                    Do While sr.EndOfStream = False
                        Try
                            ' A line that fails to read is reported and skipped rather than ending
                            ' the read.
                            aOptions.Add(sr.ReadLine)
                        Catch ex As Exception
                            HandleError(ex.Message, 0, "Field.GetOptionsFromFile.ReadLine", 1, False)
                        End Try
                    Loop
                    End Using

                Else

                    ' -----
                    ' File is separated into field

                    Dim sOptField() As String

                    ' Every field of each row from the start row on becomes its own option, so the
                    ' row A;B;C with separator ";" adds A, B and C in that order.
                    Using oFile As New FileIO.TextFieldParser(sFile, System.Text.Encoding.Default)
                        With oFile
                            .TextFieldType = FileIO.FieldType.Delimited
                            .SetDelimiters(ListFileFieldSep)

                            ' Loop through file lines
                            Do Until .EndOfData
                                ' Check if we should work with this row
                                Try
                                    ' LineNumber is the 1-based number of the next line to read,
                                    ' so ListFileFieldStart 2 skips one header line and 1 skips
                                    ' none.
                                    If .LineNumber >= ListFileFieldStart Then

                                        ' Read row
                                        sOptField = .ReadFields

                                        ' Loop through all options and add to list
                                        For Each Option_Renamed As String In sOptField
                                            aOptions.Add(Option_Renamed)
                                        Next Option_Renamed
                                    Else
                                        ' Skip rows before start row
                                        .ReadLine()
                                    End If

                                Catch ex As FileIO.MalformedLineException
                                    ' A malformed line is reported through HandleError rather than
                                    ' ending the read.
                                    HandleError(ex.Message, 0, "Field.GetOptionsFromFile().ReadFile", 0, False)
                                End Try
                            Loop
                        End With
                    End Using
                End If
            Catch ex As Exception
                ' Errors outside the per-line handlers, such as a file that cannot be opened, are
                ' reported here, leaving aOptions with whatever was added so far.
                HandleError(ex.Message, 0, "Field.GetOptionsFromFile()", 0, False)
            End Try

        End Sub

        ' Will read field options from text
        ' Options will be added to aOptions list of type ArrayList
        ' Will not clear options in list, just add new options
        Private Sub GetOptionsFromText(ByRef aOptions As IList)
            ' Splits ListText on Environment.NewLine and skips empty pieces, so Red, NewLine,
            ' NewLine, Blue gives the options Red and Blue. A ListText that is Nothing or empty
            ' splits into one empty piece and adds nothing.
            Dim lst() As String

            Try
                ' Split on lf
                'new 09.06.2009
                lst = Split(ListText, Environment.NewLine)

                ' Loop through and create items
                For i As Integer = 0 To UBound(lst)
                    If lst(i) <> "" Then aOptions.Add(lst(i))
                Next i

            Catch ex As Exception
                HandleError(ex.Message, 0, "Field.GetOptionsFromText()", 0, False)
            End Try

        End Sub
#End Region

    End Class
#End Region

End Namespace
