' Defines the calendar's data types: a Room value, an Appointment record holding times, lock
' state, colours, text, room and owner, an event-args wrapper and an appointment exception.
' Appointment keeps each value in a private field. The start, end, lock, title and message setters
' call an empty overridable hook after storing, so a subclass can react to edits. Room is a
' structure, so an Appointment holds its own copy of whatever Room is assigned.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports Guestbook.Components.Calendar
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace Components.Calendar

    ''' <summary>
    ''' As a value type, a default Room has Nothing for Id, Name and Description and 0 for Capasity,
    ''' and assigning a Room copies all four fields.
    ''' </summary>
    Public Structure Room
        Private mId As String
        Private mName As String
        Private mDesc As String
        Private mCap As Int16

        Public Property Id() As String
            Get
                Return mId
            End Get
            Set(ByVal value As String)
                mId = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return mDesc
            End Get
            Set(ByVal value As String)
                mDesc = value
            End Set
        End Property

        ''' <summary>
        ''' Int16 limits the value to the range -32768 through 32767.
        ''' </summary>
        Public Property Capasity() As Int16
            Get
                Return mCap
            End Get
            Set(ByVal value As Int16)
                mCap = value
            End Set
        End Property

        ''' <summary>
        ''' Returns only the name, so a Room displayed through ToString (for example in a list
        ''' control) shows its Name, and a default Room yields Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return mName
        End Function

    End Structure


    Public Class Appointment

#Region " Constructors "

        ''' <summary>
        ''' Runs after the field initializers, so a new appointment's Title is "New Appointment"
        ''' rather than the initializer's empty string. Its colours come out as a White fill, a Blue
        ''' border and Black text.
        ''' </summary>
        Public Sub New()
            m_color = Color.White
            m_BorderColor = Color.Blue
            m_Title = "New Appointment"
            m_Message = ""
        End Sub

#End Region

#Region " Internal Members "

        Friend m_ConflictCount As Integer
        Private mId As Integer
#End Region

        Private m_StartDate As DateTime
        Private m_EndDate As DateTime
        Private m_Locked As Boolean = False
        Private m_color As Color = Color.White
        Private m_textColor As Color = Color.Black
        Private m_BorderColor As Color = Color.Blue
        Private m_Title As String = ""
        Private m_Message As String = ""

        Public Property Id() As Integer
            Get
                Return mId
            End Get
            Set(ByVal value As Integer)
                mId = value
            End Set
        End Property

        Public Property StartDate() As DateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As DateTime)
                ' The hook runs after the field is stored and without comparing against the old
                ' value, so it fires even when the same date is assigned again.
                m_StartDate = value
                OnStartDateChanged()
            End Set
        End Property

        ''' <summary>
        ''' Empty by default; an override already sees the new value in StartDate.
        ''' </summary>
        Protected Overridable Sub OnStartDateChanged()
        End Sub

        Public Property EndDate() As DateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As DateTime)
                m_EndDate = value
                OnEndDateChanged()
            End Set
        End Property

        Protected Overridable Sub OnEndDateChanged()
        End Sub

        ''' <summary>
        ''' DefaultValue only tells designers and serializers the default; the actual False comes
        ''' from the field initializer.
        ''' </summary>
        <DefaultValue(False)> _
        Public Property Locked() As Boolean
            Get
                Return m_Locked
            End Get
            Set(ByVal value As Boolean)


                m_Locked = value
                OnLockedChanged()
            End Set
        End Property

        Protected Overridable Sub OnLockedChanged()
        End Sub

        ''' <summary>
        ''' Unlike the date, lock and text setters, the colour setters call no hook, so subclasses
        ''' get no notice of colour changes.
        ''' </summary>
        Public Property Color() As Color
            Get
                Return m_color
            End Get
            Set(ByVal value As Color)
                m_color = value
            End Set
        End Property

        Public Property TextColor() As Color
            Get
                Return m_textColor
            End Get
            Set(ByVal value As Color)
                m_textColor = value
            End Set

        End Property

        Public Property BorderColor() As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal value As Color)
                m_BorderColor = value
            End Set
        End Property

        <DefaultValue("")> _
        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
                OnTitleChanged()
            End Set

        End Property

        Protected Overridable Sub OnTitleChanged()
        End Sub

        <DefaultValue("")> _
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
                OnMessageChanged()
            End Set
        End Property

        Protected Overridable Sub OnMessageChanged()
        End Sub

        ''' <summary>
        ''' Dim at class level declares a Private field.
        ''' </summary>
        Dim mRom As Room

        ''' <summary>
        ''' Because Room is a structure, the getter returns a copy; to change the room's details,
        ''' read it, modify the copy and assign it back.
        ''' </summary>
        Public Property Rom() As Room
            Get
                Return mRom
            End Get
            Set(ByVal value As Room)
                mRom = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as Nothing; neither the constructor nor an initializer sets it.
        ''' </summary>
        Dim mOwner As String

        Public Property Owner() As String
            Get
                Return mOwner
            End Get
            Set(ByVal value As String)
                mOwner = value
            End Set
        End Property

    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs

#Region " Constructors "

        ''' <summary>
        ''' Stores the reference to the Appointment object, so handlers see and can change the same
        ''' Appointment the raiser holds.
        ''' </summary>
        Public Sub New(ByVal appointment As Appointment)
            m_Appointment = appointment
        End Sub

#End Region

#Region " Public Properties "

        Public ReadOnly Property Appointment() As Appointment
            Get
                Return m_Appointment
            End Get
        End Property

#End Region

#Region " Private Member "

        Private m_Appointment As Appointment

#End Region

    End Class


    Public Class AppointmentException
        Inherits Exception

#Region " Constructors "

        ''' <summary>
        ''' The base Exception is built without a message; the Message override below returns this
        ''' stored string instead.
        ''' </summary>
        Public Sub New(ByVal msg As String)
            m_msg = msg
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property Message() As String
            Get
                Return m_msg
            End Get
        End Property

#End Region

#Region " Private Member "
        Private m_msg As String
#End Region
    End Class

End Namespace
