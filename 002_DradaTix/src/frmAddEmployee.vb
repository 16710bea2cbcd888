' Collects a new employee's ID, name, sex, department, designation, employment type and two dates
' in a dialog, then passes them as one Employee to EmployeeManagement.AddEmployee. On load the
' designation, employment type and company lists are bound, and each change of company refills the
' department list, so departments follow the company choice. The date buttons open
' FrmDateSelection and write the picked date back as dd/MMM/yyyy text, which the OK handler later
' parses. A successful save closes with DialogResult.OK, while failed checks or reported errors
' keep the dialog open.
Imports FentaTec
Public Class frmAddEmployee
    ''' <summary>
    ''' Passed to AddEmployee along with the new record and starts at 0.
    ''' </summary>
    Public Id As Integer = 0
    ''' <summary>
    ''' Should be set by the caller before the form loads, because LoadComboBox uses it to fetch
    ''' companies and OK passes it to AddEmployee.
    ''' </summary>
    Public SystemUserId As Integer

#Region "Variables and Objects"
    Private objEmployeeManagement As New EmployeeManagement()
#End Region

#Region "Button Events"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The checks stop at the first failure, so only one message is shown at a time.
        If txtEmployeeId.Text.Trim = "" Then
            MessageBox.Show("Employee ID Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
       
        ' A SelectedValue of 0 is treated as no selection.
        If cmbDepartment.SelectedValue = 0 Then
            MessageBox.Show("Please select a Department.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If cmbDesignation.SelectedValue = 0 Then
            MessageBox.Show("Please select a Designation.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If cmbEmployeeType.SelectedValue = 0 Then
            MessageBox.Show("Please select a Employment type.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Stays 0 unless AddEmployee sets it to a nonzero code.
        Dim ErrFlag As Integer = 0
        Dim objEmployee As New Employee()
        ' Empty or unparsable date text leaves DOJ and DOC at these defaults, and no control feeds
        ' DOR or DOB.
        Dim DOJ As Date = "1900-01-01"
        Dim DOC As Date = "1900-01-01"
        Dim DOR As Date = "3000-01-01"
        Dim DOB As Date = "1900-01-01"
        Try
            ' Any exception from PickedDate is ignored, so the default date is kept.
            DOJ = Utilities.PickedDate(txtDOJ.Text)
        Catch ex As Exception

        End Try
        Try
            DOC = Utilities.PickedDate(txtDOC.Text)
        Catch ex As Exception

        End Try

        ' If neither button is checked, EmployeeSex keeps whatever value a new Employee starts
        ' with.
        If rdlMale.Checked Then
            objEmployee.EmployeeSex = "M"
        ElseIf rdlFemale.Checked Then
            objEmployee.EmployeeSex = "F"
        End If
        ' Single quotes are removed and each "#" is replaced by a fixed token, so "O'Neil" is
        ' stored as "ONeil".
        objEmployee.EmployeeId = txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.EmployeeName = txtEmployeename.Text.Replace("'", "").Replace("#", "@123456")
        objEmployee.EmployeeStatus = "Active"
        objEmployee.DepartmentId = cmbDepartment.SelectedValue
        objEmployee.DesignationId = cmbDesignation.SelectedValue
        objEmployee.EmploymentTypeId = cmbEmployeeType.SelectedValue
        objEmployee.ShiftId = 0
        objEmployee.AttendanceRuleId = 0
        ' Dates are sent as invariant-culture text with a midnight time, so the default DOJ
        ' becomes "1900-01-01 00:00:00".
        objEmployee.DOJ = DOJ.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.DOC = DOC.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.DOR = DOR.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.DOB = DOB.ToString("yyyy-MM-dd 00:00:00", System.Globalization.CultureInfo.InvariantCulture)
        objEmployee.AuthenticationMode = "Card/Finger/Face"
        objEmployee.RecordStatus = 1
        objEmployeeManagement.AddEmployee(objEmployee, Id, ErrFlag, SystemUserId)
        ' ErrFlag 1 means a duplicate and 2 a failed save; the dialog stays open so the entry can
        ' be corrected.
        If ErrFlag = 1 Then
            MessageBox.Show("Duplicate Record", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf ErrFlag = 2 Then
            MessageBox.Show("Error while saving.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An OK result tells the caller that the save went through.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    Private Sub frmAddEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtEmployeeId.Text = ""
        txtEmployeename.Text = ""
        txtDOC.Text = ""
        txtDOJ.Text = ""
        LoadComboBox()
    End Sub

    ''' <summary>
    ''' Each call creates new DataSets and binds table 0 of each. For companies, DisplayMember and
    ''' ValueMember are set before DataSource, so the selection change raised during binding already
    ''' returns a CompanyId from SelectedValue.
    ''' </summary>
    Public Sub LoadComboBox()
        Dim eMaster As New Masters
        Dim ds11 As New DataSet
        eMaster.GetDesignations(ds11)
        With cmbDesignation
            .DataSource = ds11.Tables(0)
            .DisplayMember = "Designation"
            .ValueMember = "DesignationId"
        End With

        Dim ds111 As New DataSet
        eMaster.GetEmploymentTypes(ds111)
        With cmbEmployeeType
            .DataSource = ds111.Tables(0)
            .DisplayMember = "EmploymentType"
            .ValueMember = "EmploymentTypeId"
        End With

        Dim ds As New DataSet
        eMaster.GetCompanies(ds, SystemUserId)
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = ds.Tables(0)
    End Sub

    Private Sub cmbCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim eMaster As New Masters
        Dim ds As New DataSet
        ' CInt needs SelectedValue to be a CompanyId. The empty string is the second filter
        ' argument, and the department list is replaced on every company change.
        eMaster.GetDepartments(CInt(cmbCompany.SelectedValue), "", ds)
        cmbDepartment.DataSource = ds.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"


    End Sub

    Private Sub btnDOJ_Click(sender As Object, e As EventArgs) Handles btnDOJ.Click
        Dim objDate As New FrmDateSelection
        Try
            ' Reads back the dd/MMM/yyyy text this handler writes. Empty or invalid text opens the
            ' picker at today's date.
            objDate.currentDate = CDate(txtDOJ.Text)
        Catch ex As Exception
            objDate.currentDate = Date.Now
        End Try
        objDate.StartPosition = FormStartPosition.CenterScreen
        Dim frmStatus As DialogResult = objDate.ShowDialog()
        ' OK and Yes both confirm the pick, and any other result leaves the text box unchanged.
        If frmStatus = Windows.Forms.DialogResult.OK Or frmStatus = Windows.Forms.DialogResult.Yes Then
            txtDOJ.Text = objDate.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnDOJ_Click, but for the DOC text box.
    ''' </summary>
    Private Sub btnDOC_Click(sender As Object, e As EventArgs) Handles btnDOC.Click
        Dim objDate As New FrmDateSelection
        Try
            objDate.currentDate = CDate(txtDOC.Text)
        Catch ex As Exception
            objDate.currentDate = Date.Now
        End Try
        objDate.StartPosition = FormStartPosition.CenterScreen
        Dim frmStatus As DialogResult = objDate.ShowDialog()
        If frmStatus = Windows.Forms.DialogResult.OK Or frmStatus = Windows.Forms.DialogResult.Yes Then
            txtDOC.Text = objDate.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        Else
            Exit Sub
        End If
    End Sub

End Class
