' Holds one guestbook visit record as DataField-tagged private fields, each paired with a property
' whose setter, in most cases, raises PropertyChanged through OnItemChanged. Company, employee and
' location are each held twice: as ID strings that carry DataField tags and as linked objects that
' do not. Nothing in this class keeps each pair in step. Three builders turn the record into
' separator-terminated text, using fh.Fields to pick which of the sixteen Value properties to
' print, and in what order, by each item's StoreIndex. CopyTo clones a record into a fresh Entry,
' while CopyToNewVisit starts a new visit from an old one with a new Id, times chosen by status,
' and the active arrangement.
Imports System.Xml.Serialization
Imports Guestbook.Data.Bind
Imports System.Text
Imports Guestbook.Data

Namespace Types

    ''' <summary>
    ''' A single Entry
    ''' All values </summary>
    ''' <remarks>Corresponds to an entry in the SQL database. </remarks>


    Public Class Entry

        ''' <summary>
        ''' The visit status codes VisitInfo.Status holds (SQL_STATUS_* in modGlobal). EXProgramError
        ''' is no status: it is passed to HandleError as an error rating.
        ''' </summary>
        Public Enum State As Short
            ''' <summary>
            ''' CopyToNewVisit compares VisitStatus with the literals 0, 1 and 2 rather than with
            ''' these names. Those numbers line up with PRENotPresent, OnSite and Departed here, so
            ''' renumbering this enum will not change how that method behaves.
            ''' </summary>
            PRENotPresent = 0
            OnSite = 1
            Departed = 2
            Deleted = 3
            EXProgramError = 4
        End Enum

        ''' <summary>
        ''' Uses the same numbers as the first three State members. VisitStatus is a plain Short, so
        ''' neither enum constrains the values stored in it.
        ''' </summary>
        Public Enum entrystatus As Short
            Registered = 0
            CheckedIn = 1
            CheckedOut = 2
        End Enum

        ''' <summary>
        ''' CopyTo keeps this Id, so a clone shares its source's Id, while CopyToNewVisit replaces
        ''' it with a new GUID string.
        ''' </summary>
        <DataField("Id")>
        Private m_Id As String

        <DataField("GroupId", , True)>
        Private m_GroupId As String

        ''' <summary>
        ''' A Short defaults to 0, so a new Entry starts with status 0 until VisitStatus is set.
        ''' </summary>
        <DataField("Status", "0", True)>
        Private m_VisitStatus As Short

        ''' <summary>
        ''' The constructor fills this with the creation time, so it is never left at the Date
        ''' default.
        ''' </summary>
        <DataField("RegDate")>
        Private m_RegDate As Date

        ''' <summary>
        ''' Left at Date.MinValue until set, and the string builders print that default as an
        ''' ordinary date.
        ''' </summary>
        <DataField("InDate", , True)>
        Private m_InDate As Date

        <DataField("OutDate", , True)>
        Private m_OutDate As Date

        ''' <summary>
        ''' Holds only the ID; m_VisitCompany holds the linked object, and setting one does not
        ''' change the other.
        ''' </summary>
        <DataField("CompanyId", , True)>
        Private m_CompanyId As String

        <DataField("Arrangement", , True)>
        Private m_VisitArrangement As String

        <DataField("Barcode", , True)>
        Private m_BarCode As String

        <DataField("MagnetCode", , True)>
        Private m_Magnet As String

        <DataField("EmployeeId", , True)>
        Private m_EmployeeId As String

        <DataField("LocationId", , True)>
        Private m_LocationId As String

        <DataField("Value1", , True)>
        Private m_Value1 As String

        <DataField("Value2", , True)>
        Private m_Value2 As String

        <DataField("Value3", , True)>
        Private m_Value3 As String

        <DataField("Value4", , True)>
        Private m_Value4 As String

        <DataField("Value5", , True)>
        Private m_Value5 As String

        <DataField("Value6", , True)>
        Private m_Value6 As String

        <DataField("Value7", , True)>
        Private m_Value7 As String

        <DataField("Value8", , True)>
        Private m_Value8 As String

        <DataField("Value9", , True)>
        Private m_Value9 As String

        <DataField("Value10", , True)>
        Private m_Value10 As String

        <DataField("Value11", , True)>
        Private m_Value11 As String

        <DataField("Value12", , True)>
        Private m_Value12 As String

        <DataField("Value13", , True)>
        Private m_Value13 As String

        <DataField("Value14", , True)>
        Private m_Value14 As String

        <DataField("Value15", , True)>
        Private m_Value15 As String

        <DataField("Value16", , True)>
        Private m_Value16 As String

        ''' <summary>
        ''' Picture and Document hold byte arrays by reference, so both copy methods leave the new
        ''' Entry sharing the same arrays as the source.
        ''' </summary>
        <DataField("Picture", , True)>
        Private m_Pic As Byte()

        <DataField("Document", , True)>
        Private m_Doc As Byte()

        ''' <summary>
        ''' Raised with an empty EventArgs, so a handler learns which Entry changed but not which
        ''' property.
        ''' </summary>
        Public Event PropertyChanged As System.EventHandler

        ''' <summary>
        ''' These two start as empty strings, while the other string fields start as Nothing; VB's
        ''' string comparison with "" treats both the same.
        ''' </summary>
        <DataField("GNUsername", , True)>
        Private m_GNUN As String = ""

        <DataField("GNPassword", , True)>
        Private m_GNPW As String = ""

        ''' <summary>
        ''' Only the indexer below uses this list, and that indexer can replace items but never add
        ''' them.
        ''' </summary>
        Private m_VisitorInfo As New List(Of String)
        ''' <summary>
        ''' None of these three linked objects carries a DataField tag; they sit alongside
        ''' EmployeeId, CompanyId and LocationId without being tied to them.
        ''' </summary>
        Private m_Employee As Employee
        Private m_VisitCompany As Company
        Private m_Location As Location

        Default Public Property VisitorInfo(index As Integer) As String
            Get
                ' An index at or beyond Count throws here. A negative index reaches the list,
                ' which throws the same exception type.
                If index < m_VisitorInfo.Count Then
                    Return m_VisitorInfo(index)
                Else
                    Throw New ArgumentOutOfRangeException
                End If
            End Get
            Set(value As String)
                ' Writing follows the same bound as reading, so the list cannot grow through this
                ' property.
                If index < m_VisitorInfo.Count Then
                    m_VisitorInfo(index) = value
                Else
                    Throw New ArgumentOutOfRangeException
                End If
            End Set
        End Property

        ''' <summary>
        ''' Grapevine Username
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property Username() As String
            Get
                Return m_GNUN
            End Get
            Set(ByVal Value As String)
                ' The setter raises no PropertyChanged; the same holds for Password, LocationId
                ' and Location.
                m_GNUN = Value
            End Set
        End Property

        ''' <summary>
        ''' Grapevine Password
        ''' <remarks>Insecure, but this is probably a temporary solution.</remarks>
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property Password() As String
            Get
                Return m_GNPW
            End Get
            Set(ByVal Value As String)
                m_GNPW = Value
            End Set
        End Property

        ''' <summary>
        ''' Unique ID, not visible to user
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property Id() As String
            Get
                Return m_Id
            End Get
            Set(ByVal Value As String)
                m_Id = Value
                ' The event fires after every assignment, even when the new value equals the old
                ' one.
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Group ID, impacts printing order (chronological/organized in group)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property GroupId() As String
            Get
                Return m_GroupId
            End Get
            Set(ByVal Value As String)
                m_GroupId = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Status: Strings for display/Combobox/Reports
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property VisitStatus() As Short
            Get
                Return m_VisitStatus
            End Get
            Set(ByVal Value As Short)
                ' Any Short is accepted with no range check; CopyToNewVisit sets times only for 0,
                ' 1 and 2.
                m_VisitStatus = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Time of entering
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property InDate() As Date
            Get
                Return m_InDate
            End Get
            Set(ByVal Value As Date)
                m_InDate = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Time of leaving
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property OutDate() As Date
            Get
                Return m_OutDate
            End Get
            Set(ByVal Value As Date)
                m_OutDate = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Time of database entry
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property RegDate() As Date
            Get
                Return m_RegDate
            End Get
            Set(ByVal Value As Date)
                m_RegDate = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Link to object with all connected company properties
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property VisitCompany() As Company
            Get
                Return m_VisitCompany
            End Get
            Set(ByVal Value As Company)
                ' Replacing the company object leaves CompanyId as it was, and setting Nothing
                ' here makes ToString throw later.
                m_VisitCompany = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' ID of connected company
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property CompanyId() As String
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As String)
                m_CompanyId = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Type of visit
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property VisitArrangement() As String
            Get
                Return m_VisitArrangement
            End Get
            Set(ByVal Value As String)
                m_VisitArrangement = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Link to object with employee's properties
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property VisitEmployee() As Employee
            Get
                Return m_Employee
            End Get
            Set(ByVal Value As Employee)
                ' Setting this object leaves EmployeeId unchanged, and setting EmployeeId leaves
                ' this object unchanged.
                m_Employee = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' ID of connected employee
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property EmployeeId() As String
            Get
                Return m_EmployeeId
            End Get
            Set(ByVal Value As String)
                m_EmployeeId = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' ID of connected location
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property LocationId() As String
            Get
                Return m_LocationId
            End Get
            Set(ByVal Value As String)
                ' Unlike most setters, this one does not call OnItemChanged, so handlers are not
                ' told of the change.
                m_LocationId = Value
            End Set
        End Property

        ''' <summary>
        ''' Link to object with location info
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(ByVal Value As Location)
                ' The object is stored without raising PropertyChanged and without updating
                ' LocationId.
                m_Location = Value
            End Set
        End Property

        ''' <summary>
        ''' Barcode on personal ID/printout
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property Barcode() As String
            Get
                Return m_BarCode
            End Get
            Set(ByVal Value As String)
                m_BarCode = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Stores code from magnetic stripes etc.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Property MagnetStripe() As String
            Get
                Return m_Magnet
            End Get
            Set(ByVal Value As String)
                m_Magnet = Value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' The string builders choose Value1 to Value16 by StoreIndex 1 to 16; a new ValueN
        ''' property would need a Case added in all three of them.
        ''' </summary>
        Property Value1() As String
            Get
                Return m_Value1
            End Get
            Set(ByVal Value As String)
                m_Value1 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value2() As String
            Get
                Return m_Value2
            End Get
            Set(ByVal Value As String)
                m_Value2 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value3() As String
            Get
                Return m_Value3
            End Get
            Set(ByVal Value As String)
                m_Value3 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value4() As String
            Get
                Return m_Value4
            End Get
            Set(ByVal Value As String)
                m_Value4 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value5() As String
            Get
                Return m_Value5
            End Get
            Set(ByVal Value As String)
                m_Value5 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value6() As String
            Get
                Return m_Value6
            End Get
            Set(ByVal Value As String)
                m_Value6 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value7() As String
            Get
                Return m_Value7
            End Get
            Set(ByVal Value As String)
                m_Value7 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value8() As String
            Get
                Return m_Value8
            End Get
            Set(ByVal Value As String)
                m_Value8 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value9() As String
            Get
                Return m_Value9
            End Get
            Set(ByVal Value As String)
                m_Value9 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value10() As String
            Get
                Return m_Value10
            End Get
            Set(ByVal Value As String)
                m_Value10 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value11() As String
            Get
                Return m_Value11
            End Get
            Set(ByVal Value As String)
                m_Value11 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value12() As String
            Get
                Return m_Value12
            End Get
            Set(ByVal Value As String)
                m_Value12 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value13() As String
            Get
                Return m_Value13
            End Get
            Set(ByVal Value As String)
                m_Value13 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value14() As String
            Get
                Return m_Value14
            End Get
            Set(ByVal Value As String)
                m_Value14 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value15() As String
            Get
                Return m_Value15
            End Get
            Set(ByVal Value As String)
                m_Value15 = Value
                OnItemChanged()
            End Set
        End Property

        Property Value16() As String
            Get
                Return m_Value16
            End Get
            Set(ByVal Value As String)
                m_Value16 = Value
                OnItemChanged()
            End Set
        End Property

        Property Picture As Byte()
            Get
                Return m_Pic
            End Get
            Set(ByVal Value As Byte())
                ' The caller's array itself is stored, so later edits to its bytes show here
                ' without any PropertyChanged.
                m_Pic = Value
                OnItemChanged()
            End Set
        End Property

        Property Document As Byte()
            Get
                Return m_Doc
            End Get
            Set(ByVal Value As Byte())
                m_Doc = Value
                OnItemChanged()
            End Set
        End Property

        Public Sub New()
            ' RegDate and the two link objects are written straight to their fields, so the
            ' constructor raises no PropertyChanged.
            m_RegDate = Now
            ' A blank Company and Employee let ToString and ToStringFieldsOnly read Name without a
            ' null check. Location gets no such default and stays Nothing.
            m_VisitCompany = New Company
            m_Employee = New Employee
        End Sub

        Sub OnItemChanged()
            ' This method is public, so outside code can also raise the event without changing any
            ' value.
            RaiseEvent PropertyChanged(Me, New System.EventArgs)
        End Sub

#Region "String Conversions"
        ''' <summary>
        ''' String lists for Printing
        ''' </summary>
        ''' <param name="sSeparator"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Function ToString(Optional ByVal sSeparator As String = ";",
                                           Optional ByVal bOnlyNonEmpty As Boolean = True) As String
            ' Any exception is passed on to the caller rather than returned as the result text.
            ' Every appended item ends with the separator, so two items give "a;b;".
            Try


                ' The first five items are always written, even when empty, because bOnlyNonEmpty
                ' filters only the Value fields. With Id "7", unset dates, an empty group, a
                ' company "Acme" and one field "Ann", the result is Id, two default dates, an
                ' empty slot, then "Acme;Ann;".
                Dim sb As New StringBuilder

                With sb
                    'Appends first entire Entry properties (not part of the Fields object)

                    .Append(Id & sSeparator)
                    ' DateTime.ToString uses the current culture, so the date text changes with
                    ' the machine's regional settings.
                    .Append(Tools.StripIllegals(InDate.ToString, 0) & sSeparator)
                    .Append(Tools.StripIllegals(OutDate.ToString, 0) & sSeparator)
                    ' Id is appended as it is, while GroupId and the company name first pass
                    ' through Tools.StripIllegals.
                    .Append(Tools.StripIllegals(GroupId, 0) & sSeparator)
                    ' The constructor supplies a blank Company. If VisitCompany is later set to
                    ' Nothing, reading Name throws, and the exception reaches the caller.
                    .Append(Tools.StripIllegals(VisitCompany.Name, 0) & sSeparator)

                    'Appends Company, no need to add the date - it's part of the print date at the end
                    'Appends remaining fields according to Fields class

                    For i As Integer = 0 To 15

                        ' The loop always reads items 0 through 15, whatever the list's Count is.
                        ' A shorter list raises an exception, which the Catch below passes on to
                        ' the caller. Output order follows the list, not Value1..Value16: if item 0
                        ' has StoreIndex 3, Value3 is printed first. A StoreIndex outside 1 to 16
                        ' adds nothing.
                        Select Case fh.Fields.Item(i).StoreIndex

                            ' The test means "append unless filtering and empty". Because VB
                            ' compares Nothing equal to "", an unset Value counts as empty. With
                            ' values "Ann", "" and "Bo", filtering gives "Ann;Bo;" and not
                            ' filtering gives "Ann;;Bo;".
                            Case 1
                                If Not bOnlyNonEmpty Or Value1 <> "" Then .Append(Value1 & sSeparator)

                            Case 2
                                If Not bOnlyNonEmpty Or Value2 <> "" Then .Append(Value2 & sSeparator)

                            Case 3
                                If Not bOnlyNonEmpty Or Value3 <> "" Then .Append(Value3 & sSeparator)

                            Case 4
                                If Not bOnlyNonEmpty Or Value4 <> "" Then .Append(Value4 & sSeparator)

                            Case 5
                                If Not bOnlyNonEmpty Or Value5 <> "" Then .Append(Value5 & sSeparator)

                            Case 6
                                If Not bOnlyNonEmpty Or Value6 <> "" Then .Append(Value6 & sSeparator)

                            Case 7
                                If Not bOnlyNonEmpty Or Value7 <> "" Then .Append(Value7 & sSeparator)

                            Case 8
                                If Not bOnlyNonEmpty Or Value8 <> "" Then .Append(Value8 & sSeparator)

                            Case 9
                                If Not bOnlyNonEmpty Or Value9 <> "" Then .Append(Value9 & sSeparator)

                            Case 10
                                If Not bOnlyNonEmpty Or Value10 <> "" Then .Append(Value10 & sSeparator)

                            Case 11
                                If Not bOnlyNonEmpty Or Value11 <> "" Then .Append(Value11 & sSeparator)

                            Case 12
                                If Not bOnlyNonEmpty Or Value12 <> "" Then .Append(Value12 & sSeparator)

                            Case 13
                                If Not bOnlyNonEmpty Or Value13 <> "" Then .Append(Value13 & sSeparator)

                            Case 14
                                If Not bOnlyNonEmpty Or Value14 <> "" Then .Append(Value14 & sSeparator)

                            Case 15
                                If Not bOnlyNonEmpty Or Value15 <> "" Then .Append(Value15 & sSeparator)

                            Case 16
                                If Not bOnlyNonEmpty Or Value16 <> "" Then .Append(Value16 & sSeparator)

                        End Select


                    Next
                End With

                Return sb.ToString

            Catch ex As Exception

                ' A bare Throw rethrows the caught exception with its original stack trace.
                Throw

            End Try
        End Function

        ''' <summary>
        ''' String lists for Printing
        ''' </summary>
        ''' <param name="sSeparator"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ToStringFieldsInUseWithName(Optional ByVal sSeparator As String = ";") As String
            ' Unlike the other two builders, this one catches every exception and returns its
            ' Message as the result, so the caller receives error text in place of field values.
            Try

                ' The loop runs over the whole of fh.Fields, so a short list ends the output early
                ' instead of raising an exception.
                Dim i As Integer
                Dim sb As New StringBuilder

                With sb

                    'Appends remaining fields according to Fields class
                    For i = 0 To fh.Fields.Count - 1
                        ' Only fields whose IsInUse() is true are printed. Empty values are not
                        ' filtered, so an in-use empty field still adds a bare separator.
                        If fh.Fields.Item(i).IsInUse() Then

                            ' Field names are never appended; each in-use item adds only its value
                            ' followed by the separator.
                            Select Case fh.Fields.Item(i).StoreIndex

                                Case 1
                                    .Append(Value1 & sSeparator)

                                Case 2
                                    .Append(Value2 & sSeparator)

                                Case 3
                                    .Append(Value3 & sSeparator)

                                Case 4
                                    .Append(Value4 & sSeparator)

                                Case 5
                                    .Append(Value5 & sSeparator)

                                Case 6
                                    .Append(Value6 & sSeparator)

                                Case 7
                                    .Append(Value7 & sSeparator)

                                Case 8
                                    .Append(Value8 & sSeparator)

                                Case 9
                                    .Append(Value9 & sSeparator)

                                Case 10
                                    .Append(Value10 & sSeparator)

                                Case 11
                                    .Append(Value11 & sSeparator)

                                Case 12
                                    .Append(Value12 & sSeparator)

                                Case 13
                                    .Append(Value13 & sSeparator)

                                Case 14
                                    .Append(Value14 & sSeparator)

                                Case 15
                                    .Append(Value15 & sSeparator)

                                Case 16
                                    .Append(Value16 & sSeparator)

                            End Select

                        End If
                    Next
                End With

                Return sb.ToString

            Catch ex As Exception

                Return ex.Message

            End Try
        End Function

        Public Function ToStringFieldsOnly(Optional ByVal sSeparator As String = ";",
                                           Optional ByVal bIncludeTime As Boolean = False,
                                           Optional ByVal bIncludeGroup As Boolean = False,
                                           Optional ByVal bOnlyNonEmpty As Boolean = False,
                                           Optional ByVal bIncludeCompany As Boolean = False,
                                           Optional ByVal bIncludeBarCode As Boolean = False) As String
            ' Any exception is passed on to the caller rather than returned as the result text.
            Try

                ' Each optional extra is written as a resource label, a colon and the value, after
                ' all field values, in the fixed order: group, times, company, barcode.
                Dim i As Integer
                Dim sb As New StringBuilder

                With sb

                    'Appends remaining fields according to Fields class
                    For i = 0 To fh.Fields.Count - 1

                        ' Order follows fh.Fields, and a StoreIndex outside 1 to 16 adds nothing,
                        ' just as in ToString.
                        Select Case fh.Fields.Item(i).StoreIndex

                            Case 1
                                If Not bOnlyNonEmpty Or Value1 <> "" Then .Append(Value1 & sSeparator)

                            Case 2
                                If Not bOnlyNonEmpty Or Value2 <> "" Then .Append(Value2 & sSeparator)

                            Case 3
                                If Not bOnlyNonEmpty Or Value3 <> "" Then .Append(Value3 & sSeparator)

                            Case 4
                                If Not bOnlyNonEmpty Or Value4 <> "" Then .Append(Value4 & sSeparator)

                            Case 5
                                If Not bOnlyNonEmpty Or Value5 <> "" Then .Append(Value5 & sSeparator)

                            Case 6
                                If Not bOnlyNonEmpty Or Value6 <> "" Then .Append(Value6 & sSeparator)

                            Case 7
                                If Not bOnlyNonEmpty Or Value7 <> "" Then .Append(Value7 & sSeparator)

                            Case 8
                                If Not bOnlyNonEmpty Or Value8 <> "" Then .Append(Value8 & sSeparator)

                            Case 9
                                If Not bOnlyNonEmpty Or Value9 <> "" Then .Append(Value9 & sSeparator)

                            Case 10
                                If Not bOnlyNonEmpty Or Value10 <> "" Then .Append(Value10 & sSeparator)

                            Case 11
                                If Not bOnlyNonEmpty Or Value11 <> "" Then .Append(Value11 & sSeparator)

                            Case 12
                                If Not bOnlyNonEmpty Or Value12 <> "" Then .Append(Value12 & sSeparator)

                            Case 13
                                If Not bOnlyNonEmpty Or Value13 <> "" Then .Append(Value13 & sSeparator)

                            Case 14
                                If Not bOnlyNonEmpty Or Value14 <> "" Then .Append(Value14 & sSeparator)

                            Case 15
                                If Not bOnlyNonEmpty Or Value15 <> "" Then .Append(Value15 & sSeparator)

                            Case 16
                                If Not bOnlyNonEmpty Or Value16 <> "" Then .Append(Value16 & sSeparator)

                        End Select

                    Next

                    ' Only GroupId goes through StripIllegals here; the company name and barcode
                    ' are appended as they are.
                    If bIncludeGroup = True Then .Append(My.Resources.STATIC_GROUP & ":" & Tools.StripIllegals(GroupId, 0) & sSeparator)

                    If bIncludeTime = True Then
                        ' Concatenating a Date with & uses VB's string conversion rather than
                        ' DateTime.ToString, so the time text can look different from ToString's
                        ' output for the same Entry.
                        .Append(My.Resources.STATIC_INTIME & ":" & InDate & sSeparator)
                        .Append(My.Resources.STATIC_OUTTIME & ":" & OutDate & sSeparator)
                    End If

                    ' If VisitCompany is Nothing this throws, and the exception reaches the caller
                    ' in place of the line.
                    If bIncludeCompany = True Then .Append(My.Resources.STATIC_COMPANY & ":" & VisitCompany.Name & sSeparator)
                    ' An unset Barcode is Nothing, which & turns into an empty string, so the
                    ' label and colon still appear.
                    If bIncludeBarCode = True Then .Append(My.Resources.STATIC_BARCODE & ":" & Barcode & sSeparator)

                End With

                Return sb.ToString

            Catch ex As Exception

                Throw

            End Try
        End Function

#End Region

#Region "Copying"

        ''' <summary>
        ''' ByRef lets the method replace the caller's variable with a new Entry; the object it
        ''' pointed to before is left untouched.
        ''' </summary>
        Public Sub CopyTo(ByRef newEntry As Entry)
            ' No handlers are attached to the new object yet, so the PropertyChanged events raised
            ' by the setters below reach no one.
            newEntry = New Entry
            newEntry.Id = Me.Id
            newEntry.RegDate = Me.RegDate
            newEntry.InDate = Me.InDate
            newEntry.OutDate = Me.OutDate
            ' The company, employee and location objects are assigned by reference, so both
            ' entries share them.
            newEntry.VisitCompany = Me.VisitCompany
            newEntry.CompanyId = Me.CompanyId
            newEntry.VisitArrangement = Me.VisitArrangement
            newEntry.GroupId = Me.GroupId
            newEntry.VisitStatus = Me.VisitStatus
            newEntry.Barcode = Me.Barcode
            newEntry.MagnetStripe = Me.MagnetStripe
            newEntry.EmployeeId = Me.EmployeeId
            newEntry.VisitEmployee = Me.VisitEmployee
            ' LocationId is not copied and neither is the VisitorInfo list, so the new Entry keeps
            ' their defaults.
            newEntry.Location = Me.Location
            newEntry.Value1 = Me.Value1
            newEntry.Value2 = Me.Value2
            newEntry.Value3 = Me.Value3
            newEntry.Value4 = Me.Value4
            newEntry.Value5 = Me.Value5
            newEntry.Value6 = Me.Value6
            newEntry.Value7 = Me.Value7
            newEntry.Value8 = Me.Value8
            newEntry.Value9 = Me.Value9
            newEntry.Value10 = Me.Value10
            newEntry.Value11 = Me.Value11
            newEntry.Value12 = Me.Value12
            newEntry.Value13 = Me.Value13
            newEntry.Value14 = Me.Value14
            newEntry.Value15 = Me.Value15
            newEntry.Value16 = Me.Value16
            newEntry.Picture = Me.Picture
            newEntry.Document = Me.Document
            newEntry.Username = Me.Username
            newEntry.Password = Me.Password
        End Sub

        Public Sub CopyToNewVisit(ByRef newEntry As Entry)
            ' A fresh Entry, with its own blank Company and Employee, replaces the caller's
            ' variable before any copying starts.
            newEntry = New Entry

            ' Overwrites the creation time set by the constructor with a second reading of Now.
            newEntry.RegDate = Now

            newEntry.VisitStatus = Me.VisitStatus

            ' Status 0 clears both times, 1 stamps only the in time, and 2 stamps both. Any other
            ' value skips all three branches, so the times keep the Date default, just as for 0.
            If newEntry.VisitStatus = 0 Then
                newEntry.InDate = Nothing
                newEntry.OutDate = Nothing
            ElseIf newEntry.VisitStatus = 1 Then
                newEntry.InDate = Now
                newEntry.OutDate = Nothing
            ElseIf newEntry.VisitStatus = 2 Then
                ' InDate and OutDate come from two separate reads of Now, so they can differ by a
                ' few ticks.
                newEntry.InDate = Now
                newEntry.OutDate = Now
            End If

            ' The source's Id is discarded, so the new visit is a distinct record from the one it
            ' was copied from.
            newEntry.Id = Guid.NewGuid.ToString              ' Autogenerate a new unique ID

            newEntry.VisitCompany = Me.VisitCompany
            newEntry.CompanyId = Me.CompanyId

            ' The arrangement comes from the active setting, not from the source entry. When no
            ' arrangement is active, VisitArrangement becomes Nothing.
            If Arrangement.GetActiveArrangement(My.Settings.ActiveArrangement) Is Nothing Then
                newEntry.VisitArrangement = Nothing
            Else
                newEntry.VisitArrangement = Arrangement.GetActiveArrangement(My.Settings.ActiveArrangement).Name
            End If

            ' GroupId, codes, employee, company and the Value fields carry over, so the returning
            ' visitor keeps their details.
            newEntry.GroupId = Me.GroupId

            newEntry.Barcode = Me.Barcode
            newEntry.MagnetStripe = Me.MagnetStripe

            newEntry.EmployeeId = Me.EmployeeId
            newEntry.VisitEmployee = Me.VisitEmployee

            ' LocationId is not copied here, so the new visit keeps it as Nothing while sharing
            ' the source's Location object.
            newEntry.Location = Me.Location

            newEntry.Value1 = Me.Value1
            newEntry.Value2 = Me.Value2
            newEntry.Value3 = Me.Value3
            newEntry.Value4 = Me.Value4
            newEntry.Value5 = Me.Value5
            newEntry.Value6 = Me.Value6
            newEntry.Value7 = Me.Value7
            newEntry.Value8 = Me.Value8
            newEntry.Value9 = Me.Value9
            newEntry.Value10 = Me.Value10
            newEntry.Value11 = Me.Value11
            newEntry.Value12 = Me.Value12
            newEntry.Value13 = Me.Value13
            newEntry.Value14 = Me.Value14
            newEntry.Value15 = Me.Value15
            newEntry.Value16 = Me.Value16

            ' The byte arrays are shared with the source entry, not duplicated.
            newEntry.Picture = Me.Picture
            newEntry.Document = Me.Document
            newEntry.Username = Me.Username
            newEntry.Password = Me.Password
        End Sub
#End Region

    End Class

End Namespace
