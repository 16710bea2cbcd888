Imports FentaTec
Public Class frmAttendanceLogs
    ''' <summary>
    ''' PageNumber is 1-based. TotalPages and TotalRecords persist between loads, because DoPaging
    ''' clamps with the page count from the previous load.
    ''' </summary>
    Dim PageNumber As Integer
    Dim TotalPages As Integer
    Dim TotalRecords As Integer
    ''' <summary>
    ''' PageSize is reset from txtPageSize on each load.
    ''' </summary>
    Dim PageSize As Integer
    ''' <summary>
    ''' Rebuilt by GenerateFilterExpression before every query.
    ''' </summary>
    Dim FilterExpression As String

    Private Sub frmAttendanceLogs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The user id and permissions are set on the tree before LoadTreeView runs.
        CompanyTree1.LoggedInUserId = LoggedInUserId
        CompanyTree1.LoggedInUserPermissions = LoggedInUserPermissions
        Me.WindowState = FormWindowState.Maximized

        LoadCombobox()
        SplitContainer1.SplitterDistance = 200
        CompanyTree1.LoadTreeView("All_0")
        ' All three start at 1 so the first clamp in DoPaging keeps page 1 before any record count
        ' is known.
        PageNumber = 1
        TotalPages = 1
        TotalRecords = 1
        ' The first grid load goes through the same path as the First button.
        btnFirst_Click(sender, e)
    End Sub

    Private Sub CompanyTree1_TreeSelected(ByVal selectedValue As String) Handles CompanyTree1.TreeSelected
        ' A new company or department choice always returns to page 1.
        btnFirst_Click(Nothing, Nothing)
    End Sub

    Public Sub LoadCombobox()
        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("All")
        cmbStatus.Items.Add("Present")
        cmbStatus.Items.Add("Absent")
        cmbStatus.Items.Add("Late Coming")
        cmbStatus.Items.Add("Early Going")
        cmbStatus.Items.Add("On Leave")
        cmbStatus.Items.Add("On Onduty")
        cmbStatus.Text = "All"

        Dim i As Integer
        cmbMonth.Items.Clear()
        i = 0
        ' Adds "01" to "09", then "10" to "12", and then "All".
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

        ' Years run from twenty back to nineteen ahead of the current year.
        i = -20
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i = i + 1
        End While
        cmbYear.Text = Now.Year
    End Sub

    ''' <summary>
    ''' Builds the date and status clauses as the Edit Employee Attendance Logs tab does; every
    ''' clause ends in "and ", and the last one closes the chain.
    ''' </summary>
    Public Sub GenerateFilterExpression()
        Dim FromDate, ToDate As Date
        FilterExpression = ""
        If cmbMonth.Text = "All" Then
            FromDate = cmbYear.SelectedItem & "-01-01 00:00:00"
            ToDate = cmbYear.SelectedItem & "-12-31 23:59:59"
        Else
            FromDate = cmbYear.SelectedItem & "-" & cmbMonth.Text & "-01 00:00:00"
            ' For month "02", FromDate is the 1st and ToDate is one month later minus one day, the
            ' 28th or the 29th.
            ToDate = FromDate.AddMonths(1).AddDays(-1)
        End If
        ' Dates are written as #yyyy-MM-dd# literals, and both bounds compare inclusively.
        FilterExpression &= "  AttendanceDate >= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        FilterExpression &= "  AttendanceDate <= #" & ToDate.ToString("yyyy-MM-dd") & "# and "
        ' Each status adds one "> 0" clause on its column. "All", or any text not listed, adds
        ' none.
        If cmbStatus.Text = "Present" Then
            FilterExpression &= "Present > 0 and "
        ElseIf cmbStatus.Text = "Absent" Then
            FilterExpression &= "Absent > 0 and "
        ElseIf cmbStatus.Text = "Late Coming" Then
            FilterExpression &= "LateComing > 0 and "
        ElseIf cmbStatus.Text = "Early Going" Then
            FilterExpression &= "EarlyGoing > 0 and "
        ElseIf cmbStatus.Text = "On Leave" Then
            FilterExpression &= "LeaveDuration > 0 and "
        ElseIf cmbStatus.Text = "On Onduty" Then
            FilterExpression &= "OnDuty > 0 and  "
        End If
        FilterExpression &= " Attendance.EmployeeId >0 "
    End Sub

    Public Sub LoadGrid()
        Dim objAttendance As New AttendanceManagement
        Dim ds As New DataSet
        PageSize = 100
        Try
            ' The text is converted implicitly. Non-numeric text throws, so PageSize stays 100 and
            ' the box is reset, and 0 is also replaced by 100. For example, "abc" gives 100 and
            ' "25" gives 25.
            PageSize = txtPageSize.Text
            If PageSize = 0 Then PageSize = 100 : txtPageSize.Text = 100
        Catch ex As Exception
            txtPageSize.Text = 100
        End Try
        ' The filter is rebuilt from the combo boxes on every load, so the paging buttons also
        ' apply the current selections.
        GenerateFilterExpression()
        ' CompanyId and DepartmentId come from the tree's current selection. DoPaging computes the
        ' page count from whatever TotalRecords holds after this call.
        objAttendance.GetAttendanceLogs(ds, FilterExpression, CompanyTree1.CompanyId, CompanyTree1.DepartmentId, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), PageSize, PageNumber, TotalRecords, LoggedInUserId)
        ' The table is bound directly, and its column names must match those used below.
        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer
        For i = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        DataGridView1.Columns("EmployeeId").Visible = False
        DataGridView1.Columns("AttendanceDate").HeaderText = "Date"
        DataGridView1.Columns("EmployeeCode").HeaderText = "Employee Id"
        DataGridView1.Columns("EmployeeName").HeaderText = "Employee Name"
        DataGridView1.Columns("ShiftCode").HeaderText = "Shift"
        DataGridView1.Columns("InTime").HeaderText = "In Time"
        DataGridView1.Columns("OutTime").HeaderText = "Out Time"
        DataGridView1.Columns("LateComing").HeaderText = "Late Coming"
        DataGridView1.Columns("EarlyGoing").HeaderText = "Early Going"
        DataGridView1.Columns("LeaveDuration").HeaderText = "Leave"
        DataGridView1.Columns("LeaveDetails").HeaderText = "Leave Details"
        DataGridView1.Columns("OnDuty").HeaderText = "On Duty"
        DataGridView1.Columns("WorkDuration").HeaderText = "Work Duration"
        DataGridView1.Columns("OverStay").HeaderText = "Over Stay"
        DataGridView1.Columns("BreakHrs").HeaderText = "Break Hrs"
        DataGridView1.Columns("AttendanceDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("InTime").DefaultCellStyle.Format = "HH:mm"
        DataGridView1.Columns("OutTime").DefaultCellStyle.Format = "HH:mm"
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
        ' Going back from page 1 gives 0, which DoPaging raises to 1.
        PageNumber = PageNumber - 1
        DoPaging()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        PageNumber = PageNumber + 1
        DoPaging()
    End Sub

    Private Sub btnlast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnlast.Click
        ' Uses the page count from the previous load.
        PageNumber = TotalPages
        DoPaging()
    End Sub

    ''' <summary>
    ''' The clamp runs before LoadGrid and so uses the old TotalPages; the page count is recomputed
    ''' only after the new query.
    ''' </summary>
    Public Sub DoPaging()
        If PageNumber >= TotalPages Then PageNumber = TotalPages
        If PageNumber <= 0 Then PageNumber = 1
        LoadGrid()
        ' The division is floating-point and rounds on assignment to Integer, so the next line
        ' adds a page whenever records remain. For 250 records at 100 per page, 2.5 rounds to 2,
        ' and 250 > 200 makes it 3. For 260, 2.6 rounds to 3, and no page is added.
        TotalPages = TotalRecords / PageSize
        If TotalRecords > (TotalPages) * PageSize Then TotalPages = TotalPages + 1
        Dim firstRecord As Integer
        ' Page 3 at 100 per page starts at record 201. The clamp caps it at TotalRecords, so an
        ' empty result shows 0.
        firstRecord = ((PageSize) * (PageNumber - 1)) + 1
        If firstRecord > TotalRecords Then
            firstRecord = TotalRecords
        End If

        ' The last shown record is first plus rows minus one, and Max keeps it from falling below
        ' first when the grid is empty. For example, page 3 with 50 rows reads "201 to 250 of
        ' 250".
        lblPage.Text = "Displaying " & firstRecord & " to " & Math.Max(firstRecord, firstRecord - 1 + DataGridView1.RowCount) & " of " & TotalRecords & " records"
        btnFirst.Enabled = True
        btnPrev.Enabled = True
        btnNext.Enabled = True
        btnlast.Enabled = True
        If PageNumber = 1 Then btnFirst.Enabled = False : btnPrev.Enabled = False
        ' On a single page both conditions hold, and all four buttons end disabled.
        If PageNumber = TotalPages Then btnNext.Enabled = False : btnlast.Enabled = False
    End Sub

End Class
