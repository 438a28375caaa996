Imports System.Reflection
Imports Guestbook
Imports Guestbook.Components.Calendar
Imports Guestbook.DataAccess

''' <summary>
''' Booking a meeting room in subfrmRoom. Needs the database fixture (ConnectionManager
''' pointing at a fresh database with the program's schema).
''' </summary>
<Collection("Database")>
Public Class RoomBookingTests

    ''' <summary>
    ''' A booking on the meeting room a new database holds.
    ''' </summary>
    <Fact>
    Public Sub BookRoom_DrawSaveReloadDelete()
        Dim frm As New subfrmRoom()
        Try
            Handler(frm, "subfrmRoom_Load")
            Dim cbo As ComboBox = CType(Member(frm, "cboRoom"), ComboBox)
            ' The form is not shown, so the combo gets its binding context here.
            cbo.BindingContext = New BindingContext()
            cbo.SelectedIndex = cbo.FindStringExact("Møterom")
            Assert.True(cbo.SelectedIndex > 0)
            Handler(frm, "cboRoom_SelectionChangeCommitted")

            ' The span a DrawTool leaves after a drag, then its NewAppointment.
            Dim dv As DayView = CType(Member(frm, "DayView1"), DayView)
            Dim dStart As Date = Date.Today.AddDays(1).AddHours(10)
            dv.SetSelection(dStart, dStart.AddMinutes(90))
            dv.RaiseNewAppointment()
            Handler(frm, "tsmnuSave_Click")
            ' A second Save updates the booking, it does not insert it again.
            Handler(frm, "tsmnuSave_Click")

            ' Reloaded through the room choice, into the grid's list.
            Handler(frm, "cboRoom_SelectionChangeCommitted")
            Dim bs As BindingSource = CType(Member(frm, "BookingBindingSource"), BindingSource)
            Dim booking As Appointment = CType(Assert.Single(bs.List), Appointment)
            Assert.Equal(dStart, booking.StartDate)
            Assert.Equal(dStart.AddMinutes(90), booking.EndDate)
            Assert.Equal("Ny reservasjon", booking.Title)
            Assert.Equal("Møterom", booking.Rom.Name)

            ' btnDeleteReservation_Click asks with a MsgBox first, so the test deletes as it does.
            Assert.True(RoomBookingDAC.DeleteBooking(CStr(booking.Id)))
            Handler(frm, "cboRoom_SelectionChangeCommitted")
            Assert.Empty(CType(Member(frm, "BookingBindingSource"), BindingSource).List)
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Delete confirmed with no booking selected in the day view: the form stays, and says so.
    ''' </summary>
    <Fact>
    Public Sub BookRoom_DeleteWithNoBookingSelectedKeepsTheForm()
        Dim frm As New subfrmRoom()
        Try
            Handler(frm, "subfrmRoom_Load")
            Dim lDialogs As List(Of String) = CloseDialogs(Sub() Handler(frm, "btnDeleteReservation_Click"), DialogResult.Yes)
            Assert.Equal(2, lDialogs.Count)
        Finally
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A room saved without description or capacity, and a booking with a message in it that the
    ''' room screen's Save writes back as it was listed.
    ''' </summary>
    <Fact>
    Public Sub BookRoom_ListedBookingSavedAgainKeepsItsMessage()
        Dim rom As New Room With {.Id = Guid.NewGuid.ToString, .Name = "Rom " & Guid.NewGuid.ToString("N").Substring(0, 6)}
        RoomBookingDAC.Save(rom)
        Dim dStart As Date = Date.Today.AddDays(2).AddHours(9)
        RoomBookingDAC.Save(New Appointment With {.Rom = rom, .Title = "Styremøte", .Message = "Ta med nøkkelkort",
                                                  .StartDate = dStart, .EndDate = dStart.AddHours(1), .Owner = "resepsjon"})
        Try
            Assert.Contains(RoomBookingDAC.GetList(), Function(r) r.Id = rom.Id)
            Dim booking As Appointment = Assert.Single(RoomBookingDAC.GetBookingList(rom))
            RoomBookingDAC.Save(booking)

            Using con As SqlClient.SqlConnection = ConnectionManager.GetConnection()
                Dim cmd As New SqlClient.SqlCommand("Select Message From RoomBooking Where Id = @Id", con)
                cmd.Parameters.AddWithValue("@Id", booking.Id)
                Assert.Equal("Ta med nøkkelkort", cmd.ExecuteScalar())
            End Using
        Finally
            For Each a As Appointment In RoomBookingDAC.GetBookingList(rom)
                RoomBookingDAC.DeleteBooking(CStr(a.Id))
            Next
            RoomBookingDAC.DeleteRoom(rom.Id)
        End Try
    End Sub

    ''' <summary>
    ''' The form's controls are Friend and its handlers Private, so the test reaches them by name.
    ''' </summary>
    Private Shared Function Member(ByVal frm As Form, ByVal name As String) As Object
        Return frm.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm, Nothing)
    End Function

    Private Shared Sub Handler(ByVal frm As Form, ByVal name As String)
        frm.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
    End Sub

End Class
