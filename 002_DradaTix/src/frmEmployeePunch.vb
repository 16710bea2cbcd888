' Shows device punch logs in a paged, read-only grid, filtered by date range, the company and
' department chosen in the tree, log type, employee id and employee name. Users with permission
' can add, edit or delete manual entries from ContextMenuStrip1. Load, filter, page size, tree
' selection and the paging buttons all go through DoPaging. DoPaging clamps PageNumber, calls
' LoadGrid for that page, then rebuilds TotalPages and the status label from TotalRecords. Add,
' edit and delete call LoadGrid directly, so they keep the current page number.
Imports FentaTec

Public Class frmEmployeePunch

    Private objUtilities As New Utilities
    ''' <summary>
    ''' PageNumber is 1-based. TotalPages is derived in DoPaging from TotalRecords and PageSize, and
    ''' it bounds the next page request.
    ''' </summary>
    Private PageNumber As Integer
    Private TotalPages As Integer
    Private TotalRecords As Integer
    Private PageSize As Integer

    Private Sub frmEmployeePunch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Set the Application icon
        Me.Icon = New Icon(Me.Icon, Me.Icon.Size)

        'Set variable in tree controls
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions


        Me.WindowState = FormWindowState.Maximized

        cmbLogType.Text = "All"
        SplitContainer1.SplitterDistance = 200

        CompanyTree1.LoadTreeView("All" & "_" & "0")

        ' These start values make the first DoPaging clamp see one page, so the first query always
        ' loads page 1.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1

        DTPickerFrom_PR.Value = Now.AddDays(-30)

        btnFirst_Click(sender, e)

        ' Runs after the first load because it only gates the menu, not the query.
        CheckPermission()

    End Sub

    Private Sub CheckPermission()
        ' MainAdmin keeps everything. Any other user needs the chkManagePunchRecords text
        ' somewhere in the permission string, since this is a substring match. Without it the
        ' whole ContextMenuStrip1 is disabled.
        If LoggedInUserPermissions = "MainAdmin" Then
            Exit Sub
        End If
        If Not LoggedInUserPermissions.Contains("chkManagePunchRecords") Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new company or department always restarts at page 1, so an old page number is not
        ' reused against a different record count.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Queries one page (PageNumber, PageSize) with the current filters and binds it to the grid. A
    ''' nonzero selectedId reselects that log row after binding.
    ''' </summary>
    Public Sub LoadGrid(ByVal selectedId As Integer)
        Dim i As Integer
        Dim logType As Integer
        Dim objEmployeeManagement As New FentaTec.EmployeeManagement
        Dim ds As New DataSet
        PageSize = 100

        Try
            ' A zero page size becomes 100. Text that is not a number leaves PageSize at the 100
            ' assigned above, and only the box is reset.
            PageSize = CType(txtPageSize.Text, Integer)
            If PageSize = 0 Then
                PageSize = 100
                txtPageSize.Text = 100
            End If
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try

        ' Only "Manual" maps to 1. "All" and any other text send 0, and the combo text is also
        ' passed separately.
        logType = 0
        If cmbLogType.Text = "Manual" Then
            logType = 1
        End If

        ' Both text filters lose apostrophes and have # replaced by a fixed token. DeviceLogId is
        ' aliased to Id, which the hidden column, row reselection, edit and delete all rely on.
        ' DoPaging reads TotalRecords after this call to size the pages.
        objEmployeeManagement.GetEmployeePunchLogs(ds, DTPickerFrom_PR.Value, DTPickerTo_PR.Value, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, logType, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbLogType.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId, " DeviceLogId as Id, LogDate, FunctionCode,EmployeeId, EmployeeName, Devicename, IsManual, DownloadDate,AuthenticationMode")

        DataGridView1.DataSource = ds.Tables(0)

        DataGridView1.RowHeadersVisible = False

        'Display as ReadOnly
        DataGridView1.ReadOnly = True

        'Do not allow users to add Rows or Resize rows
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False

        'Select the entire row when one of the cells is selected
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        For i = 0 To DataGridView1.Columns.Count - 1
            'Automatically resize the columns
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next

        DataGridView1.Columns("Id").Visible = False
        DataGridView1.Columns("LogDate").HeaderText = "Log Date"
        DataGridView1.Columns("FunctionCode").HeaderText = "Function Code"

        ' IsManual stays bound but hidden, because edit, delete and cell formatting read it.
        DataGridView1.Columns("IsManual").Visible = False

        DataGridView1.Columns("DownloadDate").HeaderText = "Download Date"
        DataGridView1.Columns("Devicename").HeaderText = "Device Name"
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"

        DataGridView1.Columns("LogDate").DefaultCellStyle.Format = "dd/MMM/yyyy HH:mm:ss"
        DataGridView1.Columns("DownloadDate").DefaultCellStyle.Format = "dd/MMM/yyyy HH:mm:ss"
        DataGridView1.Columns("AuthenticationMode").HeaderText = "Auth Mode"

        If selectedId <> 0 Then
            i = 0
            ' Rows before the match are deselected and the scan stops at the match. If no row
            ' matches, every row ends up deselected.
            While i < DataGridView1.Rows.Count
                If DataGridView1.Rows(i).Cells("ID").Value = selectedId Then
                    DataGridView1.Rows(i).Selected = True
                    Exit While
                Else
                    DataGridView1.Rows(i).Selected = False
                End If
                i = i + 1
            End While
        End If

    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnPageSize_Click(sender As Object, e As EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        PageNumber -= 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        PageNumber += 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(sender As Object, e As EventArgs) Handles btnlast.Click
        PageNumber = TotalPages
        DoPaging()
    End Sub


    Public Sub DoPaging()
        Dim startRecord As Integer

        ' The clamp uses TotalPages from the previous load. So Next on the last page reloads the
        ' same page, and Prev on page 1 stays on page 1.
        If PageNumber >= TotalPages Then
            PageNumber = TotalPages
        End If

        If PageNumber <= 0 Then
            PageNumber = 1
        End If

        LoadGrid(0)

        ' "/" yields a fraction that is rounded when stored in an Integer, and the check below
        ' adds a page for leftover records. For example, 230 records at size 100 gives 2.3, stored
        ' as 2; 230 is more than 200, so the result is 3 pages.
        TotalPages = TotalRecords / PageSize

        If TotalRecords > TotalPages * PageSize Then
            TotalPages = TotalPages + 1
        End If

        ' Page 3 at size 100 starts at 201. With 30 rows shown the label reads "Displaying 201 to
        ' 230 of 230 records". With no records the start is capped to 0, giving "0 to 0 of 0".
        startRecord = PageSize * (PageNumber - 1) + 1
        If startRecord > TotalRecords Then
            startRecord = TotalRecords
        End If

        lblPage.Text = "Displaying " & startRecord & " to " & Math.Max(startRecord, startRecord - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"

        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If

        ' With a single page, PageNumber is both 1 and TotalPages, so all four buttons end up
        ' disabled.
        If PageNumber = TotalPages Then
            btnNext.Enabled = False
            btnlast.Enabled = False
        End If
    End Sub
    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click

        Dim frmAddEditPunchLog As New frmAddEditPunchLog

        frmAddEditPunchLog.Text = "Edit Punch Log"
        ' With no selected row nothing happens. Rows with IsManual 0 are refused, and only manual
        ' rows open the dialog.
        If DataGridView1.SelectedRows.Count > 0 Then
            If DataGridView1.SelectedRows(0).Cells("Ismanual").Value = 0 Then
                MessageBox.Show("Only Manual Entry editing is allowed.", " Device Log Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                frmAddEditPunchLog.DeviceLogId = DataGridView1.SelectedRows(0).Cells("Id").Value()
                frmAddEditPunchLog.SystemUserId = LoggedInUserId
                frmAddEditPunchLog.StartPosition = FormStartPosition.CenterParent
                If (frmAddEditPunchLog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' Reloading with the edited DeviceLogId reselects that row on the same page.
                    LoadGrid(frmAddEditPunchLog.DeviceLogId)
                End If

            End If

        End If
        ' The dialog is disposed on every path, including when it was never shown.
        frmAddEditPunchLog.Dispose()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim deviceLogID As Integer
        Dim errorCode As Integer
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Device rows (IsManual 0) are refused before the confirmation prompt.
            If DataGridView1.SelectedRows(0).Cells("Ismanual").Value = 0 Then
                MessageBox.Show("Only Manual Entry deleting is allowed.", " Device Log Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If MessageBox.Show("Are you want to delete ?", "Delete Employee Punch record", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                errorCode = 0
                ' The Id is read as a string and converted back to Integer on assignment.
                deviceLogID = DataGridView1.SelectedRows(0).Cells("Id").Value.ToString
                Dim objEmployeeManagement As New FentaTec.EmployeeManagement
                objEmployeeManagement.DeleteEmployeePunchRecord(deviceLogID, errorCode, LoggedInUserId)
                MessageBox.Show("Successfully deleted.", "Delete Employee Punch record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the current page directly, so the label and paging buttons are not
                ' recomputed here.
                LoadGrid(0)
            End If
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' The unbound IsManualEntry1 column is added the first time any cell formats. It then
        ' persists across reloads, since LoadGrid only swaps the DataSource.
        If DataGridView1.Columns("IsManualEntry1") Is Nothing Then
            DataGridView1.Columns.Add("IsManualEntry1", "Is Manual Entry")
            DataGridView1.Columns("IsManualEntry1").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End If
        ' Each formatting pass writes "Yes" when IsManual equals "1", and "No" otherwise.
        If DataGridView1.Rows(e.RowIndex).Cells("IsManual").Value = "1" Then
            DataGridView1.Rows(e.RowIndex).Cells("IsManualEntry1").Value = "Yes"
        Else
            DataGridView1.Rows(e.RowIndex).Cells("IsManualEntry1").Value = "No"
        End If

    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        ' The employee is chosen first; the punch is added for the first selected row, keyed by
        ' its EmployeeId code.
        Dim frmSelect As New frmSelectEmployees
        frmSelect.StartPosition = FormStartPosition.CenterScreen
        ' The method stops if the picker is cancelled or nothing is chosen.
        If frmSelect.ShowDialog() <> DialogResult.OK OrElse frmSelect.SelectedEmployeeList.Count = 0 Then Exit Sub
        Dim frmAddPunchRecord As New frmAddEditPunchLog
        frmAddPunchRecord.Text = "Add Punch Record"
        frmAddPunchRecord.SystemUserId = LoggedInUserId
        Dim dsEmployee As New DataSet
        Dim ErrorCode As Integer
        Dim objEmployeeManagement As New FentaTec.EmployeeManagement
        ' Only the first selected employee is used. The EmployeeId from row 0 of the lookup result
        ' becomes the dialog's UserId.
        objEmployeeManagement.GetEmployee(frmSelect.SelectedEmployeeList(0), dsEmployee, ErrorCode)
        frmAddPunchRecord.UserId = dsEmployee.Tables(0).Rows(0).Item("EmployeeId")

        frmAddPunchRecord.StartPosition = FormStartPosition.CenterScreen
        frmAddPunchRecord.ShowDialog()
        ' The grid reloads whatever the add dialog returns.
        LoadGrid(0)
    End Sub

End Class
