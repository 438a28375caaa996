' Holds one culture's screen texts and metadata: its culture ID, sort position, system or
' user-defined flag, in-use state, and the captions and messages shown for that language.
' LanguageHolder creates instances from the Culture table and relies on ID for lookup,
' DisplayOrder for sorting and IsUserdefined to decide which list a language joins. Most
' properties only store a value. Name is the exception: it computes its text from ID through
' CultureInfo.
Imports System.Globalization
Imports Guestbook.Collections

Namespace Types
Public Class Language
    ''' <summary>
    ''' Culture name such as "en-US"; Name uses it for CultureInfo lookups, and
    ''' LanguageHolder.IndexOf matches it ignoring case.
    ''' </summary>
    Private m_ID As String
    Private m_Name As String
    ''' <summary>
    ''' Filled from LastModified, or from the load time when that column is null.
    ''' </summary>
    Private m_ModifiedDate As DateTime
    ''' <summary>
    ''' False marks a system language, which LanguageHolder also places in SystemLanguages; the id,
    ''' name and order constructor sets it to True.
    ''' </summary>
    Private m_UserDefined As Boolean
    ''' <summary>
    ''' The only sort key LanguageHolder.Compare uses; as a Short it ranges from -32768 to 32767.
    ''' </summary>
    Private m_DisplayOrder As Short
    Private m_InUse As Boolean
    Private m_WelcomeText As String
    Private m_WelcomeHelpText As String
    Private m_Text As String
    Private m_HelpText As String
    Private m_PathText As String
    Private m_PathHelpText As String
    Private m_Message As String
    Private m_DisplayMessage As String
    ''' <summary>
    ''' LoadLocalCultures sets neither this field nor the next three, nor the m_Img fields, so after
    ''' a load they stay Nothing unless assigned.
    ''' </summary>
    Private m_CheckInMessage As String
    Private m_CheckOutMessage As String
    Private m_PasswordText As String
    Private m_PasswordHelpText As String
    Private m_RecognizeText As String
    Private m_Next As String
    Private m_Back As String
    Private m_Space As String
    Private m_Delete As String
    ''' <summary>
    ''' Read from the Flags column as text.
    ''' </summary>
    Private m_Flag As String
    Private m_SearchOK As String
    Private m_SearchCancel As String
    Private m_ImgText As String
    Private m_ImgHelpText As String
    Private m_ImgCapture As String
    Private m_ImgReset As String
    ''' <summary>
    ''' Kept apart from ID: nothing in this class derives it from ID, so it stays Nothing until
    ''' assigned.
    ''' </summary>
    Private m_Language As CultureInfo
    ''' <summary>
    ''' A plain public field that starts at 0; this class never changes it.
    ''' </summary>
    Public InUseCount As Short

    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Builds its text from ID on every read rather than from the value set. The text is the
    ''' culture's DisplayName, in the .NET UI language, and its NativeName, each passed through
    ''' UpperCaseFirstLetter and joined as "display (native)". An ID that is not a known culture
    ''' name makes the getter throw an ArgumentException.
    ''' </summary>
    Public Property Name() As String
        Get
            Return UpperCaseFirstLetter(CultureInfo.GetCultureInfo(ID).DisplayName) & " (" & UpperCaseFirstLetter(CultureInfo.GetCultureInfo(ID).NativeName) & ")"
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
    Public Property ModifiedDate() As DateTime
        Get
            Return m_ModifiedDate
        End Get
        Set(ByVal Value As DateTime)
            m_ModifiedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' LanguageHolder reads this once per row to choose SystemLanguages; changing it later does not
    ''' move the object between lists.
    ''' </summary>
    Public Property IsUserdefined() As Boolean
        Get
            Return m_UserDefined
        End Get
        Set(ByVal Value As Boolean)
            m_UserDefined = Value
        End Set
    End Property
    ''' <summary>
    ''' Changing this after loading does not re-sort LanguageHolder's lists, whose order is settled
    ''' when each row is added.
    ''' </summary>
    Public Property DisplayOrder() As Short
        Get
            Return m_DisplayOrder
        End Get
        Set(ByVal Value As Short)
            m_DisplayOrder = Value
        End Set
    End Property
    Public Property IsInUse() As Boolean
        Get
            Return m_InUse
        End Get
        Set(ByVal Value As Boolean)
            m_InUse = Value
        End Set
    End Property
    Public Property WelcomeText() As String
        Get
            Return m_WelcomeText
        End Get
        Set(ByVal Value As String)
            m_WelcomeText = Value
        End Set
    End Property
    Public Property WelcomeHelpText() As String
        Get
            Return m_WelcomeHelpText
        End Get
        Set(ByVal Value As String)
            m_WelcomeHelpText = Value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property
    Public Property HelpText() As String
        Get
            Return m_HelpText
        End Get
        Set(ByVal Value As String)
            m_HelpText = Value
        End Set
    End Property
    Public Property PathText() As String
        Get
            Return m_PathText
        End Get
        Set(ByVal Value As String)
            m_PathText = Value
        End Set
    End Property
    Public Property PathHelpText() As String
        Get
            Return m_PathHelpText
        End Get
        Set(ByVal Value As String)
            m_PathHelpText = Value
        End Set
    End Property
    Public Property Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal Value As String)
            m_Message = Value
        End Set
    End Property
    Public Property DisplayMessage() As String
        Get
            Return m_DisplayMessage
        End Get
        Set(ByVal Value As String)
            m_DisplayMessage = Value
        End Set
    End Property
    Public Property CheckInMessage() As String
        Get
            Return m_CheckInMessage
        End Get
        Set(ByVal Value As String)
            m_CheckInMessage = Value
        End Set
    End Property
    Public Property CheckOutMessage() As String
        Get
            Return m_CheckOutMessage
        End Get
        Set(ByVal Value As String)
            m_CheckOutMessage = Value
        End Set
    End Property
    Public Property PassWordText() As String
        Get
            Return m_PasswordText
        End Get
        Set(ByVal Value As String)
            m_PasswordText = Value
        End Set
    End Property
    Public Property PassWordHelpText() As String
        Get
            Return m_PasswordHelpText
        End Get
        Set(ByVal Value As String)
            m_PasswordHelpText = Value
        End Set
    End Property
    Public Property RecognizeText() As String
        Get
            Return m_RecognizeText
        End Get
        Set(ByVal Value As String)
            m_RecognizeText = Value
        End Set
    End Property
    Public Property NextButton() As String
        Get
            Return m_Next
        End Get
        Set(ByVal Value As String)
            m_Next = Value
        End Set
    End Property
    Public Property BackButton() As String
        Get
            Return m_Back
        End Get
        Set(ByVal Value As String)
            m_Back = Value
        End Set
    End Property
    Public Property SpaceButton() As String
        Get
            Return m_Space
        End Get
        Set(ByVal Value As String)
            m_Space = Value
        End Set
    End Property
    Public Property DeleteButton() As String
        Get
            Return m_Delete
        End Get
        Set(ByVal Value As String)
            m_Delete = Value
        End Set
    End Property

    Public Property SearchOKButton() As String
        Get
            Return m_SearchOK
        End Get
        Set(ByVal Value As String)
            m_SearchOK = Value
        End Set
    End Property

    Public Property SearchCancelButton() As String
        Get
            Return m_SearchCancel
        End Get
        Set(ByVal Value As String)
            m_SearchCancel = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the raw Flags column value as read; this class does not interpret it.
    ''' </summary>
    Public Property Flag() As String
        Get
            Return m_Flag
        End Get
        Set(ByVal Value As String)
            m_Flag = Value
        End Set
    End Property
    Public Property ImgText() As String
        Get
            Return m_ImgText
        End Get
        Set(ByVal value As String)
            m_ImgText = Value
        End Set
    End Property
    Public Property ImgHelpText() As String
        Get
            Return m_ImgHelpText
        End Get
        Set(ByVal value As String)
            m_ImgHelpText = Value
        End Set
    End Property
    Public Property ImgCapture() As String
        Get
            Return m_ImgCapture
        End Get
        Set(ByVal value As String)
            m_ImgCapture = Value
        End Set
    End Property
    Public Property ImgReset() As String
        Get
            Return m_ImgReset
        End Get
        Set(ByVal value As String)
            m_ImgReset = Value
        End Set
    End Property
    Public Property Language() As CultureInfo
        Get
            Return m_Language
        End Get
        Set(ByVal Value As CultureInfo)
            m_Language = Value
        End Set
    End Property
    ''' <summary>
    ''' Leaves every field at its default: IsUserdefined False, DisplayOrder 0 and all texts
    ''' Nothing. LoadLocalCultures fills in the instance from that state.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Builds a user-defined language from an ID, a name and an order, setting each through its
    ''' property; LanguageHolder later reads back ID, DisplayOrder and the user-defined flag.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal name As String, ByVal displayorder As Short)
        Me.ID = id
        Me.Name = name
        Me.DisplayOrder = displayorder
        Me.IsUserdefined = True
    End Sub
End Class
End Namespace
