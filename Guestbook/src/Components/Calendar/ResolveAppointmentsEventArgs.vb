Namespace Components.Calendar

    ''' <summary>
    ''' Asks the owner of a DayView for the appointments of the days shown, from StartDate (the
    ''' first day, 00:00) to EndDate (the day after the last day, 00:00). The handler sets
    ''' Appointments; left Nothing, no appointment is drawn.
    ''' </summary>
    Public Class ResolveAppointmentsEventArgs
        Inherits EventArgs

#Region " Constructors "

        Public Sub New(ByVal startDate As DateTime, ByVal endDate As DateTime)
            m_StartDate = startDate
            m_EndDate = endDate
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

        Public Property Appointments() As List(Of Appointment)
            Get
                Return m_Appointments
            End Get
            Set(ByVal value As List(Of Appointment))
                m_Appointments = value
            End Set
        End Property

#End Region

#Region " Private Member "

        Private m_StartDate As DateTime
        Private m_EndDate As DateTime
        Private m_Appointments As List(Of Appointment)

#End Region

    End Class

End Namespace
