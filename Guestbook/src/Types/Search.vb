' Holds one set of visitor-search criteria and turns it into parameterized SQL Server commands
' over VisitInfo joined to Company. The criteria round-trip through a single Sep-separated string.
' OptionsToString writes a positional layout, OptionsFromString reads it back, and
' OptionsFromOldString reads a shorter layout. MakeSearchCommand and MakeDistinctSearchCommand
' share one pattern: they add a clause for each criterion that is set, joined by WHERE or AND, add
' the matching parameters, and end with a location filter taken from My.Settings. The Entry
' overload and MakeSearchForBarcode build narrower lookups. None of the returned commands has a
' connection, so the caller attaches one before executing.
Imports System.Text
Imports System.Windows.Forms.Application
Imports System.Data.SqlClient

Namespace Types

''' <summary>
''' Search is its own IComparer, so any instance can be passed to a sort to order Search objects by
''' Name. The comparison reads only its two arguments and none of the comparer's own state.
''' </summary>
Public Class Search
    Implements IComparer(Of Search)

    ''' <summary>
    ''' Kept only in memory. Neither OptionsToString nor any command builder here reads it.
    ''' </summary>
    Private _id As String
    ''' <summary>
    ''' The only value Compare orders by. Like _id, it is not part of the options string.
    ''' </summary>
    Private _name As String
    ''' <summary>
    ''' Free text that the builders match with LIKE against every Value column and against company
    ''' names. It is stored as part 0 of the options string and passes through EscapePart there.
    ''' </summary>
    Private _sText As String
    ''' <summary>
    ''' Set only inside OptionsFromString and never written by OptionsToString. A saved string holds
    ''' formatted dates and never the token "Now", so after a save and reload this flag is off and
    ''' the stored date is used.
    ''' </summary>
    Private _today As Boolean
    ''' <summary>
    ''' In every check in this class, a date equal to CDate("#12:00:00 AM#") counts as an unset
    ''' bound. The same rule applies to all four date fields below.
    ''' </summary>
    Private _sFromIn As Date
    Private _sToIn As Date
    Private _sFromOut As Date
    Private _sToOut As Date
    ''' <summary>
    ''' Holds a column number as text. The builders pass it through Val and append the number to
    ''' "VisitInfo.Value", so only a number reaches the SQL text.
    ''' </summary>
    Private _sField As String
    Private _sFieldValue As String
    ''' <summary>
    ''' Compared against the FieldMatchType values. A mode that matches none of the listed cases
    ''' falls into the Case Else of each builder, which searches by contains.
    ''' </summary>
    Private _sFieldMatchMode As String
    Private _sState As String
    Private _sStateMatchMode As String
    ''' <summary>
    ''' Group and GroupMatchMode are used by the builders but are not in the options string layout.
    ''' OptionsFromString never assigns them, so they keep whatever value the instance already had.
    ''' </summary>
    Private _sGroup As String
    Private _sGroupMatchMode As String
    ''' <summary>
    ''' OptionsToString saves only the company's Id, and the query builders use only its Name. The
    ''' constructor sets it to a new Company, so it starts out non-null.
    ''' </summary>
    Private _Company As Company
    Private _sCompanyMatchMode As String
    ''' <summary>
    ''' Free text stored as part 12 and escaped like Text and FieldValue. The builders match it
    ''' against VisitInfo.Arrangement according to ArrangementMatchMode.
    ''' </summary>
    Private _sArrangement As String
    Private _sArrangementMatchMode As String

    Public LastError As String
    ''' <summary>
    ''' Separates the parts of the options string. OptionsFromOldString splits on the same "&amp;"
    ''' literal, so both layouts share one separator.
    ''' </summary>
    Private Const Sep As String = "&"

    ' Free-text parts are stored with "%" as "%25" and Sep as "%26", so typed text never adds a
    ' part. Text without either character is stored as before.
    Private Shared Function EscapePart(ByVal s As String) As String
        ' The order matters: "%" becomes "%25" before "&" becomes "%26", so no escape written by
        ' the second step is escaped again. Example: "a&b%" becomes "a&b%25" and then "a%26b%25".
        ' A Nothing input becomes "".
        Return If(s, "").Replace("%", "%25").Replace(Sep, "%26")
    End Function
    Private Shared Function UnescapePart(ByVal s As String) As String
        ' Undoes EscapePart in the reverse order, so "a%26b%25" becomes "a&b%25" and then "a&b%".
        ' It calls Replace directly on s, which relies on the Split parts passed in being real
        ' strings.
        Return s.Replace("%26", Sep).Replace("%25", "%")
    End Function

    Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property
    Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
    Property Text() As String
        Get
            Return _sText
        End Get
        Set(ByVal Value As String)
            _sText = Value
        End Set
    End Property

    Property Today() As Boolean
        Get
            Return _today
        End Get
        Set(ByVal Value As Boolean)
            _today = Value
        End Set
    End Property
    Property FromIn() As Date
        Get
            Return _sFromIn
        End Get
        Set(ByVal Value As Date)
            _sFromIn = Value
        End Set
    End Property
    Property ToIn() As Date
        Get
            Return _sToIn
        End Get
        Set(ByVal Value As Date)
            _sToIn = Value
        End Set
    End Property
    Property FromOut() As Date
        Get
            Return _sFromOut
        End Get
        Set(ByVal Value As Date)
            _sFromOut = Value
        End Set
    End Property
    Property ToOut() As Date
        Get
            Return _sToOut
        End Get
        Set(ByVal Value As Date)
            _sToOut = Value
        End Set
    End Property
    Property Field() As String
        Get
            Return _sField
        End Get
        Set(ByVal Value As String)
            _sField = Value
        End Set
    End Property
    Property FieldValue() As String
        Get
            Return _sFieldValue
        End Get
        Set(ByVal Value As String)
            _sFieldValue = Value
        End Set
    End Property
    Property FieldMatchMode() As String
        Get
            Return _sFieldMatchMode
        End Get
        Set(ByVal Value As String)
            _sFieldMatchMode = Value
        End Set
    End Property
    Property State() As String
        Get
            Return _sState
        End Get
        Set(ByVal Value As String)
            _sState = Value
        End Set
    End Property
    Property StateMatchMode() As String
        Get
            Return _sStateMatchMode
        End Get
        Set(ByVal Value As String)
            _sStateMatchMode = Value
        End Set
    End Property
    Property Group() As String
        Get
            Return _sGroup
        End Get
        Set(ByVal Value As String)
            _sGroup = Value
        End Set
    End Property
    Property GroupMatchMode() As String
        Get
            Return _sGroupMatchMode
        End Get
        Set(ByVal Value As String)
            _sGroupMatchMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning Nothing is allowed. OptionsToString and both criteria builders check for Nothing
    ''' before they read Id or Name.
    ''' </summary>
    Property Company() As Company
        Get
            Return _Company
        End Get
        Set(ByVal value As Company)
            _Company = value
        End Set
    End Property
    Property CompanyMatchMode() As String
        Get
            Return _sCompanyMatchMode
        End Get
        Set(ByVal Value As String)
            _sCompanyMatchMode = Value
        End Set
    End Property
    Property Arrangement() As String
        Get
            Return _sArrangement
        End Get
        Set(ByVal Value As String)
            _sArrangement = Value
        End Set
    End Property
    Property ArrangementMatchMode() As String
        Get
            Return _sArrangementMatchMode
        End Get
        Set(ByVal Value As String)
            _sArrangementMatchMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Only stores text in _sSql. None of the command builders in this class reads or writes it.
    ''' </summary>
    Public Property SQLCommandText() As String
        Get
            Return _sSql
        End Get
        Set(ByVal Value As String)
            _sSql = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the criteria as one string for storage; Id, Name, Today, Group and GroupMatchMode
    ''' are not included. An empty search still joins to thirteen bare separators before
    ''' StripIllegals runs. Any exception is swallowed and returns "" instead of propagating.
    ''' </summary>
    Public Function OptionsToString() As String
        Dim sFromIn, sFromOut, sToIn, sToOut As String
        Dim sOptions As String
        Dim sCompany As String

        Try

            ' Part 10 carries the company id only if Company is set, has an Id, and colCompanies
            ' holds that key. Otherwise the part stays empty, so a company missing from
            ' colCompanies is not saved.
            sCompany = ""
            If Not Company Is Nothing Then
                If Not Company.Id Is Nothing Then
                    If colCompanies.ContainsKey(Company.Id) Then
                        sCompany = Company.Id
                    End If
                End If
            End If


            ' A set bound is turned into text when the IIf result is assigned to the String, using
            ' the current culture's format. OptionsFromString reads it back with Date.TryParse
            ' under the culture in effect at load time, so the two cultures must agree for the
            ' same date to return.
            sFromIn = IIf(FromIn = CDate("#12:00:00 AM#"), "", FromIn)
            sToIn = IIf(ToIn = CDate("#12:00:00 AM#"), "", ToIn)

            sFromOut = IIf(FromOut = CDate("#12:00:00 AM#"), "", FromOut)
            sToOut = IIf(ToOut = CDate("#12:00:00 AM#"), "", ToOut)

            ' The layout is positional and split on Sep: 0 Text, 1 FromIn, 2 ToIn, 3 FromOut, 4
            ' ToOut, 5 Field, 6 FieldValue, 7 State, 8 FieldMatchMode, 9 StateMatchMode, 10
            ' company id, 11 CompanyMatchMode, 12 Arrangement, 13 ArrangementMatchMode.
            ' OptionsFromString reads the same indexes. New parts go at the end, where its UBound
            ' checks let shorter strings still load. The free-text parts 0, 6 and 12 pass through
            ' EscapePart, so a Sep typed in them is no separator.
            OptionsToString = EscapePart(Text) & Sep & _
                              sFromIn & Sep & sToIn & Sep & sFromOut & Sep & sToOut & Sep & _
                              Field & Sep & EscapePart(FieldValue) & Sep & State & Sep & FieldMatchMode & Sep & _
                              StateMatchMode & Sep & sCompany & Sep & CompanyMatchMode & Sep & EscapePart(Arrangement) & Sep & ArrangementMatchMode
            OptionsToString = Tools.StripIllegals(OptionsToString, 0)

            Return OptionsToString

        Catch exp As Exception
            sOptions = ""
            Return sOptions
        End Try
    End Function

    ''' <summary>
    ''' Reads the layout written by OptionsToString back into the properties, by index. Parts 0 to 7
    ''' are read without a bounds check, so a string with fewer than eight parts throws partway
    ''' through. Properties assigned before that point keep their new values. Parts 8 to 13 are
    ''' optional, and properties they would set keep their previous values when the string is
    ''' shorter.
    ''' </summary>
    Public Sub OptionsFromString(ByVal sOptions As String)
        Dim sOords() As String
        Dim dToday As Date, dCheck As Date
        ' Used only by the ParseExact fallback, so the dd.MM.yyyy pattern does not depend on the
        ' current culture.
        Dim DateFormat As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture

        Try
            ' Captured once so every "Now" part gets the same instant. If both FromIn and ToIn
            ' read "Now", they are equal, and the builders then take their same-day datediff
            ' branch.
            dToday = Now
            Today = False

            ' Split on an empty string gives a one-element array, so reading index 1 throws and
            ' the Catch below reports it.
            sOords = Split(sOptions, Sep)
            Text = UnescapePart(sOords(0))

            '0: keine Angabe, kein Datumcharacter im String
            If sOords(1) = "" Then
                ' Nothing stores the default Date, which is the value this class treats as an
                ' empty bound.
                FromIn = Nothing
            ElseIf sOords(1) = "Now" Then
                ' "Now" stores the load time and sets Today. With Today set, the query builders
                ' compare equal From/To bounds against the server's GETDATE(). Today is cleared
                ' at the start of each load.
                FromIn = dToday
                Today = True
            ElseIf Date.TryParse(sOords(1), dCheck) Then
                FromIn = dCheck
            Else
                FromIn = Date.ParseExact(sOords(1), "dd.MM.yyyy", DateFormat)
            End If

            ' ToIn, FromOut and ToOut follow the same four-way rule as FromIn: empty, "Now",
            ' culture parse, then the fixed dotted pattern.
            If sOords(2) = "" Then
                ToIn = Nothing
            ElseIf sOords(2) = "Now" Then
                ToIn = dToday
                Today = True
            ElseIf Date.TryParse(sOords(2), dCheck) Then
                ToIn = dCheck
            Else
                ToIn = Date.ParseExact(sOords(2), "dd.MM.yyyy", DateFormat)
            End If

            ' A "Now" in any of the four date parts sets Today. The builders only consult that
            ' flag when a From bound equals its To bound.
            If sOords(3) = "" Then
                FromOut = Nothing
            ElseIf sOords(3) = "Now" Then
                FromOut = dToday
                Today = True
            ElseIf Date.TryParse(sOords(3), dCheck) Then
                FromOut = dCheck
            Else
                FromOut = Date.ParseExact(sOords(3), "dd.MM.yyyy", DateFormat)
            End If

            If sOords(4) = "" Then
                ToOut = Nothing
            ElseIf sOords(4) = "Now" Then
                ToOut = dToday
                Today = True
            ElseIf Date.TryParse(sOords(4), dCheck) Then
                ToOut = dCheck
            Else
                ToOut = Date.ParseExact(sOords(4), "dd.MM.yyyy", DateFormat)
            End If

            ' Field and State are stored as written. Only FieldValue among these three was escaped
            ' by OptionsToString, so only it is unescaped.
            Field = sOords(5)
            FieldValue = UnescapePart(sOords(6))
            State = sOords(7)
            ' Each UBound check lets a string with fewer parts load without an index error,
            ' leaving the matching property as it was.
            If UBound(sOords) >= 8 Then FieldMatchMode = sOords(8)
            If UBound(sOords) >= 9 Then StateMatchMode = sOords(9)
            If UBound(sOords) >= 10 Then
                ' An id that colCompanies does not hold, including the empty part written when no
                ' company was saved, leaves Company unchanged and does not reset it.
                If colCompanies.ContainsKey(sOords(10)) Then
                    Company = colCompanies.Item(sOords(10))
                End If
            End If
            If UBound(sOords) >= 11 Then CompanyMatchMode = sOords(11)
            ' Arrangement is the third escaped free-text part, after Text and FieldValue.
            If UBound(sOords) >= 12 Then Arrangement = UnescapePart(sOords(12))
            If UBound(sOords) >= 13 Then ArrangementMatchMode = sOords(13)
        Catch Excp As Exception
            ' Errors are reported without being rethrown. The instance keeps the mix of new and
            ' old values that existed at the point of failure.
            modError.HandleError(Excp.Message, 0, "Search:OptionsFromString()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads an eight-part layout with one date per direction. Part 1 fills both FromIn and ToIn,
    ''' and part 2 fills both FromOut and ToOut. The builders therefore see equal bounds and match
    ''' by calendar day through datediff. Each part is converted implicitly from String to Date, so
    ''' an empty or unparsable date part throws and stops the load at that point. Nothing is
    ''' unescaped here, and Today and Company are not touched.
    ''' </summary>
    Public Sub OptionsFromOldString(ByVal sOptions As String)
        Dim sOords() As String

        Try
            sOords = Split(sOptions, "&")
            Text = sOords(0)
            FromIn = sOords(1)
            ToIn = sOords(1)
            FromOut = sOords(2)
            ToOut = sOords(2)
            Field = sOords(3)
            FieldValue = sOords(4)
            State = sOords(5)
            If UBound(sOords) >= 6 Then FieldMatchMode = sOords(6)
            If UBound(sOords) >= 7 Then StateMatchMode = sOords(7)
        Catch Excp As Exception
            modError.HandleError(Excp.Message, 0, "Search:OptionsFromString()", 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full result query. Each criterion that is set adds one condition to a single AND
    ''' chain, and bClose records whether WHERE has been written yet. Parameters are added to objCmd
    ''' together with the text that names them, so the two must stay in step when a block changes.
    ''' The final location filter is always added.
    ''' </summary>
    Public Function MakeSearchCommand() As SqlCommand
        Dim objSb As StringBuilder, objCmd As SqlCommand, bClose As Boolean
        Dim bFoundField As Boolean
        Dim objFld As Field
        Dim i As Integer, blankField As Boolean

        objSb = New StringBuilder
        ' True means no WHERE has been written yet. Each block writes WHERE the first time and AND
        ' after that, so blocks can be reordered without breaking the syntax.
        bClose = True
        objCmd = New SqlCommand
        ' The LEFT JOIN keeps visits with no matching company row, and Company.Name is null for
        ' them. This is why the location filter at the end needs its own rule for such rows.
        objSb.Append("SELECT VisitInfo.*, Company.Name FROM VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id")


        'Text
        If Text <> "" Then
            If bClose Then
                objSb.Append(" WHERE (")
                bClose = False
            Else
                objSb.Append(" AND (")
            End If
            ' Both parameters get the same %Text% value: one is used against the Value columns and
            ' one against company names. A % or _ inside Text keeps its LIKE meaning, because the
            ' value is not changed beyond the outer wildcards.
            objCmd.Parameters.Add("@Text", SqlDbType.VarChar, 1000)
            objCmd.Parameters.Add("@CName", SqlDbType.VarChar, 50, "Name")
            objCmd.Parameters("@Text").Value = "%" & Text & "%"
            objCmd.Parameters("@CName").Value = "%" & Text & "%"
            ' Covers Value1 through ValueN, where N is fh.Fields.Count, regardless of whether each
            ' field is in use. With N = 2 the text reads "VisitInfo.Value1 like @Text Or
            ' VisitInfo.Value2 like @Text", followed by the company subquery.
            For i = 1 To fh.Fields.Count
                objFld = fh.Fields.Item(i - 1)
                If i = fh.Fields.Count Then
                    objSb.Append("VisitInfo.Value" & i & " like @Text ")
                Else
                    objSb.Append("VisitInfo.Value" & i & " like @Text Or ")
                End If
            Next
            ' Closes the parenthesis opened with WHERE or AND above, so the OR list stays a single
            ' condition inside the AND chain.
            objSb.Append(" Or VisitInfo.CompanyId in (Select Id From Company Where Name Like @CName)) ")
        End If

        'From In - To In - From Out - To Out
        If _
            FromIn <> CDate("#12:00:00 AM#") Or FromOut <> CDate("#12:00:00 AM#") Or ToIn <> CDate("#12:00:00 AM#") Or _
          ToOut <> CDate("#12:00:00 AM#") Or _
          Today Then

            ' The block is entered when any bound is set or Today is set. Inside it, In conditions
            ' and Out conditions are joined with OR, so a visit matching either date range passes.
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            ' Records whether an In condition opened "((". The Out part then knows to add " or "
            ' and the closing parenthesis.
            blankField = False
            ' A date parameter is added for every set bound; with Today set, the same-day branches
            ' below compare with GETDATE() instead.
                If FromIn <> CDate("#12:00:00 AM#") Then
                    ' Each bound gets its own parameter whenever it is set, even if the chosen
                    ' branch below does not name it. Example: @ToInDate is still added when FromIn
                    ' equals ToIn.
                    objCmd.Parameters.Add("@FromInDate", SqlDbType.DateTime, 16, "VisitInfo.InDate")
                    objCmd.Parameters("@FromInDate").Value = FromIn
                End If
                If FromOut <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@FromOutDate", SqlDbType.DateTime, 16, "VisitInfo.OutDate")
                    objCmd.Parameters("@FromOutDate").Value = FromOut
                End If
                If ToIn <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@ToInDate", SqlDbType.DateTime, 16, "InDate")
                    objCmd.Parameters("@ToInDate").Value = ToIn
                End If
                If ToOut <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@ToOutDate", SqlDbType.DateTime, 16, "OutDate")
                    objCmd.Parameters("@ToOutDate").Value = ToOut
                End If

            ' From In Date
            If FromIn <> CDate("#12:00:00 AM#") And ToIn <> CDate("#12:00:00 AM#") Then
                ' With both In bounds set, the text opens "((". It is closed by the Out branch or
                ' by the final Else, so each path leaves the parentheses balanced.
                blankField = True
                ' Equal bounds match by calendar day. If FromIn and ToIn are the same day,
                ' datediff(day, ...) = 0 accepts any InDate on that day whatever its time.
                If FromIn = ToIn Then
                    If Today = True Then
                        objSb.Append(" (( datediff(day,VisitInfo.indate,GETDATE()) = 0 ) ")
                    Else
                        objSb.Append(" (( datediff(day,VisitInfo.indate,@FromInDate) = 0 ) ")
                    End If
                Else
                    ' The range is inclusive at both ends. If ToIn has no time of day, visits
                    ' later on that last day fall outside it.
                    objSb.Append(" (( VisitInfo.InDate >= @FromInDate and VisitInfo.InDate <= @ToInDate ) ")
                End If
            ElseIf FromIn <> CDate("#12:00:00 AM#") And ToIn = CDate("#12:00:00 AM#") Then
                ' Only a lower bound. The "((" opened here is closed by one of the Out branches
                ' below.
                blankField = True
                objSb.Append(" (( VisitInfo.InDate >= @FromInDate )")
            ElseIf FromIn = CDate("#12:00:00 AM#") And ToIn <> CDate("#12:00:00 AM#") Then
                blankField = True
                objSb.Append(" (( VisitInfo.InDate <= @ToInDate )")
            End If
            ' Trace with all four bounds set and different: " (( In range ) or ( Out range ))".
            ' With only Out bounds set, blankField is False and the condition stays " ( Out range
            ' )" with no extra parenthesis.
            If FromOut <> CDate("#12:00:00 AM#") And ToOut <> CDate("#12:00:00 AM#") Then
                If blankField = True Then objSb.Append(" or ")
                If FromOut = ToOut Then
                    If Today = True Then
                        objSb.Append(" ( datediff(day,VisitInfo.outdate,GETDATE()) = 0 ) ")
                    Else
                        objSb.Append(" ( datediff(day,VisitInfo.outdate,@FromOutDate) = 0 ) ")
                    End If
                Else
                    objSb.Append(" ( VisitInfo.outDate >= @FromOutDate and VisitInfo.OutDate <= @ToOutDate )")
                End If
                If blankField = True Then objSb.Append(")")
            ElseIf FromOut <> CDate("#12:00:00 AM#") And ToOut = CDate("#12:00:00 AM#") Then
                If blankField = True Then objSb.Append(" or ")
                objSb.Append(" ( VisitInfo.OutDate >= @FromOutDate )")
                If blankField = True Then objSb.Append(")")
            ElseIf FromOut = CDate("#12:00:00 AM#") And ToOut <> CDate("#12:00:00 AM#") Then
                If blankField = True Then objSb.Append(" or ")
                objSb.Append(" ( VisitInfo.OutDate <= @ToOutDate )")
                If blankField = True Then objSb.Append(")")
            Else
                ' Reached when no Out bound is set. It closes the "((" that an In condition
                ' opened, or adds nothing if there was none.
                If blankField = True Then objSb.Append(")")
            End If

        End If

        'Field
        If FieldValue <> "" Or FieldMatchMode = FieldMatchType.NoValue Or FieldMatchMode = FieldMatchType.NotNoValue Then
            ' Entered when a value was typed or when the mode is NoValue or NotNoValue, which need
            ' no value.
            If bClose Then
                objSb.Append(" where ")
                bClose = False
            Else
                objSb.Append(" and ")
            End If
            ' Val keeps only the leading number of Field. "5" gives VisitInfo.Value5, and an empty
            ' Field gives Value0.
            objCmd.Parameters.Add("@Field", SqlDbType.VarChar, 1000)
            Select Case FieldMatchMode
                Case FieldMatchType.Equals
                    objCmd.Parameters("@Field").Value = FieldValue
                    ' Equals and NotEqual compare exactly with = and <>, with no wildcards added.
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " = @Field ")
                Case FieldMatchType.NotEqual
                    objCmd.Parameters("@Field").Value = FieldValue
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " <> @Field ")
                Case FieldMatchType.Contains
                    objCmd.Parameters("@Field").Value = "%" & FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
                Case FieldMatchType.NotContains
                    objCmd.Parameters("@Field").Value = "%" & FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " not like @Field ")
                Case FieldMatchType.NoValue
                    ' LIKE with an empty pattern matches only empty strings. NULL values pass
                    ' neither this test nor the NotNoValue test below.
                    objCmd.Parameters("@Field").Value = ""
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
                Case FieldMatchType.NotNoValue
                    objCmd.Parameters("@Field").Value = ""
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " not like @Field ")
                Case Else
                    ' An unrecognised mode behaves like Contains.
                    objCmd.Parameters("@Field").Value = "%" & FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
            End Select
        End If

        'State
        If Not (State = "" Or State = Nothing) Then
            ' Nothing and "" both count as no state, because VB compares a Nothing string as
            ' empty.
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            ' AddWithValue takes the parameter type from the String value. The mode decides only
            ' the operator, and an unknown mode compares for equality.
            objCmd.Parameters.AddWithValue("@State", State)
            Select Case StateMatchMode
                Case StateMatchType.Equals
                    objSb.Append(" VisitInfo.status  = @State ")
                Case StateMatchType.NotEqual
                    objSb.Append(" VisitInfo.status <> @State ")
                Case Else
                    objSb.Append(" VisitInfo.status = @State ")
            End Select
        End If

        'Group
        If Not (Group = "" Or Group = Nothing) Then
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            ' Group is not part of the options string, so a value here comes only from direct
            ' assignment.
            objCmd.Parameters.AddWithValue("@Group", Group)
            Select Case GroupMatchMode
                Case GroupMatchType.Equals
                    objSb.Append(" VisitInfo.GroupId  = @Group ")
                Case GroupMatchType.NotEqual
                    objSb.Append(" VisitInfo.GroupId <> @Group ")
                Case Else
                    objSb.Append(" VisitInfo.GroupId = @Group ")
            End Select
        End If

        'Rel. To Company
        If CompanyMatchMode = CompanyMatchType.NotEqualCompany Or CompanyMatchMode = CompanyMatchType.EqualCompany Then
            ' The EqualCompany and NotEqualCompany modes ignore the selected Company. They only
            ' test whether the visit points to an existing company row.
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case CompanyMatchMode
                Case CompanyMatchType.NotEqualCompany
                    ' Selects visits whose CompanyId is null or has no row in Company. With the
                    ' LEFT JOIN these rows carry a null Company.LocationId, which is why the
                    ' closing filter has a NotEqualCompany exception.
                    objSb.Append(" (VisitInfo.CompanyId not in (Select Id From Company) Or CompanyId IS NULL) ")
                Case CompanyMatchType.EqualCompany
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company) ")
            End Select
        ElseIf Not Company Is Nothing AndAlso Company.Name <> "" Then
            'Company
            If bClose Then
                ' Reached only when the mode is not one of the two relation modes and a company
                ' name is set.
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case CompanyMatchMode
                Case CompanyMatchType.Equals
                    ' Exact name match through a subquery on Company, so several companies with
                    ' the same name all match.
                    objCmd.Parameters.AddWithValue("@CompanyName", Company.Name)
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name = @CompanyName) ")
                Case CompanyMatchType.NotEqual
                    objCmd.Parameters.AddWithValue("@CompanyName", Company.Name)
                    ' Matches visits linked to any company with a different name. Visits without a
                    ' company are not matched, because the subquery only yields existing ids.
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name <> @CompanyName) ")
                Case Else
                    ' Any other mode, including an empty one, matches company names containing the
                    ' text.
                    objCmd.Parameters.AddWithValue("@CompanyName", "%" & Company.Name & "%")
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name like @CompanyName) ")
            End Select
        End If

        'Arrangement
        If Arrangement <> "" Or (ArrangementMatchMode = ArrangementMatchType.NoValue Or ArrangementMatchMode = ArrangementMatchType.NotNoValue) Then
            ' As with Field, the NoValue and NotNoValue modes enter without any Arrangement text.
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case ArrangementMatchMode
                Case ArrangementMatchType.Contains
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement like @Arrangement ")
                Case ArrangementMatchType.NotContains
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement not like @Arrangement ")
                Case ArrangementMatchType.Equals
                    objCmd.Parameters.AddWithValue("@Arrangement", Arrangement)
                    objSb.Append(" VisitInfo.Arrangement = @Arrangement ")
                Case ArrangementMatchType.NoValue
                    ' These two modes use literal '' instead of a parameter, so no @Arrangement is
                    ' added for them.
                    objSb.Append(" VisitInfo.Arrangement = '' ")
                Case ArrangementMatchType.NotNoValue
                    objSb.Append(" VisitInfo.Arrangement not like '' ")
                Case Else
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement like @Arrangement ")
            End Select
        End If

        ' This filter is always added, so every result is limited to companies at
        ' My.Settings.Location. A visit without a matching company row belongs to no site, so it
        ' passes only in NotEqualCompany mode, which asks for it.
        If bClose Then
            ' Reached with bClose still True only when no criterion was set. The location filter
            ' then becomes the whole WHERE clause.
            objSb.Append(" where ")
            bClose = False
        Else
            objSb.Append(" and ")
        End If
        ' Concatenating "" turns a Nothing setting into an empty string, so AddWithValue never
        ' receives Nothing.
        objCmd.Parameters.AddWithValue("@Location", My.Settings.Location & "")
        ' Trace: in NotEqualCompany mode a visit with no company row has a null Company.Id, so it
        ' passes through the OR. In every other mode such a visit is dropped, because its null
        ' LocationId never equals @Location.
        objSb.Append(If(CompanyMatchMode = CompanyMatchType.NotEqualCompany, " (Company.LocationId = @Location OR Company.Id IS NULL)", " Company.LocationId = @Location"))

        ' The command has no connection and no transaction. The caller supplies them before
        ' executing.
        objCmd.CommandText = (objSb.ToString)
        objCmd.CommandType = CommandType.Text
        Return objCmd
    End Function


    ''' <summary>
    ''' Builds a SELECT DISTINCT over the in-use search fields, returning the distinct value
    ''' combinations that match the criteria. It applies the same criteria blocks as
    ''' MakeSearchCommand, with these differences: an INNER JOIN, a date guard that ignores Today, a
    ''' different Field mode mapping, and a location filter without the NotEqualCompany exception.
    ''' </summary>
    Public Function MakeDistinctSearchCommand() As SqlCommand
        Dim objSb As StringBuilder, objCmd As SqlCommand, bClose As Boolean
        Dim bFoundField As Boolean
        Dim objFld As Field
        Dim i As Integer, blankField As Boolean

        objSb = New StringBuilder
        bClose = True
        objCmd = New SqlCommand
        ' Example: in-use search fields with StoreIndex 2 and 5, where the first is flagged
        ' IsFirstField, give "SELECT Distinct VisitInfo.Value2,VisitInfo.Value5".
        objSb.Append("SELECT Distinct")
        For i = 0 To fh.Fields.Count - 1
            If fh.Fields.Item(i).IsInUse Then
                If fh.Fields.Item(i).IsSearchField Then
                    ' Only the field flagged IsFirstField is written without a leading comma. The
                    ' column list is valid only if that field is the first in-use search field the
                    ' loop reaches.
                    If fh.Fields.Item(i).IsFirstField Then
                        objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex))
                    Else
                        objSb.Append(",VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex))
                    End If
                End If
            End If
        Next

        ' The INNER JOIN drops visits that have no matching company row before any WHERE condition
        ' applies.
        objSb.Append(" From VisitInfo INNER JOIN COMPANY ON VisitInfo.CompanyId = Company.Id")
        'Text
        If Text <> "" Then
            ' The text search here matches Value1 through ValueN by list position, while the
            ' select list above uses StoreIndex.
            If bClose Then
                objSb.Append(" WHERE (")
                bClose = False
            Else
                objSb.Append(" AND (")
            End If
            objCmd.Parameters.Add("@Text", SqlDbType.VarChar, 1000)
            objCmd.Parameters.Add("@CName", SqlDbType.VarChar, 50, "Name")
            objCmd.Parameters("@Text").Value = "%" & Text & "%"
            objCmd.Parameters("@CName").Value = "%" & Text & "%"
            For i = 1 To fh.Fields.Count
                objFld = fh.Fields.Item(i - 1)
                If i = fh.Fields.Count Then
                    objSb.Append("VisitInfo.Value" & i & " like @Text ")
                Else
                    objSb.Append("VisitInfo.Value" & i & " like @Text Or ")
                End If
            Next
            objSb.Append(" Or VisitInfo.CompanyId in (Select Id From Company Where Name Like @CName)) ")
        End If

        'From In - To In - From Out - To Out
        If _
            FromIn <> CDate("#12:00:00 AM#") Or FromOut <> CDate("#12:00:00 AM#") Or ToIn <> CDate("#12:00:00 AM#") Or _
          ToOut <> CDate("#12:00:00 AM#") Then

            ' Unlike MakeSearchCommand, Today alone does not enter this block. Today still picks
            ' GETDATE() below when equal bounds are set.
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            blankField = False
                ' The same parameter rules as MakeSearchCommand apply: one parameter for every set
                ' bound, whether or not its branch names it.
                If FromIn <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@FromInDate", SqlDbType.DateTime, 16, "VisitInfo.InDate")
                    objCmd.Parameters("@FromInDate").Value = FromIn
                End If
                If FromOut <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@FromOutDate", SqlDbType.DateTime, 16, "VisitInfo.OutDate")
                    objCmd.Parameters("@FromOutDate").Value = FromOut
                End If
                If ToIn <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@ToInDate", SqlDbType.DateTime, 16, "InDate")
                    objCmd.Parameters("@ToInDate").Value = ToIn
                End If
                If ToOut <> CDate("#12:00:00 AM#") Then
                    objCmd.Parameters.Add("@ToOutDate", SqlDbType.DateTime, 16, "OutDate")
                    objCmd.Parameters("@ToOutDate").Value = ToOut
                End If

            ' From In Date
            If FromIn <> CDate("#12:00:00 AM#") And ToIn <> CDate("#12:00:00 AM#") Then
                blankField = True
                If FromIn = ToIn Then
                    ' Today <> False is the same test as Today = True in MakeSearchCommand.
                    If Today <> False Then
                        objSb.Append(" (( datediff(day,VisitInfo.indate,GETDATE()) = 0 ) ")
                    Else
                        objSb.Append(" (( datediff(day,VisitInfo.indate,@FromInDate) = 0 ) ")
                    End If
                Else
                    objSb.Append(" (( VisitInfo.InDate >= @FromInDate and VisitInfo.InDate <= @ToInDate )")
                End If
            ElseIf FromIn <> CDate("#12:00:00 AM#") And ToIn = CDate("#12:00:00 AM#") Then
                blankField = True
                objSb.Append(" (( VisitInfo.InDate >= @FromInDate )")
            ElseIf FromIn = CDate("#12:00:00 AM#") And ToIn <> CDate("#12:00:00 AM#") Then
                blankField = True
                objSb.Append(" (( VisitInfo.InDate <= @ToInDate )")
            End If
            If FromOut <> CDate("#12:00:00 AM#") And ToOut <> CDate("#12:00:00 AM#") Then
                If blankField = True Then
                    objSb.Append(" or ")
                End If
                If FromOut = ToOut Then
                    If Today <> False Then
                        objSb.Append(" ( datediff(day,VisitInfo.outdate,GETDATE()) = 0 ) ")
                    Else
                        objSb.Append(" ( datediff(day,VisitInfo.outdate,@FromOutDate) = 0 ) ")
                    End If
                Else
                    objSb.Append(" ( VisitInfo.outDate >= @FromOutDate and VisitInfo.OutDate <= @ToOutDate )")
                End If
                If blankField = True Then objSb.Append(")")
            ElseIf FromOut <> CDate("#12:00:00 AM#") And ToOut = CDate("#12:00:00 AM#") Then
                If blankField = True Then objSb.Append(" or ")
                objSb.Append(" ( VisitInfo.OutDate >= @FromOutDate )")
                If blankField = True Then objSb.Append(")")
            ElseIf FromOut = CDate("#12:00:00 AM#") And ToOut <> CDate("#12:00:00 AM#") Then
                If blankField = True Then objSb.Append(" or ")
                objSb.Append(" ( VisitInfo.OutDate <= @ToOutDate )")
                If blankField = True Then objSb.Append(")")
            Else
                If blankField = True Then objSb.Append(")")
            End If

        End If

        'Field
        If FieldValue <> "" Or FieldMatchMode = FieldMatchType.NoValue Or FieldMatchMode = FieldMatchType.NotNoValue Then
            If bClose Then
                objSb.Append(" where ")
                bClose = False
            Else
                objSb.Append(" and ")
            End If
            ' The modes do not map as they do in MakeSearchCommand. Equals and NotEqual use LIKE
            ' and NOT LIKE, there is a StartWith case, and Contains falls into Case Else.
            objCmd.Parameters.Add("@Field", SqlDbType.VarChar, 1000)
            Select Case FieldMatchMode
                Case FieldMatchType.Equals
                    objCmd.Parameters("@Field").Value = FieldValue
                    ' The value gets no added wildcards, but any % or _ already in FieldValue
                    ' still acts as a wildcard under LIKE.
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
                Case FieldMatchType.NotEqual
                    objCmd.Parameters("@Field").Value = FieldValue
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " not like @Field ")
                ' Example: FieldValue "Mü" becomes the pattern "Mü%", which matches values
                ' beginning with it.
                Case FieldMatchType.StartWith
                    objCmd.Parameters("@Field").Value = FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
                Case FieldMatchType.NotContains
                    objCmd.Parameters("@Field").Value = "%" & FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " not like @Field ")
                Case FieldMatchType.NoValue
                    objCmd.Parameters("@Field").Value = ""
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
                Case FieldMatchType.NotNoValue
                    objCmd.Parameters("@Field").Value = ""
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " not like @Field ")
                Case Else
                    objCmd.Parameters("@Field").Value = "%" & FieldValue & "%"
                    objSb.Append(" VisitInfo.Value" & Val(Field) & " like @Field ")
            End Select
        End If

        'State
        If Not (State = "" Or State = Nothing) Then
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            ' The State, Group, Company and Arrangement blocks repeat those in MakeSearchCommand
            ' clause for clause.
            objCmd.Parameters.AddWithValue("@State", State)
            Select Case StateMatchMode
                Case StateMatchType.Equals
                    objSb.Append(" VisitInfo.status  = @State ")
                Case StateMatchType.NotEqual
                    objSb.Append(" VisitInfo.status <> @State ")
                Case Else
                    objSb.Append(" VisitInfo.status = @State ")
            End Select
        End If

        'Group
        If Not (Group = "" Or Group = Nothing) Then
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            objCmd.Parameters.AddWithValue("@Group", Group)
            Select Case GroupMatchMode
                Case GroupMatchType.Equals
                    objSb.Append(" VisitInfo.GroupId  = @Group ")
                Case GroupMatchType.NotEqual
                    objSb.Append(" VisitInfo.GroupId <> @Group ")
                Case Else
                    objSb.Append(" VisitInfo.GroupId = @Group ")
            End Select
        End If

        'Rel. To Company
        If CompanyMatchMode = CompanyMatchType.NotEqualCompany Or CompanyMatchMode = CompanyMatchType.EqualCompany Then
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case CompanyMatchMode
                Case CompanyMatchType.NotEqualCompany
                    ' Because of the INNER JOIN, every row reaching this condition already has a
                    ' company row.
                    objSb.Append(" (VisitInfo.CompanyId not in (Select Id From Company) Or CompanyId IS NULL) ")
                Case CompanyMatchType.EqualCompany
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company) ")
            End Select
        ElseIf Not Company Is Nothing AndAlso Company.Name <> "" Then
            'Company
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case CompanyMatchMode
                Case CompanyMatchType.Equals
                    objCmd.Parameters.AddWithValue("@CompanyName", Company.Name)
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name = @CompanyName) ")
                Case CompanyMatchType.NotEqual
                    objCmd.Parameters.AddWithValue("@CompanyName", Company.Name)
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name <> @CompanyName) ")
                Case Else
                    objCmd.Parameters.AddWithValue("@CompanyName", "%" & Company.Name & "%")
                    objSb.Append(" VisitInfo.CompanyId in (Select Id From Company Where Name like @CompanyName) ")
            End Select
        End If

        'Arrangement
        If Arrangement <> "" Or (ArrangementMatchMode = ArrangementMatchType.NoValue Or ArrangementMatchMode = ArrangementMatchType.NotNoValue) Then
            If bClose Then
                objSb.Append(" WHERE ")
                bClose = False
            Else
                objSb.Append(" AND ")
            End If
            Select Case ArrangementMatchMode
                Case ArrangementMatchType.Contains
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement like @Arrangement ")
                Case ArrangementMatchType.NotContains
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement not like @Arrangement ")
                Case ArrangementMatchType.Equals
                    objCmd.Parameters.AddWithValue("@Arrangement", Arrangement)
                    objSb.Append(" VisitInfo.Arrangement = @Arrangement ")
                Case ArrangementMatchType.NoValue
                    objSb.Append(" VisitInfo.Arrangement = '' ")
                Case ArrangementMatchType.NotNoValue
                    objSb.Append(" VisitInfo.Arrangement not like '' ")
                Case Else
                    objCmd.Parameters.AddWithValue("@Arrangement", "%" & Arrangement & "%")
                    objSb.Append(" VisitInfo.Arrangement like @Arrangement ")
            End Select
        End If

        ' Always appended, as in MakeSearchCommand, but without the Company.Id IS NULL exception.
        If bClose Then
            objSb.Append(" where ")
            bClose = False
        Else
            objSb.Append(" and ")
        End If
        ' The "" concatenation keeps a Nothing setting from reaching AddWithValue.
        objCmd.Parameters.AddWithValue("@Location", My.Settings.Location & "")
        objSb.Append(" Company.LocationId = @Location")

        objCmd.CommandText = (objSb.ToString)
        objCmd.CommandType = CommandType.Text
        Return objCmd
    End Function

    ''' <summary>
    ''' Finds the most recent visit whose in-use search fields all equal the values of e, matched by
    ''' StoreIndex. A value that compares equal to Nothing becomes IS NULL instead of a parameter.
    ''' No location filter is applied.
    ''' </summary>
    Public Function MakeSearchCommand(ByVal e As Entry) As SqlCommand
        Dim objSb As StringBuilder, objCmd As SqlCommand, bClose As Boolean
        Dim bFoundField As Boolean
        Dim i As Integer, blankField As Boolean

        objSb = New StringBuilder
        bClose = True
        objCmd = New SqlCommand
        ' TOP 1 together with the closing ORDER BY RegDate DESC returns only the newest matching
        ' visit.
        objSb.Append("SELECT TOP 1 VisitInfo.*, Company.Name FROM VisitInfo LEFT JOIN COMPANY ON VisitInfo.CompanyId = Company.Id")

        ' bClose was just set to True, so this always writes " WHERE (".
        If bClose Then
            objSb.Append(" WHERE (")
            bClose = False
        Else
            objSb.Append(" AND (")
        End If
        ' Only fields that are both in use and search fields add a condition. The first one is
        ' written bare and every later one starts with " AND".
        For i = 0 To fh.Fields.Count - 1
            If fh.Fields.Item(i).IsInUse Then
                If fh.Fields.Item(i).IsSearchField Then
                    If fh.Fields.Item(i).IsFirstField Then
                        ' StoreIndex 1 to 16 selects e.Value1 to e.Value16. A field with any other
                        ' StoreIndex adds no condition.
                        Select Case fh.Fields.Item(i).StoreIndex
                            Case 1
                                ' In VB an empty string also compares equal to Nothing, so an
                                ' empty value gives an IS NULL test rather than = ''.
                                If e.Value1 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    ' Parameter names come from StoreIndex, for example @Val3 for
                                    ' Value3. They stay unique as long as no two in-use search
                                    ' fields share a StoreIndex.
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value1)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 2
                                If e.Value2 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value2)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 3
                                If e.Value3 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value3)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 4
                                If e.Value4 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value4)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 5
                                If e.Value5 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value5)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 6
                                If e.Value6 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value6)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 7
                                If e.Value7 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value7)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 8
                                If e.Value8 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value8)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 9
                                If e.Value9 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value9)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 10
                                If e.Value10 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value10)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 11
                                If e.Value11 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value11)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 12
                                If e.Value12 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value12)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 13
                                If e.Value13 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value13)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 14
                                If e.Value14 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value14)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 15
                                If e.Value15 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value15)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 16
                                If e.Value16 = Nothing Then
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value16)
                                    objSb.Append(" VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                        End Select
                    Else
                        ' Same mapping as the branch above, with each condition prefixed by " AND"
                        ' to join it to the first one.
                        Select Case fh.Fields.Item(i).StoreIndex
                            Case 1
                                If e.Value1 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value1)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 2
                                If e.Value2 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value2)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 3
                                If e.Value3 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value3)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 4
                                If e.Value4 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value4)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 5
                                If e.Value5 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value5)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 6
                                If e.Value6 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value6)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 7
                                If e.Value7 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value7)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 8
                                If e.Value8 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value8)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 9
                                If e.Value9 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value9)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 10
                                If e.Value10 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value10)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 11
                                If e.Value11 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value11)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 12
                                If e.Value12 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value12)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 13
                                If e.Value13 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value13)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 14
                                If e.Value14 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value14)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 15
                                If e.Value15 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value15)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                            Case 16
                                If e.Value16 = Nothing Then
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " IS NULL")
                                Else
                                    objCmd.Parameters.AddWithValue("@Val" & CStr(fh.Fields.Item(i).StoreIndex), e.Value16)
                                    objSb.Append(" AND VisitInfo.Value" & CStr(fh.Fields.Item(i).StoreIndex) & " = @Val" & CStr(fh.Fields.Item(i).StoreIndex))
                                End If
                        End Select
                    End If
                End If
            End If
        Next
        ' Closes the parenthesis opened by " WHERE (" before the ORDER BY.
        objSb.Append(") Order by VisitInfo.RegDate DESC")

        objCmd.CommandText = (objSb.ToString)
        objCmd.CommandType = CommandType.Text
        Return objCmd
    End Function

    ''' <summary>
    ''' Returns every VisitInfo row with the given barcode, newest RegDate first. The query has no
    ''' company join and no location filter.
    ''' </summary>
    Public Function MakeSearchForBarcode(ByVal sBarcode As String) As SqlCommand
        Dim sSql As String
        Dim objCmd As SqlCommand
        sSql = "select * from VISITINFO where barcode = @Barcode order by RegDate DESC"
        objCmd = New SqlCommand(sSql)
        ' Concatenating "" sends an empty string instead of Nothing when no barcode is given.
        objCmd.Parameters.AddWithValue("@Barcode", sBarcode & "")
        objCmd.CommandType = CommandType.Text
        Return objCmd
    End Function

    ''' <summary>
    ''' Backing field for SQLCommandText only.
    ''' </summary>
    Private _sSql As String

    ''' <summary>
    ''' Creating an empty Company means Company is never Nothing unless a caller assigns Nothing.
    ''' </summary>
    Public Sub New()

        _Company = New Company

    End Sub
    ''' <summary>
    ''' Uses VB string comparison, so the result follows the file's Option Compare setting. A
    ''' Nothing Name compares as an empty string, which puts unnamed searches before named ones.
    ''' </summary>
    Public Function Compare(ByVal x As Search, ByVal y As Search) As Integer Implements IComparer(Of Search).Compare
        If x.Name < y.Name Then
            Return -1
        ElseIf x.Name > y.Name Then
            Return 1
        Else
            Return 0
        End If
    End Function
End Class

End Namespace
