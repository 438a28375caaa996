Namespace Components.Calendar

    ''' <summary>
    ''' Draws a new booking: pressing the left button in the DayView selects the half hour under
    ''' the mouse; dragging stretches the selection between half-hour lines within that day, and
    ''' releasing after a drag raises NewAppointment for the span. A click without a drag only
    ''' selects.
    ''' </summary>
    Public Class DrawTool
        Implements ITool

#Region " Private Member "

        Private m_DayView As DayView
        Private m_Anchor As DateTime
        Private m_AnchorX As Integer
        Private m_Drawing As Boolean
        Private m_Dragged As Boolean

#End Region

        Public Property DayView() As DayView Implements ITool.DayView
            Get
                Return m_DayView
            End Get
            Set(ByVal value As DayView)
                m_DayView = value
            End Set
        End Property

        Public Sub Reset() Implements ITool.Reset
            m_Drawing = False
            m_Dragged = False
        End Sub

        Public Sub MouseDown(ByVal e As MouseEventArgs) Implements ITool.MouseDown
            If m_DayView Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            m_Anchor = m_DayView.GetTimeAt(e.X, e.Y)
            m_AnchorX = e.X
            Dim oSlot As DateTime = m_Anchor.Date.AddMinutes(Math.Floor(m_Anchor.TimeOfDay.TotalMinutes / DayView.SlotMinutes) * DayView.SlotMinutes)
            m_Drawing = True
            m_Dragged = False
            m_DayView.SetSelection(oSlot, oSlot.AddMinutes(DayView.SlotMinutes))
        End Sub

        Public Sub MouseMove(ByVal e As MouseEventArgs) Implements ITool.MouseMove
            If Not m_Drawing Then Return
            ' The span stays in the anchor's day column; only the height follows the mouse.
            Dim oStart As DateTime = Snap(m_Anchor)
            Dim oEnd As DateTime = Snap(m_DayView.GetTimeAt(m_AnchorX, e.Y))
            If oStart = oEnd Then Return
            m_Dragged = True
            If oEnd < oStart Then
                m_DayView.SetSelection(oEnd, oStart)
            Else
                m_DayView.SetSelection(oStart, oEnd)
            End If
        End Sub

        Public Sub MouseUp(ByVal e As MouseEventArgs) Implements ITool.MouseUp
            If Not m_Drawing Then Return
            Dim bDragged As Boolean = m_Dragged
            Reset()
            If bDragged Then m_DayView.RaiseNewAppointment()
        End Sub

        ''' <summary>
        ''' Rounds to the nearest half-hour line.
        ''' </summary>
        Private Shared Function Snap(ByVal value As DateTime) As DateTime
            Return value.Date.AddMinutes(Math.Round(value.TimeOfDay.TotalMinutes / DayView.SlotMinutes) * DayView.SlotMinutes)
        End Function

    End Class

End Namespace
