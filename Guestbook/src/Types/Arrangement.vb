Namespace Types
''' <summary>
''' Represents an entry with an id, a name and a start/stop date window. The shared methods build
''' lists from the values of DataAccess.ArrangementDAC.Arrangements.
''' </summary>
Public Class Arrangement


#Region "Variables"
    Private m_id As String
    Private m_name As String    
    Private m_IsNow As Boolean
    Private m_StartDate As Date
    Private m_StopDate As Date
    Private m_IsActive As Boolean = False
#End Region


#Region "Constructor"
    Public Sub New()

    End Sub
#End Region

#Region "Properties"

    Public Property Id() As String
        Get
            Return Me.m_id
        End Get
        Set(ByVal value As String)
            Me.m_id = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me.m_name
        End Get
        Set(ByVal value As String)
            Me.m_name = value
        End Set
    End Property

    Public Property IsActive() As Boolean
        Get
            Return Me.m_IsActive
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsActive = value
        End Set
    End Property

    Public ReadOnly Property IsCurrentActive() As Boolean
        Get
            Return Me.m_IsNow
        End Get

    End Property

    Public Property Startdate() As DateTime
        Get
            Return Me.m_StartDate
        End Get
        Set(ByVal value As DateTime)
            Me.m_StartDate = value
        End Set
    End Property

    Public Property Stopdate() As DateTime
        Get
            Return Me.m_StopDate
        End Get
        Set(ByVal value As DateTime)
            Me.m_StopDate = value
        End Set
    End Property
#End Region

#Region "Public methods"

    ''' <summary>
    ''' Copies every stored arrangement in the order the collection enumerates them. On an exception
    ''' it reports through HandleError and returns Nothing, not an empty list.
    ''' </summary>
    Public Shared Function GetList() As List(Of Arrangement)

        Dim aList As List(Of Arrangement) = New List(Of Arrangement)
        Try
            For Each oItem As Arrangement In DataAccess.ArrangementDAC.Arrangements.Values
                aList.Add(oItem)
            Next

            Return aList
        Catch ex As Exception
            HandleError(ex.Message, 0, "Arrangement.GetList()", 0, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Index 0 is always a blank Arrangement whose Id and Name are Nothing. It is followed by the
    ''' entries whose window contains the current moment, inclusive at both ends. For example, an
    ''' entry that stops at 17:00 is still included when called at exactly 17:00.
    ''' </summary>
    Public Shared Function GetActiveList() As List(Of Arrangement)

        Dim aList As List(Of Arrangement) = New List(Of Arrangement)
        Try
            aList.Add(New Arrangement())
            For Each oItem As Arrangement In DataAccess.ArrangementDAC.Arrangements.Values
                If (oItem.Startdate <= Now() And oItem.Stopdate >= Now()) Then
                    aList.Add(oItem)
                End If
            Next

            Return aList
        Catch ex As Exception
            HandleError(ex.Message, 0, "Arrangement.GetActiveList()", 0, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Works like GetActiveList but also keeps entries that have not started yet, so only entries
    ''' that are already finished are dropped. The same blank row sits at index 0.
    ''' </summary>
    Public Shared Function GetActiveAndUpcomingList() As List(Of Arrangement)

        Dim aList As List(Of Arrangement) = New List(Of Arrangement)
        Try
            aList.Add(New Arrangement())
            For Each oItem As Arrangement In DataAccess.ArrangementDAC.Arrangements.Values
                If (oItem.Startdate <= Now() AndAlso oItem.Stopdate >= Now()) Or oItem.Startdate > Now() Then
                    aList.Add(oItem)
                End If
            Next

            Return aList
        Catch ex As Exception
            HandleError(ex.Message, 0, "Arrangement.GetActiveList()", 0, False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The index is taken from GetActiveList, blank row included, so the first real active entry is
    ''' at 1. A missing key, a Nothing list and a match on the blank row all return 0.
    ''' </summary>
    Public Shared Function Position(ByVal key As String) As Integer

        Dim aList As List(Of Arrangement)    
        aList = GetActiveList()
        If aList Is Nothing Then Return 0
        For i As Integer = 0 To aList.Count - 1
            If aList(i).Id = key Then
                Return i
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Searches the same list as Position. VB string equality treats Nothing and "" as equal, so a
    ''' key of "" or Nothing matches the blank row and returns that empty Arrangement, not Nothing.
    ''' </summary>
    Public Shared Function GetActiveArrangement(ByVal key As String) As Arrangement

        Dim aList As List(Of Arrangement)
        aList = GetActiveList()
        If aList Is Nothing Then Return Nothing
        For i As Integer = 0 To aList.Count - 1
            If aList(i).Id = key Then
                Return aList(i)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Name, which is Nothing for the blank placeholder row.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.Name

    End Function

    Const sSep As String = ";"
    Public Function IsArrNow(ByRef sId As String) As Boolean
        Dim b As Boolean

        Return b
    End Function
#End Region

End Class
End Namespace
