' Collects a company, a department selection and employee id and name filters, loads the matching
' employees through FentaTec.AttendanceManagement, and shows them in the EmployeeDetails local
' report in the shared report viewer form. On load the company list is filled. Each company change
' reloads that company's departments and selects them all, so by default the OK handler sends an
' empty department string. The OK handler copies each loaded employee row into a typed
' ReportDataSet.EmployeeDetails row, looking up rule, shift and holiday group names by id. It then
' binds that table, sets the header parameters and shows the viewer modally.
Imports Microsoft.Reporting.WinForms

Public Class frmGenerateEmployeeDetails
    Dim CompanyId As Integer
    ''' <summary>
    ''' Holds either an empty string or a parenthesised, comma-separated id list. The OK handler
    ''' resets and rebuilds it on every click.
    ''' </summary>
    Dim DepartmentIds As String = ""
    ''' <summary>
    ''' Sent as 1 when the matching checkbox is ticked and 0 otherwise. EmployeeNameExact follows
    ''' the same rule.
    ''' </summary>
    Dim EmployeeIdExact As Integer = 0
    Dim EmployeeNameExact As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        CompanyId = cmbCompanies.SelectedValue
        DepartmentIds = ""
        ' The list is built only for a partial selection. When every department or no department
        ' is selected, the string stays empty.
        If (lstDepartments.SelectedItems.Count <> lstDepartments.Items.Count) And (lstDepartments.SelectedItems.Count <> 0) Then
            ' More than 25 selected items stops the whole report with an error message, before any
            ' data is loaded.
            If lstDepartments.SelectedItems.Count > 25 Then
                MessageBox.Show("Maximum 25 departments can be selected", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Each selected item is a bound row, and the value of its first column is appended
            ' with a trailing comma. The closing 0 absorbs the last comma, so selecting items
            ' whose first values are 3 and 7 gives "(3,7,0)".
            DepartmentIds = "("
            Dim I As Integer = 0
            While I < lstDepartments.SelectedItems.Count
                DepartmentIds = DepartmentIds & lstDepartments.SelectedItems(I)(0) & ","
                I = I + 1
            End While
            DepartmentIds = DepartmentIds & "0)"
        End If

        Dim oAttendanceManagement As New FentaTec.AttendanceManagement
        If chkEmployeeIdExact.Checked Then EmployeeIdExact = 1 Else EmployeeIdExact = 0
        If chkEmployeeNameExact.Checked Then EmployeeNameExact = 1 Else EmployeeNameExact = 0
        Dim ds As New DataSet
        ' Apostrophes are removed and # is replaced in both text filters before they are passed
        ' on. Both date arguments are the current moment.
        oAttendanceManagement.LoadAttendanceDataSet(CompanyId, DepartmentIds, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456").Replace("#", "@123456"), EmployeeIdExact, txtEmployeename.Text.Replace("'", "").Replace("#", "@123456").Replace("#", "@123456"), EmployeeNameExact, ds, Now(), Now())
        Dim EmployeeCount As Integer = ds.Tables("Employees").Rows.Count
        Dim EmployeeIndex As Integer = 0
        Dim Utilities As New Utilities
        Dim odt As New DataTable
        ' Holiday group names come from this separate table, while rule and shift names are looked
        ' up in the loaded dataset.
        Utilities.GetHolidayGroupList(odt)
        Dim ReportName As String = "Employee Details"
        ' Reset clears whatever report the shared viewer showed earlier, before the new path, data
        ' source and parameters are assigned.
        FrmReportViewer.ReportViewer1.Reset()
        Dim ReportDataSet As New ReportDataSet
        Dim rptDataSource As New ReportDataSource
        While EmployeeIndex < EmployeeCount
            Dim row As ReportDataSet.EmployeeDetailsRow
            ' NewRow only creates a row with this table's schema. It becomes part of the report
            ' data at the Rows.Add at the end of the loop.
            row = ReportDataSet.EmployeeDetails.NewRow
            row.EmployeeId = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeId").ToString
            row.EmployeeName = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeName").ToString
            row.CompanyName = cmbCompanies.Text
            row.DepartmentName = ds.Tables("Employees").Rows(EmployeeIndex).Item("DepartmentName").ToString
            row.DesignationName = ds.Tables("Employees").Rows(EmployeeIndex).Item("Designation").ToString
            row.EmploymentType = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmploymentType").ToString
            row.EmployeeStatus = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeStatus").ToString
            ' Image bytes are stored in the report row as Base64 text, and a null image becomes an
            ' empty string.
            If Not IsDBNull(ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeImage")) Then
                row.EmployeeImage = Convert.ToBase64String(ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeImage"))
            Else
                row.EmployeeImage = ""
            End If
            ' The employee's rule id selects a name from the AttendanceRules table. When nothing
            ' matches, AttendanceRule is left unset; the shift and holiday group lookups below
            ' follow the same rule.
            Dim drv() = ds.Tables("AttendanceRules").Select(" AttendanceRuleId = " & ds.Tables("Employees").Rows(EmployeeIndex).Item("AttendanceRuleId").ToString)
            If drv.Length > 0 Then
                row.AttendanceRule = drv(0).Item("AttendanceRule").ToString
            End If
            drv = ds.Tables("Shifts").Select(" ShiftId = " & ds.Tables("Employees").Rows(EmployeeIndex).Item("ShiftId").ToString)
            If drv.Length > 0 Then
                row.Shift = drv(0).Item("Shift").ToString
            End If
            drv = odt.Select(" GroupId = " & ds.Tables("Employees").Rows(EmployeeIndex).Item("HolidayGroupId").ToString)
            If drv.Length > 0 Then
                row.HolidayGroup = drv(0).Item("GroupName").ToString
            End If
            Try
                ' Dates are re-formatted as dd/MMM/yyyy with the invariant culture, giving values
                ' such as 05/Mar/2020. A value that fails to parse, or formats to 01/Jan/1900, is
                ' shown blank.
                row.DOJ = DateTime.Parse(ds.Tables("Employees").Rows(EmployeeIndex).Item("DOJ").ToString).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                If row.DOJ = "01/Jan/1900" Then row.DOJ = ""
            Catch ex As Exception
                row.DOJ = ""
            End Try
            Try
                row.DOC = DateTime.Parse(ds.Tables("Employees").Rows(EmployeeIndex).Item("DOC").ToString).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                If row.DOC = "01/Jan/1900" Then row.DOC = ""
            Catch ex As Exception
                row.DOC = ""
            End Try
            Try
                ' For DOR, the value that is blanked is 01/Jan/3000 rather than 01/Jan/1900.
                row.DOR = DateTime.Parse(ds.Tables("Employees").Rows(EmployeeIndex).Item("DOR").ToString).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                If row.DOR = "01/Jan/3000" Then row.DOR = ""
            Catch ex As Exception
                row.DOR = ""
            End Try
            Try
                row.DOC = DateTime.Parse(ds.Tables("Employees").Rows(EmployeeIndex).Item("DOC").ToString).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                If row.DOC = "01/Jan/1900" Then row.DOC = ""
            Catch ex As Exception
                row.DOC = ""
            End Try
            row.ContactNumber = ds.Tables("Employees").Rows(EmployeeIndex).Item("ContactNumber").ToString
            row.AlternateContactNumber = ds.Tables("Employees").Rows(EmployeeIndex).Item("AlternateContactNumber").ToString
            row.EmergencyContact = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmergencyContact").ToString
            row.EMail = ds.Tables("Employees").Rows(EmployeeIndex).Item("EMail").ToString
            row.PersonalEMail = ds.Tables("Employees").Rows(EmployeeIndex).Item("PersonalEMail").ToString
            row.PermanentAddress = ds.Tables("Employees").Rows(EmployeeIndex).Item("PermanentAddress").ToString
            row.PresentAddress = ds.Tables("Employees").Rows(EmployeeIndex).Item("PresentAddress").ToString
            row.BloodGroup = ds.Tables("Employees").Rows(EmployeeIndex).Item("BloodGroup").ToString
            row.EmployeeSex = ds.Tables("Employees").Rows(EmployeeIndex).Item("EmployeeSex").ToString
            ' Only M and F, in either case, are expanded. Any other stored code is shown
            ' unchanged.
            If row.EmployeeSex.ToUpper = "M" Then
                row.EmployeeSex = "Male"
            ElseIf row.EmployeeSex.ToUpper = "F" Then
                row.EmployeeSex = "Female"
            End If
            row.HealthInsurance = ds.Tables("Employees").Rows(EmployeeIndex).Item("HealthInsurance").ToString
            row.DrivingLicense = ds.Tables("Employees").Rows(EmployeeIndex).Item("DrivingLicense").ToString
            row.NationalID = ds.Tables("Employees").Rows(EmployeeIndex).Item("NationalID").ToString
            row.BankAccount = ds.Tables("Employees").Rows(EmployeeIndex).Item("BankAccount").ToString
            row.IncomeTax = ds.Tables("Employees").Rows(EmployeeIndex).Item("IncomeTax").ToString
            row.PassportDetails = ds.Tables("Employees").Rows(EmployeeIndex).Item("PassportDetails").ToString
            row.SpouseName = ds.Tables("Employees").Rows(EmployeeIndex).Item("SpouseName").ToString
            row.FatherName = ds.Tables("Employees").Rows(EmployeeIndex).Item("FatherName").ToString
            row.MotherName = ds.Tables("Employees").Rows(EmployeeIndex).Item("MotherName").ToString
            row.NumberOfMaleChildren = ds.Tables("Employees").Rows(EmployeeIndex).Item("NumberOfMaleChildren").ToString
            row.NumberOfFemaleChildren = ds.Tables("Employees").Rows(EmployeeIndex).Item("NumberOfFemaleChildren").ToString
            row.ModeOfTransport = ds.Tables("Employees").Rows(EmployeeIndex).Item("ModeOfTransport").ToString
            row.FoodPreference = ds.Tables("Employees").Rows(EmployeeIndex).Item("FoodPreference").ToString
            row.Hobbies = ds.Tables("Employees").Rows(EmployeeIndex).Item("Hobbies").ToString
            ReportDataSet.EmployeeDetails.Rows.Add(row)
            EmployeeIndex = EmployeeIndex + 1
        End While
        ' The report definition is loaded from a Reports folder under the application's base
        ' directory.
        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = AppDomain.CurrentDomain.BaseDirectory & "\Reports\EmployeeDetails.rdlc"
        ' A ReportDataSource binds only when its name matches a dataset name declared in the RDLC
        ' report.
        rptDataSource.Name = "ReportDataSet_EmployeeDetails"
        rptDataSource.Value = ReportDataSet.EmployeeDetails
        FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
        FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
        Dim oMasters As New FentaTec.Masters
        Dim CompanyDs As New DataSet
        oMasters.GetCompanyDetails(CompanyId, CompanyDs)
        Dim CompanyLogo As ReportParameter
        ' Only the first row of the company details is read. Its logo bytes are Base64-encoded in
        ' the same way as employee images.
        If Not IsDBNull(CompanyDs.Tables(0).Rows(0).Item("Logo")) Then
            CompanyLogo = New ReportParameter("CompanyLogo", Convert.ToBase64String(CompanyDs.Tables(0).Rows(0).Item("Logo")))
        Else
            CompanyLogo = New ReportParameter("CompanyLogo", "")
        End If
        Dim CompanyName As New ReportParameter("CompanyName", CompanyDs.Tables(0).Rows(0).Item("CompanyName").ToString)
        Dim GeneratedBy As New ReportParameter("GeneratedBy", "Administrator")
        Dim GeneratedDate As New ReportParameter("GeneratedDate", Now.ToString("dd-MMM-yyyy HH:mm"))
        Dim ReportTitle As New ReportParameter("ReportName", ReportName)
        ' FromDate and ToDate both show today's date.
        Dim FromDate As New ReportParameter("FromDate", Date.Now.ToString("dd-MMM-yyyy"))
        Dim ToDate As New ReportParameter("ToDate", Date.Now.ToString("dd-MMM-yyyy"))
        FrmReportViewer.ReportViewer1.LocalReport.SetParameters(New ReportParameter() {CompanyLogo, CompanyName, GeneratedBy, GeneratedDate, ReportTitle, FromDate, ToDate})
        FrmReportViewer.ReportViewer1.BringToFront()
        FrmReportViewer.ReportViewer1.RefreshReport()
        FrmReportViewer.ReportViewer1.LocalReport.EnableExternalImages = True
        FrmReportViewer.StartPosition = FormStartPosition.CenterParent
        FrmReportViewer.WindowState = FormWindowState.Maximized
        ' ShowDialog blocks until the viewer is closed, so the two calls after it run only once
        ' the user has closed the report.
        FrmReportViewer.ShowDialog()
        FrmReportViewer.BringToFront()
        FrmReportViewer.Select()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' DialogResult is set to Cancel before closing, so a caller that opened this form with
        ' ShowDialog sees Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmGenerateEmployeeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oMasters As New FentaTec.Masters
        Dim ds As New DataSet
        ' Only the companies returned for the logged-in user are offered.
        oMasters.GetCompanies(ds, LoggedInUserId)
        ' Display and value members are set before DataSource. As a result, SelectedValue already
        ' yields CompanyId when binding raises SelectedIndexChanged.
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        cmbCompanies.DataSource = ds.Tables(0)
        ' Left unselected if the user has no companies.
        If cmbCompanies.Items.Count > 0 Then cmbCompanies.SelectedIndex = 0
    End Sub

    Private Sub cmbCompanies_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        Dim oMasters As New FentaTec.Masters
        Dim ds As New DataSet
        ' Departments for the selected company are fetched, with an empty string as the second
        ' argument.
        oMasters.GetDepartments(cmbCompanies.SelectedValue, "", ds)
        lstDepartments.DataSource = ds.Tables(0)
        lstDepartments.ValueMember = "DepartmentId"
        lstDepartments.DisplayMember = "DepartmentName"
        ' The event argument is passed as Nothing, which the select-all handler never reads. After
        ' every company change, all departments therefore start selected.
        lnkSelectAll_LinkClicked(sender, Nothing)
    End Sub

    'Select All 
    Private Sub lnkSelectAll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        Dim I As Integer = 0
        While I < lstDepartments.Items.Count
            ' Walks the items by index and adds each one to the selection.
            lstDepartments.SelectedItems.Add(lstDepartments.Items(I))
            I = I + 1
        End While
    End Sub

    'DeSelect All 
    Private Sub lnkDeselectAll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeselectAll.LinkClicked
        Dim I As Integer = 0
        While I < lstDepartments.Items.Count
            ' Removes each item from the selection by index. Clearing every item leaves an empty
            ' selection, which the OK handler also treats as no department list.
            lstDepartments.SelectedItems.Remove(lstDepartments.Items(I))
            I = I + 1
        End While
    End Sub

End Class
