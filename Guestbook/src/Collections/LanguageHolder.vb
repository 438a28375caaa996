' Loads every row of the Culture table into Language objects and keeps two views of them: all
' rows, and the subset whose UserDefined flag is false. LoadLocalCultures must run before the
' lists hold anything. Each row is added and the list is re-sorted through the class's own
' Compare, which orders by DisplayOrder. IndexOf then finds a language by culture ID in either
' view, and the positions it returns refer to that sorted order.
Imports Guestbook.Types

Namespace Collections
Public Class LanguageHolder
    Implements IComparer(Of Language)
    ''' <summary>
    ''' Chooses which list IndexOf searches: UserDefined selects the full Languages list, and System
    ''' selects the system-only subset.
    ''' </summary>
    Public Enum LanguageType As Short
        UserDefined
        System
    End Enum
    ''' <summary>
    ''' Holds every loaded language, system ones included, kept sorted by DisplayOrder.
    ''' </summary>
    Private m_Languages As New List(Of Language)
    ''' <summary>
    ''' Holds only languages whose IsUserdefined is False; the same objects also sit in m_Languages,
    ''' so a change made through one list shows in the other.
    ''' </summary>
    Private m_SysLanguages As New List(Of Language)
    ''' <summary>
    ''' Returns the live list rather than a copy, so callers that add or remove through it change
    ''' the holder's state and can break the DisplayOrder ordering.
    ''' </summary>
    Public ReadOnly Property Languages() As IList(Of Language)
        Get
            Return m_Languages
        End Get
    End Property
    Public ReadOnly Property SystemLanguages() As IList(Of Language)
        Get
            Return CType(m_SysLanguages, IList(Of Language))
        End Get
    End Property

    ''' <summary>
    ''' Set to the exception message when LoadLocalCultures fails; a successful call does not clear
    ''' it, so it can still hold an older message.
    ''' </summary>
    Public LastError As String

    ''' <summary>
    ''' Returns True when Languages holds at least one entry after the read, and False when it is
    ''' empty or any exception occurs. Neither list is cleared first, so a second call appends every
    ''' row again.
    ''' </summary>
    Public Function LoadLocalCultures() As Boolean
        'Load Current default Cultures from Culture Table
        Dim dtsLanguages As New DataSet
        Dim cmdLanguages As New SqlClient.SqlCommand("Select * From Culture")
        Dim sdtr As SqlClient.SqlDataReader
        Try
            With cmdLanguages
                .Connection = DataAccess.ConnectionManager.GetConnection()
                sdtr = .ExecuteReader()
                If sdtr.HasRows Then
                    While sdtr.Read
                        Dim newLanguage As New Language
                        With newLanguage
                            .ID = Tools.Safe(sdtr, "CultureID")
                            .Name = Tools.Safe(sdtr, "Name")
                            ' A null LastModified falls back to the current time, and a null
                            ' UserDefined counts as user-defined, which keeps that row out of
                            ' SystemLanguages.
                            .ModifiedDate = IIf(sdtr("LastModified") Is DBNull.Value, Now, sdtr("LastModified"))
                            .IsUserdefined = IIf(sdtr("UserDefined") Is DBNull.Value, True, sdtr("UserDefined"))
                            .DisplayOrder = Tools.SafeInt(sdtr, "DisplayOrder")
                            .IsInUse = Tools.SafeBool(sdtr, "InUse")
                            .WelcomeText = Tools.Safe(sdtr, "WelcomeText")
                            .WelcomeHelpText = Tools.Safe(sdtr, "WelcomeHelpText")
                            .Text = Tools.Safe(sdtr, "Text")
                            .HelpText = Tools.Safe(sdtr, "HelpText")
                            .PathText = Tools.Safe(sdtr, "PathText")
                            .PathHelpText = Tools.Safe(sdtr, "PathHelpText")
                            .Message = Tools.Safe(sdtr, "Message")
                            .DisplayMessage = Tools.Safe(sdtr, "DisplayMessage")
                            .RecognizeText = Tools.Safe(sdtr, "RecognizeText")
                            .NextButton = Tools.Safe(sdtr, "NextButton")
                            .BackButton = Tools.Safe(sdtr, "BackButton")
                            .SpaceButton = Tools.Safe(sdtr, "SpaceButton")
                            .DeleteButton = Tools.Safe(sdtr, "DeleteButton")
                            .SearchOKButton = Tools.Safe(sdtr, "SearchOkButton")
                            .SearchCancelButton = Tools.Safe(sdtr, "SearchCancelButton")
                            .Flag = Tools.Safe(sdtr, "Flags")
                        End With
                        m_Languages.Add(newLanguage)
                        ' Re-sorting after each Add keeps the list ordered at every step;
                        ' List.Sort is not stable, so rows with equal DisplayOrder have no
                        ' guaranteed relative order.
                        m_Languages.Sort(Me)
                        If Not newLanguage.IsUserdefined Then
                            m_SysLanguages.Add(newLanguage)
                            m_SysLanguages.Sort(Me)
                        End If
                    End While

                End If
                sdtr.Close()
                ' Counts the whole list, so rows left from an earlier call make this True even
                ' when the query returned none.
                If Languages.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End With
        Catch myExcept As SqlClient.SqlException
            LastError = myExcept.Message
            HandleError(myExcept.Message, myExcept.ErrorCode, myExcept.Source, 1, False)
            Return False
        Catch excep As Exception
            LastError = excep.Message
            HandleError(excep.Message, 0, excep.Source, 0, False)
            Return False
        Finally
            ' Runs on success and on both error paths, so the connection, when one was obtained, is
            ' closed whatever the outcome.
            If cmdLanguages.Connection IsNot Nothing Then cmdLanguages.Connection.Close()
            cmdLanguages.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Orders languages by DisplayOrder alone: orders 1 and 3 give -1, orders 3 and 1 give 1, and
    ''' equal orders give 0 whatever the IDs are.
    ''' </summary>
    Public Function Compare(ByVal x As Types.Language, ByVal y As Types.Language) As Integer Implements System.Collections.Generic.IComparer(Of Types.Language).Compare
        If x.DisplayOrder < y.DisplayOrder Then
            Return -1
        ElseIf x.DisplayOrder > y.DisplayOrder Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns the position of the first language whose ID matches lng ignoring case, so "en-us"
    ''' finds "EN-US". It searches Languages for UserDefined and SystemLanguages otherwise, and
    ''' returns -1 when nothing matches. One language usually sits at different positions in the two
    ''' lists.
    ''' </summary>
    Public Function IndexOf(ByVal lng As String, ByVal type As LanguageType) As Integer
        If type = LanguageType.UserDefined Then
            For i As Integer = 0 To Languages.Count - 1
                If UCase(Languages(i).ID) = UCase(lng) Then
                    Return i
                End If
            Next
        Else
            For i As Integer = 0 To SystemLanguages.Count - 1
                If UCase(SystemLanguages(i).ID) = UCase(lng) Then
                    Return i
                End If
            Next
        End If
        Return -1
    End Function

End Class
End Namespace
