' Shows one month of attendance for the employees under the node picked in the company tree, with
' one row per employee and one column per day, split into pages. Every reload goes through
' DoPaging, which clamps the page number and calls LoadGrid to fetch and format the rows, then
' recomputes the page count, the record label and the navigation buttons from TotalRecords. The
' filter button, the page-size button and tree selections all restart at page one through
' btnFirst_Click. LoadGrid records the month it loaded in LoadedLogDate, so the edit menu works
' from the month the grid shows, not from whatever the combo boxes say later.
Imports FentaTec
Public Class frmEmployeeMonthlyAttendance

    Dim objUtilities As New Utilities
    ''' <summary>
    ''' PageNumber counts from 1. TotalPages and TotalRecords describe the last load and are used to
    ''' bound the page number before the next one.
    ''' </summary>
    Dim PageNumber, TotalPages, TotalRecords, PageSize As Integer
    ''' <summary>
    ''' Holds the first day of the month last loaded into the grid, and is read by the edit handler.
    ''' </summary>
    Dim LoadedLogDate As Date

    Private Sub frmEmployeeMonthlyAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = New Icon(Me.Icon, Me.Icon.Size)
        CompanyTree1.LoggedInUserId = MainModule.LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = MainModule.LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized
        LoadCombobox()
        SplitContainer1.SplitterDistance = 200

        CompanyTree1.LoadTreeView("All_0")

        ' Seeds the counters so the clamp in the first DoPaging call keeps page 1.
        PageNumber = 1 : TotalPages = 1 : TotalRecords = 1
        btnFirst_Click(sender, e)

        CheckPermission()
    End Sub

    Private Sub CheckPermission()
    End Sub

    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new tree selection changes the result set, so paging restarts at page one.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Sub LoadCombobox()

        Dim LoopV As Integer
        cmbMonth.Items.Clear()
        ' Month items are zero-padded two-digit strings from "01" to "12", which fit the
        ' year-month-day text that LoadGrid builds.
        For LoopV = 0 To 11
            If LoopV < 9 Then
                cmbMonth.Items.Add("0" & LoopV + 1)
            Else
                cmbMonth.Items.Add(CStr(LoopV + 1))
            End If
        Next

        ' Pads the current month the same way so that the text matches one of the items.
        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
        End If

        ' Offers 40 years, from 20 years before the current year to 19 years after it.
        For LoopV = -20 To 20 - 1
            cmbYear.Items.Add(CStr(Now.Year + LoopV))
        Next
        cmbYear.Text = Now.Year

        cmbEmployeeStatus.Items.Clear()
        cmbEmployeeStatus.Items.Add("Active")
        cmbEmployeeStatus.Items.Add("InActive")
        cmbEmployeeStatus.Items.Add("All")
        cmbEmployeeStatus.Text = "Active"

        ' populate Designations
        Dim masters As New Masters
        Dim dsDesignations As New DataSet
        Dim drow As DataRow
        masters.GetDesignations(dsDesignations)

        ' A "- Select -" row with id 0 is added and selected, so 0 goes to the query when no
        ' designation is chosen. The employee type list below gets the same row.
        drow = dsDesignations.Tables(0).NewRow
        cmbDesignation.DataSource = dsDesignations.Tables(0)
        drow.Item("DesignationId") = 0
        drow.Item("Designation") = "- Select -"
        dsDesignations.Tables(0).Rows.Add(drow)
        cmbDesignation.DisplayMember = "Designation"
        cmbDesignation.ValueMember = "DesignationId"
        cmbDesignation.SelectedValue = 0

        ' populate employee types
        Dim dsEmployeeType As New DataSet
        masters.GetEmploymentTypes(dsEmployeeType)
        drow = dsEmployeeType.Tables(0).NewRow
        drow.Item("EmploymentTypeId") = 0
        drow.Item("EmploymentType") = "- Select -"
        dsEmployeeType.Tables(0).Rows.Add(drow)
        cmbEmployeeType.DataSource = dsEmployeeType.Tables(0)
        cmbEmployeeType.DisplayMember = "EmploymentType"
        cmbEmployeeType.ValueMember = "EmploymentTypeId"
        cmbEmployeeType.SelectedValue = 0

    End Sub

    Sub LoadGrid(ByVal selectedId As Integer)

        Dim EmpManagement As New EmployeeManagement
        Dim DsEmployees As New DataSet
        Dim ColumnIndex As Integer

        PageSize = 10000
        ' A non-numeric or zero page size falls back to 10000 and the box is reset to match.
        Try
            PageSize = txtPageSize.Text
        Catch ex As Exception
            txtPageSize.Text = 10000
        End Try
        If PageSize = 0 Then PageSize = 10000 : txtPageSize.Text = 10000
        ' The date text is built from the selected year and month, always on day 1 at midnight.
        Dim logDate As Date = CDate(cmbYear.SelectedItem & "-" & cmbMonth.SelectedItem & "-01 00:00:00")
        LoadedLogDate = logDate
        ' Apostrophes are removed from the filter texts and '#' is replaced by a fixed text before
        ' they are passed. DoPaging reads TotalRecords right after this call to size the pages.
        EmpManagement.GetEmployeeAttendanceStatus(DsEmployees, logDate, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, cmbDesignation.SelectedValue, cmbEmployeeType.SelectedValue, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), PageSize, PageNumber, TotalRecords, MainModule.LoggedInUserId)

        DataGridView1.DataSource = DsEmployees.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False

        ' Columns 0 to 2 hold employee details. A column c above 2 is day c-2 of the month, so it
        ' is offset c-3 from the first day; for example, column 33 is day 31.
        For ColumnIndex = 0 To DataGridView1.ColumnCount - 1
            If ColumnIndex > 2 Then
                DataGridView1.Columns(ColumnIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' An unassigned Color is empty, so each day column's tint is cleared before the
                ' weekend check. This removes colouring left over from an earlier month.
                Dim defaultColor As Color
                DataGridView1.Columns(ColumnIndex).DefaultCellStyle.BackColor = defaultColor
                Dim curdate As Date = CDate(logDate.ToString("yyy-MM-01"))
                If curdate.AddDays(ColumnIndex - 3).DayOfWeek = DayOfWeek.Saturday Then
                    DataGridView1.Columns(ColumnIndex).DefaultCellStyle.BackColor = Color.Aqua
                End If

                If curdate.AddDays(ColumnIndex - 3).DayOfWeek = DayOfWeek.Sunday Then
                    DataGridView1.Columns(ColumnIndex).DefaultCellStyle.BackColor = Color.Yellow
                End If

                ' The header shows the day number above the short weekday name.
                DataGridView1.Columns(ColumnIndex).HeaderText = (ColumnIndex - 2) & vbNewLine & curdate.AddDays(ColumnIndex - 3).ToString("ddd")
            Else
                DataGridView1.Columns(ColumnIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                If ColumnIndex = 1 Then
                    DataGridView1.Columns(ColumnIndex).Width = 70
                Else
                    DataGridView1.Columns(ColumnIndex).Width = 85
                End If
            End If
        Next
        ' Id stays in the data although it is hidden, because the edit handler reads the employee
        ' from it.
        DataGridView1.Columns("Id").Visible = False

        DataGridView1.SelectionMode = DataGridViewSelectionMode.CellSelect

    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnPageSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSize.Click
        btnFirst_Click(sender, e)
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PageNumber = 1
        DoPaging()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' A page below 1 is corrected by DoPaging, and so is a page above TotalPages.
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

    Sub DoPaging()

        ' The clamp uses TotalPages from the previous load, since the new count exists only after
        ' LoadGrid runs.
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid(0)

        ' CInt rounds, so the next line adds any partial page. With 25 records and a page size of
        ' 10, 2.5 rounds to 2 and 25 > 20 gives 3 pages. With 27 records, 2.7 rounds to 3 and no
        ' page is added.
        TotalPages = CInt(TotalRecords / PageSize)
        If TotalRecords > TotalPages * PageSize Then TotalPages += 1
        Dim firstRecord As Integer = PageSize * (PageNumber - 1) + 1
        ' With no records, firstRecord is 0 and the label reads 0 to 0 of 0.
        If firstRecord > TotalRecords Then firstRecord = 0

        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord - 1 + DataGridView1.RowCount, 0) & " of " & TotalRecords & " records"
        btnFirst.Enabled = True : btnPrev.Enabled = True : btnNext.Enabled = True : btnlast.Enabled = True
        If PageNumber = 1 Then btnFirst.Enabled = False : btnPrev.Enabled = False
        ' When there is only one page, both rules apply and all four buttons are disabled.
        If PageNumber = TotalPages Then btnNext.Enabled = False : btnlast.Enabled = False

    End Sub

    Private Sub EditAttendanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAttendanceToolStripMenuItem.Click
        Dim frm As New frmEditAttendanceLog
        ' The edit is for the employee of the current row and the day of the current column
        ' (column 3 holds day 1 of the month chosen above the grid).
        If DataGridView1.CurrentCell Is Nothing OrElse DataGridView1.CurrentCell.ColumnIndex < 3 Then Exit Sub
        frm.EmployeeId = DataGridView1.CurrentRow.Cells("Id").Value
        ' LoadedLogDate is used here rather than the combo boxes, so the date matches the month
        ' shown in the grid even if the combos were changed without filtering.
        frm.AttendanceDate = New Date(LoadedLogDate.Year, LoadedLogDate.Month, DataGridView1.CurrentCell.ColumnIndex - 2)
        frm.SystemUserId = MainModule.LoggedInUserId
        frm.StartPosition = FormStartPosition.CenterParent
        frm.Text = "Edit Attendance"
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Calling LoadGrid directly reloads the same page. The paging label and buttons keep
            ' their current state.
            LoadGrid(0)
        End If
    End Sub

End Class
