' Shows employee attendance one page at a time in a grid, filtered by the company and department
' picked in the tree, a date range, employee ID and name text, and employee status. Loading the
' form, picking in the tree, filtering, changing the page size and all four navigation buttons set
' PageNumber and call DoPaging. DoPaging clamps the page, calls LoadGrid to fetch it, and then
' derives TotalPages from TotalRecords and PageSize. The paging fields are shared form state, so
' LoadGrid must run before the page count is worked out. Editing a selected row opens a dialog and
' then reloads the current page so the edited row can be reselected.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports FentaTec

Imports DradaTix.Utilities

Public Class frmEmployeeDailyAttendance
    Private objUtilities As New Utilities
    ''' <summary>
    ''' One-based page being shown. DoPaging clamps it into 1..TotalPages before every fetch.
    ''' </summary>
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    ''' <summary>
    ''' Handed to GetEmployeeAttendance on every load, then used for the page count and the
    ''' "Displaying" label.
    ''' </summary>
    Dim TotalRecords As Integer
    ''' <summary>
    ''' Set by LoadGrid from txtPageSize, falling back to 10000.
    ''' </summary>
    Dim PageSize As Integer
    Private Sub frmEmployeeDailyAttendance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = New Icon(Me.Icon, Me.Icon.Size)

        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions

        Me.WindowState = FormWindowState.Maximized
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' Seeding TotalPages with 1 makes the first clamp in DoPaging settle on page 1 before any
        ' count is known.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        ' Performs the first data load. The permission check follows it, so the edit menu item
        ' keeps its designer state unless the user is "MainAdmin".
        btnFirst_Click(sender, e)
        CheckPermission()
    End Sub
    Private Sub CheckPermission()
        ' Only the exact string "MainAdmin" enables editing, and nothing here disables it again.
        If LoggedInUserPermissions = "MainAdmin" Then
            EditEmployeeToolStripMenuItem.Enabled = True
        End If
    End Sub
    Private Sub CompanyTree1_TreeSelected(selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new tree selection changes the result set, so paging restarts at page 1. The handler
        ' ignores its arguments, so Nothing is passed.
        btnFirst_Click(Nothing, Nothing)
    End Sub
    Sub LoadCombobox()

        ' The chosen text from this list is passed as-is to the attendance query, and it starts on
        ' "Active".
        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Items.Add("All")
        cmbEmployeeStatus.Text = "Active"

        Dim objMaster As New Masters
        Dim ds1 As DataSet
        ds1 = New DataSet
        Dim row1 As DataRow
        objMaster.GetDesignations(ds1)
        row1 = ds1.Tables(0).NewRow()
        ' The placeholder row is added after the table is bound, and it still appears in the list.
        ' Setting SelectedValue to "0" makes it the starting choice.
        cmbLogType.DataSource = ds1.Tables(0)
        row1("DesignationId") = "0"
        row1("Designation") = "- Select -"
        ds1.Tables(0).Rows.Add(row1)
        cmbLogType.DisplayMember = "Designation"
        cmbLogType.ValueMember = "DesignationId"
        cmbLogType.SelectedValue = "0"

        Dim ds17 As DataSet
        ds17 = New DataSet
        Dim drowEmploymentType As DataRow
        objMaster.GetEmploymentTypes(ds17)
        drowEmploymentType = ds17.Tables(0).NewRow()

        drowEmploymentType("EmploymentTypeId") = "0"
        drowEmploymentType("EmploymentType") = "- Select -"
        ds17.Tables(0).Rows.Add(drowEmploymentType)
    End Sub


    ''' <summary>
    ''' selectedId 0 means nothing is reselected. Otherwise the row matching selectedId and
    ''' selectedDate is selected after binding.
    ''' </summary>
    Sub LoadGrid(selectedId As Int32, Optional selectedDate As String = "1900-01-01")
        Dim objAttendance As New EmployeeManagement
        Dim ds As DataSet
        PageSize = 10000
        Try
            ' Non-numeric text makes CInt throw. The catch then resets the box, and PageSize keeps
            ' the 10000 set above. A zero is replaced the same way, so the division in DoPaging
            ' always has a nonzero divisor.
            PageSize = CInt(txtPageSize.Text)
            If PageSize = 0 Then
                PageSize = 10000
                txtPageSize.Text = 10000
            End If

        Catch ex As Exception
            txtPageSize.Text = 10000
        End Try

        Dim intI As Integer = 0
        ds = New DataSet()
        ' Apostrophes are removed from the ID and name text, and "#" is replaced with a fixed
        ' string before the values reach the query.
        objAttendance.GetEmployeeAttendance(ds, DTPickerFrom_PR.Value, DTPickerTo_PR.Value, CompanyTree1.CompanyId, CompanyTree1.DepartmentId,
                                       txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"),
                                       cmbEmployeeStatus.Text, PageSize, PageNumber, TotalRecords, LoggedInUserId, " * ")


        ' Rebinding can regenerate the columns, so the fill mode and the hidden columns below are
        ' applied again on every load.
        DataGridView1.DataSource = ds.Tables(0)

        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        intI = 0
        While intI < DataGridView1.Columns.Count
            DataGridView1.Columns(intI).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            intI = intI + 1
        End While
        ' DoPaging always passes 0, so only the post-edit reload tries to reselect a row. It
        ' stops at the first row matching both the ID and the date.
        If selectedId <> 0 Then
            intI = 0
            While intI < DataGridView1.Rows.Count
                If DataGridView1.Rows(intI).Cells("ID").Value = selectedId And DataGridView1.Rows(intI).Cells("AttendanceDate").Value = selectedDate Then
                    DataGridView1.Rows(intI).Selected = True
                    Exit While
                End If
                intI = intI + 1
            End While
        End If

        ' Each hide is guarded because the result set may lack the column, and indexing a missing
        ' name returns Nothing.
        If DataGridView1.Columns("EmployeeStatus") IsNot Nothing Then
            DataGridView1.Columns("EmployeeStatus").Visible = False
        End If
        If DataGridView1.Columns("DOJ") IsNot Nothing Then
            DataGridView1.Columns("DOJ").Visible = False
        End If
        If DataGridView1.Columns("DOR") IsNot Nothing Then
            DataGridView1.Columns("DOR").Visible = False
        End If
        If DataGridView1.Columns("ShiftId") IsNot Nothing Then
            DataGridView1.Columns("ShiftId").Visible = False
        End If
        If DataGridView1.Columns("RecordStatus") IsNot Nothing Then
            DataGridView1.Columns("RecordStatus").Visible = False
        End If
        If DataGridView1.Columns("DepartmentName") IsNot Nothing Then
            DataGridView1.Columns("DepartmentName").Visible = False
        End If
        If DataGridView1.Columns("CompanyId") IsNot Nothing Then
            DataGridView1.Columns("CompanyId").Visible = False
        End If
        If DataGridView1.Columns("EmployeeIdstr") IsNot Nothing Then
            DataGridView1.Columns("EmployeeIdstr").Visible = False
        End If

        If DataGridView1.Columns("EmployeeIdint") IsNot Nothing Then
            DataGridView1.Columns("EmployeeIdint").Visible = False
        End If

        If DataGridView1.Columns("PunchRecords") IsNot Nothing Then
            DataGridView1.Columns("PunchRecords").Visible = False
        End If

        If DataGridView1.Columns("ShiftId") IsNot Nothing Then
            DataGridView1.Columns("ShiftId").Visible = False
        End If

        If DataGridView1.Columns("ApprovedStatus") IsNot Nothing Then
            DataGridView1.Columns("ApprovedStatus").Visible = False
        End If
        If DataGridView1.Columns("ApprovedBy") IsNot Nothing Then
            DataGridView1.Columns("ApprovedBy").Visible = False
        End If
        If DataGridView1.Columns("ApprovedDate") IsNot Nothing Then
            DataGridView1.Columns("ApprovedDate").Visible = False
        End If
        If DataGridView1.Columns("Id") IsNot Nothing Then
            DataGridView1.Columns("Id").Visible = False
        End If

    End Sub
    ''' <summary>
    ''' A new filter changes the total, so paging restarts at page 1.
    ''' </summary>
    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The new size is read inside LoadGrid, and the page count then changes, so paging restarts at
    ''' page 1.
    ''' </summary>
    Private Sub btnPageSize_Click(sender As System.Object, e As System.EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub
    Private Sub btnFirst_Click(sender As System.Object, e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub
    Private Sub btnPrev_Click(sender As System.Object, e As System.EventArgs) Handles btnPrev.Click
        ' This can reach 0 on page 1. DoPaging brings it back to 1.
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub
    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        ' This can pass TotalPages. DoPaging caps it.
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub
    Private Sub btnlast_Click(sender As System.Object, e As System.EventArgs) Handles btnlast.Click
        ' Uses the page count from the previous load.
        PageNumber = TotalPages
        DoPaging()
    End Sub

    Sub DoPaging()
        ' The upper clamp runs first. When TotalRecords is 0, TotalPages is 0, PageNumber becomes
        ' 0 and then 1.
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid(0)
        ' CInt rounds halves to even, so 25000 / 10000 = 2.5 becomes 2, and the check below adds
        ' the missing page to make 3. 35000 / 10000 = 3.5 becomes 4, and no page is added. LoadGrid
        ' never leaves a page size of 0, which would make the quotient non-finite.
        TotalPages = CInt(TotalRecords / PageSize)
        If TotalRecords > TotalPages * PageSize Then
            TotalPages = TotalPages + 1
        End If
        ' First record number on this page. With PageSize 10000 and page 3 it is 20001. It is
        ' capped at TotalRecords, so zero records give 0.
        Dim RecordStart As Integer = PageSize * (PageNumber - 1) + 1
        If RecordStart > TotalRecords Then RecordStart = TotalRecords
        ' The end is the start plus the rows shown, less one. For example, 20001 with 4999 rows
        ' gives 25000. Math.Max keeps it from falling below the start when the grid is empty.
        lblPage.Text = "Displaying " & RecordStart & " to " & Math.Max(RecordStart, RecordStart - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True

        ' With a single page, both checks hold and all four buttons are disabled.
        If PageNumber = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        End If
        If PageNumber = TotalPages Then
            btnNext.Enabled = False
            btnlast.Enabled = False
        End If

    End Sub

    Private Sub EditEmployeeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditEmployeeToolStripMenuItem.Click
        Dim frmEditAttendanceLog As New frmEditAttendanceLog
        frmEditAttendanceLog.Text = "Edit Attendance Log"
        ' Without a selected row, the dialog is never shown.
        If DataGridView1.SelectedRows.Count > 0 Then
            frmEditAttendanceLog.EmployeeId = DataGridView1.SelectedRows(0).Cells("Id").Value
            frmEditAttendanceLog.AttendanceDate = DataGridView1.SelectedRows(0).Cells("AttendanceDate").Value
            frmEditAttendanceLog.SystemUserId = LoggedInUserId
            frmEditAttendanceLog.StartPosition = FormStartPosition.CenterParent
            If frmEditAttendanceLog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' LoadGrid is called directly with the dialog's values, so the same page is
                ' refetched and the edited row reselected. The paging label and buttons are not
                ' recalculated.
                LoadGrid(frmEditAttendanceLog.EmployeeId, frmEditAttendanceLog.AttendanceDate)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs for each cell being formatted and looks up InTime, OutTime and ApprovedDate by name, so
    ''' the result set must contain all three. The "1900-01-01" placeholder is overwritten with
    ''' DBNull in the bound data itself, not just in the displayed text, so it shows blank.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' AndAlso skips the string comparison for DBNull cells, which cannot be compared with
        ' "1900-01-01".
        If Not IsDBNull(DataGridView1.Rows(e.RowIndex).Cells("InTime").Value) AndAlso DataGridView1.Rows(e.RowIndex).Cells("InTime").Value = "1900-01-01" Then
            DataGridView1.Rows(e.RowIndex).Cells("InTime").Value = DBNull.Value
        End If
        If Not IsDBNull(DataGridView1.Rows(e.RowIndex).Cells("OutTime").Value) AndAlso DataGridView1.Rows(e.RowIndex).Cells("OutTime").Value = "1900-01-01" Then
            DataGridView1.Rows(e.RowIndex).Cells("OutTime").Value = DBNull.Value
        End If

        If Not IsDBNull(DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value) AndAlso DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = "1900-01-01" Then
            DataGridView1.Rows(e.RowIndex).Cells("ApprovedDate").Value = DBNull.Value
        End If
    End Sub
End Class
