' Represents a named location that owns a list of Company objects, sorts by name and counts as
' equal to a string holding its ID. The parameterless constructor gives a new location a fresh
' GUID ID and a default name from the resources. The ID constructor leaves Name unset.
Imports System.Data.SqlClient
Imports System.Collections.Generic

Namespace Types
Public Class Location
    Implements IComparable(Of Location)
    Implements IEquatable(Of String)
    Private m_id As String
    Private m_name As String
    Private comp As List(Of Company)
    Public Property Id() As String
        Get
            Return m_id
        End Get
        Set(ByVal Value As String)
            m_id = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return m_name
        End Get
        Set(ByVal Value As String)
            m_name = Value
        End Set
    End Property
    ''' <summary>
    ''' The list is created on first access, so callers never see Nothing and get the same list on
    ''' every read.
    ''' </summary>
    Public ReadOnly Property Companies() As List(Of Company)
        Get
            If comp Is Nothing Then
                comp = New List(Of Company)
            End If
            Return comp
        End Get
    End Property

    ''' <summary>
    ''' Orders by Name with a culture-sensitive string comparison. The left location's Name must not
    ''' be Nothing, so locations built with the ID constructor need a Name before sorting.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Location) As Integer Implements System.IComparable(Of Location).CompareTo
        Return Name.CompareTo(obj.Name)

    End Function

    Public Sub New()
        MyBase.New()
        m_id = System.Guid.NewGuid.ToString
        m_name = My.Resources.STATIC_COMPANY_NEW
    End Sub

    Public Sub New(ByVal thisid As String)
        MyBase.New()
        m_id = thisid
    End Sub
    Public Overrides Function ToString() As String
        Return Name
    End Function
    ''' <summary>
    ''' Compares Id to the string exactly and case-sensitively, so an ID of "ABC" does not equal
    ''' "abc".
    ''' </summary>
    Public Overloads Function Equals(ByVal other As String) As Boolean Implements System.IEquatable(Of String).Equals
        Return Id.Equals(other)
    End Function
End Class
End Namespace
