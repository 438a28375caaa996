''' <summary>
''' Lets the user move a control with the mouse and resize it by dragging its right edge, bottom
''' edge or bottom-right corner. The wrapper lives as long as the control's mouse handlers.
''' </summary>
Public Class ResizeableControl

#Region "Variables"
    ''' <summary>Width in pixels of the grip along the right and bottom edges.</summary>
    Private Const iGrip As Integer = 6

    Private WithEvents ctl As Control
    Private bDragging As Boolean
    Private bSizeRight As Boolean
    Private bSizeBottom As Boolean
    Private oStart As Point
    Private oStartBounds As Rectangle
#End Region

    Public Sub New(ByVal ctl As Control)
        Me.ctl = ctl
    End Sub

#Region "Mouse handlers"

    Private Sub ctl_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ctl.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        bDragging = True
        bSizeRight = e.X >= ctl.Width - iGrip
        bSizeBottom = e.Y >= ctl.Height - iGrip
        ' Screen coordinates, so the offset stays right while the control itself moves.
        oStart = Control.MousePosition
        oStartBounds = ctl.Bounds
    End Sub

    Private Sub ctl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ctl.MouseMove
        If Not bDragging Then
            Dim bRight As Boolean = e.X >= ctl.Width - iGrip
            Dim bBottom As Boolean = e.Y >= ctl.Height - iGrip
            If bRight AndAlso bBottom Then
                ctl.Cursor = Cursors.SizeNWSE
            ElseIf bRight Then
                ctl.Cursor = Cursors.SizeWE
            ElseIf bBottom Then
                ctl.Cursor = Cursors.SizeNS
            Else
                ctl.Cursor = Cursors.SizeAll
            End If
            Exit Sub
        End If

        Dim dx As Integer = Control.MousePosition.X - oStart.X
        Dim dy As Integer = Control.MousePosition.Y - oStart.Y
        If bSizeRight OrElse bSizeBottom Then
            ' A control is never made smaller than the grip on both sides.
            ctl.Size = New Size(If(bSizeRight, Math.Max(iGrip * 2, oStartBounds.Width + dx), oStartBounds.Width), _
                                If(bSizeBottom, Math.Max(iGrip * 2, oStartBounds.Height + dy), oStartBounds.Height))
        Else
            ctl.Location = New Point(oStartBounds.X + dx, oStartBounds.Y + dy)
        End If
    End Sub

    Private Sub ctl_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ctl.MouseUp
        bDragging = False
    End Sub

    Private Sub ctl_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctl.MouseLeave
        If Not bDragging Then ctl.Cursor = Cursors.Default
    End Sub

#End Region

End Class
