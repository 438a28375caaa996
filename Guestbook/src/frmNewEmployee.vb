' Edits one Employee supplied through EmployeeData and saves it. Load fetches the licence once,
' gives a blank barcode a generated ID when the licence allows barcodes, binds the employee and
' the company list, and preselects the employee's company. OK and the check button both ask
' BarcodeDAC whether the barcode is taken. OK then saves through EmployeeDAC and mirrors the
' employee into the in-memory colCompanies cache. EmployeeData must be set before the form loads,
' because Load and every handler dereference it.
Imports LANBETEC.Guestbook.Utilities
Imports Guestbook.Types
Imports Guestbook.DataAccess
Public Class frmNewEmployee
    ''' <summary>
    ''' The employee under edit; it is shared by all handlers and is not null-checked anywhere.
    ''' </summary>
    Private oEmployee As Employee
    Private lk As LicenceKey
    Public Property EmployeeData() As Employee
        Get
            Return Me.oEmployee
        End Get
        Set(ByVal Value As Employee)
            Me.oEmployee = Value
        End Set
    End Property
    Private Sub frmNewEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The licence is fetched only while lk is still empty, so it is loaded once per form
        ' instance.
        If lk Is Nothing Then
            lk = New LicenceKey

            lk = LicenseDAC.GetLicense()

            If Not lk Is Nothing Then
                Try
                    lk.ValidateKey()
                Catch
                    CType(lk, License).ValidateKey()
                End Try
            End If
        End If


        ' An existing barcode is kept; a new one is generated only when the field is blank and the
        ' licence reports HasBarcode.
        If oEmployee.Barcode = "" Then
            If lk IsNot Nothing AndAlso CType(lk, License).HasBarcode Then
                oEmployee.Barcode = Guestbook.Types.Barcodes.CreateBarCodeID
            End If
        End If


        EmployeeBindingSource.DataSource = Me.oEmployee

        CompanyBindingSource.DataSource = colCompanies.GetList

        ' Walks the bound companies and selects the one whose ID matches the employee; with no
        ' match the combo keeps its current item.
        For Each o As Company In cboCompany.DataSource
            If o.ID = oEmployee.CompanyId Then
                cboCompany.SelectedItem = o
            End If
        Next

        ' Invoked directly so CompanyId is synced to whatever company the combo now shows, even
        ' when the loop found no match.
        cboCompany_SelectedIndexChanged(Me, e)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim iCount As Integer
        ' A result of -1 is treated as a read failure, above 0 as a clash with another record, and
        ' 0 as free to save.
        iCount = BarcodeDAC.CheckBarcode(Me.txtBarcode.Text, oEmployee.Id)

        If iCount = -1 Then
            MsgBox(PMSG(My.Resources.ERR_DB_FIELD_READERROR, ""))
        ElseIf iCount > 0 Then
            MsgBox(PMSG(My.Resources.ERR_BARCODE_ALREADY_EXISTS, Me.txtBarcode.Text), MsgBoxStyle.Information)
            Me.txtBarcode.BackColor = Color.FromArgb(255, 0, 0)
        Else
            Me.txtBarcode.BackColor = Color.White
            Try

                ' The save runs before the cache update, so the cache is touched only if Save does
                ' not throw.
                EmployeeDAC.Save(oEmployee)

                ' The cache is keyed by company ID, then employee ID, so an existing entry is
                ' replaced rather than added twice.
                If colCompanies(oEmployee.CompanyId).Employees.ContainsKey(oEmployee.Id) Then
                    colCompanies(oEmployee.CompanyId)(oEmployee.Id) = oEmployee
                Else
                    colCompanies(oEmployee.CompanyId).Employees.Add(oEmployee.Id, oEmployee)
                End If
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                ' Abort lets the caller tell a failed save from a normal close.
                Me.DialogResult = Windows.Forms.DialogResult.Abort
                Me.Close()
            End Try
        End If

       
    End Sub

    Private Sub cboCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompany.SelectedIndexChanged
        ' Does nothing when no company is selected, so CompanyId keeps its previous value.
        If cboCompany.SelectedItem IsNot Nothing Then oEmployee.CompanyId = CType(cboCompany.SelectedItem, Company).ID
    End Sub

    ''' <summary>
    ''' Clearing is needed before SetBindings runs again, since adding a second Text binding to the
    ''' same box throws.
    ''' </summary>
    Private Sub ClearBindings()
        Me.txtEmployeeNo.DataBindings.Clear()
        Me.txtUserName.DataBindings.Clear()
        Me.txtName.DataBindings.Clear()
        Me.txtFirstName.DataBindings.Clear()
        Me.txtLastName.DataBindings.Clear()
        Me.txtDepartment.DataBindings.Clear()
        Me.txtMobile.DataBindings.Clear()
        Me.txtTitle.DataBindings.Clear()
        Me.txtPhone.DataBindings.Clear()
        Me.txtHomePhone.DataBindings.Clear()
        Me.txtMailAddress.DataBindings.Clear()
        Me.txtWebAddress.DataBindings.Clear()
        Me.txtBarcode.DataBindings.Clear()

    End Sub

    ''' <summary>
    ''' Binds each text box to the employee property of the same meaning; RegFunction is reset to 0
    ''' on every call.
    ''' </summary>
    Public Sub SetBindings()
        Me.txtEmployeeNo.DataBindings.Add("Text", Me.oEmployee, "EmployeeNo")
        Me.txtUserName.DataBindings.Add("Text", Me.oEmployee, "UserId")
        Me.txtName.DataBindings.Add("Text", Me.oEmployee, "Name")
        Me.txtFirstName.DataBindings.Add("Text", Me.oEmployee, "Firstname")
        Me.txtLastName.DataBindings.Add("Text", Me.oEmployee, "Lastname")
        Me.txtDepartment.DataBindings.Add("Text", Me.oEmployee, "Department")
        Me.txtMobile.DataBindings.Add("Text", Me.oEmployee, "Mobile")
        Me.txtTitle.DataBindings.Add("Text", Me.oEmployee, "Title")
        Me.txtPhone.DataBindings.Add("Text", Me.oEmployee, "Phone")
        Me.txtMailAddress.DataBindings.Add("Text", Me.oEmployee, "MailAddress")
        Me.txtWebAddress.DataBindings.Add("Text", Me.oEmployee, "WebAddress")
        Me.txtBarcode.DataBindings.Add("Text", Me.oEmployee, "BarCode")
        Me.txtHomePhone.DataBindings.Add("Text", Me.oEmployee, "HomePhone")
        Me.oEmployee.RegFunction = 0
    End Sub

    ''' <summary>
    ''' Runs the same uniqueness check as OK but saves nothing and reports success instead.
    ''' </summary>
    Private Sub btnBarcodeCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarcodeCheck.Click
        Dim iCount As Integer

        iCount = BarcodeDAC.CheckBarcode(Me.txtBarcode.Text, oEmployee.Id)
        If iCount = -1 Then
            MsgBox(PMSG(My.Resources.ERR_DB_FIELD_READERROR, ""))
        ElseIf iCount > 0 Then
            MsgBox(PMSG(My.Resources.ERR_BARCODE_ALREADY_EXISTS, Me.txtBarcode.Text), MsgBoxStyle.Information)
            Me.txtBarcode.BackColor = Color.FromArgb(255, 0, 0)
        Else
            Me.txtBarcode.BackColor = Color.White
            MsgBox(PMSG("Strekkode er gyldig.", ""))
           
        End If

    End Sub

    Private Sub txtFirstName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstName.TextChanged
        ' Name is rebuilt from both boxes on every keystroke, e.g. "Ann" and "Lee" give "Ann Lee",
        ' and an empty last name leaves a trailing space.
        oEmployee.Name = txtFirstName.Text & " " & txtLastName.Text
        ' Validate pushes the pending bound edits into the employee.
        Me.Validate()
    End Sub

    Private Sub txtLastName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged
        oEmployee.Name = txtFirstName.Text & " " & txtLastName.Text
        Me.Validate()
    End Sub
End Class
