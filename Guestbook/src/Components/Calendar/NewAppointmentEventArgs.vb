Namespace Components.Calendar

    ''' <summary>
    ''' Carries the time span the user drew in the DayView, and the room chosen there, to the
    ''' NewAppointment handler. The handler makes the Appointment.
    ''' </summary>
    Public Class NewAppointmentEventArgs
        Inherits EventArgs

#Region " Constructors "

        Public Sub New(ByVal startDate As DateTime, ByVal endDate As DateTime, ByVal title As String, ByVal owner As String, ByVal rom As Room)
            m_StartDate = startDate
            m_EndDate = endDate
            m_Title = title
            m_Owner = owner
            m_Rom = rom
        End Sub

#End Region

#Region " Public Properties "

        Public ReadOnly Property StartDate() As DateTime
            Get
                Return m_StartDate
            End Get
        End Property

        Public ReadOnly Property EndDate() As DateTime
            Get
                Return m_EndDate
            End Get
        End Property

        Public ReadOnly Property Title() As String
            Get
                Return m_Title
            End Get
        End Property

        Public ReadOnly Property Owner() As String
            Get
                Return m_Owner
            End Get
        End Property

        ''' <summary>
        ''' A copy of DayView.SelectedRom; its Id is Nothing when no room (or "Alle") is chosen.
        ''' </summary>
        Public ReadOnly Property Rom() As Room
            Get
                Return m_Rom
            End Get
        End Property

#End Region

#Region " Private Member "

        Private m_StartDate As DateTime
        Private m_EndDate As DateTime
        Private m_Title As String
        Private m_Owner As String
        Private m_Rom As Room

#End Region

    End Class

End Namespace
