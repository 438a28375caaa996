''' <summary>
''' Sets up a 400 by 400 client area with two bordered red labels at x 100 and y 100 and 130, each
''' captioned with its own location, such as "100.130". Each label is wrapped in a ResizeableControl
''' before it is added to the form, and rc ends up holding only the last wrapper.
''' </summary>
Public Class Form1
    Dim MouseX, MouseY As Integer
    Dim Labels() As Label
    Dim MousedownName As String
    Dim rc As ResizeableControl
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New Size(400, 400)

        Label1.Name = "Label1"
        Label1.BorderStyle = BorderStyle.FixedSingle
        Label2.Name = "Label2"
        Label2.BorderStyle = BorderStyle.FixedSingle
        Me.Labels = New Label() {Label1, Label2}

        Dim ThisLabel As Label
        Dim i As Integer = 100

        For Each ThisLabel In Labels
            ThisLabel.Location = New Point(100, i)
            ThisLabel.ForeColor = Color.Red
            ThisLabel.BackColor = Color.Transparent
            ThisLabel.TextAlign = ContentAlignment.MiddleCenter
            ThisLabel.Text = ThisLabel.Location.X.ToString & "." & ThisLabel.Location.Y.ToString
            i += 30

            rc = New ResizeableControl(ThisLabel)
            Me.Controls.Add(ThisLabel)

        Next

    End Sub

End Class
