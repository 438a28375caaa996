Partial Public Class frmSelfService
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so setting it from any form changes the language seen by all forms of this class.
    ''' </summary>
    Public Shared Property CurrentLanguage() As String
        Get
            Return lng
        End Get
        Set(value As String)
            lng = value
        End Set
    End Property

    ''' <summary>
    ''' The culture id of the kiosk's current language, as button captions are matched with it.
    ''' </summary>
    Private ReadOnly Property _currentLanguageId As String
        Get
            Return CurrentLanguage
        End Get
    End Property

    ''' <summary>
    ''' Read-only view of iCurField, which is 0 until the form assigns it.
    ''' </summary>
    Public ReadOnly Property CurrentField As Integer
        Get
            Return iCurField
        End Get
    End Property

End Class
