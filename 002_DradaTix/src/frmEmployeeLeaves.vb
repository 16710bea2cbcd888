' Lists employee leave records in a paged grid filtered by the company tree, month, year, status,
' leave type and employee id or name, and lets users add, edit and delete them through dialogs.
' Filter changes, tree selection and the page buttons all end in DoPaging, which clamps
' PageNumber, calls LoadGrid(0), then works out TotalPages and the page label from TotalRecords
' and PageSize. Those four counters are form fields shared by the paging methods and LoadGrid.
' LoadCombobox must fill the filter boxes before the first LoadGrid, because LoadGrid builds its
' query from them.
Imports FentaTec
Public Class frmEmployeeLeaves
    Dim objUtilities As New Utilities
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    Dim TotalRecords As Integer
    Dim PageSize As Integer
    Dim objMasters As New Masters
    Private Sub frmEmployeeLeaves_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = New System.Drawing.Icon(Me.Icon, Me.Icon.Size)
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized

        ' The combo boxes and the tree are filled before the first page loads, because LoadGrid
        ' reads the month, year, status and leave type boxes and the tree's company and
        ' department.
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' With PageNumber and TotalPages both 1, the clamping in DoPaging settles on page 1 for
        ' the first load.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        btnFirst_Click(sender, e)
        CheckPermission()
    End Sub

    Private Sub CheckPermission()
        ' Apart from MainAdmin, the permissions string must contain chkManageLeaveRecords, or the
        ' context menu is disabled.
        If LoggedInUserPermissions = "MainAdmin" Then Exit Sub
        If LoggedInUserPermissions.Contains("chkManageLeaveRecords") = False Then
            ContextMenuStrip1.Enabled = False
        End If

    End Sub
    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new tree selection always restarts at page 1.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()
        Dim ds1 As DataSet
        Dim ds As DataSet
        Dim emptyrow As DataRow
        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("Applied")
        cmbStatus.Items.Add("Approved")
        cmbStatus.Items.Add("Rejected")
        cmbStatus.Items.Add("All")
        cmbStatus.Text = "All"
        ds1 = New DataSet
        objMasters.GetLeaveTypes(ds1)
        ' A blank row with id 0 goes first, so the leave type filter can be left empty and then
        ' passes 0 as SelectedValue.
        emptyrow = ds1.Tables(0).NewRow
        emptyrow("LeaveTypeCode") = ""
        emptyrow("LeaveTypeId") = 0
        ds1.Tables(0).Rows.InsertAt(emptyrow, 0)
        cmbLeaveType.DataSource = ds1.Tables(0)
        cmbLeaveType.DisplayMember = "LeaveTypeCode"
        cmbLeaveType.ValueMember = "LeaveTypeId"

        Dim i As Integer

        cmbMonth.Items.Clear()

        i = 0
        ' Months are added as two-digit text, "01" to "12", followed by "All". The default month
        ' below is padded the same way so that its text matches an item.
        While i < 12
            If i < 9 Then
                cmbMonth.Items.Add("0" & i + 1)

            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If
            i = i + 1
        End While
        cmbMonth.Items.Add("All")
        If Now.Month < 10 Then

            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month

        End If


        ' Years run from 20 before the current year to 19 after it, which makes 40 items.
        i = -20
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i = i + 1
        End While

        cmbYear.Text = Now.Year
        ds = New DataSet
        objMasters.GetDesignations(ds)
        emptyrow = ds.Tables(0).NewRow


    End Sub
    Public Sub LoadGrid(ByVal selectedId As Integer)
        Dim objEmp As New EmployeeManagement

        Dim ds As New DataSet
        Dim FromDate As DateTime
        Dim ToDate As DateTime
        PageSize = 100
        Try
            ' Text that is not a number throws on conversion. The handler then resets the box, and
            ' PageSize keeps the 100 set above. A zero size also falls back to 100. In this
            ' one-line If, both statements after Then run only when the size is zero.
            PageSize = txtPageSize.Text
            If PageSize = 0 Then PageSize = 100 : txtPageSize.Text = 100
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try

        If cmbMonth.Text = "All" Then
            ' "All" covers the whole selected year, from Jan 1 00:00:00 to Dec 31 23:59:59.
            FromDate = cmbYear.SelectedItem & "-01-01 00:00:00"

            ToDate = cmbYear.SelectedItem & "-12-31 23:59:59"

        Else
            FromDate = cmbYear.SelectedItem & "-" & cmbMonth.Text & "-01 00:00:00"

            ' For a single month, ss is the first of that month, and ToDate is the day before the
            ' first of the next month. For example, 2024 and "03" give 2024-03-01 00:00:00 to
            ' 2024-03-31 00:00:00.
            Dim ss As Date = FromDate.ToString("yyyy-MM-01")

            ToDate = ss.AddMonths(1).AddDays(-1)
        End If
        ' Apostrophes are removed from the id and name filters and "#" is swapped for a token
        ' before they are passed on. The last argument is the column list, and its Id and EmpID
        ' aliases are the hidden columns that Edit and Delete read.
        objEmp.GetEmployeeLeaves(ds, FromDate, ToDate, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, cmbLeaveType.SelectedValue, PageSize, PageNumber, TotalRecords, LoggedInUserId, " EmployeeLeaveId as Id, FromDate, ToDate, EmployeeId, EmployeeName, LeaveType, LeaveValue as Duration, Status, ApprovedBy, ApprovedDate,ID as EmpID")

        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer = 0
        While i < DataGridView1.Columns.Count
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            i = i + 1
        End While
        DataGridView1.Columns("Id").Visible = False
        DataGridView1.Columns("EmpID").Visible = False
        DataGridView1.Columns("FromDate").HeaderText = "From Date"
        DataGridView1.Columns("ToDate").HeaderText = "To Date"
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"
        DataGridView1.Columns("LeaveType").HeaderText = "Leave Type"
        DataGridView1.Columns("ApprovedBy").HeaderText = "Approved By"
        DataGridView1.Columns("ApprovedDate").HeaderText = "Approved Date"
        DataGridView1.Columns("FromDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("ToDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("ApprovedDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("ApprovedDate").DefaultCellStyle.NullValue = ""

        ' A nonzero selectedId counts as True. The loop deselects rows until it finds the one
        ' whose ID matches, selects it and stops. Rows after the match are left as they are.
        If selectedId Then
            i = 0
            While i < DataGridView1.Rows.Count
                If DataGridView1.Rows(i).Cells("ID").Value = selectedId Then
                    DataGridView1.Rows(i).Selected = True

                    Exit Sub
                Else
                    DataGridView1.Rows(i).Selected = False
                End If
                i = i + 1
            End While
        End If
    End Sub


    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilter.Click

        btnFirst_Click(sender, e)
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditToolStripMenuItem.Click
        Dim frm As New frmAddEditLeave
        frm.Text = "Edit leave"
        If DataGridView1.SelectedRows.Count > 0 Then
            ' LoadGrid is called directly after the edit, so the grid stays on the current page
            ' and the edited record is selected again.
            frm.EmployeeLeaveId = DataGridView1.SelectedRows(0).Cells("Id").Value
            frm.EmployeeId = DataGridView1.SelectedRows(0).Cells("EmpId").Value
            frm.SystemUserId = LoggedInUserId
            frm.StartPosition = FormStartPosition.CenterParent
            If frm.ShowDialog = DialogResult.OK Then
                LoadGrid(frm.EmployeeLeaveId)
            End If
        End If
    End Sub

    Private Sub btnPageSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnlast.Click
        PageNumber = TotalPages
        DoPaging()
    End Sub

    Public Sub DoPaging()
        ' This clamp uses TotalPages from the previous load. The new value is only computed after
        ' LoadGrid has run.
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid(0)
        ' The Integer conversion rounds the quotient, and the next line adds a page when that
        ' rounding went down. For example, 230 records at 100 per page gives 2.3, which rounds to
        ' 2, and since 230 > 200 the result is 3 pages.
        TotalPages = TotalRecords / PageSize
        If TotalRecords > (TotalPages) * PageSize Then TotalPages = TotalPages + 1
        Dim firstRecord As Integer
        ' Page 3 at 100 per page starts at record 201. With 30 rows shown, the label reads 201 to
        ' 230. With no records, firstRecord is clamped to 0 and Max keeps the upper bound from
        ' falling below it.
        firstRecord = ((PageSize) * (PageNumber - 1)) + 1
        If firstRecord > TotalRecords Then
            firstRecord = TotalRecords
        End If

        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord - 1 + DataGridView1.RowCount, firstRecord) & " of " & TotalRecords & " records"
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        ' When there is only one page, both lines run, so all four buttons end up disabled.
        If PageNumber = 1 Then btnFirst.Enabled = False : btnPrev.Enabled = False
        If PageNumber = TotalPages Then btnNext.Enabled = False : btnlast.Enabled = False
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete Employee Leave", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim Status As Integer = 0
            Dim objEmp As New EmployeeManagement
            Dim LeaveId As Integer
            ' The id is read as text and converted to Integer on assignment.
            LeaveId = DataGridView1.SelectedRows(0).Cells("Id").Value.ToString
            objEmp.DeleteEmployeeLeaveRecord(LeaveId, Status, LoggedInUserId)
            ' Status starts at 0. Any nonzero value left by the delete call is reported as a
            ' failure.
            If Status <> 0 Then
                MessageBox.Show("Record could not be deleted.", "Delete Employee Leave", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Employee Leave", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The grid is reloaded on the current page whether or not the delete succeeded.
            LoadGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' A stored approval date of 1900-01-01 is treated as no approval and replaced with DBNull,
        ' which shows as the empty NullValue set in LoadGrid.
        If Not IsDBNull(DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value) Then
            If DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = "1900-01-01" Then
                DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = DBNull.Value
            End If
        End If
    End Sub



    Private Sub AddToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddToolStripMenuItem.Click
        ' The employee is chosen first; the record is added for the first selected row.
        Dim frmSelect As New frmSelectEmployees
        frmSelect.StartPosition = FormStartPosition.CenterScreen
        If frmSelect.ShowDialog() <> DialogResult.OK OrElse frmSelect.SelectedEmployeeList.Count = 0 Then Exit Sub
        Dim frm As New frmAddEditLeave
        frm.Text = "Add Leave Record"
        frm.SystemUserId = LoggedInUserId
        frm.EmployeeId = frmSelect.SelectedEmployeeList(0)
        frm.StartPosition = FormStartPosition.CenterScreen

        ' The grid is reloaded however the dialog was closed.
        frm.ShowDialog()
        LoadGrid(0)
    End Sub


End Class
