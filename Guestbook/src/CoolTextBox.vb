' Combines a labelled text box with a placeholder label that the text-changed handler shows only
' while the box is empty.
Option Explicit On
Imports System.ComponentModel
Public Class CoolTextBox

    <DefaultValue(GetType(String), "")> _
    Public WriteOnly Property DefaultValue() As String
        Set(ByVal value As String)
            Me.DefaultLabel.Text = value
        End Set
    End Property

    <DefaultValue(GetType(String), "")> _
    Public WriteOnly Property LabelText() As String
        Set(ByVal value As String)
            Me.FieldLabel.Text = value
        End Set
    End Property

    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            MyBase.Font = value
            Me.FieldLabel.Font = value
        End Set
    End Property

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FieldText.TextChanged
        ' An empty box shows the placeholder; any character, even a space, hides it.
        If Me.FieldText.Text = "" Then
            Me.DefaultLabel.Visible = True
        Else
            Me.DefaultLabel.Visible = False
        End If
    End Sub
End Class
