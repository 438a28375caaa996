' Lets the user view and manage room bookings. A month calendar picks days, a combo box picks a
' room, a grid lists bookings from RoomBookingDAC, and a day view shows the appointments held in
' m_Appointments. That list is loaded on Load, grows when the day view raises NewAppointment,
' shrinks on delete, and is written back one appointment at a time on Save, after which it is
' reloaded. The day view gets what to draw through ResolveAppointments, which reads the current
' list each time that event is raised. The calendar's bold dates are built from the list's start
' dates.
Imports Guestbook.Components
Imports Guestbook.Components.Calendar
Imports Guestbook.DataAccess
Imports VB = Microsoft.VisualBasic

Public Class subfrmRoom

    ''' <summary>
    ''' These are the bookings the day view draws and Save writes. The list is replaced by a fresh
    ''' list from RoomBookingDAC after each Save.
    ''' </summary>
    Private m_Appointments As List(Of Appointment)
    Private m_NewAppointments As List(Of Appointment)
    Private m_WorkingAppointments As List(Of Appointment)
    ''' <summary>
    ''' Holds the start dates of m_Appointments and is handed to the calendar as BoldedDates. It has
    ''' one entry per appointment, so two bookings on the same day give a repeated date.
    ''' </summary>
    Private dArr() As Date

    Private Sub subfrmRoom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main menu is reverted before merging, so each activation merges this form's menu
        ' into a clean main menu and does not stack it onto a previous merge.
        ToolStripManager.RevertMerge(MDIMain.mnuMain)
        ToolStripManager.Merge(Me.mnuRoom, MDIMain.mnuMain)

    End Sub

    Private Sub subfrmRoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        m_Appointments = RoomBookingDAC.GetBookingList
        m_WorkingAppointments = m_Appointments
        ' Count - 1 gives exactly one slot per appointment. With no bookings this is ReDim
        ' dArr(-1), an empty array, so no date is bolded.
        ReDim dArr(m_Appointments.Count - 1)
        Dim i As Integer = 0
        For Each val As Appointment In m_Appointments
            dArr.SetValue(val.StartDate, i)
            i += 1
        Next
        ' The day view opens at the date already selected in the calendar. This replaces the Now
        ' set in the constructor, which runs before Load.
        DayView1.StartDate = mcReservation.SelectionStart
        mcReservation.BoldedDates = dArr
        Booking_RoomBindingSource.DataSource = RoomBookingDAC.GetList()
    End Sub

    Private Sub cboRoom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoom.SelectionChangeCommitted
        Try
            Dim romSel As Room = CType(cboRoom.SelectedItem, Room)
            ' A room whose Id is Nothing works as no filter: the grid then gets every booking, and
            ' otherwise only that room's bookings.
            If romSel.Id Is Nothing Then
                BookingBindingSource.DataSource = Nothing
                BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList
            Else
                BookingBindingSource.DataSource = Nothing
                BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList(CType(cboRoom.SelectedItem, Room))
            End If
            Dim iCount As Integer = 0
            Array.Clear(dArr, 0, dArr.Length)
            ' The bold dates are rebuilt from m_Appointments, not from the list just given to the
            ' grid, so they cover all rooms whatever is selected.
            ReDim dArr(m_Appointments.Count() - 1)
            For Each val As Appointment In m_Appointments
                dArr.SetValue(val.StartDate, iCount)
                iCount += 1
            Next
            mcReservation.BoldedDates = dArr
            DayView1.SelectedRom = CType(cboRoom.SelectedItem, Room)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAddReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddReservation.Click

    End Sub

    Private Sub btnDeleteReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteReservation.Click
        Try
            If MsgBox("Er du sikker på at du vil slette reservasjon!", MsgBoxStyle.YesNo, "Slette?") = MsgBoxResult.Yes Then
                ' This deletes the appointment selected in the day view, not the grid row.
                ' It is also taken out of m_Appointments, so the next Save does not insert it again.
                RoomBookingDAC.DeleteBooking(CStr(DayView1.SelectedAppointment.Id))
                m_Appointments.Remove(DayView1.SelectedAppointment)
                DayView1.Invalidate()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub mcReservation_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mcReservation.DateChanged

    End Sub

    Private Sub mcReservation_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mcReservation.DateSelected
        Try

            ' Here start and end fall on the same day, so SelectionEnd.Day - SelectionStart.Day +
            ' 1 is 1. That is below 3, so DaysToShow becomes 3, and the grid gets only that day's
            ' bookings.
            If mcReservation.SelectionStart = mcReservation.SelectionEnd Then
                DayView1.DaysToShow = CType(IIf(mcReservation.SelectionEnd.Day - mcReservation.SelectionStart.Day + 1 < 3, 3, mcReservation.SelectionEnd.Day - mcReservation.SelectionStart.Day + 1), Integer)
                DayView1.StartDate = mcReservation.SelectionStart
                Dim romSel As Room = CType(cboRoom.SelectedItem, Room)
                If romSel.Id Is Nothing Then
                    BookingBindingSource.DataSource = Nothing
                    BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList(mcReservation.SelectionStart.Date)
                Else
                    BookingBindingSource.DataSource = Nothing
                    BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList(CType(cboRoom.SelectedItem, Room), mcReservation.SelectionStart.Date)
                End If
            Else
                ' The range length counts both ends: selecting the 10th to the 14th gives 4 + 1 =
                ' 5 days shown, while a two-day pick gives 2, which is raised to the minimum of 3.
                DayView1.DaysToShow = CType(IIf((mcReservation.SelectionEnd.Date - mcReservation.SelectionStart.Date).Days + 1 < 3, 3, (mcReservation.SelectionEnd.Date - mcReservation.SelectionStart.Date).Days + 1), Integer)
                DayView1.StartDate = mcReservation.SelectionStart
                Dim romSel As Room = CType(cboRoom.SelectedItem, Room)
                If romSel.Id Is Nothing Then
                    BookingBindingSource.DataSource = Nothing
                    ' The upper bound passed is the day after SelectionEnd, so bookings on the
                    ' last selected day fall before it.
                    BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList(mcReservation.SelectionStart.Date, mcReservation.SelectionEnd.AddDays(1))
                Else
                    BookingBindingSource.DataSource = Nothing
                    BookingBindingSource.DataSource = RoomBookingDAC.GetBookingList(CType(cboRoom.SelectedItem, Room), mcReservation.SelectionStart.Date, mcReservation.SelectionEnd.AddDays(1))
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The list starts empty, so ResolveAppointments has a list to read before Load fills it.
        ' Both handlers below are attached here rather than through Handles.
        m_Appointments = New List(Of Appointment)
        DayView1.StartDate = DateTime.Now
        AddHandler DayView1.SelectionChanged, AddressOf dayView1_SelectionChanged
        AddHandler DayView1.ResolveAppointments, AddressOf dayView1_ResolveAppointments

    End Sub 'New

    Private Sub dayView1_NewAppointment(ByVal sender As Object, ByVal args As NewAppointmentEventArgs) Handles DayView1.NewAppointment
        ' Add new appointment
        Dim app As New Appointment
        app.StartDate = args.StartDate
        app.EndDate = args.EndDate
        app.Title = args.Title
        app.Owner = args.Owner
        Try
            ' A room with no Id means none was chosen. The thrown exception jumps to the empty
            ' Catch, so the new appointment is dropped without being added.
            If args.Rom.Id Is Nothing Then
                MsgBox("Vennligst velg Rom!")
                Throw New Exception
            End If
            app.Rom = args.Rom
            m_Appointments.Add(app)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub dayView1_ResolveAppointments(ByVal sender As Object, ByVal args As ResolveAppointmentsEventArgs)
        Dim appList As New List(Of Appointment)

        For Each app As Appointment In m_Appointments
            ' Only StartDate is tested, with both bounds inclusive, so an appointment that starts
            ' before args.StartDate is not returned even if it runs into the range.
            If app.StartDate >= args.StartDate AndAlso app.StartDate <= args.EndDate Then
                appList.Add(app)
            End If
        Next

        args.Appointments = appList

    End Sub

    Private Sub dayView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tsmnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmnuNew.Click

    End Sub

    Private Sub tsmnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmnuSave.Click
        ' Each appointment is saved on its own. A failure shows the room name, the date and the
        ' error, and the loop goes on with the rest.
        For Each val As Appointment In m_Appointments
            Try
                RoomBookingDAC.Save(val)
            Catch ex As Exception
                MsgBox("Feil i lagring av reservasjon av rom " & val.Rom.Name & " den " & val.StartDate.Date & Environment.NewLine & ex.Message)
            End Try
        Next
        ' Reloaded so new bookings get their Id, and the next Save updates them instead of inserting them again.
        m_Appointments = RoomBookingDAC.GetBookingList
    End Sub
End Class
