' Holds one company's settings: logos and their alignment, messages, employee list source, schema,
' timeout, login and synchronisation options, and the parts of its magnetic card number. Employees
' are kept in a dictionary keyed by string, reached through the default indexer or the Employees
' property. GenerateMagnetStripe reads the company row's card fields, builds the stripe text and
' stores the next card number, all in one transaction. CreateSCR asks the nested CompanySCRFinder
' for the next SCRPlassering in the company's location, and CompareTo orders companies by that
' SCRPlassering.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Guestbook.DataAccess

Namespace Types
Public Class Company
    Implements IComparable(Of Company)

#Region "Properties and Constructors"

    ''' <summary>
    ''' ListMode values: Company takes the employee list from the company's own register.
    ''' </summary>
    Public Enum Listtype As Short
        Company = 0
    End Enum

    Private m_ID As String
    Private m_Location As String
    Private m_Name As String
    ''' <summary>
    ''' Ordering key within a location: CompareTo sorts by it, and CreateSCR proposes the current
    ''' maximum plus one for it.
    ''' </summary>
    Private m_SCRPlassering As Integer

    Private m_LogoSelfService As String
    Private m_LogoCompanySelector As String
    Private m_LogoLabel As String
    Private m_LogoParking As String
    Private m_ListMode As Short
    Private m_EmployeePath As String
    Private m_SizeMode As Short
    Private m_LabelImgVisitor As Boolean
    Private m_labelImgAlign As Short
    Private m_parkingImgAlign As Short
    ''' <summary>
    ''' Created empty by the constructor; the indexer and Employees both read and write this one
    ''' dictionary.
    ''' </summary>
    Private m_Employees As IDictionary(Of String, Employee)
    Private m_Schema As Boolean

    Private m_SchemaPath As String
    Private m_TimeOut As Boolean
    Private m_TimeOutSec As Integer
    Private m_ObjectCategory As Boolean
    Private m_ObjectCategoryName As String
    Private m_Login As Boolean
    Private m_UserName As String
    Private m_Password As String

    ' Synch
    Private m_Synchronize As Boolean
    Private m_SynchOverwriteManual As Boolean
    Private m_SizeLimit As Integer
    Private m_SyncTime As Date
    Private m_SyncDaily As Boolean

    Private m_Message As String
    Private m_CheckinMessage As String
    Private m_CheckoutMessage As String

    ''' <summary>
    ''' These are the magnetic stripe parts that GenerateMagnetStripe loads from the MAG columns of
    ''' the Company row. Card holds the number as digit text, and its width is kept when the next
    ''' number is stored.
    ''' </summary>
    Private m_Installation As String
    Private m_Card As String
    Private m_Version As String
    Private m_Separator As Char

    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal value As String)
            m_ID = value
        End Set
    End Property

    Public Property Location() As String
        Get
            Return m_Location
        End Get
        Set(ByVal value As String)
            m_Location = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Public Property SCRPlassering() As Integer
        Get
            Return Me.m_SCRPlassering
        End Get
        Set(ByVal value As Integer)
            Me.m_SCRPlassering = value
        End Set
    End Property

    Public Property LogoSelfService() As String
        Get
            Return m_LogoSelfService
        End Get
        Set(ByVal value As String)
            m_LogoSelfService = value
        End Set
    End Property

    Public Property LogoCompanySelector() As String
        Get
            Return m_LogoCompanySelector
        End Get
        Set(ByVal value As String)
            m_LogoCompanySelector = value
        End Set
    End Property

    Public Property SizeMode() As Short
        Get
            Return m_SizeMode
        End Get
        Set(ByVal value As Short)
            m_SizeMode = value
        End Set
    End Property

    Public Property LogoLabel() As String
        Get
            Return m_LogoLabel
        End Get
        Set(ByVal value As String)
            m_LogoLabel = value
        End Set
    End Property

    Public Property LabelImgVisitor() As Boolean
        Get
            Return m_LabelImgVisitor
        End Get
        Set(ByVal value As Boolean)
            m_LabelImgVisitor = value
        End Set
    End Property

    Public Property LabelImageAlign() As Short
        Get
            Return m_labelImgAlign
        End Get
        Set(ByVal value As Short)
            m_labelImgAlign = value
        End Set
    End Property

    Public Property LogoParking() As String
        Get
            Return m_LogoParking
        End Get
        Set(ByVal value As String)
            m_LogoParking = value
        End Set
    End Property

    Public Property ParkingImageAlign() As Short
        Get
            Return m_parkingImgAlign
        End Get
        Set(ByVal value As Short)
            m_parkingImgAlign = value
        End Set
    End Property

    Public Property SelfServiceMessage() As String
        Get
            Return m_Message
        End Get
        Set(ByVal value As String)
            m_Message = value
        End Set
    End Property

    Public Property SelfServiceCheckInMessage() As String
        Get
            Return m_CheckinMessage
        End Get
        Set(ByVal value As String)
            m_CheckinMessage = value
        End Set
    End Property

    Public Property SelfServiceCheckOutMessage() As String
        Get
            Return m_CheckoutMessage
        End Get
        Set(ByVal value As String)
            m_CheckoutMessage = value
        End Set
    End Property

    Public Property ListMode() As Short
        Get
            Return m_ListMode
        End Get
        Set(ByVal value As Short)
            m_ListMode = value
        End Set
    End Property

    Public Property EmployeePath() As String
        Get
            Return m_EmployeePath
        End Get
        Set(ByVal value As String)
            m_EmployeePath = value
        End Set
    End Property

    ''' <summary>
    ''' Reads or writes one employee by key. Reading a key that is not present throws
    ''' KeyNotFoundException, while writing adds the key or replaces its entry.
    ''' </summary>
    Default Public Property Employee(ByVal key As String) As Employee
        Get
            Return Me.m_Employees(key)
        End Get
        Set(ByVal value As Employee)
            Me.m_Employees(key) = value
        End Set
    End Property

    ''' <summary>
    ''' The getter casts the stored IDictionary back to Dictionary. The constructor and this setter
    ''' only store Dictionary instances, so the cast holds.
    ''' </summary>
    Public Property Employees() As Dictionary(Of String, Employee)
        Get
            Return CType(Me.m_Employees, Dictionary(Of String, Employee))
        End Get
        Set(ByVal value As Dictionary(Of String, Employee))
            Me.m_Employees = value
        End Set
    End Property

    Public Property Login() As Boolean
        Get
            Return Me.m_Login
        End Get
        Set(ByVal value As Boolean)
            Me.m_Login = value
        End Set
    End Property

    Public Property Schema() As Boolean
        Get
            Return Me.m_Schema
        End Get
        Set(ByVal value As Boolean)
            Me.m_Schema = value
        End Set
    End Property

    Public Property TimeOut() As Boolean
        Get
            Return Me.m_TimeOut
        End Get
        Set(ByVal value As Boolean)
            Me.m_TimeOut = value
        End Set
    End Property

    Public Property ObjectCategory() As Boolean
        Get
            Return Me.m_ObjectCategory
        End Get
        Set(ByVal value As Boolean)
            Me.m_ObjectCategory = value
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return Me.m_UserName
        End Get
        Set(ByVal value As String)
            Me.m_UserName = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return Me.m_Password
        End Get
        Set(ByVal value As String)
            Me.m_Password = value
        End Set
    End Property

    Public Property ObjectCategoryName() As String
        Get
            Return Me.m_ObjectCategoryName
        End Get
        Set(ByVal value As String)
            Me.m_ObjectCategoryName = value
        End Set
    End Property

    Public Property TimeOutSec() As Integer
        Get
            Return Me.m_TimeOutSec
        End Get
        Set(ByVal value As Integer)
            Me.m_TimeOutSec = value
        End Set
    End Property

    Public Property SchemaPath() As String
        Get
            Return Me.m_SchemaPath
        End Get
        Set(ByVal value As String)
            Me.m_SchemaPath = value
        End Set
    End Property

    Public Property Synchronize() As Boolean
        Get
            Return Me.m_Synchronize
        End Get
        Set(ByVal value As Boolean)
            Me.m_Synchronize = value
        End Set
    End Property

    Public Property SynchronizeDaily() As Boolean
        Get
            Return Me.m_SyncDaily
        End Get
        Set(ByVal value As Boolean)
            Me.m_SyncDaily = value
        End Set
    End Property

    Public Property SynchronizeAt() As Date
        Get
            Return Me.m_SyncTime
        End Get
        Set(ByVal value As Date)
            Me.m_SyncTime = value
        End Set
    End Property

    Public Property SynchOverwriteManual() As Boolean
        Get
            Return Me.m_SynchOverwriteManual
        End Get
        Set(ByVal value As Boolean)
            Me.m_SynchOverwriteManual = value
        End Set
    End Property

    Public Property SizeLimit() As Integer
        Get
            Return Me.m_SizeLimit
        End Get
        Set(ByVal value As Integer)
            Me.m_SizeLimit = value
        End Set
    End Property

    Public Property Installation() As String
        Get
            Return m_Installation
        End Get
        Set(ByVal value As String)
            m_Installation = value
        End Set
    End Property

    Public Property Card() As String
        Get
            Return m_Card
        End Get
        Set(ByVal value As String)
            m_Card = value
        End Set
    End Property

    Public Property Version() As String
        Get
            Return m_Version
        End Get
        Set(ByVal value As String)
            m_Version = value
        End Set
    End Property

    Public Property Separator() As Char
        Get
            Return m_Separator
        End Get
        Set(ByVal value As Char)
            m_Separator = value
        End Set
    End Property

    ''' <summary>
    ''' Starts with an empty employee dictionary so the indexer and Employees work on a new
    ''' instance; every other field keeps its default.
    ''' </summary>
    Public Sub New()
        Me.m_Employees = New Dictionary(Of String, Employee)
    End Sub

    ''' <summary>
    ''' Resets identity, logos, list and size modes, the employee path and the three messages. The
    ''' messages become empty strings while the others become Nothing, which for the Short fields
    ''' means 0. Employees, login, schema, timeout, synchronisation and card fields keep their
    ''' values.
    ''' </summary>
    Public Sub Clear()
        Me.m_ID = Nothing
        Me.m_Location = Nothing
        Me.m_Name = Nothing
        Me.m_LogoLabel = Nothing
        Me.m_LogoCompanySelector = Nothing
        Me.m_LogoParking = Nothing
        Me.m_LogoSelfService = Nothing
        Me.m_ListMode = Nothing
        Me.m_EmployeePath = Nothing
        Me.m_SizeMode = Nothing
        Me.m_Message = ""
        Me.m_CheckinMessage = ""
        Me.m_CheckoutMessage = ""
    End Sub

    ''' <summary>
    ''' Returns Name, so wherever a Company is turned into text it appears as its name; an unset
    ''' Name gives Nothing.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.Name
    End Function

#End Region

#Region "Metoder"

    ''' <summary>
    ''' Builds the stripe text Installation + Separator + Card + Separator + Version from the
    ''' company row. In the same transaction it stores the card number plus one, padded with leading
    ''' zeros to the old width. Example: Installation "12", Separator "=", Card "0099" and Version
    ''' "1" return "12=0099=1" and store "0100". The returned text carries the number read before
    ''' the increment. On any exception, HandleError is called, nothing is committed, and whatever
    ''' was appended so far is returned.
    ''' </summary>
    Public Function GenerateMagnetStripe() As String
        Dim mstrip As New StringBuilder

        ' The first statement changes nothing but locks the row until the commit below, so a second
        ' client waits here and then reads the number this one stores.
        Dim sqlCom As New SqlCommand("Update Company Set MAGCardNo=MAGCardNo Where ID=@Company Select MAGInstallationNo,MAGCardNo,MAGVersionNo,MAGSeparator From Company Where ID = @Company")
        sqlCom.Parameters.Add("@Company", SqlDbType.VarChar).Value = Me.ID

        Try
            Dim result As SqlDataReader

            ' BeginTransaction needs an open connection, so GetConnection has to return one that
            ' is already opened. The command keeps this transaction for the later update.
            sqlCom.Connection = ConnectionManager.GetConnection()
            sqlCom.Transaction = sqlCom.Connection.BeginTransaction()

            result = sqlCom.ExecuteReader()
            ' If no row matches, the four properties keep their earlier values, and those values
            ' go into the stripe.
            If result.HasRows Then
                While result.Read()
                    Me.Installation = IIf(result.Item("MAGInstallationNo") Is DBNull.Value, "", result.Item("MAGInstallationNo"))
                    Me.Card = IIf(result.Item("MAGCardNo") Is DBNull.Value, "", result.Item("MAGCardNo"))
                    Me.Version = IIf(result.Item("MAGVersionNo") Is DBNull.Value, "", result.Item("MAGVersionNo"))
                    Me.Separator = IIf(result.Item("MAGSeparator") Is DBNull.Value, "", result.Item("MAGSeparator"))
                End While
            End If
            result.Close()


            mstrip.Append(Me.Installation)
            mstrip.Append(Me.Separator)
            mstrip.Append(Me.Card)
            mstrip.Append(Me.Separator)
            mstrip.Append(Me.Version)

            ' CInt throws on a card value that is not a number. The general Catch then handles it,
            ' and the update never runs.
            Dim cardNo As Integer = CInt(Me.Card)
            cardNo = cardNo + 1

            Dim cardno2 As String = CStr(cardNo)
            Dim sb As New StringBuilder

            ' Pads the new number back to the stored width. "0099" becomes 100, whose text is 3
            ' characters against 4, so the loop runs once and gives "0100". When the number
            ' outgrows the width, as "999" does when it becomes 1000, the loop does not run and
            ' the result is "1000".
            For x As Integer = cardno2.Length To Me.Card.Length - 1
                sb.Insert(0, "0")
            Next
            sb.Append(cardno2)

            ' The same command is reused, so the update runs inside the transaction and keeps the
            ' @Company parameter added earlier. Commit then releases the row lock.
            sqlCom.CommandText = "Update Company Set MAGCardNo=@Card Where ID=@Company"
            sqlCom.Parameters.Add("@Card", SqlDbType.VarChar).Value = sb.ToString()
            sqlCom.ExecuteNonQuery()
            sqlCom.Transaction.Commit()

        Catch e As SqlException
            HandleError(e.Message, e.ErrorCode, e.StackTrace, 1, False)
        Catch ex As Exception
            HandleError(ex.Message, 0, ex.TargetSite.ToString(), 0, False)
        Finally
            ' Closing the connection also rolls back a transaction that was not committed. A
            ' failure after the lock therefore leaves MAGCardNo unchanged.
            If sqlCom.Connection IsNot Nothing Then sqlCom.Connection.Close()
            sqlCom.Dispose()
        End Try

        Return mstrip.ToString
    End Function

    ''' <summary>
    ''' Returns the next SCRPlassering for this company's location. It only reads and does not store
    ''' the value.
    ''' </summary>
    Public Function CreateSCR() As Integer
        Return Guestbook.Types.Company.CompanySCRFinder.CreateKey(Me)
    End Function

#End Region

#Region "SCR"

    ''' <summary>
    ''' Sorts ascending by SCRPlassering, so List(Of Company).Sort() puts companies in that order. A
    ''' Nothing argument throws NullReferenceException.
    ''' </summary>
    Public Function CompareTo(ByVal other As Company) As Integer Implements IComparable(Of Company).CompareTo
        Return Me.SCRPlassering.CompareTo(other.SCRPlassering)
    End Function

    ''' <summary>
    ''' Holds the key queries for SCRPlassering. Both functions run the same MAX query for the
    ''' company's Location and return one more than the result.
    ''' </summary>
    Private Class CompanySCRFinder
        ''' <summary>
        ''' MAX over no rows still yields one row holding NULL, so newKey stays 0 and the result is
        ''' 1; with stored values 3 and 7 it returns 8. Only the first row is read. Errors are
        ''' rethrown after the Finally block closes the connection and disposes the command.
        ''' </summary>
        Friend Shared Function CreateKey(ByVal c As Company) As Integer
            Dim newKey As Integer
            'Hämta alla SCR som finns i databasen
            Dim con As SqlConnection = ConnectionManager.GetConnection
            Dim sql As New SqlCommand("SELECT Max(SCRPlassering) FROM Company WHERE LocationId = @Loc", con)
            Try
                sql.Parameters.AddWithValue("@loc", c.Location)
                Dim dr As SqlDataReader = sql.ExecuteReader
                If dr.HasRows() Then
                    While dr.Read()
                        If Not dr.IsDBNull(0) Then
                            newKey = dr.GetInt32(0)
                        End If
                        Exit While
                    End While
                End If
                dr.Close()
                newKey += 1
            Catch ex As Exception
                Throw
            Finally
                con.Close()
                sql.Dispose()
            End Try
            Return newKey
        End Function

        ''' <summary>
        ''' Gives the same result as CreateKey. The Return inside Try still runs the Finally block,
        ''' so the connection is closed before the value reaches the caller.
        ''' </summary>
        Friend Shared Function GetNextKey(ByVal c As Company) As Integer
            Dim newKey As Integer
            'Hämta alla SCR som finns i databasen
            Dim con As SqlConnection = ConnectionManager.GetConnection
            Dim sql As New SqlCommand("SELECT Max(SCRPlassering) FROM Company WHERE LocationId = @Loc", con)
            Dim dr As SqlDataReader
            Try
                sql.Parameters.AddWithValue("@loc", c.Location)
                dr = sql.ExecuteReader
                If dr.HasRows() Then
                    While dr.Read()
                        If Not dr.IsDBNull(0) Then
                            newKey = dr.GetInt32(0)
                        End If
                        Exit While
                    End While
                End If
                dr.Close()
                Return newKey + 1
            Catch ex As Exception
                Throw
            Finally
                con.Close()
                sql.Dispose()
            End Try
        End Function
    End Class

#End Region
End Class
End Namespace
