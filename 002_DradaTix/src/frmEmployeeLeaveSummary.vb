Imports FentaTec
Public Class frmEmployeeLeaveSummary
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    ''' <summary>
    ''' TotalRecords is handed to GetEmployeesListForLeaveSummary on each load, and DoPaging derives
    ''' TotalPages from it and PageSize once LoadGrid returns.
    ''' </summary>
    Dim TotalRecords As Integer
    Dim PageSize As Integer
    ' Employees on the page; the grid has one row per employee and leave type.
    Dim EmployeeCount As Integer

    Private Sub frmEmployeeLeaveSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized

        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' TotalPages starts at 1 so the clamp in DoPaging holds the first request at page 1 before
        ' any real count is known.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        btnFirst_Click(sender, e)
        ' The permission check runs after the first load, so the grid fills even when the context
        ' menu ends up disabled.
        CheckPermission()
    End Sub

    Private Sub CheckPermission()
        ' MainAdmin skips the check. Any other user needs chkManageLeaveRecords, or the whole menu
        ' is disabled.
        If LoggedInUserPermissions = "MainAdmin" Then Exit Sub
        If LoggedInUserPermissions.Contains("chkManageLeaveRecords") = False Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' Any new company or department selection starts again from page 1 of the new filter.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()
        ' This fills 40 years, from the current year minus 20 through the current year plus 19;
        ' another call would add them all again.
        Dim i As Integer = -20
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i = i + 1
        End While
        cmbYear.Text = Now.Year
    End Sub

    Public Sub LoadGrid()
        Dim objEmp As New EmployeeManagement
        Dim dsEmployees As New DataSet
        PageSize = 100
        Try
            ' The textbox text is converted to Integer here; text that cannot convert throws, so
            ' PageSize stays 100 and the box is reset, and zero falls back the same way.
            PageSize = txtPageSize.Text
            If PageSize = 0 Then PageSize = 100 : txtPageSize.Text = 100
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try

        ' Single quotes are stripped and '#' is replaced by the marker in both filter texts before
        ' they reach the query.
        objEmp.GetEmployeesListForLeaveSummary(dsEmployees, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, 0, 0, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), "All", PageSize, PageNumber, TotalRecords, LoggedInUserId)
        ' DoPaging reads this count to show where the page ends.
        EmployeeCount = dsEmployees.Tables(0).Rows.Count

        Dim dt As New DataTable
        dt.Columns.Add("Id", GetType(Integer))
        dt.Columns.Add("LeaveTypeId", GetType(Integer))
        dt.Columns.Add("EmployeeId")
        dt.Columns.Add("EmployeeName")
        dt.Columns.Add("DepartmentName")
        dt.Columns.Add("LeaveType")
        dt.Columns.Add("LeavesAllocated", GetType(Double))
        dt.Columns.Add("LeavesTaken", GetType(Double))
        dt.Columns.Add("Balance", GetType(Double))
        ' Each employee costs one more query, so a page of 100 employees means 100 leave lookups.
        For Each emp As DataRow In dsEmployees.Tables(0).Rows
            Dim dsLeaves As New DataSet
            ' Creates the year's rows from the leave types when the employee has none yet.
            objEmp.LoadEmployeeLeaveSummaryByFilter(dsLeaves, CInt(cmbYear.Text), CStr(emp("Id")))
            For Each lv As DataRow In dsLeaves.Tables(0).Rows
                ' Balance is worked out here, not fetched: 12 allocated and 4.5 taken give 7.5.
                dt.Rows.Add(emp("Id"), lv("LeaveTypeId"), emp("EmployeeId"), emp("EmployeeName"), emp("DepartmentName"), lv("LeaveTypeCode"), _
                            lv("LeavesAllocated"), lv("LeavesTaken"), CDbl(lv("LeavesAllocated")) - CDbl(lv("LeavesTaken")))
            Next
        Next

        ' Setting a new DataSource rebuilds the columns, which is why the widths, headers and
        ' hidden columns are set again on every load.
        DataGridView1.DataSource = dt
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
        ' Id and LeaveTypeId stay in the table though hidden, because the context-menu handlers
        ' read them from the selected rows.
        DataGridView1.Columns("Id").Visible = False
        DataGridView1.Columns("LeaveTypeId").Visible = False
        DataGridView1.Columns("EmployeeId").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"
        DataGridView1.Columns("DepartmentName").HeaderText = "Department"
        DataGridView1.Columns("LeaveType").HeaderText = "Leave Type"
        DataGridView1.Columns("LeavesAllocated").HeaderText = "Leaves Allocated"
        DataGridView1.Columns("LeavesTaken").HeaderText = "Leaves Taken"
    End Sub

    Private Sub UpdateLeaveAllocatedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateLeaveAllocatedToolStripMenuItem.Click
        If DataGridView1.SelectedRows.Count = 0 Then
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim frm As New frmEditLeaveBeginYearBalance
        ' The two lists run in parallel: entry i is one employee and one of their leave types.
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            frm.arrEmployeeId.Add(row.Cells("Id").Value)
            frm.arrLeaveTypeId.Add(row.Cells("LeaveTypeId").Value)
        Next
        ' The dialog gets the year as shown in the combo, so edits apply to the year being viewed.
        frm.Year = cmbYear.Text
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
        ' The grid reloads whether the dialog was saved or cancelled.
        LoadGrid()
    End Sub

    Private Sub RecalculateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecalculateToolStripMenuItem.Click
        Dim objEmp As New EmployeeManagement
        Dim done As New ArrayList
        ' Every employee on the page gets the approved leaves of the year counted again.
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' An employee shows up once per leave type, so this list makes sure each Id is
            ' recalculated once: three leave-type rows for one employee trigger one call.
            If Not done.Contains(row.Cells("Id").Value) Then
                objEmp.RecalculateEmployeeLeaves(CInt(cmbYear.Text), row.Cells("Id").Value)
                done.Add(row.Cells("Id").Value)
            End If
        Next
        LoadGrid()
    End Sub

    Private Sub ImportLeaveBalanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportLeaveBalanceToolStripMenuItem.Click
        Dim frm As New frmImportLeaveBalance
        ' The import is tied to the year selected in the combo.
        frm.ImportLeaveYear = CInt(cmbYear.Text)
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnPageSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        ' The page may drop to 0 or pass the last page here; DoPaging pulls it back into range.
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
        ' Pages count employees, not grid rows.
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid()
        ' The "/" gives a Double that rounds on assignment, so the next line adds the page it may
        ' have lost: 230 records at 100 give 2, then 230 > 200 makes 3; 270 gives 3 and stays 3.
        TotalPages = TotalRecords / PageSize
        If TotalRecords > (TotalPages) * PageSize Then TotalPages = TotalPages + 1
        Dim firstRecord As Integer
        ' Page 3 at size 100 starts at 201; with 30 employees there the label reads 201 to 230.
        firstRecord = ((PageSize) * (PageNumber - 1)) + 1
        If firstRecord > TotalRecords Then
            firstRecord = TotalRecords
        End If

        ' Math.Max keeps the end from falling below the start when the page returns no employees.
        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord, firstRecord - 1 + EmployeeCount) & " of " & TotalRecords & " employees"
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        ' With a single page both checks hold and all four buttons end up disabled.
        If PageNumber = 1 Then btnFirst.Enabled = False : btnPrev.Enabled = False
        If PageNumber = TotalPages Then btnNext.Enabled = False : btnlast.Enabled = False
    End Sub

End Class
