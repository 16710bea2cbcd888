' Fills this employee editor's record tabs (leave, on-duty, attendance, shift and punch grids) and
' handles their add, edit and delete buttons. Each loader turns its tab's year and month combos or
' date pickers into a range, asks a FentaTec management object for a DataSet filtered by the
' employee key, binds the first table to a read-only grid, and hides or retitles columns by name.
' Add and edit handlers open a modal record dialog and, on OK, reload the grid with the dialog's
' record key so the saved row is reselected. Deletes go through the shared objEmployeeManagement
' and reload with no reselection. Attendance filtering shares the FilterExpression field between
' LoadAttendanceLogs, GenerateFilterExpression and DateWiseFilterExpression, which append to it
' and need it cleared first.
Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the leave grid for the year and month chosen on the leave tab and, when selectedId
    ''' is non-zero, reselects the row whose hidden Id matches it; passing 0 or nothing skips
    ''' reselection.
    ''' </summary>
    Private Sub LoadLeaveRecordGrid(Optional ByVal selectedId As Integer = 0)
        Dim oEmployeeMgt As New FentaTec.EmployeeManagement
        Dim FromDate, ToDate As DateTime
        ' Runs before the query, so whatever it updates for the selected year and this form's Id
        ' is already in place when the leave rows are read.
        oEmployeeMgt.RecalculateLeaves(cmbYear_LR.SelectedValue, Id)
        Dim oDs As New DataSet
        ' Month value 0 stands for the whole year: 2024 gives 2024-01-01 00:00:00 to 2024-12-31
        ' 23:59:59.
        If cmbMonth_LR.SelectedValue = 0 Then
            FromDate = New DateTime(cmbYear_LR.SelectedValue, 1, 1, 0, 0, 0)
            ToDate = New DateTime(cmbYear_LR.SelectedValue, 12, 31, 23, 59, 59)
        Else
            FromDate = New DateTime(cmbYear_LR.SelectedValue, cmbMonth_LR.SelectedValue, 1, 0, 0, 0)
            ' The end is the last second of the month: month 2 of 2024 starts at 2024-02-01
            ' 00:00:00, adding a month gives 2024-03-01, and stepping back one second gives
            ' 2024-02-29 23:59:59, so month lengths and leap years need no table.
            ToDate = FromDate.AddMonths(1).AddSeconds(-1)
        End If
        Dim NoOfRecords As Integer
        ' The employee key is the quoted letter E followed by EmployeeId, the same form every
        ' loader here uses; page size 100000 with page 1 asks for the whole period in one page,
        ' and EmployeeLeaveId is aliased to Id, which the edit, delete and reselection code read
        ' from the hidden Id column.
        oEmployeeMgt.GetEmployeeLeaves(oDs, FromDate, ToDate, 0, 0, "'E'" & EmployeeId, "", "All", cmbLeaveType.SelectedValue, 100000, 1, NoOfRecords, SystemUserId, " EmployeeLeaveId as Id, FromDate, ToDate, EmployeeId, EmployeeName, LeaveType, LeaveValue as Duration, Status, ApprovedBy, ApprovedDate,ID as EmpID")
        ' The column lookups below use the names from the select list, so renaming or dropping an
        ' alias there breaks them.
        DGVLeaveRecords.DataSource = oDs.Tables(0)
        DGVLeaveRecords.RowHeadersVisible = False
        DGVLeaveRecords.ReadOnly = True
        DGVLeaveRecords.AllowUserToAddRows = False
        DGVLeaveRecords.AllowUserToResizeRows = False
        DGVLeaveRecords.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer = 0
        ' Every column is set to fill, so the columns share the grid's width rather than sizing to
        ' their content.
        Do While i < DGVLeaveRecords.Columns.Count
            DGVLeaveRecords.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            i += 1
        Loop
        DGVLeaveRecords.Columns("EmployeeId").Visible = False
        DGVLeaveRecords.Columns("Id").Visible = False
        DGVLeaveRecords.Columns("EmployeeName").Visible = False
        DGVLeaveRecords.Columns("FromDate").HeaderText = "From Date"
        DGVLeaveRecords.Columns("ToDate").HeaderText = "To Date"
        DGVLeaveRecords.Columns("LeaveType").HeaderText = "Leave Type"
        DGVLeaveRecords.Columns("ApprovedBy").HeaderText = "Approved By"
        DGVLeaveRecords.Columns("ApprovedDate").HeaderText = "Approved Date"
        DGVLeaveRecords.Columns("FromDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGVLeaveRecords.Columns("ToDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGVLeaveRecords.Columns("ApprovedDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        ' A null approval date shows as blank instead of the grid's default null text.
        DGVLeaveRecords.Columns("ApprovedDate").DefaultCellStyle.NullValue = ""

        ' The walk clears the selection on each row it passes until the matching Id is found, then
        ' selects that row and returns; later rows are left as they are, and with no match every
        ' row ends up deselected.
        If selectedId <> 0 Then
            i = 0
            Do While i < DGVLeaveRecords.Rows.Count
                If DGVLeaveRecords.Rows(i).Cells("Id").Value = selectedId Then
                    DGVLeaveRecords.Rows(i).Selected = True
                    Return
                Else
                    DGVLeaveRecords.Rows(i).Selected = False
                    i += 1
                End If
            Loop
        End If

    End Sub

    ''' <summary>
    ''' EmployeeLeaveId 0 opens the dialog for a new record; the dialog gets this form's Id as its
    ''' employee, and both date pickers start at the current time.
    ''' </summary>
    Private Sub btnAddLeaveRecord_Click(sender As Object, e As System.EventArgs) Handles btnAddLeaveRecord.Click
        Dim frm As New frmAddEditLeave
        frm.Text = "Add Leave Record"
        frm.SystemUserId = SystemUserId
        frm.EmployeeLeaveId = 0
        frm.EmployeeId = Id
        frm.DTPickerFromDate.Value = Date.Now
        frm.DTToDate.Value = Date.Now
        frm.LoadComboBox()
        frm.txtApprovedBy.Text = ""
        frm.txtApprovedDate.Text = ""
        frm.txtReason.Text = ""
        frm.txtRemark.Text = ""
        frm.StartPosition = FormStartPosition.CenterParent
        ' After OK the dialog's EmployeeLeaveId is read back so the saved row is reselected; if it
        ' is still 0, the reload selects nothing.
        Dim result As DialogResult = frm.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            LoadLeaveRecordGrid(frm.EmployeeLeaveId)
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected row, whose hidden Id cell supplies the leave key; unlike the add handler,
    ''' no dialog fields are preset here.
    ''' </summary>
    Private Sub btnEditLeaveRecord_Click(sender As Object, e As System.EventArgs) Handles btnEditLeaveRecord.Click
        If DGVLeaveRecords.SelectedRows.Count > 0 Then
            Dim frm As New frmAddEditLeave
            frm.Text = "Edit Leave Record"
            frm.SystemUserId = SystemUserId
            frm.EmployeeLeaveId = DGVLeaveRecords.SelectedRows(0).Cells("Id").Value
            frm.EmployeeId = Id
            frm.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = frm.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                LoadLeaveRecordGrid(frm.EmployeeLeaveId)
            End If
        End If
    End Sub

    Private Sub btnDeleteLeaveRecord_Click(sender As Object, e As System.EventArgs) Handles btnDeleteLeaveRecord.Click
        If DGVLeaveRecords.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete Leave Record", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            Dim Success As Integer = 0
            ' Success is handed to the call and read back afterwards; this code reads 0 as deleted
            ' and any other value as failure.
            objEmployeeManagement.DeleteEmployeeLeaveRecord(DGVLeaveRecords.SelectedRows(0).Cells("Id").Value, Success, SystemUserId)
            If Success = 0 Then
                ' Reloads with 0, since the deleted row's key can no longer be matched.
                LoadLeaveRecordGrid(0)
                MessageBox.Show("Leave Record deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Unable to delete Leave Record.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The combos are filled before the grid loads, because the grid reads its range from
    ''' cmbMonth_OD and cmbYear_OD.
    ''' </summary>
    Private Sub LoadOnDutyRecords()
        LoadOnDutyRecordComboBox()
        LoadOnDutyRecordGrid()
    End Sub

    Private Sub LoadOnDutyRecordComboBox()
        Dim Util As New Utilities
        Dim dtMonth As New DataTable
        Util.GetMonthList(dtMonth)
        Dim dr As DataRow
        dr = dtMonth.NewRow
        dr("Month") = 0
        dr("MonthLong") = " -- All -- "
        ' A row with Month 0 labelled All is put first, and LoadOnDutyRecordGrid reads value 0 as
        ' the whole year.
        dtMonth.Rows.InsertAt(dr, 0)
        cmbMonth_OD.DisplayMember = "MonthLong"
        cmbMonth_OD.ValueMember = "Month"
        cmbMonth_OD.DataSource = dtMonth
        cmbMonth_OD.SelectedValue = 0
        Dim dt As New DataTable
        ' Asks for 41 years starting 20 years back; if they run upward one year apart, index 20
        ' below lands on the current year.
        Util.GetYearList(dt, DateTime.Now.Year - 20, 41)
        cmbYear_OD.DisplayMember = "Year"
        cmbYear_OD.ValueMember = "Year"
        cmbYear_OD.DataSource = dt
        cmbYear_OD.SelectedIndex = 20
    End Sub

    ''' <summary>
    ''' Uses the same range rules as the leave grid: Month 0 covers the year; otherwise the range
    ''' ends one second before the next month starts. Unlike the leave loader, it recalculates
    ''' nothing first, passes All for both text filters and a 10000 page size, and hides Duration.
    ''' </summary>
    Private Sub LoadOnDutyRecordGrid(Optional ByVal selectedId As Integer = 0)
        Dim oEmployeeMgt As New FentaTec.EmployeeManagement
        Dim FromDate, ToDate As DateTime
        Dim oDs As New DataSet
        If cmbMonth_OD.SelectedValue = 0 Then
            FromDate = New DateTime(cmbYear_OD.SelectedValue, 1, 1, 0, 0, 0)
            ToDate = New DateTime(cmbYear_OD.SelectedValue, 12, 31, 23, 59, 59)
        Else
            FromDate = New DateTime(cmbYear_OD.SelectedValue, cmbMonth_OD.SelectedValue, 1, 0, 0, 0)
            ToDate = FromDate.AddMonths(1).AddSeconds(-1)
        End If
        Dim NoOfRecords As Integer
        ' EmployeeOnDutyRecordId is aliased to Id for the hidden key column that edit, delete and
        ' reselection read.
        oEmployeeMgt.GetEmployeeOnDuty(oDs, FromDate, ToDate, 0, 0, "'E'" & EmployeeId, "", "All", "All", 10000, 1, NoOfRecords, SystemUserId, " EmployeeOnDutyRecordId as Id, FromDate, ToDate, EmployeeId, EmployeeName,  InTime, OutTime, Duration, Status, ApprovedBy, ApprovedDate")
        DGVOnDutyRecords.DataSource = oDs.Tables(0)
        DGVOnDutyRecords.RowHeadersVisible = False
        DGVOnDutyRecords.ReadOnly = True
        DGVOnDutyRecords.AllowUserToAddRows = False
        DGVOnDutyRecords.AllowUserToResizeRows = False
        DGVOnDutyRecords.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer = 0
        Do While i < DGVOnDutyRecords.Columns.Count
            DGVOnDutyRecords.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            i += 1
        Loop
        DGVOnDutyRecords.Columns("EmployeeId").Visible = False
        DGVOnDutyRecords.Columns("Id").Visible = False
        DGVOnDutyRecords.Columns("EmployeeName").Visible = False
        DGVOnDutyRecords.Columns("FromDate").HeaderText = "From Date"
        DGVOnDutyRecords.Columns("ToDate").HeaderText = "To Date"
        DGVOnDutyRecords.Columns("InTime").HeaderText = "In Time"
        DGVOnDutyRecords.Columns("OutTime").HeaderText = "Out Time"
        DGVOnDutyRecords.Columns("ApprovedBy").HeaderText = "Approved By"
        DGVOnDutyRecords.Columns("ApprovedDate").HeaderText = "Approved Date"
        DGVOnDutyRecords.Columns("Duration").Visible = False
        DGVOnDutyRecords.Columns("ApprovedDate").DefaultCellStyle.NullValue = ""
        DGVOnDutyRecords.Columns("ApprovedDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGVOnDutyRecords.Columns("FromDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGVOnDutyRecords.Columns("ToDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        ' In and out times show only hours and minutes in 24-hour form, for example 14:05.
        DGVOnDutyRecords.Columns("InTime").DefaultCellStyle.Format = "HH:mm"
        DGVOnDutyRecords.Columns("OutTime").DefaultCellStyle.Format = "HH:mm"
        ' Reselects the same way as the leave grid: rows passed are deselected until the matching
        ' Id is selected.
        If selectedId <> 0 Then
            i = 0
            Do While i < DGVOnDutyRecords.Rows.Count
                If DGVOnDutyRecords.Rows(i).Cells("Id").Value = selectedId Then
                    DGVOnDutyRecords.Rows(i).Selected = True
                    Return
                Else
                    DGVOnDutyRecords.Rows(i).Selected = False
                    i += 1
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' FilterExpression is shared with GenerateFilterExpression and DateWiseFilterExpression, which
    ''' only append to it, so it is cleared first; without that, each reload would stack another set
    ''' of clauses onto the last.
    ''' </summary>
    Public Sub LoadAttendanceLogs()
        Dim oDs As New DataSet
        Dim oAttendanceMgt As New FentaTec.AttendanceManagement
        FilterExpression = ""
        ' The returned string is not kept; the query below reads the same text from the field.
        GenerateFilterExpression()
        Dim NoOfRecords As Integer
        ' The attendance query takes a filter string instead of a date pair, with the same
        ' E-prefixed employee key and a 100000 page size.
        oAttendanceMgt.GetAttendanceLogs(oDs, FilterExpression, 0, 0, "'E'" & EmployeeId, "", 100000, 1, NoOfRecords, SystemUserId, " AttendanceDate,EmployeeId,EmployeeCode,EmployeeName,ShiftCode,InTime,OutTime,LateComing,EarlyGoing,LeaveDuration,LeaveDetails,OnDuty,WorkDuration,OverStay,BreakHrs,Status")
        DGAttendanceLogs.DataSource = oDs.Tables(0)
        DGAttendanceLogs.RowHeadersVisible = False
        DGAttendanceLogs.ReadOnly = True
        DGAttendanceLogs.AllowUserToAddRows = False
        DGAttendanceLogs.AllowUserToResizeRows = False
        DGAttendanceLogs.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer
        For i = 0 To DGAttendanceLogs.Columns.Count - 1
            DGAttendanceLogs.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        ' These columns stay in the bound table though hidden, so their cell values can still be
        ' read by name.
        DGAttendanceLogs.Columns("LeaveDuration").Visible = False
        DGAttendanceLogs.Columns("LeaveDetails").Visible = False
        DGAttendanceLogs.Columns("OnDuty").Visible = False
        DGAttendanceLogs.Columns("WorkDuration").Visible = False
        DGAttendanceLogs.Columns("BreakHrs").Visible = False
        DGAttendanceLogs.Columns("AttendanceDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DGAttendanceLogs.Columns("InTime").DefaultCellStyle.Format = "HH:mm"
        DGAttendanceLogs.Columns("OutTime").DefaultCellStyle.Format = "HH:mm"
        DGAttendanceLogs.Columns("EmployeeId").Visible = False
        DGAttendanceLogs.Columns("EmployeeCode").Visible = False
        DGAttendanceLogs.Columns("EmployeeName").Visible = False
    End Sub

    ''' <summary>
    ''' Builds the attendance filter by appending to FilterExpression: date clauses first, then at
    ''' most one status clause, then a closing term. It does not clear the field, so callers must
    ''' reset it first. For example, year 2024, month All and status Late Coming give "
    ''' AttendanceDate &gt;= #2024-01-01# and   AttendanceDate &lt;= #2024-12-31# and LateComing
    ''' &gt; 0 and  Attendance.EmployeeId &gt;0 ".
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        DateWiseFilterExpression()
        ' Status text must match these labels exactly, including On Onduty; All or any other text
        ' adds no status clause.
        If cmbStatus.Text <> "All" Then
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
        End If

        ' Every clause above ends in "and", so this term gives the chain its last operand.
        FilterExpression &= " Attendance.EmployeeId >0 "

        Return FilterExpression

    End Function



    ''' <summary>
    ''' Appends a pair of date-range clauses to FilterExpression from cmbYear and cmbMonth, building
    ''' date strings that are converted implicitly to Date.
    ''' </summary>
    Private Sub DateWiseFilterExpression()
        Dim FromDate, ToDate As Date
        If cmbMonth.Text = "All" Then
            ' All covers the whole year; only the date part reaches the filter, so the 23:59:59
            ' here is dropped.
            FromDate = cmbYear.SelectedItem & "-01-01 00:00:00"
            ToDate = cmbYear.SelectedItem & "-12-31 23:59:59"
        Else
            FromDate = cmbYear.SelectedItem & "-" & cmbMonth.Text & "-01 00:00:00"
            ' For a single month, the end is the first of the month plus one month minus one day:
            ' 2024 with month 2 gives 2024-02-01 to 2024-02-29.
            Dim TempDate As DateTime = FromDate.ToString("yyyy-MM-01")
            ToDate = TempDate.AddMonths(1).AddDays(-1)
        End If
        ' Dates go out as #yyyy-MM-dd# literals with no time, and each clause ends in "and" for
        ' the clauses appended after it.
        FilterExpression &= "  AttendanceDate >= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        FilterExpression &= "  AttendanceDate <= #" & ToDate.ToString("yyyy-MM-dd") & "# and "
    End Sub


    ''' <summary>
    ''' Lists this employee's shifts for one month, with a column per day, starting at the first of
    ''' the month built from cmbShiftYear and cmbShiftMonth.
    ''' </summary>
    Public Sub LoadEmployeeShifts()
        Dim i As Integer
        Dim oEmployeeMgt As New FentaTec.EmployeeManagement
        Dim oDs As New DataSet
        Dim startDate As Date = cmbShiftYear.SelectedItem & "-" & cmbShiftMonth.SelectedItem & "-01 00:00:00"
        Dim NoOfRecords As Integer = 1
        oEmployeeMgt.GetEmployeeShifts(oDs, startDate, 0, 0, 0, 0, "'E'" & EmployeeId, "", "All", 100000, 1, NoOfRecords, SystemUserId)
        DGShifts.DataSource = oDs.Tables(0)
        DGShifts.RowHeadersVisible = False
        DGShifts.ReadOnly = True
        DGShifts.AllowUserToAddRows = False
        DGShifts.AllowUserToResizeRows = False
        For i = 0 To DGShifts.ColumnCount - 1
            ' Columns from index 3 on are days: column i is day i-2 of the month and is dated the
            ' first of the month plus i-3 days, so column 3 is day 1.
            If i > 2 Then
                DGShifts.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' A default Color is Color.Empty, so weekday columns take the grid's inherited
                ' background, while Saturday columns turn aqua and Sunday columns yellow.
                Dim WeekColor As Color
                DGShifts.Columns(i).DefaultCellStyle.BackColor = WeekColor
                Dim TempStartDate As DateTime = startDate.ToString("yyy-MM-01")
                Dim TempDay As DateTime = TempStartDate.AddDays(i - 3)
                If TempDay.DayOfWeek = DayOfWeek.Saturday Then
                    DGShifts.Columns(i).DefaultCellStyle.BackColor = Color.Aqua
                End If
                If TempDay.DayOfWeek = DayOfWeek.Sunday Then
                    DGShifts.Columns(i).DefaultCellStyle.BackColor = Color.Yellow
                End If
                ' The header is the day number above the short weekday name; for a month starting
                ' on a Wednesday, column 3 reads 1 and Wed, and column 6 reads 4 and Sat.
                DGShifts.Columns(i).HeaderText = (i - 2) & vbCrLf & TempDay.ToString("ddd")
            Else
                ' The first three columns keep fixed widths: index 1 is 70 pixels, and indexes 0
                ' and 2 are 85.
                DGShifts.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                If i = 1 Then
                    DGShifts.Columns(i).Width = 70
                Else
                    DGShifts.Columns(i).Width = 85
                End If
            End If
        Next
        DGShifts.Columns("Id").Visible = False
        DGShifts.Columns("EmployeeId").Visible = False
        DGShifts.Columns("EmployeeName").Visible = False
    End Sub

    ''' <summary>
    ''' Follows the leave add pattern: key 0 for a new record, and all four pickers start at the
    ''' current time.
    ''' </summary>
    Private Sub btnAddODRecord_Click(sender As Object, e As System.EventArgs) Handles btnAddODRecord.Click
        Dim frm As New frmAddEditOnDuty
        frm.Text = "Add OnDuty Record"
        frm.SystemUserId = SystemUserId
        frm.EmployeeOnDutyRecordId = 0
        frm.EmployeeId = Id
        frm.DTPickerFromDate.Value = Date.Now
        frm.DTToDate.Value = Date.Now
        frm.DTPickerInTime.Value = Date.Now
        frm.DTPickerOutTime.Value = Date.Now
        frm.LoadComboBox()
        frm.txtApprovedBy.Text = ""
        frm.txtApprovedDate.Text = ""
        frm.txtReason.Text = ""
        frm.txtRemark.Text = ""
        frm.StartPosition = FormStartPosition.CenterParent
        Dim result As DialogResult = frm.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Reselects the saved row by the key the dialog leaves in EmployeeOnDutyRecordId.
            LoadOnDutyRecordGrid(frm.EmployeeOnDutyRecordId)
        End If
    End Sub

    Private Sub btnEditODRecord_Click(sender As Object, e As System.EventArgs) Handles btnEditODRecord.Click
        If DGVOnDutyRecords.SelectedRows.Count > 0 Then
            Dim frm As New frmAddEditOnDuty
            frm.Text = "Edit OnDuty Record"
            frm.SystemUserId = SystemUserId
            ' The on-duty key comes from the selected row's hidden Id column.
            frm.EmployeeOnDutyRecordId = DGVOnDutyRecords.SelectedRows(0).Cells("Id").Value
            frm.EmployeeId = Id
            frm.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = frm.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                LoadOnDutyRecordGrid(frm.EmployeeOnDutyRecordId)
            End If
        End If
    End Sub

    Private Sub btnDeleteODRecord_Click(sender As Object, e As System.EventArgs) Handles btnDeleteODRecord.Click
        If DGVOnDutyRecords.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete OD Record", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            Dim Success As Integer = 0
            ' Success is read back after the call; 0 counts as deleted, after which the grid
            ' reloads with no reselection.
            objEmployeeManagement.DeleteEmployeeOnDutyRecord(DGVOnDutyRecords.SelectedRows(0).Cells("Id").Value, Success, SystemUserId)

            If Success = 0 Then
                LoadOnDutyRecordGrid(0)
                MessageBox.Show("OnDuty Record deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Unable to delete OnDuty Record.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the default range to the last month up to now and loads once; fromInit stays True for
    ''' that whole span and is cleared only after the load.
    ''' </summary>
    Private Sub LoadPunchRecords()
        fromInit = True
        DTPickerFrom_PR.Value = Date.Now.AddMonths(-1)
        DTPickerTo_PR.Value = Date.Now
        LoadPunchRecordGrid()
        fromInit = False
    End Sub

    Private Sub LoadPunchRecordGrid(Optional ByVal selectedId As Integer = 0)
        Dim oEmployeeMgt As New FentaTec.EmployeeManagement
        Dim oDs As New DataSet
        Dim FromDate, ToDate As DateTime
        ' The range is widened to whole days: pickers at 2024-05-10 14:30 and 2024-06-10 09:00
        ' give 2024-05-10 00:00:00 through 2024-06-10 23:59:59.
        FromDate = New DateTime(DTPickerFrom_PR.Value.Year, DTPickerFrom_PR.Value.Month, DTPickerFrom_PR.Value.Day, 0, 0, 0)
        ToDate = New DateTime(DTPickerTo_PR.Value.Year, DTPickerTo_PR.Value.Month, DTPickerTo_PR.Value.Day, 23, 59, 59)
        Dim NoOfRecords As Integer

        ' cmbLogType's text is passed as the log-type filter, and DeviceLogId is aliased to Id for
        ' the hidden key column.
        oEmployeeMgt.GetEmployeePunchLogs(oDs, FromDate, ToDate, 0, 0, 0, "'E'" & EmployeeId, "", cmbLogType.Text, 10000, 1, NoOfRecords, SystemUserId, " DeviceLogId as Id, LogDate, FunctionCode,EmployeeId, EmployeeName, Devicename, IsManual, DownloadDate,AuthenticationMode")
        DGVPunchRecords.DataSource = oDs.Tables(0)
        DGVPunchRecords.RowHeadersVisible = False
        DGVPunchRecords.ReadOnly = True
        DGVPunchRecords.AllowUserToAddRows = False
        DGVPunchRecords.AllowUserToResizeRows = False
        DGVPunchRecords.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim i As Integer = 0
        Do While i < DGVPunchRecords.Columns.Count
            DGVPunchRecords.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            i += 1
        Loop
        DGVPunchRecords.Columns("Id").Visible = False
        DGVPunchRecords.Columns("EmployeeId").Visible = False
        ' Column lookups take the select list's case. The cell lookup "ID" below finds the Id
        ' column, because a row's cells match column names without regard to case.
        DGVPunchRecords.Columns("EmployeeName").Visible = False
        DGVPunchRecords.Columns("LogDate").HeaderText = "Log Date"
        DGVPunchRecords.Columns("FunctionCode").HeaderText = "Function Code"
        DGVPunchRecords.Columns("IsManual").Visible = False
        DGVPunchRecords.Columns("DownloadDate").HeaderText = "Download Date"
        DGVPunchRecords.Columns("Devicename").HeaderText = "Device Name"
        ' Punch and download times show to the second, since each is a single timestamp rather
        ' than a day range.
        DGVPunchRecords.Columns("LogDate").DefaultCellStyle.Format = "dd/MMM/yyyy HH:mm:ss"
        DGVPunchRecords.Columns("DownloadDate").DefaultCellStyle.Format = "dd/MMM/yyyy HH:mm:ss"

        ' Reselects the same way as the other grids, walking rows until the hidden key matches.
        If selectedId <> 0 Then
            i = 0
            Do While i < DGVPunchRecords.Rows.Count
                If DGVPunchRecords.Rows(i).Cells("ID").Value = selectedId Then
                    DGVPunchRecords.Rows(i).Selected = True
                    Return
                Else
                    DGVPunchRecords.Rows(i).Selected = False
                    i += 1
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' DeviceLogId 0 means a new punch; the dialog's UserId is set from EmployeeId here, not from
    ''' the form's Id that the leave and on-duty dialogs get.
    ''' </summary>
    Private Sub btnAddPunchRecord_Click(sender As Object, e As System.EventArgs) Handles btnAddPunchRecord.Click
        Dim frm As New frmAddEditPunchLog
        frm.Text = "Add Punch Record"
        frm.SystemUserId = SystemUserId
        frm.DeviceLogId = 0
        frm.UserId = EmployeeId
        frm.txtCode.Text = ""
        frm.DTPickerLogTime.Value = Now
        frm.DTPickerLogDate.Value = Now
        frm.txtCode.Text = ""
        frm.StartPosition = FormStartPosition.CenterParent
        Dim result As DialogResult = frm.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            LoadPunchRecordGrid(frm.DeviceLogId)
        End If
    End Sub

    Private Sub btnEditPunchRecord_Click(sender As Object, e As System.EventArgs) Handles btnEditPunchRecord.Click
        If DGVPunchRecords.SelectedRows.Count > 0 Then
            Dim frm As New frmAddEditPunchLog

            ' Rows with IsManual 0 cannot be edited; the hidden column's value is still readable
            ' through the cell.
            If DGVPunchRecords.SelectedRows(0).Cells("Ismanual").Value = 0 Then
                MessageBox.Show("Only Manual Entry editing is allowed.", " Device Log Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            frm.Text = "Edit Punch Record"
            frm.SystemUserId = SystemUserId
            frm.DeviceLogId = DGVPunchRecords.SelectedRows(0).Cells("Id").Value
            frm.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = frm.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                LoadPunchRecordGrid(frm.DeviceLogId)
            End If
        End If
    End Sub

    Private Sub btnDeletePunchRecord_Click(sender As Object, e As System.EventArgs) Handles btnDeletePunchRecord.Click
        If DGVPunchRecords.SelectedRows.Count > 0 Then
            ' The delete is confirmed first; the IsManual check runs only after OK, and rows with
            ' 0 are refused.
            If MessageBox.Show("Are you want to delete ?", "Delete Leave Record", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Return
            End If

            If DGVPunchRecords.SelectedRows(0).Cells("Ismanual").Value = 0 Then
                MessageBox.Show("Only Manual Entry deleting is allowed.", " Device Log Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim DeviceLogId As Integer
            Dim Success As Integer = 0
            DeviceLogId = DGVPunchRecords.SelectedRows(0).Cells("Id").Value
            objEmployeeManagement.DeleteEmployeePunchRecord(DeviceLogId, Success, SystemUserId)

            ' On success the message is shown before the reload, the reverse of the other delete
            ' handlers, and the reload reselects nothing.
            If Success = 0 Then
                MessageBox.Show("Punch Record deleted successfully.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadPunchRecordGrid()
            Else
                MessageBox.Show("Unable to delete OnDuty Record.", "Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads with the current leave-tab filters and no reselection.
    ''' </summary>
    Private Sub btnLeaveView_Click(sender As Object, e As System.EventArgs) Handles btnLeaveView.Click
        LoadLeaveRecordGrid()
    End Sub

    Private Sub btnViewLeaveSummary_Click(sender As Object, e As System.EventArgs) Handles btnViewLeaveSummary.Click
        LoadLeaveSummaryGrid(0)
    End Sub

    Private Sub btnViewOD_Click(sender As Object, e As System.EventArgs) Handles btnViewOD.Click
        LoadOnDutyRecordGrid()
    End Sub
End Class
