''' <summary>
''' A user control that pairs a text box with a placeholder label, which is visible only while the
''' box is empty. It also stores a help text and an input value, and exposes a write-only setter for
''' the placeholder caption. Callers can load employee names into the box as autocomplete
''' suggestions.
''' </summary>
Public Class CoolText

#Region " Poperties override "

    <System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ' Invalidate forces a repaint, so the new caption appears at once instead of waiting
            ' for the next paint.
            Me.Invalidate()
        End Set
    End Property

#End Region

#Region " Properties defined in this class. "

    Private m_Helptext As String
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property HelpText() As String
        Get
            Return m_Helptext
        End Get
        Set(ByVal value As String)
            m_Helptext = value
        End Set
    End Property

    Private m_Value As String
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property InputValue() As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            m_Value = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public WriteOnly Property DefaultValue() As String
        Set(ByVal value As String)
            ' Nothing is stored; the value goes straight into the placeholder label, which is why
            ' there is no getter.
            DefaultLabel.Text = value
        End Set
    End Property

#End Region

#Region " Events defined in this class "

    Public Event Finished()

#End Region

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt.TextChanged
        ' Typing any character hides the placeholder, and clearing the box shows it again.
        If txt.Text = "" Then
            DefaultLabel.Visible = True
        Else
            DefaultLabel.Visible = False
        End If
    End Sub

    Public Sub InitializeAutoCompleteEmployee(ByVal data As List(Of Guestbook.Types.Employee))
        txt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' A fresh collection replaces any earlier suggestion list, so calling this twice leaves
        ' only the second list; an empty list gives no suggestions.
        Dim autoCompleteList As AutoCompleteStringCollection = New AutoCompleteStringCollection

        For Each employee As Guestbook.Types.Employee In data
            autoCompleteList.Add(employee.Name)
        Next

        txt.AutoCompleteCustomSource = autoCompleteList
        ' The source switches to CustomSource after the collection is assigned, so suggestions
        ' come from the employee names.
        txt.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

End Class
