Namespace Components.Calendar

	''' <summary>
	''' Describes the type of selection. Can be DateRange or Appointment.
	''' </summary>
	Public Enum SelectionType
		''' <summary>
		''' DateRange is 0, so an unassigned SelectionType defaults to it.
		''' </summary>
		DateRange = 0
		Appointment = 1
	End Enum

End Namespace
