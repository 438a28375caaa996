Namespace Types
''' <summary>
''' Holds employee search criteria. Every property stores its value as given, with no validation, so
''' empty or Nothing values pass through unchanged.
''' </summary>
Public Class SearchEmployee

#Region " Properties "
    ' Provate definiton for Id
    Private _id As String

    ' Id (required)
    Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    ' Private definition for Name
    Private _name As String
    ' Name (required)
    Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
#End Region

#Region " Search Employee Properties"

    ' The text for the text box
    Private _sText As String

    ''' <summary>
    ''' The string properties start as Nothing rather than an empty string until they are set.
    ''' </summary>
    Property Text() As String
        Get
            Return _sText
        End Get
        Set(ByVal value As String)
            _sText = value
        End Set
    End Property

    ' Searh autocomplete matchmode
    Private _sField As String
    Property Field() As String
        Get
            Return _sField
        End Get
        Set(ByVal value As String)
            _sField = value
        End Set
    End Property

    Private _sFieldValue As String
    Property FieldValue() As String
        Get
            Return _sFieldValue
        End Get
        Set(ByVal value As String)
            _sFieldValue = value
        End Set
    End Property

    Private _sFieldMatchMode As String
    ''' <summary>
    ''' Match modes are free strings; this class does not check them against any set of allowed
    ''' values.
    ''' </summary>
    Property FieldMatchMode() As String
        Get
            Return _sFieldMatchMode
        End Get
        Set(ByVal value As String)
            _sFieldMatchMode = value
        End Set
    End Property

    ' The company data (optional)
    Private _Company As New Company
    ''' <summary>
    ''' Starts as a new Company, so it is never Nothing unless a caller assigns Nothing.
    ''' </summary>
    Property Company() As Company
        Get
            Return _Company
        End Get
        Set(ByVal value As Company)
            _Company = value
        End Set
    End Property

    Private _sCompanyMatchMode As String
    Property CompanyMatchMode() As String
        Get
            Return _sCompanyMatchMode
        End Get
        Set(ByVal value As String)
            _sCompanyMatchMode = value
        End Set
    End Property

#End Region

#Region " Secondary Database Fields "

#Region " Address Fields "
#End Region

#End Region

    ' Error message for problems in adding/updating employee
    Public LastError As String

    ' Private const string to separate the option fields
    Private Const Sep As String = "&"

    ' String that holds the sql statement
    Private _sSql As String
    ''' <summary>
    ''' Only stored here; nothing in this class builds it from the search fields.
    ''' </summary>
    Property SQLCommandText() As String
        Get
            Return _sSql
        End Get
        Set(ByVal value As String)
            _sSql = value
        End Set
    End Property

    ' Create a string with the employee's options (for backward compatibility)
    Function OptionsToString() As String
        Dim sOptions As String = ""

        Return sOptions
    End Function

    ' Create an employee object from a string of options
    Sub OptionsFromString(ByVal sOptions As String)

    End Sub

    ' Default Constructor 
    Sub New()
    End Sub

End Class
End Namespace
