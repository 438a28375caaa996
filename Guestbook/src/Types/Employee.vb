' Holds one employee record and maps each private field to a data column through a DataField
' attribute, exposing every field through a property whose setter raises PropertyChanged. An
' instance is built in one of two ways: the plain and short-argument constructors create a new
' GUID id and stamp all three dates with the current time, while the two reader constructors copy
' one row through the property setters and replace DBNull with defaults. ToString builds a
' labelled multi-line summary from resource strings and looks up the company name in colCompanies,
' and CompareTo orders employees by Name.
Imports Guestbook.Data.Bind

Namespace Types

    Public Class Employee
        Implements IComparable(Of Employee)

        ''' <summary>
        ''' Unlike every other field, the Id mapping passes only the column name and none of the
        ''' extra DataField arguments.
        ''' </summary>
        <DataField("Id")> Private m_Id As String
        ''' <summary>
        ''' The property for this field is UserName, but the column is "UserId". The reader
        ''' constructors read the same "UserId" column into it.
        ''' </summary>
        <DataField("UserId", "", True)> Private m_UserName As String
        <DataField("EmployeeNo", "", True)> Private m_EmployeeNo As String
        <DataField("Firstname", "", True)> Private m_Firstname As String
        <DataField("Lastname", "", True)> Private m_Lastname As String
        <DataField("Name", "", True)> Private m_Name As String
        <DataField("Department", "", True)> Private m_Department As String
        <DataField("Title", "", True)> Private m_Title As String
        <DataField("Phone", "", True)> Private m_Phone As String
        <DataField("HomePhone", "", True)> Private m_HomePhone As String
        <DataField("Mobile", "", True)> Private m_Mobile As String
        <DataField("MailAddress", "", True)> Private m_Mail As String
        <DataField("WebAddress", "", True)> Private m_Web As String
        ''' <summary>
        ''' This is stored as a raw Short and not as the State enum, so 1 is Inside and 2 is
        ''' Outside. The attribute default "1" matches the value the reader constructors use for
        ''' DBNull. The parameterless constructor leaves the field at 0.
        ''' </summary>
        <DataField("InStatus", "1", True)> Private m_Status As Short
        <DataField("RegDate", Nothing, True)> Private m_RegDate As Date
        <DataField("InDate", Nothing, True)> Private m_InDate As Date
        <DataField("OutDate", Nothing, True)> Private m_Outdate As Date
        <DataField("Barcode", "", True)> Private m_Barcode As String
        ''' <summary>
        ''' This holds a Regfunc value as a Short, so the default "1" here and in the reader
        ''' constructors means Regfunc.File. The parameterless constructor leaves it at 0, which is
        ''' Regfunc.Manual.
        ''' </summary>
        <DataField("RegFunction", "1", True)> Private m_RegFunc As Short
        <DataField("CompanyId", "", True)> Private m_CompanyId As String

        ''' <summary>
        ''' Every setter raises this with an empty EventArgs, even when the new value equals the old
        ''' one. The event carries no property name, so listeners must re-read whatever they need.
        ''' </summary>
        Public Event PropertyChanged As EventHandler

        ''' <summary>
        ''' The Status property does not enforce this enum, so values outside 1 and 2 are stored
        ''' without complaint.
        ''' </summary>
        Public Enum State
            Inside = 1
            Outside = 2
        End Enum

        Public Enum Regfunc
            Manual = 0
            File = 1
            ActiveDirectory = 2
        End Enum

        Public Property Id() As String
            Get
                Return m_Id
            End Get
            Set(ByVal value As String)
                m_Id = value
                OnItemChanged()
            End Set
        End Property

        Public Property EmployeeNo() As String
            Get
                Return m_EmployeeNo
            End Get
            Set(ByVal value As String)
                m_EmployeeNo = value
                OnItemChanged()
            End Set
        End Property


        Public Property UserName() As String
            Get
                Return m_UserName
            End Get
            Set(ByVal value As String)
                m_UserName = value
                OnItemChanged()
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return m_Firstname
            End Get
            Set(ByVal value As String)
                m_Firstname = value
                OnItemChanged()
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return m_Lastname
            End Get
            Set(ByVal value As String)
                m_Lastname = value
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

        Public Property Department() As String
            Get
                Return m_Department
            End Get
            Set(ByVal value As String)
                m_Department = value
                OnItemChanged()
            End Set
        End Property

        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
                OnItemChanged()
            End Set
        End Property

        Public Property Phone() As String
            Get
                Return m_Phone
            End Get
            Set(ByVal value As String)
                m_Phone = value
                OnItemChanged()
            End Set
        End Property

        Public Property HomePhone() As String
            Get
                Return m_HomePhone
            End Get
            Set(ByVal value As String)
                m_HomePhone = value
                OnItemChanged()
            End Set
        End Property

        Public Property Mobile() As String
            Get
                Return m_Mobile
            End Get
            Set(ByVal value As String)
                m_Mobile = value
                OnItemChanged()
            End Set
        End Property

        Public Property MailAddress() As String
            Get
                Return m_Mail
            End Get
            Set(ByVal value As String)
                m_Mail = value
                OnItemChanged()
            End Set
        End Property

        Public Property WebAddress() As String
            Get
                Return m_Web
            End Get
            Set(ByVal value As String)
                m_Web = value
                OnItemChanged()
            End Set
        End Property

        Public Property Status() As Short
            Get
                Return m_Status
            End Get
            Set(ByVal value As Short)
                m_Status = value
                OnItemChanged()
            End Set
        End Property

        Public Property RegDate() As Date
            Get
                Return m_RegDate
            End Get
            Set(ByVal value As Date)
                m_RegDate = value
                OnItemChanged()
            End Set
        End Property

        Public Property InDate() As Date
            Get
                Return m_InDate
            End Get
            Set(ByVal value As Date)
                m_InDate = value
                OnItemChanged()
            End Set
        End Property

        Public Property OutDate() As Date
            Get
                Return m_Outdate
            End Get
            Set(ByVal value As Date)
                m_Outdate = value
                OnItemChanged()
            End Set
        End Property

        Public Property Barcode() As String
            Get
                Return m_Barcode
            End Get
            Set(ByVal value As String)
                m_Barcode = value
                OnItemChanged()
            End Set
        End Property

        Public Property CompanyId() As String
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As String)
                m_CompanyId = value
                OnItemChanged()
            End Set
        End Property

        Public Property RegFunction() As Short
            Get
                Return m_RegFunc
            End Get
            Set(ByVal value As Short)
                m_RegFunc = value
                OnItemChanged()
            End Set
        End Property

        ''' <summary>
        ''' Fields are assigned directly here, not through the properties, so construction raises no
        ''' PropertyChanged. Name and the other strings stay Nothing until they are set.
        ''' </summary>
        Public Sub New()
            ' The id is a fresh GUID string. This differs from the reader constructors, which take
            ' the id from the row.
            m_Id = Guid.NewGuid.ToString
            m_RegDate = Now
            m_InDate = Now
            m_Outdate = Now
        End Sub

        ''' <summary>
        ''' s is stored as Status (a State value) and f as RegFunction (a Regfunc value), without
        ''' any range check.
        ''' </summary>
        Public Sub New(ByVal s As Short, ByVal f As Short)
            m_Id = Guid.NewGuid.ToString
            m_Status = s
            m_RegFunc = f
            m_RegDate = Now
            m_InDate = Now
            m_Outdate = Now
        End Sub

        Public Sub New(ByVal s As Short, ByVal f As Short, ByVal c As String)
            m_Id = Guid.NewGuid.ToString
            m_Status = s
            m_RegFunc = f
            m_RegDate = Now
            m_InDate = Now
            m_Outdate = Now
            ' This is the only field these constructors set through a property, so it calls
            ' OnItemChanged. Because no handler can be attached during construction yet, no
            ' listener sees the event.
            CompanyId = c
        End Sub

        ''' <summary>
        ''' The reader must already be positioned on a row, and every named column must be present,
        ''' otherwise the indexer throws. IIf evaluates both branches, so each column is read twice.
        ''' The result is an Object that is converted late-bound to the property type. For example,
        ''' a DBNull "InStatus" gives Status 1 (Inside).
        ''' </summary>
        Public Sub New(ByVal d As DataTableReader)
            Id = IIf(d.Item("Id") Is DBNull.Value, "", d.Item("Id"))
            UserName = IIf(d.Item("UserId") Is DBNull.Value, "", d.Item("UserId"))
            EmployeeNo = IIf(d.Item("EmployeeNo") Is DBNull.Value, "", d.Item("EmployeeNo"))
            Name = IIf(d.Item("Name") Is DBNull.Value, "", d.Item("Name"))
            FirstName = IIf(d.Item("Firstname") Is DBNull.Value, "", d.Item("Firstname"))
            LastName = IIf(d.Item("Lastname") Is DBNull.Value, "", d.Item("Lastname"))
            Department = IIf(d.Item("Department") Is DBNull.Value, "", d.Item("Department"))
            Title = IIf(d.Item("Title") Is DBNull.Value, "", d.Item("Title"))
            Phone = IIf(d.Item("Phone") Is DBNull.Value, "", d.Item("Phone"))
            HomePhone = IIf(d.Item("HomePhone") Is DBNull.Value, "", d.Item("HomePhone"))
            Mobile = IIf(d.Item("Mobile") Is DBNull.Value, "", d.Item("Mobile"))
            MailAddress = IIf(d.Item("MailAddress") Is DBNull.Value, "", d.Item("MailAddress"))
            WebAddress = IIf(d.Item("WebAddress") Is DBNull.Value, "", d.Item("WebAddress"))
            ' The DBNull fallback of 1 matches the DataField default for InStatus.
            Status = IIf(d.Item("InStatus") Is DBNull.Value, 1, d.Item("InStatus"))
            ' For a DBNull date, Nothing assigned to a Date becomes Date.MinValue rather than the
            ' current time the other constructors use.
            RegDate = IIf(d.Item("RegDate") Is DBNull.Value, Nothing, d.Item("RegDate"))
            InDate = IIf(d.Item("InDate") Is DBNull.Value, Nothing, d.Item("InDate"))
            OutDate = IIf(d.Item("OutDate") Is DBNull.Value, Nothing, d.Item("OutDate"))
            ' The column is looked up as "BarCode" here, while the field's DataField attribute
            ' names "Barcode".
            Barcode = IIf(d.Item("BarCode") Is DBNull.Value, "", d.Item("BarCode"))
            CompanyId = IIf(d.Item("CompanyId") Is DBNull.Value, "", d.Item("CompanyId"))
            RegFunction = IIf(d.Item("RegFunction") Is DBNull.Value, 1, d.Item("RegFunction"))
        End Sub

        ''' <summary>
        ''' This repeats the DataTableReader mapping column for column with the same defaults, so a
        ''' column or default changed in one constructor must be changed in the other as well.
        ''' </summary>
        Public Sub New(ByVal d As SqlClient.SqlDataReader)
            Id = IIf(d.Item("Id") Is DBNull.Value, "", d.Item("Id"))
            UserName = IIf(d.Item("UserId") Is DBNull.Value, "", d.Item("UserId"))
            EmployeeNo = IIf(d.Item("EmployeeNo") Is DBNull.Value, "", d.Item("EmployeeNo"))
            Name = IIf(d.Item("Name") Is DBNull.Value, "", d.Item("Name"))
            FirstName = IIf(d.Item("Firstname") Is DBNull.Value, "", d.Item("Firstname"))
            LastName = IIf(d.Item("Lastname") Is DBNull.Value, "", d.Item("Lastname"))
            Department = IIf(d.Item("Department") Is DBNull.Value, "", d.Item("Department"))
            Title = IIf(d.Item("Title") Is DBNull.Value, "", d.Item("Title"))
            Phone = IIf(d.Item("Phone") Is DBNull.Value, "", d.Item("Phone"))
            HomePhone = IIf(d.Item("HomePhone") Is DBNull.Value, "", d.Item("HomePhone"))
            Mobile = IIf(d.Item("Mobile") Is DBNull.Value, "", d.Item("Mobile"))
            MailAddress = IIf(d.Item("MailAddress") Is DBNull.Value, "", d.Item("MailAddress"))
            WebAddress = IIf(d.Item("WebAddress") Is DBNull.Value, "", d.Item("WebAddress"))
            Status = IIf(d.Item("InStatus") Is DBNull.Value, 1, d.Item("InStatus"))
            RegDate = IIf(d.Item("RegDate") Is DBNull.Value, Nothing, d.Item("RegDate"))
            InDate = IIf(d.Item("InDate") Is DBNull.Value, Nothing, d.Item("InDate"))
            OutDate = IIf(d.Item("OutDate") Is DBNull.Value, Nothing, d.Item("OutDate"))
            Barcode = IIf(d.Item("BarCode") Is DBNull.Value, "", d.Item("BarCode"))
            CompanyId = IIf(d.Item("CompanyId") Is DBNull.Value, "", d.Item("CompanyId"))
            RegFunction = IIf(d.Item("RegFunction") Is DBNull.Value, 1, d.Item("RegFunction"))
        End Sub

        ''' <summary>
        ''' This is Protected so that derived classes can raise the same notification after changing
        ''' state themselves.
        ''' </summary>
        Protected Sub OnItemChanged()
            RaiseEvent PropertyChanged(Me, New EventArgs())
        End Sub

        ''' <summary>
        ''' Each line has the form label, ": ", value, where the label comes from the resources. For
        ''' example, Title "Manager" yields the first line "&lt;STATIC_TITLE&gt;: Manager". There is
        ''' no trailing newline after the registration line unless the company line follows.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim output As New Text.StringBuilder
            output.Append(My.Resources.STATIC_TITLE & ": " & Title & Environment.NewLine)
            output.Append(My.Resources.STATIC_NAME & ": " & Name & Environment.NewLine)
            output.Append(My.Resources.STATIC_DEPARTMENT & ": " & Department & Environment.NewLine)
            output.Append(My.Resources.STATIC_PHONE & ": " & Phone & Environment.NewLine)
            output.Append(My.Resources.STATIC_HOMEPHONE & ": " & HomePhone & Environment.NewLine)
            output.Append(My.Resources.STATIC_MOBILE & ": " & Mobile & Environment.NewLine)
            output.Append(My.Resources.STATIC_EMAIL & ": " & MailAddress & Environment.NewLine)
            output.Append(My.Resources.STATIC_WEB & ": " & WebAddress & Environment.NewLine)
            ' RegDate is turned into text by implicit string concatenation, so its format follows
            ' the current culture.
            output.Append(My.Resources.STATIC_REGTIME & ": " & RegDate)
            ' The company line is added only when CompanyId is a key in colCompanies. Otherwise
            ' the text ends at the registration time.
            If colCompanies.ContainsKey(CompanyId) Then
                output.Append(Environment.NewLine & My.Resources.STATIC_COMPANY & ": " & colCompanies(CompanyId).Name)
            End If
            Return output.ToString

        End Function

        ''' <summary>
        ''' This sorts by Name alone, using the culture-sensitive String.CompareTo, so two employees
        ''' with the same name compare as equal. It needs this instance's Name to be a string and
        ''' other to be non-Nothing. The reader constructors always set Name, but the other
        ''' constructors leave it Nothing.
        ''' </summary>
        Public Function CompareTo(ByVal other As Employee) As Integer Implements System.IComparable(Of Employee).CompareTo
            Return Name.CompareTo(other.Name)
        End Function
    End Class

End Namespace
