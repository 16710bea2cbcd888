' Shows on-duty records in a paged, filtered grid and lets the user add, edit or delete them
' through a context menu. Loading fills the filter lists and the company tree, then goes through
' btnFirst_Click into DoPaging. DoPaging keeps PageNumber in range, calls LoadGrid, and then works
' out TotalPages from the TotalRecords value that LoadGrid's data call was given. The filter
' button, the page-size button and any tree selection all restart at page 1 the same way. Edit and
' delete call LoadGrid directly, so the paging label and buttons keep their earlier state.
Imports FentaTec

Public Class frmEmployeeOnDuty
    Dim objUtilities As New Utilities
    ''' <summary>
    ''' The page is counted from 1. DoPaging forces it into the range 1 to TotalPages before each
    ''' load.
    ''' </summary>
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    ''' <summary>
    ''' Handed to GetEmployeeOnDuty by LoadGrid. DoPaging reads it after that call to size the pages
    ''' and build the label.
    ''' </summary>
    Dim TotalRecords As Integer
    Dim PageSize As Integer
    Dim objMasters As New Masters


    ''' <summary>
    ''' Order matters here. LoadGrid reads cmbYear, cmbMonth, the status lists and CompanyTree1's
    ''' ids, so the lists and the tree must be filled before the first page is loaded.
    ''' </summary>
    Private Sub frmEmployeeOnDuty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = New Icon(Me.Icon, Me.Icon.Size)
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' With TotalPages at 1, the first clamp in DoPaging leaves PageNumber at 1.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        btnFirst_Click(sender, e)

        CheckPermission()
    End Sub

    ''' <summary>
    ''' MainAdmin skips the test. Any other user needs chkManageOnDutyRecords somewhere in the
    ''' permission string, which is a substring test. Without it the whole context menu is disabled,
    ''' which blocks add, edit and delete together.
    ''' </summary>
    Private Sub CheckPermission()
        If LoggedInUserPermissions = "MainAdmin" Then Exit Sub
        If Not LoggedInUserPermissions.Contains("chkManageOnDutyRecords") Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The tree's selected value is not passed on. LoadGrid reads CompanyTree1.CompanyId and
    ''' DepartmentId itself, so reloading from page 1 is enough.
    ''' </summary>
    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Sub LoadCombobox()
        Dim objDR As DataRow
        Dim count As Integer
        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("Applied")
        cmbStatus.Items.Add("Approved")
        cmbStatus.Items.Add("Rejected")
        cmbStatus.Items.Add("All")
        cmbStatus.Text = "All"

        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Items.Add("All")
        cmbEmployeeStatus.Text = "Active"

        cmbMonth.Items.Clear()
        ' Months are added as two-digit text, followed by All. For example, count 8 gives "09" and
        ' count 9 gives "10". LoadGrid joins this text straight into a date string.
        For count = 0 To 11
            If count < 9 Then
                cmbMonth.Items.Add("0" & count + 1)
            Else
                cmbMonth.Items.Add(CStr(count + 1))
            End If
        Next
        cmbMonth.Items.Add("All")
        ' The current month is padded the same way, so the text matches one of the list items.
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
        End If

        ' Adds 40 years, running from 20 before the current year to 19 after it.
        For count = -20 To 19
            cmbYear.Items.Add(CStr(Now.Year + count))
        Next
        cmbYear.Text = Now.Year
        Dim objDS As New DataSet()
        objMasters.GetDesignations(objDS)
        objDR = objDS.Tables(0).NewRow()
    End Sub

    Sub LoadGrid(ByVal selectedId As Integer)
        Dim objEmployeeManagement As New EmployeeManagement
        Dim objDS As New DataSet
        Dim StartDateTime As DateTime
        Dim EndDateTime As DateTime
        Dim count As Integer

        ' The page size comes from the text box by implicit conversion. Text that is not a number
        ' throws, so the size stays 100 and the box is reset. Zero is also replaced by 100,
        ' because DoPaging divides by PageSize.
        PageSize = 100
        Try
            PageSize = txtPageSize.Text
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try
        If PageSize = 0 Then
            PageSize = 100
            txtPageSize.Text = 100
        End If
        ' All months covers the whole year up to 23:59:59 on the last day. A single month runs
        ' from the 1st to the last day of that month, found by adding one month and subtracting
        ' one day. For example, month 02 in a leap year ends on the 29th at 00:00, not at
        ' 23:59:59.
        If cmbMonth.Text = "All" Then
            StartDateTime = cmbYear.SelectedItem & "-01-01 00:00:00"
            EndDateTime = cmbYear.SelectedItem & "-12-31 23:59:59"
        Else
            StartDateTime = cmbYear.SelectedItem & "-" & cmbMonth.Text & "-01 00:00:00"
            EndDateTime = CDate(StartDateTime.ToString("yyyy-MM-01")).AddMonths(1).AddDays(-1)
        End If
        ' Apostrophes are removed from the id and name filters, and # is replaced with "@123456".
        ' The last argument is the column list. It aliases the record id as Id and ID as EmpID,
        ' and the grid setup below and the edit and delete handlers look those names up.
        objEmployeeManagement.GetEmployeeOnDuty(objDS, StartDateTime, EndDateTime, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, cmbEmployeeStatus.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId, " EmployeeOnDutyRecordId as Id, FromDate, ToDate, EmployeeId, EmployeeName,  InTime, OutTime, Duration, Status, ApprovedBy, ApprovedDate, ID as EmpID")
        DataGridView1.DataSource = objDS.Tables(0)

        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Every returned column is set to share the grid width.
        For count = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(count).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        ' Id, EmpID and Duration stay in the data but are hidden. Edit and delete read Id and
        ' EmpID from the selected row.
        DataGridView1.Columns("Id").Visible = False
        DataGridView1.Columns("EmpID").Visible = False
        DataGridView1.Columns("Duration").Visible = False
        DataGridView1.Columns("FromDate").HeaderText = "From Date"
        DataGridView1.Columns("ToDate").HeaderText = "To Date"
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"
        DataGridView1.Columns("InTime").HeaderText = "In Time"
        DataGridView1.Columns("OutTime").HeaderText = "Out Time"
        DataGridView1.Columns("ApprovedBy").HeaderText = "Approved By"
        DataGridView1.Columns("ApprovedDate").HeaderText = "Approved Date"
        DataGridView1.Columns("FromDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("ToDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("InTime").DefaultCellStyle.Format = "HH:mm"
        DataGridView1.Columns("OutTime").DefaultCellStyle.Format = "HH:mm"
        DataGridView1.Columns("ApprovedDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("ApprovedDate").DefaultCellStyle.NullValue = ""

        ' Used after an edit to highlight the changed record. Rows before the match are
        ' deselected, and the loop stops at the first match. If nothing matches, every row it
        ' visited ends up deselected.
        If selectedId <> 0 Then
            For count = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(count).Cells("ID").Value = selectedId Then
                    DataGridView1.Rows(count).Selected = True
                    Exit For
                Else
                    DataGridView1.Rows(count).Selected = False
                End If
            Next
        End If
    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only the first selected row is used. The grid reloads only when the dialog returns OK, and
    ''' it passes back the record id so the edited row is selected again.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Dim frmEditOnDuty As New frmAddEditOnDuty
        frmEditOnDuty.Text = "Edit OnDuty Record"
        If DataGridView1.SelectedRows.Count > 0 Then
            frmEditOnDuty.EmployeeOnDutyRecordId = DataGridView1.SelectedRows(0).Cells("Id").Value
            frmEditOnDuty.EmployeeId = DataGridView1.SelectedRows(0).Cells("EmpId").Value
            frmEditOnDuty.SystemUserId = LoggedInUserId
            frmEditOnDuty.StartPosition = FormStartPosition.CenterParent
            If frmEditOnDuty.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadGrid(frmEditOnDuty.EmployeeOnDutyRecordId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restarting at page 1 matters because the old page number may not exist at the new size.
    ''' </summary>
    Private Sub btnPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    ''' <summary>
    ''' Moving past either end is safe here, because DoPaging clamps PageNumber back into range.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        PageNumber -= 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        PageNumber += 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlast.Click
        PageNumber = TotalPages
        DoPaging()
    End Sub

    ''' <summary>
    ''' The clamp uses TotalPages from the previous load, because the new total is known only after
    ''' LoadGrid. With zero records TotalPages becomes 0. The first check then sets PageNumber to 0,
    ''' and the second check raises it back to 1.
    ''' </summary>
    Sub DoPaging()
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid(0)
        ' "/" divides as floating point and the result is rounded into an Integer. The next line
        ' then adds a page for any remainder. For example, 250 records at 100 gives 2.5, which
        ' rounds to 2, and then rises to 3. 260 records gives 2.6, which rounds to 3 and stays 3.
        TotalPages = TotalRecords / PageSize
        If TotalRecords > (TotalPages * PageSize) Then TotalPages += 1
        Dim StartIndex As Integer
        ' The first record number on the page. For example, page 3 at size 100 gives 201, and 50
        ' rows then reads "Displaying 201 to 250 of 250 records". An empty result gives "0 to 0".
        StartIndex = ((PageSize * (PageNumber - 1)) + 1)
        If StartIndex > TotalRecords Then
            StartIndex = 0
        End If

        lblPage.Text = "Displaying " & StartIndex & " to " & If(DataGridView1.RowCount = 0, 0, (StartIndex - 1) + DataGridView1.RowCount) & " of " & TotalRecords & " records"

        ' All four buttons are enabled first and then the ends are switched off. A single page of
        ' one disables all four.
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If
        If PageNumber = TotalPages Then
            btnNext.Enabled = False
            btnlast.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ErrorCode starts at 0, and any other value after the call is reported as a failure. The grid
    ''' reloads either way, passing no id to reselect.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim result As Integer
        If DataGridView1.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete Employee OD record", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim EmployeeOnDutyRecordId As Integer
            Dim ErrorCode As Integer = 0
            Dim objEmployeeManagement As New EmployeeManagement
            ' The cell value is turned into text and then implicitly converted back to an Integer.
            EmployeeOnDutyRecordId = DataGridView1.SelectedRows(0).Cells("Id").Value.ToString
            objEmployeeManagement.DeleteEmployeeOnDutyRecord(EmployeeOnDutyRecordId, ErrorCode, LoggedInUserId)
            If ErrorCode <> 0 Then
                MessageBox.Show("Record could not be deleted.", "Delete Employee OD record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Employee OD record", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' An ApprovedDate equal to "1900-01-01" is replaced with DBNull. The column's NullValue of ""
    ''' then shows it as blank, the same as a real null.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If IsDBNull(DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value) Then
        ElseIf DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = "1900-01-01" Then
            DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = DBNull.Value
        End If
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' The employee is chosen first; the record is added for the first selected row.
        Dim frmSelect As New frmSelectEmployees
        frmSelect.StartPosition = FormStartPosition.CenterScreen
        ' Cancelling, or picking no employees, stops here. If several employees are picked, only
        ' the first one gets a record.
        If frmSelect.ShowDialog() <> DialogResult.OK OrElse frmSelect.SelectedEmployeeList.Count = 0 Then Exit Sub
        Dim frmOutDuty As New frmAddEditOnDuty
        frmOutDuty.Text = "Add OnDuty Record"
        frmOutDuty.SystemUserId = LoggedInUserId
        frmOutDuty.EmployeeId = frmSelect.SelectedEmployeeList(0)
        ' As the Edit Employee tab's Add does: the pickers are built To first, so From would
        ' otherwise start a moment after To and be refused.
        frmOutDuty.DTPickerFromDate.Value = Date.Now
        frmOutDuty.DTToDate.Value = Date.Now
        frmOutDuty.StartPosition = FormStartPosition.CenterScreen
        ' The dialog's result is not checked, so the grid reloads whether the record was saved or
        ' not.
        frmOutDuty.ShowDialog()
        LoadGrid(0)
    End Sub

End Class
