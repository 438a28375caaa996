' Data holders for configurable buttons, their captions per language, and their links to
' companies. Button sorts by DisplayOrder, ButtonText keeps one caption per language, and
' ButtonCompanyFunction ties a button to a company with a comparison that tests for a matching
' company ID.
Namespace Types
Public Class Button
    Implements IComparable(Of Button)

    Public Property Id As String
    Public Property Name As String
    Public Property DisplayOrder As Integer
    Public Property SendSMS As Boolean
    Public Property MobileNumber As String
    Public Property SMSMessage As String
    Public Property PrintLopenummer As Boolean
    Public Property StartValue As Integer
    Public Property CurrentValue As Integer
    Public Property MaxValue As Integer
    Public Property PrintLabel As Boolean
    Public Property ButtonText As List(Of ButtonText)
    Public Property FieldMapping As String
    Public Property IsSaved As Boolean

    ''' <summary>
    ''' Orders buttons by ascending DisplayOrder, so a List(Of Button).Sort puts them in display
    ''' order; buttons with equal values compare as 0.
    ''' </summary>
    Public Function CompareTo(ByVal other As Button) As Integer _
        Implements IComparable(Of Button).CompareTo
        Return Me.DisplayOrder.CompareTo(other.DisplayOrder)

    End Function
End Class

Public Class ButtonText
    Public Property ButtonId As String
    Public Property Language As String
    Public Property LanguagName As String
    Public Property Text As String

    ''' <summary>
    ''' The culture id (Language) the caption is for, as the kiosk compares it with its language.
    ''' </summary>
    Public ReadOnly Property LanguageId As String
        Get
            Return Language
        End Get
    End Property
End Class

Public Class ButtonCompanyFunction
    Implements IComparable(Of Company)

    Public Property ButtonId As String
    Public Property CompanyId As String
    Public Property CompanyName As String
    Public Property PhoneNumber As String

    ''' <summary>
    ''' Returns -1 only when the given company's ID equals CompanyId, and 0 otherwise. A negative
    ''' result therefore means this link belongs to that company; it never returns a positive value
    ''' and gives no real ordering.
    ''' </summary>
    Public Function CompareTo(ByVal other As Company) As Integer _
  Implements IComparable(Of Company).CompareTo
        Return If(other.ID = CompanyId, -1, 0)
    End Function
End Class

End Namespace
