' Keeps companies in memory keyed by their ID and moves them to and from the Company table over
' SqlClient. Every dictionary member simply forwards to one private Dictionary. LoadCompanies
' empties that store and refills it from the table, decrypting each stored password. SaveCompanies
' writes every held company inside one transaction (update first, insert when no row matched) and
' then deletes each stored company whose ID is no longer held, along with its Employees and
' ButtonCompanyFunctions rows. Because of that delete step, calling SaveCompanies on a holder that
' was never loaded removes every company in the table. Save does the same update-or-insert for a
' single company, and the shared SetDisplayOrder swaps placements inside a list.
Imports System.Data.SqlClient
Imports LANBETEC.Guestbook.Utilities.Crypt

Namespace Collections
''' <summary>
''' Acts both as a dictionary of companies keyed by ID string and as a comparer that orders
''' companies by SCRPlassering.
''' </summary>
Public Class CompanyHolder
  Implements IDictionary(Of String, Types.Company), IComparer(Of Types.Company)

#Region "Members"

  ''' <summary>
  ''' Backing store for every IDictionary member below. LoadCompanies clears it and fills it with
  ''' each company under its ID, and SaveCompanies and GetList read it through Values.
  ''' </summary>
  Private m_Company As IDictionary(Of String, Types.Company) = New Dictionary(Of String, Types.Company)

#End Region

  ''' <summary>
  ''' Set only by the two Catch blocks of LoadCompanies, to the exception message. A later
  ''' successful load does not reset it, so it can still hold an earlier message.
  ''' </summary>
  Public LastError As String

#Region "IDictionary(Of String,Company)"
  ''' <summary>
  ''' Forwards to the dictionary's collection Add, which throws ArgumentException when the key is
  ''' already present instead of replacing the value.
  ''' </summary>
  Public Sub Add(ByVal item As System.Collections.Generic.KeyValuePair(Of String, Types.Company)) Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Add
    m_Company.Add(item)
  End Sub

  Public Sub Clear() Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Clear
    m_Company.Clear()
  End Sub

  ''' <summary>
  ''' Matches on both key and value, so a pair with a known ID but a different Company object
  ''' returns False.
  ''' </summary>
  Public Function Contains(ByVal item As System.Collections.Generic.KeyValuePair(Of String, Types.Company)) As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Contains
    Return m_Company.Contains(item)
  End Function

  Public Sub CopyTo(ByVal array() As System.Collections.Generic.KeyValuePair(Of String, Types.Company), ByVal arrayIndex As Integer) Implements System.Collections.Generic.IDictionary(Of String, Types.Company).CopyTo
    m_Company.CopyTo(array, arrayIndex)
  End Sub

  Public ReadOnly Property Count() As Integer Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Count
    Get
      Return m_Company.Count
    End Get
  End Property

  ''' <summary>
  ''' Always False, because every mutating member forwards to the writable backing Dictionary.
  ''' </summary>
  Public ReadOnly Property IsReadOnly() As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).IsReadOnly
    Get
      Return False
    End Get
  End Property

  ''' <summary>
  ''' Removes the entry only when both the key and the value match. To remove by ID alone, use
  ''' Remove(key).
  ''' </summary>
  Public Function Remove(ByVal item As System.Collections.Generic.KeyValuePair(Of String, Types.Company)) As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Remove
    Return m_Company.Remove(item)
  End Function

  ''' <summary>
  ''' Throws ArgumentException for an ID that is already held and ArgumentNullException for a
  ''' Nothing key. Use the Item setter to replace an entry.
  ''' </summary>
  Public Sub Add(ByVal key As String, ByVal value As Types.Company) Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Add
    m_Company.Add(key, value)
  End Sub

  Public Function ContainsKey(ByVal key As String) As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).ContainsKey
    Return m_Company.ContainsKey(key)
  End Function

  ''' <summary>
  ''' The getter's Catch swallows every exception, so a missing ID or a Nothing key returns Nothing
  ''' instead of throwing. Callers must test the result for Nothing. The setter adds the ID when it
  ''' is new and replaces the company when it exists.
  ''' </summary>
  Default Public Property Item(ByVal key As String) As Types.Company Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Item
    Get
      Try
        Return m_Company.Item(key)
      Catch
        Return Nothing
      End Try
    End Get
    Set(ByVal value As Types.Company)
      m_Company.Item(key) = value
    End Set
  End Property

  ''' <summary>
  ''' Returns the dictionary's live key view, so adding or removing companies while it is enumerated
  ''' throws InvalidOperationException.
  ''' </summary>
  Public ReadOnly Property Keys() As System.Collections.Generic.ICollection(Of String) Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Keys
    Get
      Return m_Company.Keys
    End Get
  End Property

  Public Function Remove(ByVal key As String) As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Remove
    Return m_Company.Remove(key)
  End Function

  ''' <summary>
  ''' On a miss it returns False and sets value to Nothing.
  ''' </summary>
  Public Function TryGetValue(ByVal key As String, ByRef value As Types.Company) As Boolean Implements System.Collections.Generic.IDictionary(Of String, Types.Company).TryGetValue
    Return m_Company.TryGetValue(key, value)
  End Function

  ''' <summary>
  ''' Live view of the held companies, used by GetList and SaveCompanies. Dictionary enumeration
  ''' order is not promised to follow placement, so consumers must sort when order matters.
  ''' </summary>
  Public ReadOnly Property Values() As System.Collections.Generic.ICollection(Of Types.Company) Implements System.Collections.Generic.IDictionary(Of String, Types.Company).Values
    Get
      Return m_Company.Values
    End Get
  End Property

  ''' <summary>
  ''' Both enumerators walk the same backing dictionary. The non-generic one yields boxed
  ''' KeyValuePair items, not Company objects.
  ''' </summary>
  Public Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of System.Collections.Generic.KeyValuePair(Of String, Types.Company)) Implements System.Collections.Generic.IEnumerable(Of System.Collections.Generic.KeyValuePair(Of String, Types.Company)).GetEnumerator
    Return m_Company.GetEnumerator
  End Function

  ''' <summary>
  ''' Needs a distinct name because VB cannot overload GetEnumerator on return type alone.
  ''' Implements binds it to the non-generic interface.
  ''' </summary>
  Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    Return m_Company.GetEnumerator
  End Function

#End Region

#Region "IComparer(Of Company)"
  ''' <summary>
  ''' Orders ascending by SCRPlassering. For example, placements 2 and 5 give a negative result, so
  ''' the company at 2 sorts first. Both arguments must be non-Nothing, since each one's
  ''' SCRPlassering is read.
  ''' </summary>
  Public Function Compare(ByVal x As Types.Company, ByVal y As Types.Company) As Integer Implements System.Collections.Generic.IComparer(Of Types.Company).Compare
    Return x.SCRPlassering.CompareTo(y.SCRPlassering)
  End Function
#End Region

#Region "Public(Static) Functions"
  ''' <summary>
  ''' Updates the elements of List based in their Elements created scr placemen
  ''' </summary>
  ''' <param name="l">The List to update</param>
  ''' <param name="iPos">the index to modify</param>
  ''' <param name="iDir">the direction to change</param>
  ''' <returns>a boolean (true or false) or an exception</returns>
  ''' <remarks>
  ''' The list must be update in the frontend, ergo it must be pass with ByRef argument to update it correctly
  ''' </remarks>
  Public Shared Function SetDisplayOrder(ByRef l As List(Of Types.Company), ByVal iPos As Integer, ByVal iDir As Integer)
    ' Positions are one-based while list indexes are zero-based, so the element at iPos is taken
    ' to sit at place iPos + 1. Example: three companies, iPos = 1, iDir = -1 gives current place
    ' 2; l(1) gets 1 and l(0) gets 2, and sorting swaps them. The new places are derived from
    ' indexes, not from the stored SCRPlassering, so this relies on the list already matching its
    ' placements. l(iPos + iDir) is indexed before l(iPos) is written. An iPos + iDir outside the
    ' list therefore throws before any placement changes; the message is
    ' shown and False is returned. List.Sort() without an argument uses the default comparer of
    ' Types.Company, not Compare in this class.
    Try
      ' get origin place
      Dim iCurrentPlace As Integer = iPos + 1

      ' The function has no As clause, so callers receive the Boolean result typed as Object.
      Dim target As Types.Company = l(iPos + iDir)

      ' update scr placement on chosen element
      l(iPos).SCRPlassering = iCurrentPlace + iDir

      ' update scr placement on element in the directed position 
      target.SCRPlassering = iCurrentPlace

      ' sort the list
      l.Sort()

      ' return success
      Return True
    Catch ex As Exception
      ' Every failure is passed to HandleError and also shown in a message box. The caller only
      ' learns of it through the False result.
      HandleError(ex.Message, 0, "SetDisplayOrder()", 0, False)
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, "SetDisplayOrder()")
      Return False
    End Try
  End Function
#End Region

  ''' <summary>
  ''' Returns a new list of held companies whose Location equals l. Because VB string "=" treats
  ''' Nothing and "" as equal, a company with no Location matches l = "". If nothing matches, the
  ''' list is empty.
  ''' </summary>
  Public Function GetList(ByVal l As String) As List(Of Types.Company)
    Dim lretval As New List(Of Types.Company)
    For Each item As Types.Company In Values
      If item.Location = l Then lretval.Add(item)
    Next
    Return lretval
  End Function

  ''' <summary>
  ''' Copies every held company into a new list. Adding to or removing from that list leaves the
  ''' holder unchanged, and the order follows dictionary enumeration rather than SCRPlassering.
  ''' </summary>
  Public Function GetList() As IList(Of Types.Company)
    Dim lRetval As New List(Of Types.Company)
    For Each Item As Types.Company In Values
      lRetval.Add(Item)
    Next
    Return lRetval
  End Function

  ''' <summary>
  ''' Replaces the whole contents with the table's rows and returns Me on success, so calls can be
  ''' chained. On any failure it returns Nothing and sets LastError. Rows read before the failure
  ''' stay in the holder, so it can end up partly filled.
  ''' </summary>
  Public Function LoadCompanies() As CompanyHolder
    ' The ORDER BY fixes only the order in which rows are read. The dictionary they are added to
    ' does not guarantee to enumerate in that order.
    Dim cmd As New SqlCommand("Select * From Company order by SCRPlassering")
    Dim myCrypto As New Crypto()
    Dim Index As Int16 = 0

    ' Emptying first means the holder mirrors only what this load reads. IDs removed from the
    ' table do not linger from an earlier load.
    Clear()
    Try
      With cmd
        ' ExecuteReader runs right after this call, so the connection returned here must already
        ' be open.
        .Connection = DataAccess.ConnectionManager.GetConnection()

        ' If a row fails to convert, this reader is not closed on that path. The Finally block
        ' then closes the connection.
        Dim readData As SqlDataReader = .ExecuteReader
        If readData.HasRows Then
          While readData.Read
            ' Creates a new company object
            Dim newCompany As New Types.Company
            ' Each row builds a fresh Company that is added under its ID at the end of the With
            ' block. A row that throws part way is never added.
            With newCompany
              ' Clears the company object
              .Clear()
              ' ID, Name, LogoPath, LabelLogoPath, ParkingLabelLogoPath, EmployeeListPath and
              ' ListMode use a plain CType. A NULL in any of them throws InvalidCastException,
              ' which the general Catch turns into a failed load of the whole table.
              .ID = CType(readData.Item("ID"), String)
              .Name = CType(readData.Item("Name"), String)
              .SCRPlassering = Tools.SafeInt(readData, "SCRPlassering")
              .Location = Tools.Safe(readData, "LocationId")
              .LogoSelfService = CType(readData.Item("LogoPath"), String)
              .LogoCompanySelector = Tools.Safe(readData, "LogoCompanySelector")
              .LogoLabel = CType(readData.Item("LabelLogoPath"), String)
              .LogoParking = CType(readData.Item("ParkingLabelLogoPath"), String)
              .EmployeePath = CType(readData.Item("EmployeeListPath"), String)
              .ListMode = CType(readData.Item("ListMode"), Int16)
              ' IIf evaluates both branches, which is harmless here because the second branch only
              ' reads the column. A NULL SizeMode becomes 1, and the two image alignments below
              ' default to 1 in the same way.
              .SizeMode = CType(IIf(readData.Item("SizeMode") Is System.DBNull.Value, 1, readData.Item("SizeMode")), Int16)
              .LabelImgVisitor = CType(IIf(readData.Item("LabelImgVisitor") Is DBNull.Value, False, readData.Item("LabelImgVisitor")), Boolean)
              .LabelImageAlign = CType(IIf(readData.Item("LabelImgAlign") Is System.DBNull.Value, 1, readData.Item("LabelImgAlign")), Int16)
              .ParkingImageAlign = CType(IIf(readData.Item("ParkingImgAlign") Is DBNull.Value, 1, readData.Item("ParkingImgAlign")), Int16)
              ' The directory flags (login, category, schema, timeout) all default to False when
              ' their columns are NULL.
              .Login = CType(IIf(readData.Item("ADLogin") Is System.DBNull.Value, False, readData.Item("ADLogin")), Boolean)
              .ObjectCategory = CType(IIf(readData.Item("ADCategory") Is System.DBNull.Value, False, readData.Item("ADCategory")), Boolean)
              .Schema = CType(IIf(readData.Item("ADSchema") Is System.DBNull.Value, False, readData.Item("ADSchema")), Boolean)
              .TimeOut = CType(IIf(readData.Item("ADTimeOut") Is System.DBNull.Value, False, readData.Item("ADTimeOut")), Boolean)
              .ObjectCategoryName = CStr(IIf(readData.Item("ADCategoryName") Is DBNull.Value, "", readData.Item("ADCategoryName")))
              .SchemaPath = CStr(IIf(readData.Item("ADSchemaPath") Is DBNull.Value, "", readData.Item("ADSchemaPath")))
              ' A NULL timeout becomes 120 seconds. SaveCompanies and Save likewise write 120 when
              ' the value is 0, so an unset timeout reads back as 120.
              .TimeOutSec = CType(IIf(readData.Item("ADTimeOutSec") Is Convert.DBNull, 120, readData.Item("ADTimeOutSec")), Integer)
              .UserName = CStr(IIf(readData.Item("ADUsername") Is System.DBNull.Value, "", readData.Item("ADUsername")))
              ' test to see if there is a password
              If readData.Item("ADPassword") Is System.DBNull.Value Then
                .Password = ""
              Else
                ' Comparing the Object column value with "" is resolved at run time by VB's
                ' late-bound comparison.
                If readData.Item("ADPassword") = "" Then
                  .Password = ""
                Else
                  .Password = CStr(myCrypto.Decrypt(readData.Item("ADPassword")))
                End If
              End If
              .Synchronize = CType(IIf(readData.Item("ADSynchronize") Is Convert.DBNull, False, readData.Item("ADSynchronize")), Boolean)
              .SynchOverwriteManual = CType(IIf(readData.Item("ADOverwriteManual") Is Convert.DBNull, False, readData.Item("ADOverwriteManual")), Boolean)
              .SynchronizeDaily = CType(IIf(readData.Item("ADSynchronizeDaily") Is Convert.DBNull, False, readData.Item("ADSynchronizeDaily")), Boolean)
              ' A NULL sync time becomes the current time at load, so two loads of the same row
              ' can give different values.
              .SynchronizeAt = CType(IIf(readData.Item("ADSynchronizeTime") Is Convert.DBNull, Now, readData.Item("ADSynchronizeTime")), Date)
              .SizeLimit = CType(IIf(readData.Item("ADSizeLimit") Is Convert.DBNull, 0, readData.Item("ADSizeLimit")), Integer)
              ' The three text columns of this group default to "" when NULL. Saving sends
              ' Installation "" back as NULL, while Card and Version "" are sent as "".
              .Installation = CStr(IIf(readData.Item("MAGInstallationNo") Is System.DBNull.Value, "", readData.Item("MAGInstallationNo")))
              .Card = CStr(IIf(readData.Item("MAGCardNo") Is System.DBNull.Value, "", readData.Item("MAGCardNo")))
              .Version = CStr(IIf(readData.Item("MAGVersionNo") Is System.DBNull.Value, "", readData.Item("MAGVersionNo")))
              ' A NULL separator becomes "", and converting "" to Char gives Chr(0). Saving treats
              ' Chr(0) as Nothing and writes NULL, so a NULL separator survives a load-save round
              ' trip.
              .Separator = CType(IIf(readData.Item("MAGSeparator") Is Convert.DBNull, "", readData.Item("MAGSeparator")), Char)
              ' A duplicate ID in the table throws ArgumentException here. The general Catch
              ' handles it and the load fails.
              m_Company.Add(.ID, newCompany)
            End With
          End While
        End If
        readData.Close()
      End With
      Return Me
    Catch ex As SqlException
      ' SqlException must be caught before Exception because it derives from it. In either case
      ' the message is handled, shown and stored in LastError.
      HandleError(ex.Message, ex.ErrorCode, "LoadCompanies()", 1, False)
      MsgBox(ex.Message, MsgBoxStyle.Exclamation)
      Me.LastError = ex.Message
      Return Nothing
    Catch ex As Exception
      HandleError(ex.Message, 0, "LoadCompanies()", 0, False)
      MsgBox(ex.Message, MsgBoxStyle.Exclamation)
      Me.LastError = ex.Message
      Return Nothing
    Finally
      ' Runs after either Return. cmd.Connection is Nothing when GetConnection itself threw, hence
      ' the check before Close.
      If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
      cmd.Dispose()
    End Try
  End Function

  ''' <summary>
  ''' Save all companys from the gui
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub SaveCompanies()
    ' This one command object is reused, under one transaction, for the ID query and then for the
    ' updates, inserts and deletes that follow.
    Dim cmd As New SqlCommand("Select ID From Company")
    Dim IDInDb As New List(Of String)

    ' Gets the connection from the connectionmanager and add a transaction
    Try
      ' A connection failure is handled and rethrown before any transaction exists, so there is
      ' nothing to roll back yet.
      cmd.Connection = DataAccess.ConnectionManager.GetConnection
    Catch ex As SqlException
      HandleError(ex.Message, Nothing, "SaveCompanies()", 1, False)
      Throw
    Catch ex As Exception
      HandleError(ex.Message, Nothing, "SaveCompanies()", 0, False)
      Throw
    End Try

    ' BeginTransaction needs an open connection. Every statement below runs in this transaction,
    ' so one failing update or insert undoes the whole save.
    Dim trans As SqlTransaction = cmd.Connection.BeginTransaction()
    cmd.Transaction = trans

    Try
      ' Gets all IDs from the database
      Dim readData As SqlDataReader = cmd.ExecuteReader
      If readData.HasRows Then
        While readData.Read
          ' IDInDb ends up holding every stored ID. Each ID whose update touches a row is removed
          ' later, and whatever remains is deleted. For example, with A, B, C stored and A, C, D
          ' held: A and C are updated, D is inserted and B is deleted.
          IDInDb.Add(CStr(readData.Item(0)))
        End While
      End If
      ' The reader must be closed before the same connection can run the update and insert
      ' statements.
      readData.Close()

      ' map the parameters
      With cmd.Parameters
        ' The parameters are declared once and their values are overwritten for each company. The
        ' column name passed last is a source-column mapping used by data adapters; direct
        ' ExecuteNonQuery calls ignore it.
        .Add("@ID", SqlDbType.VarChar, 50, "ID")
        .Add("@LocID", SqlDbType.VarChar, 50, "LocationId")
        .Add("@Name", SqlDbType.VarChar, 100, "Name")
        .Add("@SCR", SqlDbType.Int, 4, "SCRPlassering")
        .Add("@Logo", SqlDbType.VarChar, 200, "LogoPath")
        .Add("@LogoSelect", SqlDbType.VarChar, 200, "LogoCompanySelector")
        .Add("@Label", SqlDbType.VarChar, 200, "LabelLogoPath")
        .Add("@Parking", SqlDbType.VarChar, 200, "ParkingLabelLogoPath")
        .Add("@Employee", SqlDbType.VarChar, 200, "EmployeeListPath")
        .Add("@Listmode", SqlDbType.TinyInt, 2, "ListMode")
        .Add("@SizeMode", SqlDbType.TinyInt, 2, "SizeMode")
        .Add("@LabelImgVisitor", SqlDbType.Bit, 2, "LabelImgVisitor")
        .Add("@LabelImgAlign", SqlDbType.TinyInt, 2, "LabelImgAlign")
        .Add("@ParkingImgAlign", SqlDbType.TinyInt, 2, "ParkingImgAlign")
        .Add("@Login", SqlDbType.Bit, 2, "ADLogin")
        .Add("@UserName", SqlDbType.VarChar, 50, "ADUserName")
        .Add("@Password", SqlDbType.VarChar, 50, "ADPassword")
        .Add("@Schema", SqlDbType.Bit, 2, "ADSchema")
        .Add("@SchemaPath", SqlDbType.VarChar, 200, "ADSchemaPath")
        .Add("@ObjectCategory", SqlDbType.Bit, 2, "ADCategory")
        .Add("@ObjectCategoryName", SqlDbType.VarChar, 200, "ADCategoryName")
        .Add("@TimeOut", SqlDbType.Bit, 2, "ADTimeOut")
        .Add("@TimeOutSec", SqlDbType.Int, 8, "ADTimeOutSec")
        .Add("@Synch", SqlDbType.Bit, 2, "ADSynchronize")
        .Add("@Overwrite", SqlDbType.Bit, 2, "ADOverwriteManual")
        .Add("@SyncDaily", SqlDbType.Bit, 2, "ADSynchronizeDaily")
        .Add("@SyncTime", SqlDbType.DateTime, 8, "ADSynchronizeTime")
        .Add("@SizeLimit", SqlDbType.Int, 8, "ADSizeLimit")
        .Add("@Installation", SqlDbType.VarChar, 8, "MAGInstalltionNo")
        .Add("@Card", SqlDbType.VarChar, 8, "MAGCardNo")
        .Add("@Version", SqlDbType.VarChar, 4, "MAGVersionNo")
        .Add("@Sep", SqlDbType.Char, 1, "MAGSeparator")
      End With
      ' Create an instance of the Crypto class
      Dim myCrypto As New Crypto()

      ' Begin run over all elements of the company holder
      For Each cm As Types.Company In Values
        ' Every parameter is reassigned on each pass, so no value from the previous company can
        ' leak into the next statement.
        cmd.Parameters("@ID").Value = cm.ID
        ' update all parameters
        cmd.Parameters("@LocID").Value = IIf(cm.Location = "", "", cm.Location)
        cmd.Parameters("@Name").Value = IIf(cm.Name = "", "", cm.Name)
        ' check if an company is added and scr is added if it is empty
        If cm.SCRPlassering = 0 Then cmd.Parameters("@SCR").Value = cm.CreateSCR() Else cmd.Parameters("@SCR").Value = cm.SCRPlassering
        cmd.Parameters("@Logo").Value = IIf(cm.LogoSelfService = "", "", cm.LogoSelfService)
        cmd.Parameters("@LogoSelect").Value = IIf(cm.LogoCompanySelector = "", "", cm.LogoCompanySelector)
        cmd.Parameters("@Label").Value = IIf(cm.LogoLabel = "", "", cm.LogoLabel)
        cmd.Parameters("@Parking").Value = IIf(cm.LogoParking = "", "", cm.LogoParking)
        cmd.Parameters("@Employee").Value = IIf(cm.EmployeePath = "", "", cm.EmployeePath)
        cmd.Parameters("@Listmode").Value = IIf(IsNumeric(cm.ListMode), cm.ListMode, 1)
        cmd.Parameters("@SizeMode").Value = IIf(IsNumeric(cm.SizeMode), cm.SizeMode, 1)
        cmd.Parameters("@LabelImgVisitor").Value = IIf(cm.LabelImgVisitor = False, False, cm.LabelImgVisitor)
        cmd.Parameters("@LabelImgAlign").Value = IIf(IsNumeric(cm.LabelImageAlign), cm.LabelImageAlign, 1)
        cmd.Parameters("@ParkingImgAlign").Value = IIf(IsNumeric(cm.ParkingImageAlign), cm.ParkingImageAlign, 1)
        cmd.Parameters("@Login").Value = IIf(cm.Login = False, False, cm.Login)
        cmd.Parameters("@UserName").Value = IIf(cm.UserName = "", "", cm.UserName)
        ' An empty password is stored as NULL. Any other password is encrypted by the shared
        ' Crypto.Encrypt before it is written, and LoadCompanies decrypts it again.
        If cm.Password = "" Then
          cmd.Parameters("@Password").Value = DBNull.Value
        Else
          cmd.Parameters("@Password").Value = Crypto.Encrypt(cm.Password)
        End If
        cmd.Parameters("@Schema").Value = IIf(cm.Schema = False, False, cm.Schema)
        cmd.Parameters("@SchemaPath").Value = IIf(cm.SchemaPath = "", "", cm.SchemaPath)
        cmd.Parameters("@ObjectCategory").Value = IIf(cm.ObjectCategory = False, False, cm.ObjectCategory)
        cmd.Parameters("@ObjectCategoryName").Value = IIf(cm.ObjectCategoryName = "", "", cm.ObjectCategoryName)
        cmd.Parameters("@TimeOut").Value = IIf(cm.TimeOut = False, False, cm.TimeOut)
        ' A timeout of 0 is written as 120, the same default LoadCompanies uses for NULL.
        cmd.Parameters("@TimeOutSec").Value = IIf(cm.TimeOutSec = 0, 120, cm.TimeOutSec)
        cmd.Parameters("@Synch").Value = IIf(cm.Synchronize = False, False, cm.Synchronize)
        cmd.Parameters("@Overwrite").Value = IIf(cm.SynchOverwriteManual = False, False, cm.SynchOverwriteManual)
        cmd.Parameters("@SyncDaily").Value = IIf(cm.SynchronizeDaily = False, False, cm.SynchronizeDaily)
        ' An unset Date equals Nothing, which is Date.MinValue. SQL Server datetime cannot store
        ' year 1, so the current time is sent instead.
        cmd.Parameters("@SyncTime").Value = IIf(cm.SynchronizeAt = Nothing, Now, cm.SynchronizeAt)
        cmd.Parameters("@SizeLimit").Value = IIf(cm.SizeLimit = 0, 0, cm.SizeLimit)
        ' Installation is tested with "=", so both Nothing and "" become NULL. Card and Version
        ' are tested with Is, so only Nothing becomes NULL and "" is stored as "".
        cmd.Parameters("@Installation").Value = IIf(cm.Installation = Nothing, DBNull.Value, cm.Installation)
        cmd.Parameters("@Card").Value = IIf(cm.Card Is Nothing, DBNull.Value, cm.Card)
        cmd.Parameters("@Version").Value = IIf(cm.Version Is Nothing, DBNull.Value, cm.Version)
        ' A separator of Chr(0), the Char default, is written as NULL.
        cmd.Parameters("@Sep").Value = IIf(cm.Separator = Nothing, DBNull.Value, cm.Separator)
        ' The command text is set back to the UPDATE on every pass because the insert branch
        ' replaces it. When no row matches the ID, the INSERT that follows reuses the same
        ' parameter values, and its column list and value list must stay in the same order.
        cmd.CommandText = "Update Company Set " &
          "Name = @Name, " &
          "SCRPlassering=@SCR, " &
          "LocationId=@LocID, " &
          "LogoPath = @Logo, " &
          "SizeMode = @SizeMode, " &
          "LabelLogoPath = @Label, " &
          "LabelImgVisitor = @LabelImgVisitor, " &
          "LabelImgAlign = @LabelImgAlign, " &
          "ParkingLabelLogoPath = @Parking, " &
          "ParkingImgAlign = @ParkingImgAlign, " &
          "EmployeeListPath = @Employee, " &
          "ListMode = @ListMode, " &
          "ADLogin = @Login, " &
          "ADUserName = @UserName, " &
          "ADPassword = @Password, " &
          "ADSchema = @Schema, " &
          "ADSchemaPath = @SchemaPath, " &
          "ADTimeOut = @TimeOut, " &
          "ADTimeOutSec = @TimeOutSec, " &
          "ADCategory = @ObjectCategory, " &
          "ADCategoryName = @ObjectCategoryName, " &
          "MAGInstallationNo = @Installation, " &
          "MAGCardNo = @Card, " &
          "MAGVersionNo = @Version, " &
          "ADSynchronize = @Synch, " &
          "ADOverwriteManual = @Overwrite, " &
          "ADSynchronizeDaily = @SyncDaily, " &
          "ADSynchronizeTime = @SyncTime, " &
          "ADSizeLimit = @SizeLimit, " &
          "MAGSeparator = @Sep, " &
          "LogoCompanySelector = @LogoSelect " &
          "Where ID = @ID"
        ' try to update the company information and if no row where affected by the update then insert
        If cmd.ExecuteNonQuery() > 0 Then
          ' Element is in database, do a update and remove ID from list as this operatiohas been performed
          IDInDb.Remove(cm.ID)
        Else
          ' Element is not in database, perfom a insert
          cmd.CommandText = "Insert into Company (" & _
              "ID," &
              "Name," &
              "SCRPlassering," &
              "LocationId," &
              "LogoPath," &
              "SizeMode," &
              "LabelLogoPath," &
              "LabelImgVisitor," &
              "LabelImgAlign," &
              "ParkingLabelLogoPath," &
              "ParkingImgAlign," &
              "EmployeeListPath," &
              "ListMode," &
              "ADLogin," &
              "ADUserName, " &
              "ADPassword," &
              "ADSchema," &
              "ADSchemaPath," &
              "ADTimeOut," &
              "ADTimeOutSec," &
              "ADCategory," &
              "ADCategoryName," &
              "MAGInstallationNo," &
              "MAGCardNo," &
              "MAGVersionNo," &
              "MAGSeparator," &
              "LogoCompanySelector," &
              "ADSynchronize," &
              "ADOverwriteManual, " &
              "ADSynchronizeDaily," &
              "ADSynchronizeTime," &
              "ADSizeLimit) values (" &
              "@ID," &
              "@Name," &
              "@SCR," &
              "@LocId," &
              "@Logo," &
              "@SizeMode," &
              "@Label," &
              "@LabelImgVisitor," &
              "@LabelImgAlign," &
              "@Parking," &
              "@ParkingImgAlign," &
              "@Employee," &
              "@Listmode," &
              "@Login," &
              "@Username," &
              "@Password," &
              "@Schema," &
              "@SchemaPath," &
              "@Timeout," &
              "@TimeOutSec," &
              "@ObjectCategory," &
              "@ObjectCategoryName," &
              "@Installation," &
              "@Card," &
              "@Version," &
              "@Sep," &
              "@LogoSelect," &
              "@Synch," &
              "@Overwrite," &
              "@SyncDaily," &
              "@SyncTime," &
              "@SizeLimit)"
          ' An inserted company's ID was never in IDInDb, so nothing needs to be removed for it.
          cmd.ExecuteNonQuery()
        End If
      Next

      ' clears all parameters from the command object
      cmd.Parameters.Clear()
      ' The company parameters are cleared because the delete statements bind only @CompanyId.
      cmd.Parameters.Add("@CompanyId", SqlDbType.VarChar, 50)

      ' what elements are left in the list is elements who are removed from the gui
      ' delete those elements from the database
      For Each id In IDInDb
        ' A SqlException for one ID is handled and the loop moves on to the next ID, so the commit
        ' below still runs. Any other exception type reaches the outer handler and rolls back the
        ' whole save.
        Try
          cmd.Parameters("@CompanyId").Value = id
          ' Deletes employees
          cmd.CommandText = "Delete From Employees Where CompanyId = @CompanyId"
          ' For each leftover ID, its Employees rows are deleted first, then the Company row, then
          ' its ButtonCompanyFunctions rows, all in the same transaction.
          cmd.ExecuteNonQuery()
          ' Delete the company
          cmd.CommandText = "Delete From Company Where ID = @CompanyId"
          cmd.ExecuteNonQuery()
          ' deletes from extra functions too
          cmd.CommandText = "Delete From ButtonCompanyFunctions Where CompanyId = @CompanyId"
          cmd.ExecuteNonQuery()
        Catch ex As SqlException
          HandleError(ex.Message, ex.ErrorCode, ex.Source, 1, False)
        End Try
      Next
      ' Commits only once all updates, inserts and deletes have run, so the table changes all at
      ' once.
      trans.Commit()
    Catch ex As SqlException
      ' Rolls back and then rethrows with Throw, which keeps the original exception and stack
      ' trace for the caller.
      trans.Rollback()
      HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
      Throw
    Catch ex As Exception
      HandleError(ex.Message, Nothing, ex.StackTrace, 0, False)
      trans.Rollback()
      Throw
    Finally
      ' The connection was assigned before this Try, so it is never Nothing here. The Finally
      ' block closes it and disposes the command and the transaction whether the save commits or
      ' fails.
      If cmd.Connection.State = ConnectionState.Open Then cmd.Connection.Close()
      cmd.Dispose()
      trans.Dispose()
    End Try
  End Sub

  ''' <summary>
  ''' Saves a single company to the database
  ''' </summary>
  ''' <param name="c"></param>
  ''' <remarks></remarks>
  Public Sub Save(ByVal c As Types.Company)
    ' Writes one company with the same parameter mapping and update-then-insert steps as
    ' SaveCompanies, inside its own transaction. It deletes nothing, and c does not have to be
    ' held in this holder.
    Dim cmd As New SqlCommand("Select ID From Company")

    ' Gets connection from the connectionmanager and adds a transaction
    Try
      cmd.Connection = DataAccess.ConnectionManager.GetConnection
    Catch ex As SqlException
      HandleError(ex.Message, Nothing, "Company.Save()", 1, False)
      Throw
    Catch ex As Exception
      HandleError(ex.Message, Nothing, "Company.Save()", 0, False)
      Throw
    End Try
    ' The update and any insert are committed or rolled back together.
    Dim trans As SqlTransaction = cmd.Connection.BeginTransaction()
    cmd.Transaction = trans

    Try
      With cmd.Parameters
        .Add("@ID", SqlDbType.VarChar, 50, "ID")
        .Add("@LocID", SqlDbType.VarChar, 50, "LocationId")
        .Add("@Name", SqlDbType.VarChar, 100, "Name")
        .Add("@SCR", SqlDbType.Int, 4, "SCRPlassering")
        .Add("@Logo", SqlDbType.VarChar, 200, "LogoPath")
        .Add("@LogoSelect", SqlDbType.VarChar, 200, "LogoCompanySelector")
        .Add("@Label", SqlDbType.VarChar, 200, "LabelLogoPath")
        .Add("@Parking", SqlDbType.VarChar, 200, "ParkingLabelLogoPath")
        .Add("@Employee", SqlDbType.VarChar, 200, "EmployeeListPath")
        .Add("@Listmode", SqlDbType.TinyInt, 2, "ListMode")
        .Add("@SizeMode", SqlDbType.TinyInt, 2, "SizeMode")
        .Add("@LabelImgVisitor", SqlDbType.Bit, 2, "LabelImgVisitor")
        .Add("@LabelImgAlign", SqlDbType.TinyInt, 2, "LabelImgAlign")
        .Add("@ParkingImgAlign", SqlDbType.TinyInt, 2, "ParkingImgAlign")
        .Add("@Login", SqlDbType.Bit, 2, "ADLogin")
        .Add("@UserName", SqlDbType.VarChar, 50, "ADUserName")
        .Add("@Password", SqlDbType.VarChar, 50, "ADPassword")
        .Add("@Schema", SqlDbType.Bit, 2, "ADSchema")
        .Add("@SchemaPath", SqlDbType.VarChar, 200, "ADSchemaPath")
        .Add("@ObjectCategory", SqlDbType.Bit, 2, "ADCategory")
        .Add("@ObjectCategoryName", SqlDbType.VarChar, 200, "ADCategoryName")
        .Add("@TimeOut", SqlDbType.Bit, 2, "ADTimeOut")
        .Add("@TimeOutSec", SqlDbType.Int, 8, "ADTimeOutSec")
        .Add("@Synch", SqlDbType.Bit, 2, "ADSynchronize")
        .Add("@Overwrite", SqlDbType.Bit, 2, "ADOverwriteManual")
        .Add("@SyncDaily", SqlDbType.Bit, 2, "ADSynchronizeDaily")
        .Add("@SyncTime", SqlDbType.DateTime, 8, "ADSynchronizeTime")
        .Add("@SizeLimit", SqlDbType.Int, 8, "ADSizeLimit")
        .Add("@Installation", SqlDbType.VarChar, 8, "MAGInstalltionNo")
        .Add("@Card", SqlDbType.VarChar, 8, "MAGCardNo")
        .Add("@Version", SqlDbType.VarChar, 4, "MAGVersionNo")
        .Add("@Sep", SqlDbType.Char, 1, "MAGSeparator")
      End With

      Dim myCrypto As New Crypto()

      With cmd
        ' data to map to parameters
        .Parameters("@ID").Value = c.ID
        .Parameters("@LocID").Value = IIf(c.Location = "", "", c.Location)
        .Parameters("@Name").Value = IIf(c.Name = "", "", c.Name)
        ' check if an company is added and scr is added if it is empty
        If c.SCRPlassering = 0 Then .Parameters("@SCR").Value = c.CreateSCR Else .Parameters("@SCR").Value = c.SCRPlassering
        .Parameters("@Logo").Value = IIf(c.LogoSelfService = "", "", c.LogoSelfService)
        .Parameters("@LogoSelect").Value = IIf(c.LogoCompanySelector = "", "", c.LogoCompanySelector)
        .Parameters("@Label").Value = IIf(c.LogoLabel = "", "", c.LogoLabel)
        .Parameters("@Parking").Value = IIf(c.LogoParking = "", "", c.LogoParking)
        .Parameters("@Employee").Value = IIf(c.EmployeePath = "", "", c.EmployeePath)
        .Parameters("@Listmode").Value = IIf(IsNumeric(c.ListMode), c.ListMode, 1)
        .Parameters("@SizeMode").Value = IIf(IsNumeric(c.SizeMode), c.SizeMode, 1)
        ' For a Boolean, Nothing is False, so this test behaves like the "= False" tests used for
        ' the other flags.
        .Parameters("@LabelImgVisitor").Value = IIf(c.LabelImgVisitor = Nothing, False, c.LabelImgVisitor)
        .Parameters("@LabelImgAlign").Value = IIf(IsNumeric(c.LabelImageAlign), c.LabelImageAlign, 1)
        .Parameters("@ParkingImgAlign").Value = IIf(IsNumeric(c.ParkingImageAlign), c.ParkingImageAlign, 1)
        .Parameters("@Login").Value = IIf(c.Login = False, False, c.Login)
        .Parameters("@UserName").Value = IIf(c.UserName = "", "", c.UserName)
        If c.Password = "" Then
          cmd.Parameters("@Password").Value = DBNull.Value
        Else
          .Parameters("@Password").Value = Crypto.Encrypt(c.Password)
        End If
        .Parameters("@Schema").Value = IIf(c.Schema = False, False, c.Schema)
        .Parameters("@SchemaPath").Value = IIf(c.SchemaPath = "", "", c.SchemaPath)
        .Parameters("@ObjectCategory").Value = IIf(c.ObjectCategory = False, False, c.ObjectCategory)
        .Parameters("@ObjectCategoryName").Value = IIf(c.ObjectCategoryName = "", "", c.ObjectCategoryName)
        .Parameters("@TimeOut").Value = IIf(c.TimeOut = False, False, c.TimeOut)
        .Parameters("@TimeOutSec").Value = IIf(c.TimeOutSec = 0, 120, c.TimeOutSec)
        .Parameters("@Synch").Value = IIf(c.Synchronize = False, False, c.Synchronize)
        .Parameters("@Overwrite").Value = IIf(c.SynchOverwriteManual = False, False, c.SynchOverwriteManual)
        .Parameters("@SyncDaily").Value = IIf(c.SynchronizeDaily = False, False, c.SynchronizeDaily)
        .Parameters("@SyncTime").Value = IIf(c.SynchronizeAt = Nothing, Now, c.SynchronizeAt)
        .Parameters("@SizeLimit").Value = IIf(c.SizeLimit = 0, 0, c.SizeLimit)
        .Parameters("@Installation").Value = IIf(c.Installation = Nothing, DBNull.Value, c.Installation)
        .Parameters("@Card").Value = IIf(c.Card Is Nothing, DBNull.Value, c.Card)
        .Parameters("@Version").Value = IIf(c.Version Is Nothing, DBNull.Value, c.Version)
        .Parameters("@Sep").Value = IIf(c.Separator = Nothing, DBNull.Value, c.Separator)

        ' first try to update the company
        .CommandText = "Update Company Set " & _
          "Name = @Name, " & _
          "SCRPlassering=@SCR, " & _
          "LocationId=@LocID, " & _
          "LogoPath = @Logo, " & _
          "SizeMode = @SizeMode, " &
          "LabelLogoPath = @Label, " & _
          "LabelImgVisitor = @LabelImgVisitor, " &
          "LabelImgAlign = @LabelImgAlign, " & _
          "ParkingLabelLogoPath = @Parking, " & _
          "ParkingImgAlign = @ParkingImgAlign, " &
          "EmployeeListPath = @Employee, " & _
          "ListMode = @ListMode, " & _
          "ADLogin = @Login, " & _
          "ADUserName = @UserName, " & _
          "ADPassword = @Password, " & _
          "ADSchema = @Schema, " & _
          "ADSchemaPath = @SchemaPath, " & _
          "ADTimeOut = @TimeOut, " & _
          "ADTimeOutSec = @TimeOutSec, " &
          "ADCategory = @ObjectCategory, " & _
          "ADCategoryName = @ObjectCategoryName, " & _
          "MAGInstallationNo = @Installation, " & _
          "MAGCardNo = @Card, " & _
          "MAGVersionNo = @Version, " &
          "ADSynchronize = @Synch, " & _
          "ADOverwriteManual = @Overwrite, " & _
          "ADSynchronizeDaily = @SyncDaily, " & _
          "ADSynchronizeTime = @SyncTime, " & _
          "ADSizeLimit = @SizeLimit, " & _
          "MAGSeparator = @Sep, " & _
          "LogoCompanySelector = @LogoSelect " & _
          "Where ID = @ID"

        ' Zero affected rows means no company has this ID yet, so the same parameter values are
        ' reused for an INSERT.
        If .ExecuteNonQuery = 0 Then
          .CommandText = "Insert into Company (" & _
              "ID," &
              "Name," &
              "SCRPlassering," &
              "LocationId," &
              "LogoPath," &
              "SizeMode," &
              "LabelLogoPath," &
              "LabelImgVisitor," &
              "LabelImgAlign," &
              "ParkingLabelLogoPath," &
              "ParkingImgAlign," &
              "EmployeeListPath," &
              "ListMode," &
              "ADLogin," &
              "ADUserName, " &
              "ADPassword," &
              "ADSchema," &
              "ADSchemaPath," &
              "ADTimeOut," &
              "ADTimeOutSec," &
              "ADCategory," &
              "ADCategoryName," &
              "MAGInstallationNo," &
              "MAGCardNo," &
              "MAGVersionNo," &
              "MAGSeparator," &
              "LogoCompanySelector," &
              "ADSynchronize," &
              "ADOverwriteManual, " &
              "ADSynchronizeDaily," &
              "ADSynchronizeTime," &
              "ADSizeLimit) values (" &
              "@ID," &
              "@Name," &
              "@SCR," &
              "@LocId," &
              "@Logo," &
              "@SizeMode," &
              "@Label," &
              "@LabelImgVisitor," &
              "@LabelImgAlign," &
              "@Parking," &
              "@ParkingImgAlign," &
              "@Employee," &
              "@Listmode," &
              "@Login," &
              "@Username," &
              "@Password," &
              "@Schema," &
              "@SchemaPath," &
              "@Timeout," &
              "@TimeOutSec," &
              "@ObjectCategory," &
              "@ObjectCategoryName," &
              "@Installation," &
              "@Card," &
              "@Version," &
              "@Sep," &
              "@LogoSelect," &
              "@Synch," &
              "@Overwrite," &
              "@SyncDaily," &
              "@SyncTime," &
              "@SizeLimit)"
          .ExecuteNonQuery()
        End If
      End With
      ' The parameters are cleared before the commit. The command is disposed in Finally either
      ' way.
      cmd.Parameters.Clear()
      trans.Commit()
    Catch ex As SqlException
      ' Rolls back and then rethrows, so the caller sees the original exception and the table
      ' keeps its earlier state.
      trans.Rollback()
      HandleError(ex.Message, ex.ErrorCode, ex.StackTrace, 1, False)
      Throw
    Catch ex As Exception
      HandleError(ex.Message, Nothing, ex.StackTrace, 0, False)
      trans.Rollback()
      Throw
    Finally
      ' Closes the connection only if it is still open, then disposes the command and the
      ' transaction on every path.
      If cmd.Connection.State = ConnectionState.Open Then cmd.Connection.Close()
      cmd.Dispose()
      trans.Dispose()
    End Try

  End Sub
End Class
End Namespace
