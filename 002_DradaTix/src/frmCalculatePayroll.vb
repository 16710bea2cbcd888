''' <summary>
''' Builds payslips for a month and year chosen on the form. The OK click first loads employees that
''' match the company, ID and name filters into one dataset. It then passes that dataset to one
''' payslip call per loaded employee. Load fills the company, month and year lists through
''' LoadCombobox, and the OK click reads their selected values.
''' </summary>
Public Class frmCalculatePayroll
    Public SystemUserId As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim iCtr As Integer
        Dim iEmployeeCtr As Integer
        Dim Masters As New FentaTec.Masters
        Dim ServerPayrollDataSet As New DataSet
        Dim Payroll As New FentaTec.PayrollManagement
        ' The filters have apostrophes removed and "#" replaced before loading. A checked Boolean
        ' converts to -1 in VB, so multiplying by -1 sends 1 for checked and 0 for unchecked.
        Payroll.LoadPayrollDataSet(CInt(cmbCompanies.SelectedValue), txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), chkEmployeeIdExact.Checked * -1, txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), chkEmployeeNameExact.Checked * -1, ServerPayrollDataSet)
        ' The loader must fill a table named "Employees". Its row count drives the loop and the
        ' closing message.
        iEmployeeCtr = ServerPayrollDataSet.Tables("Employees").Rows.Count
        ' The overwrite choice is passed as 1 or 0 rather than as a Boolean.
        Dim Overwrite As Integer = 0
        If chkOverwrite.Checked = True Then
            Overwrite = 1
        End If
        For iCtr = 0 To iEmployeeCtr - 1
            ' Every call gets the same dataset and month and year, and differs only in the
            ' employee's Id column.
            Payroll.GenereratePaySlip(CInt(cmbMonth.SelectedValue), CInt(cmbYear.SelectedValue), CInt(ServerPayrollDataSet.Tables("Employees").Rows(iCtr).Item("Id")), Overwrite, ServerPayrollDataSet)
        Next
        ' The count shown is the number of employees loaded by the filters.
        MessageBox.Show("Payslip generated for " & iEmployeeCtr & " Employees")
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Only this button closes the form. OK leaves it open after generating.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub frmgeneratePayslip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCombobox()
    End Sub

    Public Sub LoadCombobox()
        Dim Masters As New FentaTec.Masters
        Dim CompaniesDataset As New DataSet
        ' SystemUserId must be set before the form loads, because Load calls this method and the
        ' companies are looked up by that ID.
        Masters.GetCompanies(CompaniesDataset, SystemUserId)
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        cmbCompanies.DataSource = CompaniesDataset.Tables(0)
        ' Left unselected if the user has no companies.
        If cmbCompanies.Items.Count > 0 Then cmbCompanies.SelectedIndex = 0

        Dim Utilities As New Utilities
        Dim dtMonthList As New DataTable
        Utilities.GetMonthList(dtMonthList)
        cmbMonth.DisplayMember = "MonthLong"
        cmbMonth.ValueMember = "Month"
        cmbMonth.DataSource = dtMonthList
        ' The values are text: March is selected as "03", October to December as "10" to "12".
        If Now.Month < 10 Then
            cmbMonth.SelectedValue = "0" & Now.Month
        Else
            cmbMonth.SelectedValue = CStr(Now.Month)
        End If

        Dim dtYearList As New DataTable
        ' The list starts 20 years back and has 41 entries. If it runs upward one year at a time,
        ' index 20 is the current year.
        Utilities.GetYearList(dtYearList, DateTime.Now.Year - 20, 41)
        cmbYear.DisplayMember = "Year"
        cmbYear.ValueMember = "Year"
        cmbYear.DataSource = dtYearList
        cmbYear.SelectedIndex = 20
    End Sub

End Class
