' Lists employee payslip figures for a chosen month and year in a paged, read-only grid, filtered
' by the company tree, designation, employment type, employee id, name and status. Loading,
' filtering, tree selection and the paging buttons all end in DoPaging, which clamps PageNumber,
' calls LoadGrid and then recomputes TotalPages from TotalRecords and PageSize. LoadGrid records
' the month it loaded in LoadedPayslipDate. Both edit menus use that month rather than the combo
' values, open a dialog, and reload the grid when the dialog returns OK.
Imports FentaTec
Imports GalneNia
Imports Microsoft.Office.Interop


Public Partial Class frmEmployeePaySlips
    Public LoggedInUserId As Integer
    Public LoggedInUserPermissions As String
    Dim objUtilities As New Utilities
    Dim LoadedPayslipDate As Date

    Private Sub frmEmployeePaySlips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = New System.Drawing.Icon(Me.Icon, Me.Icon.Size)
        ' The tree gets the user's id and permissions before LoadTreeView runs.
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' Page counters start at 1 so the first DoPaging clamp keeps PageNumber at 1 before any
        ' record count is known.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        btnFirst_Click(sender, e)
        CheckPermission()
    End Sub

    Private Sub CheckPermission()
    End Sub

    ''' <summary>
    ''' Any change of company or department restarts the listing at page 1.
    ''' </summary>
    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        Me.btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()
        cmbMonth.Items.Clear()
        Dim i As Integer
        Dim dr As DataRow
        ' Months are stored as two-digit text, "01" to "12", so they can be joined into the date
        ' string that LoadGrid parses.
        For i = 0 To 11
            If i < 9 Then
                cmbMonth.Items.Add("0" & i + 1)
            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If
        Next
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
        End If

        ' Offers 40 years, from 20 before the current year to 19 after it.
        For i = -20 To 19
            cmbYear.Items.Add(CStr(Now.Year + i))
        Next
        cmbYear.Text = Now.Year

        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Items.Add("All")
        cmbEmployeeStatus.Text = "Active"

        Dim objMasters As New Masters
        Dim ds As New DataSet

        ' A "- Select -" row with id 0 is added to the designations and selected, so id 0 goes to
        ' the query when no designation is chosen.
        objMasters.GetDesignations(ds)
        dr = ds.Tables(0).NewRow()
        Me.cmbDesignation.DataSource = ds.Tables(0)
        dr("DesignationId") = 0
        dr("Designation") = "- Select -"
        ds.Tables(0).Rows.Add(dr)
        Me.cmbDesignation.DisplayMember = "Designation"
        Me.cmbDesignation.ValueMember = "DesignationId"
        Me.cmbDesignation.SelectedValue = 0

        Dim ds1 As New DataSet
        objMasters.GetEmploymentTypes(ds1)
        ' Same placeholder row with id 0 for employment types.
        dr = ds1.Tables(0).NewRow()
        dr("EmploymentTypeId") = 0
        dr("EmploymentType") = "- Select -"
        ds1.Tables(0).Rows.Add(dr)
        Me.cmbEmployeeType.DataSource = ds1.Tables(0)
        Me.cmbEmployeeType.DisplayMember = "EmploymentType"
        Me.cmbEmployeeType.ValueMember = "EmploymentTypeId"
        Me.cmbEmployeeType.SelectedValue = 0
    End Sub

    Public Sub LoadGrid(ByVal selectedId As Integer)
        Dim objEmp As New EmployeeManagement
        Dim ds As New DataSet
        Dim i As Integer
        Dim dt As Date
        PageSize = 1000

        ' A page size of 0 becomes 10000. Non-numeric text resets the box to 10000, while this
        ' load keeps the default of 1000.
        Try
            PageSize = CInt(txtPageSize.Text)
            If PageSize = 0 Then PageSize = 10000 : txtPageSize.Text = 10000
        Catch ex As Exception
            txtPageSize.Text = 10000
        End Try

        ' Builds the first day of the chosen month. Year "2024" and month "03" give "2024-03-01
        ' 00:00:00", which is 1 March 2024.
        dt = CDate(cmbYear.SelectedItem & "-" & cmbMonth.SelectedItem & "-01 00:00:00")
        ' Quotes are stripped and "#" is replaced in the id and name filters before they are
        ' passed on. DoPaging reads TotalRecords after this call to size the pages.
        objEmp.GetEmployeePayslips(ds, dt, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, cmbDesignation.SelectedValue, cmbEmployeeType.SelectedValue, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbEmployeeStatus.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId)
        DataGridView1.DataSource = ds.Tables(0)
        ' Remembered so the edit menus look up the month shown in the grid, even if the combos
        ' change afterwards.
        LoadedPayslipDate = dt
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False


        DataGridView1.Columns("GrossPay").DefaultCellStyle.BackColor = Color.GreenYellow
        DataGridView1.Columns("NetPay").DefaultCellStyle.BackColor = Color.LightBlue

        ' The first three columns keep fixed widths: index 1 is 70 pixels and indexes 0 and 2 are
        ' 85. Every later column shares the remaining width.
        For i = 0 To DataGridView1.ColumnCount - 1
            If i > 2 Then
                DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                If i = 1 Then
                    DataGridView1.Columns(i).Width = 70
                Else
                    DataGridView1.Columns(i).Width = 85
                End If
            End If
        Next

        DataGridView1.Columns("Id").Visible = False
    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

#Region "Paging"

    Dim PageNumber As Integer
    Dim TotalPages As Integer
    Dim TotalRecords As Integer
    Dim PageSize As Integer

    Private Sub btnPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlast.Click
        PageNumber = TotalPages
        DoPaging()
    End Sub

    ''' <summary>
    ''' Clamps use the TotalPages left by the previous load, and the count is refreshed only after
    ''' LoadGrid runs.
    ''' </summary>
    Public Sub DoPaging()
        If PageNumber >= TotalPages Then
            PageNumber = TotalPages
        End If
        If PageNumber <= 0 Then
            PageNumber = 1
        End If
        LoadGrid(0)
        ' Math.Round rounds halves to even, so the next check adds a page for any remainder. For
        ' example, 2500 records with 1000 per page give 2.5, which rounds to 2; since 2500 > 2000,
        ' the result is 3 pages. For 2600 records, 2.6 rounds to 3 and no page is added.
        TotalPages = Math.Round(TotalRecords / PageSize)
        If TotalRecords > TotalPages * PageSize Then
            TotalPages = TotalPages + 1
        End If
        ' Page 3 of 1000 starts at record 2001. With no records the start drops to 0, so the label
        ' reads "Displaying 0 to 0 of 0".
        Dim firstRecord As Integer = (PageSize * (PageNumber - 1)) + 1
        If firstRecord > TotalRecords Then
            firstRecord = TotalRecords
        End If
        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord, firstRecord - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"

        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True

        ' On page 1 the backward buttons are disabled, and on the last page the forward ones are;
        ' a single page disables all four.
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If
        If PageNumber = TotalPages Then
            btnNext.Enabled = False
            btnlast.Enabled = False
        End If
    End Sub
#End Region

    Private Sub EditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If DataGridView1.SelectedCells.Count > 0 Then
            Dim colName As String = DataGridView1.Columns(DataGridView1.SelectedCells(0).ColumnIndex).Name
            ' Identity columns carry no payslip component, so editing is refused there. Any other
            ' column name is sent as the component name.
            If colName = "Id" Or colName = "EmployeeId" Or colName = "EmployeeName" Then Exit Sub
            Dim rowIndex As Integer = DataGridView1.SelectedCells(0).RowIndex
            Dim objEMployee As New EmployeeManagement
            Dim empmonthlysalaryid As Integer
            Dim campdetailsid As Integer
            Dim rerimbursableid As Integer
            ' Month and year are the ones the grid was last loaded with, not the current combo
            ' values.
            objEMployee.GetEmployeePaySlipComponentDetails(LoadedPayslipDate.Month, LoadedPayslipDate.Year, colName, DataGridView1.Rows(rowIndex).Cells("Id").Value, empmonthlysalaryid, campdetailsid, rerimbursableid)
            ' Zero ids mean no payslip or component exists for this employee and month.
            If empmonthlysalaryid = 0 Or campdetailsid = 0 Then
                MessageBox.Show("Payslip not generated yet", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim frmAddEdit As New frmAddEditPayslipComponent
            frmAddEdit.EmployeePaySlipComponentId = rerimbursableid
            frmAddEdit.SystemUserId = LoggedInUserId
            frmAddEdit.EmployeePaySlipId = empmonthlysalaryid
            frmAddEdit.PayrollComponentId = campdetailsid
            ' Pre-fills the dialog with the cell's amount, using 0 for an empty (DBNull) cell.
            If Not IsDBNull(DataGridView1.SelectedCells(0).Value) Then
                frmAddEdit.txtAmount.Text = DataGridView1.SelectedCells(0).Value
            Else
                frmAddEdit.txtAmount.Text = 0
            End If
            frmAddEdit.StartPosition = FormStartPosition.CenterParent
            If frmAddEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Reloads the current page so the changed amount appears.
                LoadGrid(DataGridView1.Rows(rowIndex).Cells("Id").Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected employee's payslip of the chosen month: approval, remarks and every
    ''' component amount.
    ''' </summary>
    Private Sub EditPayslipToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditPayslipToolStripMenuItem.Click
        If DataGridView1.SelectedCells.Count > 0 Then
            Dim objEMployee As New EmployeeManagement
            Dim ds As New DataSet
            ' Fetches the employee's payslips for the loaded year, then keeps those whose PayMonth
            ' equals the loaded month; the first match is edited.
            objEMployee.GetEmployeePayslipList(ds, LoadedPayslipDate.Year, DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells("Id").Value)
            Dim payslips As DataRow() = ds.Tables(0).Select("PayMonth = " & LoadedPayslipDate.Month)
            If payslips.Length = 0 Then
                MessageBox.Show("Payslip not generated yet", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim frmAddEdit As New frmAddEditPaySlip
            frmAddEdit.EmployeePayslipId = payslips(0)("EmployeePaySlipId")
            frmAddEdit.Status = payslips(0)("ApprovalStatus")
            frmAddEdit.txtApprovedBy.Text = payslips(0)("ApprovedBy")
            ' Shown in invariant culture, for example "05/Mar/2024", so month abbreviations do not
            ' depend on the machine's language.
            frmAddEdit.DTApprovedDate.Text = CDate(payslips(0)("ApprovedDate")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            frmAddEdit.txtremarks.Text = payslips(0)("Remarks")
            frmAddEdit.StartPosition = FormStartPosition.CenterParent
            If frmAddEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadGrid(0)
            End If
        End If
    End Sub

 
End Class
