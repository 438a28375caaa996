Namespace Components.Calendar

	''' <summary>
	''' Delegate for the new appointment event.
	''' </summary>
	Public Delegate Sub NewAppointmentEventHandler(ByVal sender As Object, ByVal args As NewAppointmentEventArgs)

	''' <summary>
	''' Delegate for the resolve appointments event.
	''' </summary>
	Public Delegate Sub ResolveAppointmentsEventHandler(ByVal sender As Object, ByVal args As ResolveAppointmentsEventArgs)

End Namespace
