Imports System.ComponentModel

Namespace Components.Calendar

    ''' <summary>
    ''' Calendar of DaysToShow days from StartDate, one column a day and one row a half hour, with
    ''' working hours drawn white. The appointments are asked for through ResolveAppointments on
    ''' every paint. A click on an appointment selects it; any other mouse action in the grid goes
    ''' to ActiveTool (a DrawTool selects a span and raises NewAppointment for it).
    ''' </summary>
    Public Class DayView
        Inherits Control

#Region " Constants "

        ''' <summary>
        ''' Also the snapping grid for DrawTool. SlotsPerDay comes out as 24 * 60 \ 30 = 48, so the
        ''' scroll bar runs over slot indexes 0 to 47.
        ''' </summary>
        Public Const SlotMinutes As Integer = 30
        Private Const SlotsPerDay As Integer = 24 * 60 \ SlotMinutes
        ''' <summary>
        ''' Pixel sizes. Each slot row is 18 high, the day header row 20 high and the hour label
        ''' column on the left 45 wide. GetTimeAt, SlotTop and DrawAppointments all convert with
        ''' these, so they must stay in step.
        ''' </summary>
        Private Const SlotHeight As Integer = 18
        Private Const HeaderHeight As Integer = 20
        Private Const HourWidth As Integer = 45

#End Region

#Region " Events "

        Public Event NewAppointment As NewAppointmentEventHandler
        Public Event ResolveAppointments As ResolveAppointmentsEventHandler
        Public Event SelectionChanged As EventHandler

#End Region

#Region " Constructors "

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            m_Scroll = New VScrollBar()
            m_Scroll.Dock = DockStyle.Right
            m_Scroll.Maximum = SlotsPerDay - 1
            ' The scroll value is the index of the first slot shown under the header. VB runs
            ' field initializers before this body, so the view starts at 8 * 60 \ 30 = slot 16
            ' (08:00). Setting WorkingHourStart later does not rescroll.
            m_Scroll.Value = m_WorkingHourStart * 60 \ SlotMinutes
            ' Every scroll change repaints, because SlotTop and GetTimeAt read m_Scroll.Value
            ' directly.
            AddHandler m_Scroll.ValueChanged, AddressOf Scroll_ValueChanged
            Controls.Add(m_Scroll)
        End Sub

#End Region

#Region " Private Member "

        Private m_Scroll As VScrollBar
        Private m_ActiveTool As ITool
        Private m_DaysToShow As Integer = 1
        ''' <summary>
        ''' Only the first day's midnight matters here: the StartDate setter keeps the date part
        ''' only, and every day column and the ResolveAppointments range are counted from it.
        ''' </summary>
        Private m_StartDate As DateTime = DateTime.Today
        Private m_SelectionStart As DateTime
        Private m_SelectionEnd As DateTime
        Private m_Selection As SelectionType = SelectionType.DateRange
        Private m_SelectedAppointment As Appointment
        Private m_SelectedRom As Room
        Private m_WorkingHourStart As Integer = 8
        Private m_WorkingMinuteStart As Integer = 0
        Private m_WorkingHourEnd As Integer = 16
        Private m_WorkingMinuteEnd As Integer = 0
        ''' <summary>
        ''' Where each appointment was drawn in the last paint, for the click test.
        ''' </summary>
        Private m_Drawn As New List(Of KeyValuePair(Of Rectangle, Appointment))

#End Region

#Region " Public Properties "

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property ActiveTool() As ITool
            Get
                Return m_ActiveTool
            End Get
            Set(ByVal value As ITool)
                m_ActiveTool = value
                ' The tool gets a back reference so it can call GetTimeAt, SetSelection and
                ' RaiseNewAppointment on this view.
                If value IsNot Nothing Then value.DayView = Me
            End Set
        End Property

        <DefaultValue(1)> _
        Public Property DaysToShow() As Integer
            Get
                Return m_DaysToShow
            End Get
            Set(ByVal value As Integer)
                ' At least one day, because DayWidth and the paint loops divide by or count to
                ' m_DaysToShow.
                m_DaysToShow = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The first day shown; the time of day is dropped.
        ''' </summary>
        Public Property StartDate() As DateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As DateTime)
                m_StartDate = value.Date
                Invalidate()
            End Set
        End Property

        Public Property SelectionStart() As DateTime
            Get
                Return m_SelectionStart
            End Get
            Set(ByVal value As DateTime)
                ' Unlike SetSelection, this only repaints. It neither switches the selection back
                ' to a time span nor raises SelectionChanged.
                m_SelectionStart = value
                Invalidate()
            End Set
        End Property

        Public Property SelectionEnd() As DateTime
            Get
                Return m_SelectionEnd
            End Get
            Set(ByVal value As DateTime)
                m_SelectionEnd = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The appointment last clicked, or Nothing while a time span is selected.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property SelectedAppointment() As Appointment
            Get
                Return m_SelectedAppointment
            End Get
        End Property

        ''' <summary>
        ''' The room a drawn span is booked for; passed on in NewAppointmentEventArgs.Rom.
        ''' </summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Property SelectedRom() As Room
            Get
                Return m_SelectedRom
            End Get
            Set(ByVal value As Room)
                m_SelectedRom = value
            End Set
        End Property

        <DefaultValue(8)> _
        Public Property WorkingHourStart() As Integer
            Get
                Return m_WorkingHourStart
            End Get
            Set(ByVal value As Integer)
                ' The working-hour values are read only by IsWorkingTime when shading slots. They
                ' do not move the scroll position.
                m_WorkingHourStart = value
                Invalidate()
            End Set
        End Property

        <DefaultValue(0)> _
        Public Property WorkingMinuteStart() As Integer
            Get
                Return m_WorkingMinuteStart
            End Get
            Set(ByVal value As Integer)
                m_WorkingMinuteStart = value
                Invalidate()
            End Set
        End Property

        <DefaultValue(16)> _
        Public Property WorkingHourEnd() As Integer
            Get
                Return m_WorkingHourEnd
            End Get
            Set(ByVal value As Integer)
                m_WorkingHourEnd = value
                Invalidate()
            End Set
        End Property

        <DefaultValue(0)> _
        Public Property WorkingMinuteEnd() As Integer
            Get
                Return m_WorkingMinuteEnd
            End Get
            Set(ByVal value As Integer)
                m_WorkingMinuteEnd = value
                Invalidate()
            End Set
        End Property

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' The time at a point of the grid: the day from x, the time of day from y (not rounded,
        ''' 00:00 to 24:00).
        ''' </summary>
        Public Function GetTimeAt(ByVal x As Integer, ByVal y As Integer) As DateTime
            ' Example: with a day width of 683, x = 800 gives (800 - 45) \ 683 = 1, which becomes
            ' day 1 when two or more days are shown. Positions left of the grid clamp to day 0.
            Dim iDay As Integer = Math.Min(m_DaysToShow - 1, Math.Max(0, (x - HourWidth) \ DayWidth()))
            ' Floating division keeps the fraction. With scroll 16, y = 65 gives (45 / 18 + 16) *
            ' 30 = 555 minutes, which is 09:15.
            Dim dMinutes As Double = ((y - HeaderHeight) / SlotHeight + m_Scroll.Value) * SlotMinutes
            ' Because of the clamp, a point below the 24:00 line returns midnight of the following
            ' day.
            Return m_StartDate.AddDays(iDay).AddMinutes(Math.Min(24 * 60, Math.Max(0, dMinutes)))
        End Function

        ''' <summary>
        ''' Selects a time span (no appointment) and raises SelectionChanged.
        ''' </summary>
        Public Sub SetSelection(ByVal startDate As DateTime, ByVal endDate As DateTime)
            m_SelectionStart = startDate
            m_SelectionEnd = endDate
            ' Switching to DateRange makes OnPaint highlight the slots again and drop the outline
            ' from any clicked appointment.
            m_Selection = SelectionType.DateRange
            m_SelectedAppointment = Nothing
            Invalidate()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Raises NewAppointment for the selected span, for SelectedRom, owned by the current user.
        ''' </summary>
        Public Sub RaiseNewAppointment()
            ' The selection is left as it was. The room may be Nothing when none is set.
            RaiseEvent NewAppointment(Me, New NewAppointmentEventArgs(m_SelectionStart, m_SelectionEnd, "Ny reservasjon", My.User.Name, m_SelectedRom))
            Invalidate()
        End Sub

#End Region

#Region " Painting "

        Private Function DayWidth() As Integer
            ' Width left after the hour column and the scroll bar, split evenly between the days.
            ' Example: a width of 745 with a 17-pixel bar and one day gives 683. The minimum of 1
            ' keeps GetTimeAt from dividing by zero.
            Return Math.Max(1, (ClientSize.Width - HourWidth - m_Scroll.Width) \ m_DaysToShow)
        End Function

        Private Function SlotTop(ByVal iSlot As Integer) As Integer
            ' Example: with scroll 16, slot 18 starts at 20 + 2 * 18 = 56. Slots above the scroll
            ' value get negative tops. SlotTop(SlotsPerDay) is the y of the 24:00 line.
            Return HeaderHeight + (iSlot - m_Scroll.Value) * SlotHeight
        End Function

        Private Function IsWorkingTime(ByVal value As DateTime) As Boolean
            ' Only a slot's start is tested: start inclusive, end exclusive. With 08:00 to 16:00,
            ' the 16:00 slot (960 < 960 fails) is off-hours. A start of 08:15 (495) shades the
            ' 08:00 slot. Saturday and Sunday are never working time.
            Dim iMinutes As Integer = CInt(value.TimeOfDay.TotalMinutes)
            Return value.DayOfWeek <> DayOfWeek.Saturday AndAlso value.DayOfWeek <> DayOfWeek.Sunday _
                AndAlso iMinutes >= m_WorkingHourStart * 60 + m_WorkingMinuteStart _
                AndAlso iMinutes < m_WorkingHourEnd * 60 + m_WorkingMinuteEnd
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim iWidth As Integer = DayWidth()
            Dim oOffHours As New SolidBrush(Color.FromArgb(230, 237, 247))
            Dim oSelected As New SolidBrush(Color.FromArgb(170, 200, 240))
            Dim oLight As New Pen(Color.Gainsboro)
            Dim oDark As New Pen(Color.Silver)
            Dim oFormat As New StringFormat()
            oFormat.Alignment = StringAlignment.Center

            g.Clear(BackColor)
            For iDay As Integer = 0 To m_DaysToShow - 1
                Dim oDay As DateTime = m_StartDate.AddDays(iDay)
                Dim iX As Integer = HourWidth + iDay * iWidth
                ' Rows are drawn from the first visible slot down. The loop stops at the first row
                ' that starts below the client area.
                For iSlot As Integer = m_Scroll.Value To SlotsPerDay - 1
                    Dim iY As Integer = SlotTop(iSlot)
                    If iY > ClientSize.Height Then Exit For
                    Dim oTime As DateTime = oDay.AddMinutes(iSlot * SlotMinutes)
                    ' A slot is highlighted when its start lies in [SelectionStart, SelectionEnd).
                    ' The highlight wins over off-hours shading. While an appointment is selected,
                    ' no span is highlighted.
                    If m_Selection = SelectionType.DateRange AndAlso oTime >= m_SelectionStart AndAlso oTime < m_SelectionEnd Then
                        g.FillRectangle(oSelected, iX, iY, iWidth, SlotHeight)
                    ElseIf Not IsWorkingTime(oTime) Then
                        g.FillRectangle(oOffHours, iX, iY, iWidth, SlotHeight)
                    End If
                    ' Even slot indexes fall on whole hours and get the darker line.
                    g.DrawLine(If(iSlot Mod 2 = 0, oDark, oLight), iX, iY, iX + iWidth, iY)
                Next
                g.DrawLine(Pens.Gray, iX, 0, iX, ClientSize.Height)
                ' Starting at iX + 1 keeps the grey day separator visible through the header.
                g.FillRectangle(SystemBrushes.Control, iX + 1, 0, iWidth - 1, HeaderHeight)
                g.DrawString(oDay.ToString("ddd dd.MM"), Font, SystemBrushes.ControlText, New RectangleF(iX, 3, iWidth, HeaderHeight - 3), oFormat)
            Next

            ' Hour labels in the left column.
            g.FillRectangle(SystemBrushes.Control, 0, 0, HourWidth, ClientSize.Height)
            For iSlot As Integer = m_Scroll.Value To SlotsPerDay - 1
                ' Mod binds after the multiplication, so this is (iSlot * 30) Mod 60. Slot 18
                ' gives 540 \ 60 = 9 and the label "09:00".
                If iSlot * SlotMinutes Mod 60 = 0 Then
                    g.DrawString((iSlot * SlotMinutes \ 60).ToString("00") & ":00", Font, SystemBrushes.ControlText, 4, SlotTop(iSlot) + 2)
                    g.DrawLine(oDark, 0, SlotTop(iSlot), HourWidth, SlotTop(iSlot))
                End If
            Next
            g.DrawLine(Pens.Gray, 0, HeaderHeight, ClientSize.Width, HeaderHeight)

            ' Appointments are drawn last so they lie over the grid lines and the selection
            ' shading.
            DrawAppointments(g, iWidth)

            ' Only the pens, brushes and format made in this method are disposed. The shared
            ' SystemBrushes and Pens objects are left alone.
            oOffHours.Dispose()
            oSelected.Dispose()
            oLight.Dispose()
            oDark.Dispose()
            oFormat.Dispose()
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Draws each appointment in every shown day it covers. Appointments that overlap in a day
        ''' share the column side by side.
        ''' </summary>
        Private Sub DrawAppointments(ByVal g As Graphics, ByVal iWidth As Integer)
            ' Cleared before asking for appointments. If the handler supplies none, nothing stays
            ' clickable from an earlier paint.
            m_Drawn.Clear()
            ' The requested range runs from the first shown midnight to the midnight after the
            ' last shown day.
            Dim args As New ResolveAppointmentsEventArgs(m_StartDate, m_StartDate.AddDays(m_DaysToShow))
            RaiseEvent ResolveAppointments(Me, args)
            If args.Appointments Is Nothing Then Return

            ' The clip keeps appointment parts scrolled above the grid from painting over the
            ' header and the hour column.
            g.SetClip(New Rectangle(HourWidth, HeaderHeight + 1, ClientSize.Width - HourWidth, ClientSize.Height))
            For iDay As Integer = 0 To m_DaysToShow - 1
                Dim oDay As DateTime = m_StartDate.AddDays(iDay)
                Dim oNext As DateTime = oDay.AddDays(1)
                ' Appointments that overlap the day are kept, so one that crosses midnight appears
                ' in both columns. Sorting by start is required for the lane assignment below.
                Dim lstDay As List(Of Appointment) = (From app In args.Appointments Where app.StartDate < oNext AndAlso app.EndDate > oDay Order By app.StartDate).ToList()

                ' Each appointment goes in the first lane that is free at its start.
                Dim lstLaneEnd As New List(Of DateTime)
                Dim iLane(lstDay.Count) As Integer
                For i As Integer = 0 To lstDay.Count - 1
                    Dim oStart As DateTime = lstDay(i).StartDate
                    ' A lane is free when its last end is at or before this start, so back-to-back
                    ' bookings share a lane. Example: A 9–10 goes to lane 0, B 9:30–11 to lane 1,
                    ' and C 10–10:30 back to lane 0. That makes two lanes.
                    iLane(i) = lstLaneEnd.FindIndex(Function(d) d <= oStart)
                    If iLane(i) < 0 Then
                        iLane(i) = lstLaneEnd.Count
                        lstLaneEnd.Add(lstDay(i).EndDate)
                    Else
                        lstLaneEnd(iLane(i)) = lstDay(i).EndDate
                    End If
                Next

                For i As Integer = 0 To lstDay.Count - 1
                    Dim app As Appointment = lstDay(i)
                    ' Every appointment of the day gets the width of that day's total lane count,
                    ' even one that overlaps nothing. Example: (683 - 8) \ 2 = 337.
                    Dim iLaneWidth As Integer = (iWidth - 8) \ lstLaneEnd.Count
                    ' Top and bottom are measured in slots from this midnight and cut to the day.
                    ' Example: 09:15–10:00 gives 18.5 and 20. With scroll 16 that yields y = 20 +
                    ' 2.5 * 18 + 1 = 66 and height 26.
                    Dim dTop As Double = (If(app.StartDate > oDay, app.StartDate, oDay) - oDay).TotalMinutes / SlotMinutes
                    Dim dBottom As Double = (If(app.EndDate < oNext, app.EndDate, oNext) - oDay).TotalMinutes / SlotMinutes
                    ' The minimum height of SlotHeight \ 2 (9 pixels) keeps very short
                    ' appointments visible and clickable.
                    Dim rc As New Rectangle(HourWidth + iDay * iWidth + 4 + iLane(i) * iLaneWidth, _
                                            CInt(HeaderHeight + (dTop - m_Scroll.Value) * SlotHeight) + 1, _
                                            iLaneWidth - 2, Math.Max(SlotHeight \ 2, CInt((dBottom - dTop) * SlotHeight) - 1))
                    ' A booking of another user (Locked) is drawn grey.
                    Using oFill As New SolidBrush(If(app.Locked, Color.Gainsboro, app.Color)), oBar As New SolidBrush(app.BorderColor), oText As New SolidBrush(app.TextColor)
                        g.FillRectangle(oFill, rc)
                        g.FillRectangle(oBar, rc.X, rc.Y, 5, rc.Height)
                        ' The text reads app.Rom.Name, so every resolved appointment needs a room.
                        g.DrawString(app.StartDate.ToString("HH:mm") & "-" & app.EndDate.ToString("HH:mm") & " " & app.Title & vbCrLf & app.Rom.Name, Font, oText, New RectangleF(rc.X + 6, rc.Y + 1, rc.Width - 7, rc.Height - 1))
                    End Using
                    ' "Is" compares references. The outline shows only if ResolveAppointments
                    ' returns the same object that was clicked.
                    If app Is m_SelectedAppointment Then
                        Using oPen As New Pen(Color.Black, 2)
                            g.DrawRectangle(oPen, rc)
                        End Using
                    Else
                        Using oPen As New Pen(app.BorderColor)
                            g.DrawRectangle(oPen, rc)
                        End Using
                    End If
                    ' Later entries are drawn over earlier ones, which is why OnMouseDown searches
                    ' this list from the end.
                    m_Drawn.Add(New KeyValuePair(Of Rectangle, Appointment)(rc, app))
                Next
            Next
            g.ResetClip()
        End Sub

#End Region

#Region " Mouse and scrolling "

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            ' Searching backwards gives the click to the topmost drawn rectangle. A hit returns
            ' before the tool is called, so drawing never starts on an appointment.
            For i As Integer = m_Drawn.Count - 1 To 0 Step -1
                If m_Drawn(i).Key.Contains(e.Location) Then
                    m_SelectedAppointment = m_Drawn(i).Value
                    m_Selection = SelectionType.Appointment
                    Invalidate()
                    RaiseEvent SelectionChanged(Me, EventArgs.Empty)
                    Return
                End If
            Next
            ' The tool gets a press only inside the grid. Example: with scroll 16, the 24:00 line
            ' is at 20 + 32 * 18 = 596.
            If m_ActiveTool IsNot Nothing AndAlso e.X > HourWidth AndAlso e.Y > HeaderHeight AndAlso e.Y < SlotTop(SlotsPerDay) Then
                m_ActiveTool.MouseDown(e)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            ' Moves and releases go to the tool wherever the mouse is. DrawTool ignores them
            ' unless a press started a drawing.
            If m_ActiveTool IsNot Nothing Then m_ActiveTool.MouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If m_ActiveTool IsNot Nothing Then m_ActiveTool.MouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ' iMax is the largest value the scroll bar itself allows. Example: Maximum 47 with
            ' LargeChange 20 gives 28. Each wheel notch moves two slots, one hour, and scrolling
            ' up moves to earlier times.
            Dim iMax As Integer = m_Scroll.Maximum - m_Scroll.LargeChange + 1
            m_Scroll.Value = Math.Min(iMax, Math.Max(0, m_Scroll.Value - Math.Sign(e.Delta) * 2))
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ' The thumb spans the rows that fit, so the last row can be scrolled to the bottom.
            m_Scroll.LargeChange = Math.Max(1, (ClientSize.Height - HeaderHeight) \ SlotHeight)
            ' Clamping again after a resize keeps 24:00 at the bottom when the control grows. For
            ' example, value 30 with LargeChange 20 becomes 28.
            m_Scroll.Value = Math.Min(m_Scroll.Value, Math.Max(0, m_Scroll.Maximum - m_Scroll.LargeChange + 1))
        End Sub

        Private Sub Scroll_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

#End Region

    End Class

End Namespace
