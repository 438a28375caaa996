''' <summary>
''' Edits one button's function entries, one per company, and saves them. On load it reads
''' companies, either all of them or only those for the configured location. It then reads the
''' button's existing functions, adds a blank entry for each company that has none, and refreshes
''' names on the others before binding the list. The caller sets FunctionName and ButtonId before
''' showing the form; an empty FunctionName makes the name box editable with a prompt text. OK
''' rejects the prompt text, commits edits, saves, and returns OK only if the save succeeded.
''' </summary>
Public Class frmCompanyNumber

    Public FunctionName As String
    Public ButtonId As String

    Dim _companies As List(Of Types.Company)
    Dim _functions As List(Of Types.ButtonCompanyFunction)

    Private Sub frmCompanyNumber_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.Location = "" Then
            _companies = DataAccess.CompanyDAC.GetCompanies()
        Else
            _companies = DataAccess.CompanyDAC.GetCompanies(My.Settings.Location)
        End If

        Me.txtFunctionName.Text = IIf(Me.FunctionName = "", "**Skriv funksjonsnavn her", Me.FunctionName)
        ' A name passed in by the caller is shown read-only; only an empty one can be typed.
        Me.txtFunctionName.Enabled = IIf(Me.FunctionName = "", True, False)

        _functions = DataAccess.ButtonDAC.GetFunctions(Me.ButtonId)
        For Each c In _companies
            ' Example: with companies 1, 2 and 3 and a stored function only for company 2, new
            ' entries are added for 1 and 3, and entry 2 gets the current name of company 2.
            If Not _functions.Any(Function(f) c.ID = f.CompanyId) Then
                Dim cf As New Types.ButtonCompanyFunction()
                cf.ButtonId = Me.ButtonId
                cf.CompanyId = c.ID
                cf.CompanyName = c.Name
                _functions.Add(cf)
            Else
                ' If several entries share a company, only the first one has its name refreshed.
                _functions.FirstOrDefault(Function(f) c.ID = f.CompanyId).CompanyName = c.Name
            End If
        Next
        Me.ButtonCompanyFunctionBindingSource.DataSource = _functions

    End Sub

    Private Sub btnAvbryt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvbryt.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The prompt text is not a function name; keep the form open until one is entered.
        If Me.txtFunctionName.Enabled AndAlso Me.txtFunctionName.Text = "**Skriv funksjonsnavn her" Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            Me.txtFunctionName.Focus()
            Exit Sub
        End If
        ' FunctionName is set before saving, so it keeps the typed text even if the save fails.
        Me.FunctionName = Me.txtFunctionName.Text
        ' Commits any pending grid edit into _functions so the save sees it.
        Me.ButtonCompanyFunctionBindingSource.EndEdit()
        Try
            DataAccess.ButtonDAC.SaveFunctions(_functions)
        Catch ex As SqlClient.SqlException
            ' The numbers were not saved: the form stays open so they can be saved again.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End Try


        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
