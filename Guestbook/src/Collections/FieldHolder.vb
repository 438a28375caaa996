' Holds a guestbook's field definitions and localisation cultures in memory, and loads and saves
' them in SQL Server tables through connections from DataAccess.ConnectionManager. LoadFields and
' LoadLocalCultures fill lists that the class keeps sorted by DisplayOrder with its own two
' comparers. A field's position in the sorted list is the index that the navigation helpers take
' and return. A field counts as visible when it is in use, is not an administration field and is
' not FieldType 5. iVisibleCount holds that total and is computed by LoadFields and ResetValues,
' so one of them must run before GetVisiblePos or IsLastVisible. ToEntry copies entered values
' into an entry by StoreIndex 1 to 16, and Save and SaveFields write languages and fields back,
' with Save running inside one transaction.
Imports System.Data.SqlClient
Imports System.Globalization

Namespace Collections
    ''' <summary>
    ''' The class implements IComparer for both Field and Language, so List.Sort(Me) on either list
    ''' picks the matching Compare from the list's element type.
    ''' </summary>
    Public Class FieldHolder
        Implements IComparer(Of Guestbook.Types.Field)
        Implements IComparer(Of Guestbook.Types.Language)

#Region "Privates"

        ''' <summary>
        ''' Cultures filled by LoadLocalCultures and kept in ascending DisplayOrder. Save writes
        ''' every entry back and deletes database cultures that are not in this list.
        ''' </summary>
        Private m_Language As List(Of Guestbook.Types.Language)
        ''' <summary>
        ''' Every row of the Fields table, kept in ascending DisplayOrder. The position in this list
        ''' is the index used by SetDisplayOrder, the navigation helpers and GetVisiblePos.
        ''' </summary>
        Private m_Field As List(Of Guestbook.Types.Field)
        ''' <summary>
        ''' LoadFields fills this with Field objects that it constructs separately from the ones in
        ''' m_Field. SetFieldMapping refills it with the same objects that m_Field holds.
        ''' </summary>
        Private m_FieldsInUse As List(Of Guestbook.Types.Field)
        ''' <summary>
        ''' Message of the latest failure in LoadFunctionality, LoadLocalCultures, Save or
        ''' SaveFields. It is not cleared when a later call succeeds.
        ''' </summary>
        Public LastError As String
        ''' <summary>
        ''' Number of fields with IsInUse set, as last counted by LoadFields or ResetValues.
        ''' </summary>
        Public iInUseCount As Integer
        ''' <summary>
        ''' Number of visible fields (in use, not administration, FieldType other than 5).
        ''' GetVisiblePos and IsLastVisible compare against it, so it goes stale if fields change
        ''' without a ResetValues call.
        ''' </summary>
        Public iVisibleCount As Integer
        ''' <summary>
        ''' Starts as an empty table. LoadFields replaces it with the table it filled from the
        ''' database.
        ''' </summary>
        Private m_FieldTable As New DataTable
        ''' <summary>
        ''' LoadFields sets these flags from the field types it reads. _HasStatic is only changed
        ''' through its property setter.
        ''' </summary>
        Private _HasNDA As Boolean = False
        Private _HasScanner As Boolean = False
        Private _HasImage As Boolean = False
        Private _HasStatic As Boolean = False
        ''' <summary>
        ''' Backing value for CurrentFieldMapping. No other member of this class reads it.
        ''' </summary>
        Private _roadmap As String
#End Region

        Public Sub New()
            ' The lists are created here so the properties return usable empty lists before
            ' anything is loaded.
            m_FieldsInUse = New List(Of Guestbook.Types.Field)
            m_Field = New List(Of Guestbook.Types.Field)
            m_Language = New List(Of Guestbook.Types.Language)
        End Sub

        ''' <summary>
        ''' Type field used for the current guestbook
        ''' </summary>
        ''' <remarks>
        ''' types can be:
        '''  BookFields
        '''  Appointments
        '''  Contractor
        '''  Flexibook
        ''' </remarks>
        ''' <value></value>
        ''' <returns></returns>
        Public Property CurrentFieldMapping() As String
            Get
                Return _roadmap
            End Get
            Set(value As String)
                _roadmap = value
            End Set
        End Property


#Region "Properties"


        ''' <summary>
        ''' Fields being used
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property FieldsInUse() As IList(Of Guestbook.Types.Field)
            Get
                ' Returns the internal list itself, so changes a caller makes to it change this
                ' holder's state.
                Return m_FieldsInUse
            End Get

        End Property
        ''' <summary>
        ''' List of fields
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Fields() As IList(Of Guestbook.Types.Field)
            Get
                Return m_Field
            End Get
        End Property
        ''' <summary>
        ''' List of localisation cultures
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property Languages() As IList(Of Guestbook.Types.Language)
            Get
                Return m_Language
            End Get
        End Property
        ''' <summary>
        ''' Underlaying data (locally stored, NOT in database!) 
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property FieldTable() As DataTable
            Get
                ' Returns the table that LoadFields last stored. LoadFields swaps in a new object,
                ' so a reference taken earlier keeps pointing at the old table.
                Return m_FieldTable
            End Get
        End Property
        ''' <summary>
        ''' Default property, so holder(si) works: it scans Fields for the field whose StoreIndex is
        ''' si and returns that field's DisplayOrder. For example, a field with StoreIndex 3 and
        ''' DisplayOrder 5 gives holder(3) = 5. With no match the loop ends without a Return, and
        ''' the property yields Integer's default, 0.
        ''' </summary>
        Default Public ReadOnly Property SwapIndex(ByVal storeindex As Integer) As Integer
            Get
                For Each fld In Fields
                    If fld.StoreIndex = storeindex Then
                        Return fld.DisplayOrder
                    End If
                Next
            End Get
        End Property


        ''' <summary>
        ''' Has any of the inuse fields an NDA/safetyinstructions
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property HasNDA() As Boolean
            Get
                Return _HasNDA
            End Get
            Set(ByVal value As Boolean)
                _HasNDA = value
            End Set
        End Property
        ''' <summary>
        ''' Has any of the fields passportscanner linkage
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property HasScanner() As Boolean
            Get
                Return _HasScanner
            End Get
            Set(ByVal value As Boolean)
                _HasScanner = value
            End Set
        End Property

        Public Property HasImage() As Boolean
            Get
                Return _HasImage
            End Get
            Set(ByVal value As Boolean)
                _HasImage = value
            End Set
        End Property

        Public Property HasStatic() As Boolean
            Get
                Return _HasStatic
            End Get
            Set(ByVal value As Boolean)
                _HasStatic = value
            End Set
        End Property
#End Region


#Region "Subs"
        ''' <summary>
        ''' Compare directives belonging to Sort method
        ''' </summary>
        ''' <param name="F1"></param>
        ''' <param name="F2"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function Compare(ByVal F1 As Types.Field, ByVal F2 As Types.Field) As Integer Implements System.Collections.Generic.IComparer(Of Types.Field).Compare
            ' Sorts fields ascending by DisplayOrder. List.Sort is not stable, so fields with
            ' equal DisplayOrder may come out in either order.
            Return F1.DisplayOrder.CompareTo(F2.DisplayOrder)
        End Function
        ''' <summary>
        ''' Compare directives belonging to Sort method
        ''' </summary>
        ''' <param name="x"></param>
        ''' <param name="y"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Compare(ByVal x As Types.Language, ByVal y As Types.Language) As Integer Implements System.Collections.Generic.IComparer(Of Types.Language).Compare

            ' A three-way comparison on DisplayOrder gives ascending language order. Equal orders
            ' compare as 0, and their relative order after sorting is not fixed.
            If x.DisplayOrder < y.DisplayOrder Then
                Return -1
            ElseIf x.DisplayOrder > y.DisplayOrder Then
                Return 1
            Else
                Return 0
            End If
        End Function

        ''' <summary>
        ''' Reads every FieldFunctionality row for one store index into a dictionary keyed by the
        ''' row ID. LoadFields calls it once per field.
        ''' </summary>
        Public Function LoadFunctionality(ByVal storeindex As Short) As Dictionary(Of Integer, FieldFunctionality)
            Dim ret As New Dictionary(Of Integer, FieldFunctionality)
            Dim ds As New DataSet
            Dim cmd As New SqlCommand("Select * From FieldFunctionality Where StoreIndex = @SI")

            Try
                cmd.Parameters.AddWithValue("@SI", storeindex)
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                Dim r As SqlDataReader = cmd.ExecuteReader
                If r.HasRows Then
                    Do While r.Read
                        Dim f As New FieldFunctionality
                        With f
                            .StoreIndex = Tools.SafeInt(r, "StoreIndex")
                            .ID = Tools.SafeInt(r, "ID")
                            .Text = Tools.Safe(r, "Text")
                            .Type = Tools.SafeInt(r, "Type")
                            .Functionality = Tools.SafeInt(r, "Functionality")
                        End With
                        ' Dictionary.Add throws on a duplicate ID. The generic Catch below logs
                        ' that exception and rethrows it.
                        ret.Add(f.ID, f)
                    Loop
                End If
                r.Close()
            Catch sqlex As SqlException
                ' Both handlers log the error, store it in LastError and rethrow, so the failure
                ' reaches LoadFields' own handlers rather than being absorbed here.
                HandleError(sqlex.Message, 0, "LoadFieldFunctionality()", 0, False)
                LastError = sqlex.Message
                Throw
            Catch ex As Exception
                HandleError(ex.Message, 0, "LoadFieldFunctionality()", 0, False)
                LastError = ex.Message
                Throw
            Finally
                ' The connection is closed in Finally whether the read succeeded or threw.
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try

            Return ret
        End Function

        ''' <summary>
        ''' Loads locally stored localisation cultures from database, NOT the config!
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function LoadLocalCultures() As Boolean
            Dim ds As New DataSet
            Dim cmd As New SqlCommand("Select * From Culture")
            Dim r As SqlDataReader
            ' Languages returns m_Language, so this empties the list before reloading. If reading
            ' fails part way, the languages read so far stay in the list.
            Languages.Clear()
            Try
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                r = cmd.ExecuteReader()
                If r.HasRows Then
                    Do While r.Read()
                        Dim l As New Types.Language
                        With l
                            .ID = Tools.Safe(r, "CultureID")
                            .Name = Tools.Safe(r, "Name")
                            ' A NULL LastModified is replaced by the current time, and a NULL
                            ' UserDefined is treated as True.
                            .ModifiedDate = IIf(r("LastModified") Is DBNull.Value, Now, r("LastModified"))
                            .IsUserdefined = IIf(r("UserDefined") Is DBNull.Value, True, r("UserDefined"))
                            .DisplayOrder = Tools.SafeInt(r, "DisplayOrder")
                            .IsInUse = Tools.SafeBool(r, "InUse")
                            .WelcomeText = Tools.Safe(r, "WelcomeText")
                            ' Only WelcomeHelpText is passed through modLanguages.PMSG, with an
                            ' empty second argument. The other texts are stored exactly as read.
                            .WelcomeHelpText = modLanguages.PMSG(Tools.Safe(r, "WelcomeHelpText"), "")
                            .Text = Tools.Safe(r, "Text")
                            .HelpText = Tools.Safe(r, "HelpText")    'ved pmsg for mye styr
                            .PathText = Tools.Safe(r, "PathText")
                            .PathHelpText = Tools.Safe(r, "PathHelpText")
                            .Message = Tools.Safe(r, "Message")
                            .DisplayMessage = Tools.Safe(r, "DisplayMessage")
                            .CheckInMessage = Tools.Safe(r, "CheckInMessage")
                            .CheckOutMessage = Tools.Safe(r, "CheckOutMessage")
                            .PassWordText = Tools.Safe(r, "PasswordText")
                            .PassWordHelpText = Tools.Safe(r, "PasswordHelpText")
                            .RecognizeText = Tools.Safe(r, "RecognizeText")
                            .NextButton = Tools.Safe(r, "NextButton")
                            .BackButton = Tools.Safe(r, "BackButton")
                            .SpaceButton = Tools.Safe(r, "SpaceButton")
                            .DeleteButton = Tools.Safe(r, "DeleteButton")
                            .SearchOKButton = Tools.Safe(r, "SearchOkButton")
                            .SearchCancelButton = Tools.Safe(r, "SearchCancelButton")
                            .Flag = Tools.Safe(r, "Flags")
                        End With
                        m_Language.Add(l)
                        ' The list is re-sorted after each add, so when the loop ends it is in
                        ' DisplayOrder order, whatever order the query returned.
                        m_Language.Sort(Me)
                    Loop
                End If
                r.Close()
                ' An empty Culture table gives False without any error being logged. True means at
                ' least one culture was read.
                If Me.Languages.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                ' Unlike LoadFunctionality, this method does not rethrow. It logs the error, shows
                ' it in a message box, records LastError and returns False.
                HandleError(ex.Message, 0, "LoadLocalCultures()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "LoadLocalCultures()")
                LastError = ex.Message
                Return False
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function
        ''' <summary>
        ''' Updates fields local collection according to fieldmapping
        ''' </summary>
        ''' <param name="l"></param>
        ''' <remarks></remarks>
        Public Sub SetFieldMapping(ByVal l As List(Of Integer))
            Dim f As Types.Field
            Try
                ' A Nothing or empty mapping returns before anything changes, so it cannot switch
                ' every field off. The IsInUse flags and m_FieldsInUse stay as they were.
                If l Is Nothing Then Exit Sub
                If l.Count = 0 Then Exit Sub
                ' The in-use list is rebuilt from m_Field in its current display order and holds
                ' the same objects. For example, with l = {1, 3} and fields with StoreIndex 1, 2
                ' and 3, fields 1 and 3 become in use, field 2 is switched off, and FieldsInUse
                ' holds two entries.
                m_FieldsInUse.Clear()
                For Each f In m_Field
                    If l.Contains(f.StoreIndex) Then
                        f.IsInUse = True
                        m_FieldsInUse.Add(f)
                    Else
                        f.IsInUse = False
                    End If
                Next
            Catch ex As Exception
                ' Errors are only logged. The caller gets no result, and the lists may be left
                ' partly updated.
                HandleError(ex.Message, 0, "Fieldholder.SetFieldMapping()", 1, False)
            End Try
        End Sub
        ''' <summary>
        ''' Updates field to have a new position
        ''' </summary>
        ''' <param name="iPos">index for the field in question</param>
        ''' <param name="iDirection">-1 or 1 (up/down)</param>
        ''' <returns>true / false</returns>
        ''' <remarks></remarks>
        Public Function SetDisplayOrder(ByVal iPos As Integer, ByVal iDirection As Integer) As Boolean
            Try
                ' Assumes the field at position iPos has DisplayOrder iPos + 1, that is, orders
                ' run 1..n in list order. For example, iPos 2 with iDirection -1 gives current 3:
                ' field 2 gets order 2, field 1 gets order 3, and the sort swaps them.
                Dim current As Integer = iPos + 1
                m_Field(iPos).DisplayOrder = current + iDirection
                ' If iPos + iDirection is outside the list, this line throws after the line above
                ' has already changed the first field's order. The Catch then shows a message box
                ' and returns False.
                m_Field(iPos + iDirection).DisplayOrder = current
                ' Re-sorting makes list position match DisplayOrder again, which the next call's
                ' iPos + 1 calculation depends on.
                m_Field.Sort(Me)

                Return True
            Catch ex As Exception
                HandleError(ex.Message, 0, "SetDisplayOrder()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "SetDisplayOrder()")
                Return False
            End Try
        End Function
        ''' <summary>
        '''  Updates field to have a new position
        ''' </summary>
        ''' <param name="iPos"></param>
        ''' <param name="iDirection"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetLanguageDisplayOrder(ByVal iPos As Integer, ByVal iDirection As Integer) As Boolean
            Try
                Dim current As Integer = iPos + 1
                ' Applies the same neighbour swap to languages. CShort throws if the result is
                ' outside Short range, and the Catch handles that like any other failure.
                m_Language(iPos).DisplayOrder = CShort(current + iDirection)
                m_Language(iPos + iDirection).DisplayOrder = CShort(current)

                m_Language.Sort(Me)

                Return True
            Catch ex As Exception
                HandleError(ex.Message, 0, "SetLanguageDisplayOrder()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "SetLanguageDisplayOrder()")
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Retrieve the positional index for a given localization
        ''' </summary>
        ''' <param name="lng">2 character identifier</param>
        ''' <returns>integer</returns>
        ''' <remarks></remarks>
        Public Function LanguageIndexAt(ByVal lng As String) As Integer
            Try
                ' A Nothing identifier maps to index 0, the first language in display order.
                If lng Is Nothing Then
                    Return 0
                End If
                ' Identifiers are compared case-insensitively through UCase, and the first match's
                ' list position is returned. When nothing matches, the function ends without a
                ' Return and yields 0, the same value as a match on the first language.
                For c As Integer = 0 To Languages.Count - 1
                    If UCase(Languages.Item(c).ID) = UCase(lng) Then
                        Return c
                    End If
                Next
            Catch
                ' This path is taken only if the loop throws. It returns 0 when languages exist
                ' and -1 when the list is empty.
                If Languages.Count > 0 Then
                    Return 0
                Else
                    Return -1
                End If
            End Try
        End Function
        ''' <summary>
        ''' Returns the next field in use
        ''' </summary>
        ''' <param name="iCurPos">currentIndex</param>
        ''' <returns>integer</returns>
        ''' <remarks></remarks>
        Public Function GetNextFieldNumberInUse(ByVal iCurPos As Integer) As Integer
            Try
                Dim bPos As Boolean = False
                Dim iStart As Integer = iCurPos
                ' Returns the DisplayOrder of the field at iCurPos, with no search for another
                ' field. An index outside the list throws, the empty Catch swallows it, and the
                ' function returns 0.
                Return Fields.Item(iCurPos).DisplayOrder
            Catch
            End Try
        End Function
        ''' <summary>
        ''' Retrieves the next visible field index
        ''' </summary>
        ''' <param name="iCurPos">currentindex</param>
        ''' <returns>integer</returns>
        ''' <remarks></remarks>
        Public Function GetNextFieldNumber(ByVal iCurPos As Integer) As Integer
            Dim i As Integer
            Try
                ' Scans forward from iCurPos inclusive for the first visible field. For example,
                ' with field 1 marked administration and field 2 visible, iCurPos 1 returns 2.
                For i = iCurPos To m_Field.Count - 1
                    If m_Field.Item(i).IsInUse And Not m_Field.Item(i).IsAdministration AndAlso Not m_Field.Item(i).FieldType = 5 Then
                        Return i
                    End If
                Next
                ' -1 means no visible field at or after iCurPos. An exception in the loop, such as
                ' a negative iCurPos, is swallowed, and the function returns 0.
                Return -1
            Catch
            End Try
        End Function
        ''' <summary>
        ''' Retrieve the index of the first visible field prior to currentindex
        ''' </summary>
        ''' <param name="iCurPos">Current index</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetPreviousFieldNumber(ByVal iCurPos As Integer) As Integer
            Dim i As Integer
            Try
                ' -1 is passed straight through, so a "none found" result from GetNextFieldNumber
                ' can be fed in here without an index error.
                If iCurPos = -1 Then
                    Return -1
                End If
                ' Scans backward from iCurPos inclusive, so a visible field at iCurPos is returned
                ' unchanged.
                For i = iCurPos To 0 Step -1
                    If m_Field.Item(i).IsInUse And Not m_Field.Item(i).IsAdministration AndAlso Not m_Field.Item(i).FieldType = 5 Then
                        Return i
                    End If
                Next
                Return -1
            Catch
            End Try
        End Function
        ''' <summary>
        ''' Calculates the current field and subtotal separator offsetted by administrative fields
        ''' </summary>
        ''' <param name="iPos">index of the field</param>
        ''' <param name="sSeparator">separator string</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetVisiblePos(ByVal iPos As Integer, Optional ByVal sSeparator As String = " / ") As String
            Dim i As Long
            Dim iPos1 As Integer
            Try
                Dim f As Types.Field
                ' Counts visible fields in list order up to and including the field at iPos,
                ' matched by StoreIndex. For example, with fields A visible, B administration and
                ' C visible, and iVisibleCount 2, iPos 2 gives "2 / 2".
                For i = 0 To Fields.Count - 1
                    f = Fields.Item(i)
                    If (f.IsInUse AndAlso Not f.IsAdministration AndAlso f.FieldType <> 5) Then
                        iPos1 += 1
                        If f.StoreIndex = Fields.Item(iPos).StoreIndex Then
                            Exit For
                        End If
                    End If
                Next
                ' If the field at iPos is not visible, the loop never exits early, so the first
                ' number is the total visible count. The second number is iVisibleCount as last
                ' computed.
                Return iPos1 & sSeparator & iVisibleCount
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldHolder:GetVisiblePos()", 0, False)
                ' On an exception, such as iPos outside the list, the text is built from whatever
                ' count was reached before the failure.
                Return iPos1 & sSeparator & iVisibleCount
            End Try
        End Function
        ''' <summary>
        ''' Checks if the field is the last visible field.
        ''' </summary>
        ''' <param name="iPos">index of the field</param>
        ''' <returns>True / False</returns>
        ''' <remarks></remarks>
        Public Function IsLastVisible(ByVal iPos As Integer) As Boolean
            Try
                Dim f As Types.Field
                Dim i As Long
                Dim iPos1 As Integer = 0
                ' Uses the same counting as GetVisiblePos to find the field's 1-based visible
                ' position.
                For i = 0 To Fields.Count - 1
                    f = Fields.Item(i)
                    If f.IsInUse And Not f.IsAdministration AndAlso f.FieldType <> 5 Then
                        iPos1 += 1
                        If f.StoreIndex = Fields.Item(iPos).StoreIndex Then
                            Exit For
                        End If
                    End If
                Next
                ' The test uses >=, so a non-visible field (whose count equals the total) also
                ' reports True. If iVisibleCount is 0, every position reports True.
                If iPos1 >= iVisibleCount Then Return True
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldHolder:IsLastVisible()", 0, False)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Resets values so the process can be run again
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub ResetValues(Optional ByVal lng As String = "no")
            Try
                ' Both counters are recomputed from the current flags. That is why this call
                ' follows SetFieldMapping or field edits before GetVisiblePos or IsLastVisible are
                ' used.
                iInUseCount = 0
                iVisibleCount = 0
                For Each f In Fields
                    ' Clears each field's entered text and binary data, so the next guest starts
                    ' with empty values.
                    f.Value = ""
                    If Not f.BinValue Is Nothing Then
                        f.BinValue = Nothing
                    End If
                    If f.IsInUse Then iInUseCount += 1
                    If f.IsInUse AndAlso Not f.IsAdministration AndAlso f.FieldType <> 5 Then iVisibleCount += 1
                Next
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldHolder:ResetValues()", 0, False)
            End Try
        End Sub
        ''' <summary>
        ''' Transform the current collection of guests to a guestbook entry
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ToEntry() As Types.Entry
            Dim i As Integer
            Try
                Dim e As New Types.Entry
                ' Each new entry gets a fresh GUID string and a barcode from
                ' Types.Barcodes.CreateBarcode. InDate is the current time and OutDate is
                ' Date.MinValue.
                e.ID = Guid.NewGuid.ToString
                e.Barcode = Types.Barcodes.CreateBarcode()
                e.InDate = Now()
                e.OutDate = Date.MinValue
                Dim IsDefaultText As Boolean = False
                For i = 0 To Fields.Count - 1
                    IsDefaultText = False
                    ' IsDefaultText becomes True when the entered value equals the DefaultText of
                    ' any of the field's texts, across all cultures, not just the active one.
                    For Each txt In Fields.Item(i).Text
                        If Fields.Item(i).Value = txt.DefaultText Then
                            IsDefaultText = True
                        End If
                    Next
                    ' An employee field supplies VisitEmployee and is not checked for FieldType 6
                    ' or 7. For other fields, FieldType 6 fills Picture and 7 fills Document, and
                    ' a later field of the same type overwrites an earlier one.
                    If Fields.Item(i).IsEmployee Then
                        e.VisitEmployee = Fields.Item(i).Employee
                    Else
                        If Fields.Item(i).FieldType = 6 Then e.Picture = Fields.Item(i).BinValue  'Picture
                        If Fields.Item(i).FieldType = 7 Then e.Document = Fields.Item(i).BinValue  'Document

                    End If
                    ' StoreIndex 1 to 16 chooses Value1 to Value16. A StoreIndex outside that
                    ' range is not copied, and a value equal to a default text is stored as an
                    ' empty string.
                    Select Case Fields.Item(i).StoreIndex
                        Case 1
                            If IsDefaultText Then
                                e.Value1 = ""
                            Else
                                e.Value1 = Fields.Item(i).Value
                            End If
                        Case 2
                            If IsDefaultText Then
                                e.Value2 = ""
                            Else
                                e.Value2 = Fields.Item(i).Value
                            End If
                        Case 3
                            If IsDefaultText Then
                                e.Value3 = ""
                            Else
                                e.Value3 = Fields.Item(i).Value
                            End If
                        Case 4
                            If IsDefaultText Then
                                e.Value4 = ""
                            Else
                                e.Value4 = Fields.Item(i).Value
                            End If
                        Case 5
                            If IsDefaultText Then
                                e.Value5 = ""
                            Else
                                e.Value5 = Fields.Item(i).Value
                            End If
                        Case 6
                            If IsDefaultText Then
                                e.Value6 = ""
                            Else
                                e.Value6 = Fields.Item(i).Value
                            End If
                        Case 7
                            If IsDefaultText Then
                                e.Value7 = ""
                            Else
                                e.Value7 = Fields.Item(i).Value
                            End If
                        Case 8
                            If IsDefaultText Then
                                e.Value8 = ""
                            Else
                                e.Value8 = Fields.Item(i).Value
                            End If
                        Case 9
                            If IsDefaultText Then
                                e.Value9 = ""
                            Else
                                e.Value9 = Fields.Item(i).Value
                            End If
                        Case 10
                            If IsDefaultText Then
                                e.Value10 = ""
                            Else
                                e.Value10 = Fields.Item(i).Value
                            End If
                        Case 11
                            If IsDefaultText Then
                                e.Value11 = ""
                            Else
                                e.Value11 = Fields.Item(i).Value
                            End If
                        Case 12
                            If IsDefaultText Then
                                e.Value12 = ""
                            Else
                                e.Value12 = Fields.Item(i).Value
                            End If
                        Case 13
                            If IsDefaultText Then
                                e.Value13 = ""
                            Else
                                e.Value13 = Fields.Item(i).Value
                            End If
                        Case 14
                            If IsDefaultText Then
                                e.Value14 = ""
                            Else
                                e.Value14 = Fields.Item(i).Value
                            End If
                        Case 15
                            If IsDefaultText Then
                                e.Value15 = ""
                            Else
                                e.Value15 = Fields.Item(i).Value
                            End If
                        Case 16
                            If IsDefaultText Then
                                e.Value16 = ""
                            Else
                                e.Value16 = Fields.Item(i).Value
                            End If
                    End Select
                Next
                Return e
            Catch
                ' Any exception while building the entry makes the whole result Nothing.
                Return Nothing
            End Try
        End Function
        ''' <summary>
        '''  Transform the guests data to an entry
        ''' </summary>
        ''' <param name="e"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ToEntry(ByVal e As Types.Entry) As Types.Entry
            Dim i As Integer
            ' Does the same mapping as ToEntry() but fills the entry passed in. The entry's ID,
            ' barcode and dates are left as the caller set them.
            Try
                Dim IsDefaultText As Boolean = False
                For i = 0 To Fields.Count - 1
                    IsDefaultText = False
                    For Each txt In Fields.Item(i).Text
                        If Fields.Item(i).Value = txt.DefaultText Then
                            IsDefaultText = True
                        End If
                    Next
                    If Fields.Item(i).IsEmployee Then
                        e.VisitEmployee = Fields.Item(i).Employee
                        ' This overload also copies Employee.Id. If an employee field's Employee
                        ' is Nothing, reading Id throws, and the whole call returns Nothing.
                        e.EmployeeId = Fields.Item(i).Employee.Id
                    Else
                        If Fields.Item(i).FieldType = 6 Then e.Picture = Fields.Item(i).BinValue 'Picture
                        If Fields.Item(i).FieldType = 7 Then e.Document = Fields.Item(i).BinValue 'Document

                    End If
                    Select Case Fields.Item(i).StoreIndex
                        Case 1
                            If IsDefaultText Then
                                e.Value1 = ""
                            Else
                                e.Value1 = Fields.Item(i).Value
                            End If
                        Case 2
                            If IsDefaultText Then
                                e.Value2 = ""
                            Else
                                e.Value2 = Fields.Item(i).Value
                            End If
                        Case 3
                            If IsDefaultText Then
                                e.Value3 = ""
                            Else
                                e.Value3 = Fields.Item(i).Value
                            End If
                        Case 4
                            If IsDefaultText Then
                                e.Value4 = ""
                            Else
                                e.Value4 = Fields.Item(i).Value
                            End If
                        Case 5
                            If IsDefaultText Then
                                e.Value5 = ""
                            Else
                                e.Value5 = Fields.Item(i).Value
                            End If
                        Case 6
                            If IsDefaultText Then
                                e.Value6 = ""
                            Else
                                e.Value6 = Fields.Item(i).Value
                            End If
                        Case 7
                            If IsDefaultText Then
                                e.Value7 = ""
                            Else
                                e.Value7 = Fields.Item(i).Value
                            End If
                        Case 8
                            If IsDefaultText Then
                                e.Value8 = ""
                            Else
                                e.Value8 = Fields.Item(i).Value
                            End If
                        Case 9
                            If IsDefaultText Then
                                e.Value9 = ""
                            Else
                                e.Value9 = Fields.Item(i).Value
                            End If
                        Case 10
                            If IsDefaultText Then
                                e.Value10 = ""
                            Else
                                e.Value10 = Fields.Item(i).Value
                            End If
                        Case 11
                            If IsDefaultText Then
                                e.Value11 = ""
                            Else
                                e.Value11 = Fields.Item(i).Value
                            End If
                        Case 12
                            If IsDefaultText Then
                                e.Value12 = ""
                            Else
                                e.Value12 = Fields.Item(i).Value
                            End If
                        Case 13
                            If IsDefaultText Then
                                e.Value13 = ""
                            Else
                                e.Value13 = Fields.Item(i).Value
                            End If
                        Case 14
                            If IsDefaultText Then
                                e.Value14 = ""
                            Else
                                e.Value14 = Fields.Item(i).Value
                            End If
                        Case 15
                            If IsDefaultText Then
                                e.Value15 = ""
                            Else
                                e.Value15 = Fields.Item(i).Value
                            End If
                        Case 16
                            If IsDefaultText Then
                                e.Value16 = ""
                            Else
                                e.Value16 = Fields.Item(i).Value
                            End If
                    End Select
                Next
                ' Returns the same object that was passed in, now modified in place.
                Return e
            Catch
                Return Nothing
            End Try
        End Function
        ''' <summary>
        ''' Builds the search string and replace unknown fields with "%"
        ''' </summary>
        ''' <param name="sPrefix"></param>
        ''' <param name="sField"></param>
        ''' <param name="sValue"></param>
        ''' <param name="sSuffix"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function BuildFieldMatchString(ByVal sPrefix As String, ByVal sField As String, ByVal sValue As String, ByVal sSuffix As String) As String
            Try
                Dim str As New Text.StringBuilder
                Dim sReturn As String
                Dim i As Short
                ' The array has 16 slots (upper bound 15). Only its length is used below, so the
                ' result always has 16 segments, whatever Fields.Count is.
                Dim s() As String = New String(15) {}
                Dim sJoin As String = "$"
                Dim sPlaceHolder As String = "%"
                For i = 0 To Fields.Count - 1
                    With Fields.Item(i)
                        ' The Integer StoreIndex is compared with the string sField by implicit
                        ' conversion. A non-numeric sField throws here, and the function returns
                        ' an empty string.
                        If .StoreIndex = sField Then s(.StoreIndex - 1) = sValue
                    End With
                Next
                For i = 0 To s.Length - 1
                    ' The segment at position sField - 1 gets prefix, value and suffix. Every
                    ' other segment gets the "%" placeholder.
                    If i = CInt(sField) - 1 Then
                        str.Append(sPrefix & sValue & sSuffix)
                    Else
                        str.Append(sPlaceHolder)
                    End If
                    ' A "$" is added after every segment except the one at position Fields.Count -
                    ' 1. With 16 fields, sField "2", an empty prefix, value "abc" and suffix "%",
                    ' the result is "%$abc%$%$" and so on: 16 segments with 15 separators and no
                    ' trailing "$".
                    If i <> Fields.Count - 1 Then str.Append(sJoin)
                Next
                sReturn = str.ToString
                Return str.ToString
            Catch
                ' Any failure yields an empty string rather than an exception.
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Returns the index of a given fieldname
        ''' </summary>
        ''' <param name="fieldname"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetIndex(ByVal fieldname As String) As Short
            For Each f In Fields
                ' Names are compared trimmed and case-insensitively, and only in-use fields take
                ' part. The first match's StoreIndex is returned, not its list position, and -1
                ' means no in-use field has that name.
                If f.IsInUse AndAlso UCase(Trim(f.Name)) = UCase(Trim(fieldname)) Then
                    Return f.StoreIndex
                End If
            Next
            Return -1
        End Function
        ''' <summary>
        ''' Adds language to a given field
        ''' </summary>
        ''' <param name="c">Culture</param>
        ''' <remarks></remarks>
        Public Sub AddFieldsLanguage(ByVal c As CultureInfo)
            For Each fld In Fields
                ' Passes the culture to each field's AddText. Nothing is written to the database
                ' here.
                fld.AddText(c)
            Next
        End Sub
        ''' <summary>
        ''' Deletes locale on fields by index and localisation identifier
        ''' </summary>
        ''' <param name="Index">Index in use</param>
        ''' <param name="Lng">Language identifier</param>
        ''' <remarks></remarks>
        Public Sub DeleteLanguage(ByVal Index As Integer, ByVal Lng As String)
            Dim cmd As SqlCommand
            Dim sql As String
            Dim r As SqlException
            For Each fld In Fields
                ' Each field's text is removed by position Index before the database delete runs.
                ' A database failure therefore leaves the in-memory texts already removed.
                fld.DeleteText(Index)
            Next
            sql = "Delete From FieldText Where Culture = @Culture"
            cmd = New SqlCommand(sql)
            ' The culture value goes through Tools.StripIllegals with 6 as its second argument. A
            ' Nothing result is replaced by an empty string.
            cmd.Parameters.AddWithValue("@Culture", If(Tools.StripIllegals(Lng, 6), ""))
            Try
                cmd.Connection = DataAccess.ConnectionManager.GetConnection()
                cmd.ExecuteNonQuery()
            Catch r
                HandleError(r.Message, 0, "DeleteLanguage()", 1, False)
                MsgBox(r.Message, MsgBoxStyle.Exclamation, "Feil")
            Catch ex As Exception
                HandleError(ex.Message, 0, "DeleteLanguage()", 1, False)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Feil")
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Sub
        ''' <summary>
        ''' Saves changes in languages
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Save() As Boolean
            Dim cmd As New SqlCommand
            Dim ls As New List(Of String)
            Try
                ' If getting the connection fails, the method returns False before any transaction
                ' is started.
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
            Catch sqlex As SqlException
                HandleError(sqlex.Message, 0, "FieldHolder.Save()", 1, False)
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "FieldHolder.Save()", 0, False)
                Return False
            End Try
            ' Every read and write below runs in this transaction. It is committed only after all
            ' languages are written and the leftover cultures are deleted.
            Dim trn As SqlTransaction = cmd.Connection.BeginTransaction
            cmd.Transaction = trn
            Try
                ' Collects the culture IDs currently in the database. Each ID matched by an
                ' in-memory language is removed from ls, and whatever remains is deleted at the
                ' end.
                Dim sql As String = "Select CultureId from Culture"
                Dim r As SqlDataReader
                cmd.CommandText = sql
                r = cmd.ExecuteReader
                If r.HasRows Then
                    Do While r.Read
                        ls.Add(CStr(r(0)))
                    Loop
                End If
                r.Close()
                For Each l As Types.Language In m_Language
                    cmd.Parameters.Add("@InUse", SqlDbType.Bit).Value = l.IsInUse
                    cmd.Parameters.Add("@DisplayOrder", SqlDbType.Int).Value = l.DisplayOrder
                    ' In VB, a string compared with Nothing is True for both Nothing and "", so an
                    ' empty text is stored as NULL.
                    cmd.Parameters.Add("@WelcomeText", SqlDbType.VarChar).Value = IIf(l.WelcomeText = Nothing, DBNull.Value, l.WelcomeText)
                    cmd.Parameters.Add("@WelcomeHelpText", SqlDbType.VarChar).Value = IIf(l.WelcomeHelpText = Nothing, DBNull.Value, l.WelcomeHelpText)
                    cmd.Parameters.Add("@Text", SqlDbType.VarChar).Value = IIf(l.Text = Nothing, DBNull.Value, l.Text)
                    cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = IIf(l.Name = Nothing, DBNull.Value, l.Name)
                    cmd.Parameters.Add("@HelpText", SqlDbType.VarChar).Value = IIf(l.HelpText = Nothing, DBNull.Value, l.HelpText)
                    cmd.Parameters.Add("@PathText", SqlDbType.VarChar).Value = IIf(l.PathText = Nothing, DBNull.Value, l.PathText)
                    cmd.Parameters.Add("@PathHelpText", SqlDbType.VarChar).Value = IIf(l.PathHelpText = Nothing, DBNull.Value, l.PathHelpText)
                    cmd.Parameters.Add("@Message", SqlDbType.VarChar).Value = IIf(l.Message = Nothing, DBNull.Value, l.Message)
                    cmd.Parameters.Add("@DisplayMessage", SqlDbType.VarChar).Value = IIf(l.DisplayMessage = Nothing, DBNull.Value, l.DisplayMessage)
                    cmd.Parameters.Add("@CheckInMessage", SqlDbType.VarChar).Value = IIf(l.CheckInMessage = Nothing, DBNull.Value, l.CheckInMessage)
                    cmd.Parameters.Add("@CheckOutMessage", SqlDbType.VarChar).Value = IIf(l.CheckOutMessage = Nothing, DBNull.Value, l.CheckOutMessage)
                    cmd.Parameters.Add("@PassWordText", SqlDbType.VarChar).Value = IIf(l.PassWordText = Nothing, DBNull.Value, l.PassWordText)
                    cmd.Parameters.Add("@PassWordHelpText", SqlDbType.VarChar).Value = IIf(l.PassWordHelpText = Nothing, DBNull.Value, l.PassWordHelpText)
                    cmd.Parameters.Add("@RecognizeText", SqlDbType.VarChar).Value = IIf(l.RecognizeText = Nothing, DBNull.Value, l.RecognizeText)
                    cmd.Parameters.Add("@NextButton", SqlDbType.VarChar).Value = IIf(l.NextButton = Nothing, DBNull.Value, l.NextButton)
                    cmd.Parameters.Add("@BackButton", SqlDbType.VarChar).Value = IIf(l.BackButton = Nothing, DBNull.Value, l.BackButton)
                    cmd.Parameters.Add("@SpaceButton", SqlDbType.VarChar).Value = IIf(l.SpaceButton = Nothing, DBNull.Value, l.SpaceButton)
                    cmd.Parameters.Add("@DeleteButton", SqlDbType.VarChar).Value = IIf(l.DeleteButton = Nothing, DBNull.Value, l.DeleteButton)
                    cmd.Parameters.Add("@SearchOKButton", SqlDbType.VarChar).Value = IIf(l.SearchOKButton = Nothing, DBNull.Value, l.SearchOKButton)
                    cmd.Parameters.Add("@SearchCancelButton", SqlDbType.VarChar).Value = IIf(l.SearchCancelButton = Nothing, DBNull.Value, l.SearchCancelButton)
                    cmd.Parameters.Add("@Flag", SqlDbType.VarChar).Value = IIf(l.Flag = Nothing, DBNull.Value, l.Flag)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = l.ID
                    cmd.CommandText = "Update Culture Set LastModified = GETDATE(), InUse = @InUse, DisplayOrder = @DisplayOrder, WelcomeText = @WelcomeText, Name = @Name, WelcomeHelpText = @WelcomeHelpText, Text = @Text, HelpText = @HelpText, PathText = @PathText, PathHelpText = @PathHelpText, Message = @Message, DisplayMessage = @DisplayMessage, CheckInMessage = @CheckInMessage, CheckOutMessage = @CheckOutMessage, PasswordText = @PassWordText, PasswordHelpText = @PassWordHelpText, RecognizeText = @RecognizeText, NextButton = @NextButton, BackButton = @BackButton, SpaceButton = @SpaceButton, DeleteButton = @DeleteButton, SearchOkButton = @SearchOKButton, SearchCancelButton = @SearchCancelButton, Flags = @Flag Where CultureId = @ID"
                    ' The update runs first. More than zero affected rows means the culture
                    ' already exists, so its ID is struck from the delete list.
                    If cmd.ExecuteNonQuery > 0 Then
                        ls.Remove(l.ID)
                    Else
                        ' Otherwise the culture is inserted. The insert is positional, so its
                        ' value order must match the Culture table's column order, and the fourth
                        ' value is the fixed literal '1'.
                        cmd.CommandText = "Insert into Culture Values (@ID,@Name, GETDATE(), '1',@DisplayOrder ,@InUse ,@WelcomeText ,@WelcomeHelpText ,@Text ,@HelpText , @PathText, @PathHelpText, @Message,@DisplayMessage,@CheckInMessage,@CheckOutMessage,@PassWordText,@PassWordHelpText,@RecognizeText,@NextButton,@BackButton,@SpaceButton,@DeleteButton,@SearchOKButton, @SearchCancelButton,@Flag)"
                        cmd.ExecuteNonQuery()
                        ' The update's parameters are cleared here because each FieldText insert
                        ' below adds its own @Culture and @StoreIndex.
                        cmd.Parameters.Clear()
                        ' A new culture gets 16 FieldText rows, one for each StoreIndex from 1 to
                        ' 16, the same range ToEntry maps.
                        For idx As Short = 1 To 16
                            cmd.Parameters.AddWithValue("@Culture", l.ID)
                            cmd.Parameters.AddWithValue("@StoreIndex", idx)
                            cmd.CommandText = "Insert into FieldText(Culture,StoreIndex) Values (@Culture,@StoreIndex)"
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        Next
                    End If
                    ' The parameters are cleared after each language, so the next pass does not
                    ' add a second set of parameters with the same names.
                    cmd.Parameters.Clear()
                Next
                ' Cultures in the database that have no in-memory language are deleted, together
                ' with their FieldText rows.
                For Each org As String In ls
                    cmd.Parameters.AddWithValue("@Culture", org)
                    cmd.CommandText = "Delete From Culture Where CultureId = @Culture"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "Delete From FieldText Where Culture = @Culture"
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                Next
                trn.Commit()
                Return True
            Catch sqlex As SqlException
                Try
                    ' A failed rollback is ignored, so the error recorded and logged is the
                    ' original one.
                    trn.Rollback()
                Catch
                End Try
                Me.LastError = sqlex.Message
                HandleError(sqlex.Message, sqlex.ErrorCode, sqlex.StackTrace, 1, False)
                Return False
            Catch ex As Exception
                Try
                    trn.Rollback()
                Catch
                End Try
                Me.LastError = ex.Message
                HandleError(ex.Message, 0, ex.StackTrace, 0, False)
                Return False
            Finally
                ' The connection is not Nothing here, because a failure to get it returned
                ' earlier, before this Try.
                cmd.Connection.Close()
                cmd.Dispose()
                trn.Dispose()
            End Try


        End Function
        ''' <summary>
        ''' Load fields from database to the current guestbook
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function LoadFields() As Boolean
            Dim cmd As New SqlDataAdapter
            ' Loads every row of the Fields table. The rows become both the raw FieldTable and the
            ' Field objects.
            cmd.SelectCommand = New SqlCommand("Select * From Fields")
            Dim ds As New DataSet
            Dim i As Integer
            Try
                cmd.SelectCommand.Connection = DataAccess.ConnectionManager.GetConnection
                ds.Tables.Add("Fields")
                cmd.Fill(ds.Tables("Fields"))
                m_FieldTable = ds.Tables("Fields")

                i = 0
                iInUseCount = 0
                iVisibleCount = 0
                ' Rows are appended to whatever m_Field already holds. This method does not clear
                ' the lists or reset the flags first.
                For Each dr As DataRow In ds.Tables("Fields").Rows
                    Dim fld As New Types.Field(dr)
                    m_Field.Add(fld)
                    ' The list is re-sorted after each add, so after the loop m_Field is in
                    ' DisplayOrder order.
                    m_Field.Sort(Me)
                    ' Counts in-use fields, and non-administration ones of FieldType other than 5
                    ' as visible, the same test ResetValues uses.
                    If fld.IsInUse Then
                        iInUseCount += 1
                        If Not fld.IsAdministration Then
                            If fld.FieldType <> 5 Then iVisibleCount += 1
                            ' An in-use administration field is counted in iInUseCount but is not
                            ' added to m_FieldsInUse. The entry added here is a new Field built
                            ' from the same row, so it is a different object from the one in
                            ' m_Field.
                            m_FieldsInUse.Add(New Types.Field(dr))
                            m_FieldsInUse.Sort(Me)
                        End If
                    End If

                    i = i + 1
                Next
                ' The second pass runs after the list is fully sorted, so positions now follow
                ' DisplayOrder.
                For Each ux In m_Field
                    If ux.IsEmployee Then
                        ' Each employee field gets its column list from LoadEmployeeFields, which
                        ' returns Nothing on failure.
                        ux.EmployeeFields = LoadEmployeeFields(ux.StoreIndex)
                    End If
                    ' The field is looked up as m_Field(DisplayOrder - 1), which is ux itself only
                    ' when orders run 1..n matching list positions. For example, orders 1, 2 and 4
                    ' on three fields make index 3 throw, and LoadFields returns False. FieldType
                    ' 8, 7 and 6 set HasNDA, HasScanner and HasImage, and this loop never sets
                    ' them back to False.
                    If m_Field.Item(ux.DisplayOrder - 1).FieldType = 8 Then _HasNDA = True
                    If m_Field.Item(ux.DisplayOrder - 1).FieldType = 7 Then _HasScanner = True
                    If m_Field.Item(ux.DisplayOrder - 1).FieldType = 6 Then _HasImage = True
                    ' LoadFunctionality rethrows its errors, so a failure there ends this method
                    ' in the handlers below.
                    m_Field.Item(ux.DisplayOrder - 1).Funcionality = LoadFunctionality(ux.StoreIndex)
                Next

                ' True means at least one field is in the list, counting any fields held from
                ' earlier calls.
                If Fields.Count > 0 Then Return True Else Return False
            Catch sqlex As SqlException
                HandleError(sqlex.Message, 0, "LoadFields()", 1, False)
                MsgBox(sqlex.Message, MsgBoxStyle.Information, "LoadFields()")
                Return False
            Catch ex As Exception
                HandleError(ex.Message, 0, "LoadFields()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Information, "LoadFields()")
                Return False
            Finally
                If cmd.SelectCommand.Connection IsNot Nothing Then cmd.SelectCommand.Connection.Close()
                cmd.Dispose()
            End Try
        End Function
        ''' <summary>
        ''' Retrieve configured employee dictionary fields configured
        ''' </summary>
        ''' <param name="p1"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function LoadEmployeeFields(ByVal p1 As Integer) As List(Of Types.EmployeeField)
            ' Reads the employee lookup columns configured for one store index.
            Dim cmd As New SqlCommand("Select * From EmployeeFields Where StoreIndex = @IndX")
            Try
                Dim d As New List(Of Types.EmployeeField)
                Dim r As SqlDataReader
                cmd.Parameters.AddWithValue("@IndX", p1)
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                r = cmd.ExecuteReader

                If r.HasRows Then
                    Do While r.Read
                        Dim f As New Types.EmployeeField
                        With f
                            .StoreIndex = Tools.SafeInt(r, "StoreIndex")
                            .ColumnName = Tools.Safe(r, "ColumnName")
                            .DisplayName = Tools.Safe(r, "DisplayName")
                        End With
                        d.Add(f)
                    Loop
                End If
                r.Close()
                cmd.Connection.Close()
                ' No matching rows gives an empty list. Nothing is returned only on an exception.
                Return d
            Catch sqlex As SqlException
                HandleError(sqlex.Message, 0, "LoadEmpFields()", 1, False)
                MsgBox(sqlex.Message, MsgBoxStyle.Information, "LoadEmpFields()")
                ' On failure the error is shown in a message box, and Nothing is returned in place
                ' of a list.
                Return Nothing
            Catch ex As Exception
                HandleError(ex.Message, 0, "LoadEmpFields()", 0, False)
                MsgBox(ex.Message, MsgBoxStyle.Information, "LoadEmpFields()")
                Return Nothing
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try

        End Function
        ''' <summary>
        ''' Save changes in the collection of fields
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SaveFields() As Boolean
            Dim cmd As New SqlCommand()
            Try
                ' Every statement uses one connection with no transaction. A failure part way
                ' through leaves the rows already written in place.
                cmd.Connection = DataAccess.ConnectionManager.GetConnection
                For Each f As Types.Field In m_Field
                    cmd.Parameters.Add("@InUse", SqlDbType.Bit).Value = f.IsInUse
                    cmd.Parameters.Add("@DisplayOrder", SqlDbType.Int).Value = f.DisplayOrder
                    ' As in Save, an empty or Nothing string is stored as NULL.
                    cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = IIf(f.Name = Nothing, DBNull.Value, f.Name)
                    cmd.Parameters.Add("@FieldType", SqlDbType.TinyInt).Value = f.FieldType
                    cmd.Parameters.Add("@Obligatory", SqlDbType.Bit).Value = f.IsObligatory
                    cmd.Parameters.Add("@Administration", SqlDbType.Bit).Value = f.IsAdministration
                    cmd.Parameters.Add("@SearchField", SqlDbType.Bit).Value = f.IsSearchField
                    cmd.Parameters.Add("@Evac", SqlDbType.Bit).Value = f.IsEvacuation
                    cmd.Parameters.Add("@Employee", SqlDbType.Bit).Value = f.IsEmployee
                    cmd.Parameters.Add("@ListMode", SqlDbType.TinyInt).Value = f.ListMode
                    cmd.Parameters.Add("@ListText", SqlDbType.Text).Value = IIf(f.ListText = Nothing, DBNull.Value, f.ListText)
                    cmd.Parameters.Add("@ListFile", SqlDbType.VarChar).Value = IIf(f.ListFile = Nothing, DBNull.Value, f.ListFile)
                    cmd.Parameters.Add("@ListFileFields", SqlDbType.VarChar).Value = IIf(f.ListFileFields = Nothing, DBNull.Value, f.ListFileFields)
                    cmd.Parameters.Add("@ListFileFieldSep", SqlDbType.VarChar).Value = IIf(f.ListFileFieldSep = Nothing, DBNull.Value, f.ListFileFieldSep)
                    ' A numeric value compared with Nothing is compared with 0, so a start value
                    ' of 0 is stored as NULL.
                    cmd.Parameters.Add("@ListFileFieldStart", SqlDbType.SmallInt).Value = IIf(f.ListFileFieldStart = Nothing, DBNull.Value, f.ListFileFieldStart)
                    cmd.Parameters.Add("@StoreIndex", SqlDbType.Int).Value = f.StoreIndex
                    ' Rows in Fields are only updated, never inserted, so a field whose StoreIndex
                    ' has no row is not written.
                    Dim sql As String = "Update fields Set Name = @Name,FieldType = @FieldType,InUse = @InUse,Obligatory = @Obligatory,Administration = @Administration,SearchField = @SearchField,Evacuation = @Evac,Employee = @Employee,DisplayOrder = @DisplayOrder,ListMode = @ListMode,ListText = @ListText,ListFile = @ListFile,ListFileFields = @ListFileFields,ListFileFieldSep = @ListFileFieldSep,ListFileFieldStart = @ListFileFieldStart Where StoreIndex = @StoreIndex"
                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    For Each txt As Types.FieldText In f.Text
                        cmd.Parameters.Add("@Text", SqlDbType.VarChar, 200).Value = IIf(txt.Text = Nothing, DBNull.Value, txt.Text)
                        cmd.Parameters.Add("@Default", SqlDbType.VarChar, 200).Value = IIf(txt.DefaultText = Nothing, DBNull.Value, txt.DefaultText)
                        cmd.Parameters.Add("@HelpText", SqlDbType.VarChar, 200).Value = IIf(txt.HelpText = Nothing, DBNull.Value, txt.HelpText)
                        cmd.Parameters.Add("@Yes", SqlDbType.VarChar, 20).Value = IIf(txt.YesButton = Nothing, DBNull.Value, txt.YesButton)
                        cmd.Parameters.Add("@No", SqlDbType.VarChar, 20).Value = IIf(txt.NoButton = Nothing, DBNull.Value, txt.NoButton)
                        cmd.Parameters.Add("@StoreIndex", SqlDbType.Int).Value = txt.StoreIndex
                        cmd.Parameters.Add("@Culture", SqlDbType.VarChar, 6).Value = txt.Culture
                        sql = "Update FieldText Set Text = @Text,[Default] = @Default,HelpText = @HelpText,YesButton = @Yes,NoButton = @No Where StoreIndex = @StoreIndex And Culture = @Culture"
                        cmd.CommandText = sql
                        ' Texts are saved as an upsert: update by StoreIndex and culture, and
                        ' insert positionally when no row matched.
                        If cmd.ExecuteNonQuery <= 0 Then
                            sql = "Insert into FieldText Values(@Culture,@StoreIndex,@Text,@Default,@HelpText,@Yes,@No)"
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                        End If
                        cmd.Parameters.Clear()
                    Next
                    For Each sx In f.Funcionality.Values
                        cmd.Parameters.Add("@Text", SqlDbType.VarChar, 50).Value = IIf(sx.Text = Nothing, DBNull.Value, sx.Text)
                        cmd.Parameters.Add("@SI", SqlDbType.SmallInt).Value = sx.StoreIndex
                        cmd.Parameters.Add("@ID", SqlDbType.SmallInt).Value = sx.ID
                        cmd.Parameters.Add("@Type", SqlDbType.SmallInt).Value = sx.Type
                        ' A Functionality value that is not numeric is stored as -1. Functionality
                        ' rows use the same update-then-insert pattern as the texts.
                        cmd.Parameters.Add("@Func", SqlDbType.SmallInt).Value = IIf(IsNumeric(sx.Functionality), sx.Functionality, -1)
                        sql = "Update FieldFunctionality Set Text = @Text, Type = @Type, Functionality= @Func Where StoreIndex = @SI and ID = @ID"
                        cmd.CommandText = sql
                        If cmd.ExecuteNonQuery <= 0 Then
                            sql = "Insert into FieldFunctionality Values(@SI,@ID,@Text,@Type,@Func)"
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                        End If
                        cmd.Parameters.Clear()
                    Next
                    If f.IsEmployee Then
                        cmd.Parameters.Add("@SI", SqlDbType.SmallInt).Value = f.StoreIndex
                        ' Employee columns are replaced as a set: every row for the store index is
                        ' deleted, then each configured column is inserted again.
                        sql = "Delete From EmployeeFields Where StoreIndex=@SI"
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        For Each ef As Types.EmployeeField In f.EmployeeFields
                            cmd.Parameters.Add("@SI", SqlDbType.SmallInt).Value = f.StoreIndex
                            cmd.Parameters.Add("@ColName", SqlDbType.VarChar).Value = ef.ColumnName
                            cmd.Parameters.Add("@DispName", SqlDbType.VarChar).Value = ef.DisplayName
                            sql = "Insert into EmployeeFields Values(@SI,@ColName,@DispName)"
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        Next
                    End If
                Next
                ' True is reached only after every statement for every field has run without
                ' throwing.
                Return True
            Catch sqlex As SqlException
                ' Failures are recorded in LastError and logged, and False is returned instead of
                ' rethrowing.
                Me.LastError = sqlex.Message
                HandleError(sqlex.Message, sqlex.ErrorCode, sqlex.Source, 1, False)
                Return False
            Catch ex As Exception
                Me.LastError = ex.Message
                HandleError(ex.Message, 0, ex.Source, 0, False)
                Return False
            Finally
                If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
                cmd.Dispose()
            End Try
        End Function

#End Region

    End Class
End Namespace
