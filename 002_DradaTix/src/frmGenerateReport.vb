' Builds attendance, punch-log, leave, on-duty and snapshot reports for the choices made on this
' form and shows them in the report viewer, or writes CSV files. The caller sets ReportType before
' the form is shown. Load and LoadDailyReportSelect use it to fill the report list.
' OK_Button_Click turns the chosen company, departments, employee filters and dates into fields,
' loads the matching Employees into AttendanceDataSet, recalculates attendance if asked, and calls
' GenerateReport. GenerateReport branches on ReportType, copies source rows into typed
' ReportDataSet tables, picks an .rdlc file by the text of cmbReportType, binds the table under
' the data-source name the report expects, sets the common header parameters and opens the viewer
' modally. The CSV branches leave before the viewer step.
Imports System.IO
Imports FentaTec
Imports Microsoft.Reporting.WinForms
Imports System.Reflection
Partial Public Class frmGenerateReport

    Public Sub New()
        InitializeComponent()
        ' OK_Button_Click has no Handles clause, so this AddHandler is its only hookup; wiring it
        ' a second time would generate every report twice per click.
        AddHandler OK_Button.Click, AddressOf OK_Button_Click
    End Sub

    ''' <summary>
    ''' Reads the fields that OK_Button_Click fills (ReportType, StartDate, EndDate, CompanyId,
    ''' DepartmentIds and the exact-match flags) and the rows already loaded into the Employees
    ''' table of AttendanceDataSet, so it must run after that handler has prepared them. Each branch
    ''' fills its own new ReportDataSet. Every viewer branch ends by binding one or two tables to
    ''' the LocalReport of FrmReportViewer before the shared header parameters are set below.
    ''' </summary>
    Public Sub GenerateReport()
        ' Reset drops whatever report definition and settings an earlier run left on the same
        ' viewer, so a new path and new sources can be set cleanly.
        FrmReportViewer.ReportViewer1.Reset()
        ' Captured before any branch runs and later passed as the ReportName parameter, so the
        ' header shows the combo text, such as "Absentees report".
        Dim ReportName As String = cmbReportType.Text
        ' Read once; the Daily and Others branches iterate this many Employees rows.
        Dim EmployeeCount As Integer = AttendanceDataSet.Tables("Employees").Rows.Count
        ' ReportType picks the data shape, and cmbReportType.Text then picks the filter and the
        ' layout inside the branch. A ReportType that matches no case builds no data source and
        ' goes straight on to the parameters.
        Select Case ReportType
            Case "Daily"
                Dim DailyReportDataSet As New ReportDataSet
                ' One pass per employee, and inside it one pass per calendar day from StartDate
                ' through EndDate inclusive, so a report row holds one employee on one day.
                For Row As Integer = 0 To EmployeeCount - 1
                    Dim EmployeeAttendancemanagement As New AttendanceManagement
                    ' Called for each employee before that employee's days are filtered out of the
                    ' Attendance table. The filter below also restricts by this employee's Id, so
                    ' rows of other employees do not reach the report.
                    EmployeeAttendancemanagement.LoadEmployeeAttendanceLogs(AttendanceDataSet.Tables("Employees").Rows(Row)("Id"), AttendanceDataSet.Tables("Employees").Rows(Row)("EmployeeId"), AttendanceDataSet, StartDate, EndDate)
                    Dim AttendanceDate As Date = StartDate
                    While AttendanceDate <= EndDate
                        ' The filter matches Attendance.EmployeeId against the Id (key) of the
                        ' Employees row, not its EmployeeId code, and covers the whole day with #
                        ' date literals. For Id 12 it reads "EmployeeId = 12 and AttendanceDate
                        ' >=#<day> 00:00:00# and AttendanceDate <=#<day> 23:59:59#".
                        Dim FilterString As String = "EmployeeId =  " & AttendanceDataSet.Tables("Employees").Rows(Row)("Id").ToString() & " and AttendanceDate >=#" & AttendanceDate.ToString("yyyy-MM-dd 00:00:00") & "# and AttendanceDate <=#" & AttendanceDate.ToString("yyyy-MM-dd 23:59:59") & "# "
                        ' The exception reports narrow the same filter by matching substrings of
                        ' the combo text, so the item texts in LoadDailyReportSelect must keep
                        ' these words. The other daily layouts add nothing and list every day that
                        ' has a row.
                        If (cmbReportType.Text.Contains("Absentees")) Then
                            FilterString = FilterString & " and Status like '%Absent%' "
                        ElseIf (cmbReportType.Text.Contains("Late coming")) Then
                            ' A day counts when either LateComing or EarlyGoing is above zero.
                            FilterString = FilterString & " and (LateComing > 0 or EarlyGoing > 0)  "
                        ElseIf (cmbReportType.Text.ToLower.Contains("exceptions")) Then
                            ' "exceptions" is matched against the lowered text, so it covers "All
                            ' exceptions report"; it joins the absent and late/early conditions
                            ' with or.
                            FilterString = FilterString & " and ( Status like '%Absent%' or LateComing > 0 or EarlyGoing > 0) "
                        End If

                        ' CurrentRows leaves out deleted rows. No sort is given, so if one day has
                        ' several rows, the one the view returns first is the one reported.
                        Dim AttendanceLogView As New DataView(AttendanceDataSet.Tables("Attendance"), FilterString, "", DataViewRowState.CurrentRows)
                        Dim dailyAttendanceRecord As ReportDataSet.DailyAttendanceRow
                        ' A day with no matching row, such as a present day in the Absentees
                        ' report, adds nothing to the report.
                        If AttendanceLogView.Count > 0 Then
                            dailyAttendanceRecord = CType(DailyReportDataSet.DailyAttendance.NewRow, ReportDataSet.DailyAttendanceRow)
                            dailyAttendanceRecord.CompanyName = cmbCompanies.Text
                            dailyAttendanceRecord.EmployeeId = AttendanceDataSet.Tables("Employees").Rows(Row)("EmployeeId")
                            dailyAttendanceRecord.EmployeeName = AttendanceDataSet.Tables("Employees").Rows(Row)("EmployeeName")
                            dailyAttendanceRecord.DepartmentGrade = AttendanceDataSet.Tables("Employees").Rows(Row)("Grade")
                            ' Stored as dd-MMM-yyyy text, taken from the attendance row rather
                            ' than from the loop date.
                            dailyAttendanceRecord.AttendanceDate = CDate(AttendanceLogView(0)("Attendancedate")).ToString("dd-MMM-yyyy")
                            dailyAttendanceRecord.Departmentname = AttendanceDataSet.Tables("Employees").Rows(Row)("DepartmentName")
                            dailyAttendanceRecord.Designation = AttendanceDataSet.Tables("Employees").Rows(Row)("Designation")
                            dailyAttendanceRecord.DesignationGrade = AttendanceDataSet.Tables("Employees").Rows(Row)("DesignationGrade")
                            dailyAttendanceRecord.EmploymentType = AttendanceDataSet.Tables("Employees").Rows(Row)("EmploymentType")

                            ' The stored value is split by 60: the quotient is shown as hours and
                            ' the remainder as minutes. CInt rounds to the nearest whole number,
                            ' so the check below takes one off whenever rounding went up, which
                            ' gives the floor. For 170: 170/60 = 2.83 rounds to 3, and 3*60+50 =
                            ' 230 exceeds 170, so hours becomes 2 and the text is "2 Hrs : 50
                            ' Mins". For 150: 2.5 rounds to the even 2, 2*60+30 = 150, and nothing
                            ' changes.
                            Dim workDurationSeconds As Integer = CInt(AttendanceLogView(0)("WorkDuration"))
                            Dim workDurationHrs As Integer = CInt(workDurationSeconds / 60)
                            Dim workDurationMins As Integer = workDurationSeconds Mod 60
                            If (((workDurationHrs * 60) + workDurationMins) > workDurationSeconds) Then
                                workDurationHrs = workDurationHrs - 1
                            End If
                            dailyAttendanceRecord.Duration = (workDurationHrs) & " Hrs : " & workDurationMins & " Mins"
                            ' Keeps the raw stored number next to the formatted text.
                            dailyAttendanceRecord.DurationInt = workDurationSeconds


                            dailyAttendanceRecord.Shift = CStr(AttendanceLogView(0)("ShiftCode"))
                            ' InTime and OutTime must hold values that CDate accepts; they are
                            ' shown in 24-hour HH:mm form.
                            dailyAttendanceRecord.InTime = CDate(AttendanceLogView(0)("InTime")).ToString("HH:mm")
                            dailyAttendanceRecord.OutTime = CDate(AttendanceLogView(0)("OutTime")).ToString("HH:mm")
                            dailyAttendanceRecord.Status = AttendanceLogView(0)("Status").ToString

                            dailyAttendanceRecord.InDevice = AttendanceLogView(0)("InDevice").ToString
                            dailyAttendanceRecord.OutDevice = AttendanceLogView(0)("OutDevice").ToString
                            dailyAttendanceRecord.Status = AttendanceLogView(0)("Status").ToString
                            dailyAttendanceRecord.PunchRecords = AttendanceLogView(0)("PunchRecords").ToString

                            ' The day flags are copied as Double, so fractional values such as 0.5
                            ' pass through unchanged.
                            dailyAttendanceRecord.Present = CDbl(AttendanceLogView(0)("Present"))
                            dailyAttendanceRecord.Absent = CDbl(AttendanceLogView(0)("Absent"))
                            dailyAttendanceRecord.WeeklyOff = CDbl(AttendanceLogView(0)("WeeklyOff"))
                            dailyAttendanceRecord.WeeklyOffPresent = CDbl(AttendanceLogView(0)("WeeklyOffPresent"))
                            dailyAttendanceRecord.Holiday = CDbl(AttendanceLogView(0)("Holiday"))
                            dailyAttendanceRecord.LateComing = CDbl(AttendanceLogView(0)("LateComing"))
                            dailyAttendanceRecord.EarlyGoing = CDbl(AttendanceLogView(0)("EarlyGoing"))
                            ' The same split by 60 and round-down step as the work duration above,
                            ' applied to the BreakHrs value.
                            Dim BreakHrsSecs As Integer = CInt(AttendanceLogView(0)("BreakHrs"))
                            Dim BreakHrs As Integer = CInt(BreakHrsSecs / 60)
                            Dim BreakMins As Integer = BreakHrsSecs Mod 60
                            If (((BreakHrs * 60) + BreakMins) > BreakHrsSecs) Then
                                BreakHrs = BreakHrs - 1
                            End If
                            dailyAttendanceRecord.BreakHrs = (BreakHrs) & " Hrs : " & BreakMins & " Mins"

                            ' Reuses the work-duration variables for OverStay. Duration was
                            ' already stored as text, so overwriting the variables here does not
                            ' change it.
                            Dim OverStaysecs As Integer = CInt(AttendanceLogView(0)("OverStay"))
                            workDurationHrs = CInt(OverStaysecs / 60)
                            workDurationMins = OverStaysecs Mod 60
                            If (((workDurationHrs * 60) + workDurationMins) > OverStaysecs) Then
                                workDurationHrs = workDurationHrs - 1
                            End If

                            dailyAttendanceRecord.OverStay = (workDurationHrs) & " Hrs : " & workDurationMins & " Mins"
                            DailyReportDataSet.DailyAttendance.Rows.Add(dailyAttendanceRecord)

                            ' Lets the form repaint and handle input while a long range is being
                            ' built; any click made in that time is handled in the middle of the
                            ' build.
                            Application.DoEvents()
                        End If
                        AttendanceDate = AttendanceDate.AddDays(1)
                    End While
                Next
                ' Picks the layout by exact combo text. Several exception reports share the
                ' portrait layout and differ only in the filter applied above.
                Select Case cmbReportType.Text
                    Case "Daily Attendance Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                    Case "Daily Attendance Detail Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_LandScape.rdlc"
                    Case "Absentees report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                    Case "Late coming / Early going report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                    Case "All exceptions report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                    Case "Employee Summary report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_EmployeeSummary.rdlc"
                    Case "Designation wise daily report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_DesignationWise.rdlc"
                    Case "Shift Wise daily report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_ShiftWise.rdlc"

                    Case "Employment Type wise daily report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_EmploymentTypeWise.rdlc"
                    Case "Continious Late Coming Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                    Case "CSV Export"
                        ' CSV Export drops the layout-only columns from this local table before
                        ' writing. DataColumnCollection.Remove throws if a name is missing, so
                        ' these names must stay in step with the DailyAttendance schema.
                        DailyReportDataSet.DailyAttendance.Columns.Remove("CompanyGrade")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("DepartmentGrade")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("EmployeeIdStr")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("EmployeeIdInt")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("DurationInt")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("ReportName")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("ReportTakenBy")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("ReportDate")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("CompanyLogo")
                        DailyReportDataSet.DailyAttendance.Columns.Remove("DesignationGrade")
                        Dim objUtil As New Utilities
                        ' Writes to txtFileName inside txtDirPath; both are entered on the path
                        ' panel that cmbReportType_SelectedIndexChanged shows for this item.
                        objUtil.CreateCSVFile(DailyReportDataSet.DailyAttendance, System.IO.Path.Combine(txtDirPath.Text, txtFileName.Text))
                        MessageBox.Show("Export Operation Completed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Leaves before the report parameters and the viewer, so no dialog opens
                        ' for the export.
                        Exit Sub
                End Select
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource

                ' The name must equal the data set name inside the chosen .rdlc file, or the
                ' report's tables receive no data.
                reportDataSource.Name = "ReportDataSet_DailyAttendance"
                reportDataSource.Value = DailyReportDataSet.DailyAttendance
                ' Clearing first stops a source from an earlier run from sitting beside the new
                ' one.
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)

            Case "Monthly"
                ' Caps the range at 31 days, because each day's values go into properties found by
                ' name with an index counted from StartDate. For a 45-day span, EndDate becomes
                ' StartDate plus 30, so the index stays between 1 and 31. The capped EndDate is
                ' also what the ToDate parameter shows.
                If DateDiff(DateInterval.Day, StartDate, EndDate) >= 31 Then
                    EndDate = StartDate.AddDays(30)
                End If
                Dim MonthlyReportDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim DaysReportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim employeeTable As DataTable
                employeeTable = AttendanceDataSet.Tables("Employees")
                Dim id As Integer = 0, EmpId As String = ""
                ' Widens the range to whole days: midnight of the first day through 23:59:59.999
                ' of the last.
                Dim monthstarDate As DateTime = New DateTime(StartDate.Year, StartDate.Month, StartDate.Day, 0, 0, 0, 0)
                Dim monthEndDate As DateTime = New DateTime(EndDate.Year, EndDate.Month, EndDate.Day, 23, 59, 59, 999)
                Dim day As DateTime = monthstarDate
                ' A single header row whose DayN values label the day columns of the monthly
                ' layouts. It is added once, before the employees, so the Days table holds exactly
                ' one row.
                Dim DayRecord As ReportDataSet.DaysRow = CType(MonthlyReportDataSet.Days.NewRow, ReportDataSet.DaysRow)
                ' day starts at midnight and monthEndDate ends just before the next midnight, so
                ' EndDate itself is included. Each value is the day of the month, a line break and
                ' the lowered short weekday name. A range that starts on the 28th of a 30-day
                ' month puts 28 in Day1 and 1 in Day4.
                While (day < monthEndDate)
                    Dim currentdayIndexString As String = DateDiff(DateInterval.Day, monthstarDate, day) + 1
                    Dim paradayproperty As PropertyInfo = DayRecord.GetType().GetProperty("Day" & currentdayIndexString)
                    paradayproperty.SetValue(DayRecord, Convert.ChangeType(day.Day & vbCrLf & day.ToString("ddd"), System.TypeCode.String).ToString.ToLower, Nothing)
                    day = day.AddDays(1)
                End While
                MonthlyReportDataSet.Days.Rows.Add(DayRecord)
                ' One MonthlyStatusTable row per employee, in the order of the Employees table.
                While id < employeeTable.Rows.Count
                    Dim EmployeeTablerowID As Integer = CInt(employeeTable.Rows(id)("Id"))
                    EmpId = employeeTable.Rows(id)("EmployeeId").ToString
                    Dim dayAttendance As Date = monthstarDate
                    Dim AttendanceIndex As Integer = 0
                    ' The counters start again at zero for each employee.
                    Dim AbsentCount As Double = 0, PresentCount As Double = 0
                    Dim WeeklyOffCount As Integer = 0
                    Dim WoPresentCount As Double = 0
                    Dim HolidayCount As Integer = 0
                    Dim totalLateComing As Integer = 0
                    Dim totalEarlyGoing As Integer = 0
                    Dim totalLeaves As Double = 0
                    Dim totalWorkDuration As Integer = 0
                    Dim totalBreakHrs As Integer = 0
                    Dim MonthlyStatusTableRecord As ReportDataSet.MonthlyStatusTableRow
                    MonthlyStatusTableRecord = CType(MonthlyReportDataSet.MonthlyStatusTable.NewRow, ReportDataSet.MonthlyStatusTableRow)
                    MonthlyStatusTableRecord.EmployeeId = EmpId
                    MonthlyStatusTableRecord.EmployeeName = employeeTable.Rows(id)("EmployeeName")
                    MonthlyStatusTableRecord.DepartmentGrade = employeeTable.Rows(id)("Grade")
                    MonthlyStatusTableRecord.Departmentname = employeeTable.Rows(id)("DepartmentName")
                    ' Shows the month and year of the range start, even when the range runs into
                    ' the next month.
                    MonthlyStatusTableRecord.AttendanceMonth = monthstarDate.ToString("MMM-yyyy")
                    MonthlyStatusTableRecord.AttendanceMonth = monthstarDate.ToString("MMM-yyyy")
                    Dim EmployeeAttendancemanagement As New AttendanceManagement
                    ' Loads this employee's logs over the widened range; the scan below still
                    ' checks each row's EmployeeId against this employee's Id.
                    EmployeeAttendancemanagement.LoadEmployeeAttendanceLogs(EmployeeTablerowID, EmpId, AttendanceDataSet, monthstarDate, monthEndDate)
                    Dim TotalRowsCount As Integer = AttendanceDataSet.Tables("Attendance").Rows.Count
                    ' Scans every row of the Attendance table. A day with no row leaves that day's
                    ' Status, In, Out, Duration, OverStay and Shift values unset.
                    While AttendanceIndex < TotalRowsCount
                        dayAttendance = DateTime.Parse(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("AttendanceDate").ToString)
                        ' Index 1 is the first day of the range, so a row dated on the third day
                        ' fills Status3, In3 and so on.
                        Dim currentdayIndexString As String = DateDiff(DateInterval.Day, monthstarDate, dayAttendance) + 1
                        ' Compares the key of the Employees row with Attendance.EmployeeId, the
                        ' same pairing the daily filter uses.
                        If EmployeeTablerowID = AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("EmployeeId") Then
                            Dim paraProperty_status As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("Status" & currentdayIndexString)
                            Dim paraProperty_In As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("In" & currentdayIndexString)
                            Dim paraProperty_Out As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("Out" & currentdayIndexString)
                            Dim paraProperty_Duration As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("Duration" & currentdayIndexString)
                            Dim paraProperty_OverStay As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("OverStay" & currentdayIndexString)
                            Dim paraProperty_Shift As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("Shift" & currentdayIndexString)
                            ' ShiftCode has no day index, so it is overwritten by each matching
                            ' row and ends with the shift of the last row scanned.
                            Dim paraProperty_ShiftCode As PropertyInfo = MonthlyStatusTableRecord.GetType().GetProperty("ShiftCode")
                            Dim InTime As DateTime = DateTime.Parse(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("InTime").ToString)
                            Dim OutTime As DateTime = DateTime.Parse(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("OutTime").ToString)
                            ' All seven values are converted with the type of the Status property,
                            ' so every one of these properties must accept that type.
                            paraProperty_status.SetValue(MonthlyStatusTableRecord, Convert.ChangeType(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("ShortStatus").ToString, paraProperty_status.PropertyType), Nothing)
                            paraProperty_In.SetValue(MonthlyStatusTableRecord, Convert.ChangeType(InTime.ToString("HH:mm"), paraProperty_status.PropertyType), Nothing)
                            paraProperty_Out.SetValue(MonthlyStatusTableRecord, Convert.ChangeType(OutTime.ToString("HH:mm"), paraProperty_status.PropertyType), Nothing)
                            Dim workDurationSeconds As Integer = CInt(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("WorkDuration"))
                            Dim workDurationHrs As Integer = CInt(workDurationSeconds / 60)
                            Dim workDurationMins As Integer = workDurationSeconds Mod 60
                            If (((workDurationHrs * 60) + workDurationMins) > workDurationSeconds) Then
                                workDurationHrs = workDurationHrs - 1
                            End If
                            ' The same split by 60 and round-down as in the daily branch, written
                            ' as hours:minutes without padding, so 65 shows as "1:5".
                            paraProperty_Duration.SetValue(MonthlyStatusTableRecord, Convert.ChangeType((workDurationHrs) & ":" & workDurationMins, paraProperty_status.PropertyType), Nothing)
                            workDurationSeconds = CInt(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("OverStay"))
                            workDurationHrs = CInt(workDurationSeconds / 60)
                            workDurationMins = workDurationSeconds Mod 60
                            If (((workDurationHrs * 60) + workDurationMins) > workDurationSeconds) Then
                                workDurationHrs = workDurationHrs - 1
                            End If
                            paraProperty_OverStay.SetValue(MonthlyStatusTableRecord, Convert.ChangeType((workDurationHrs) & ":" & workDurationMins, paraProperty_status.PropertyType), Nothing)

                            paraProperty_Shift.SetValue(MonthlyStatusTableRecord, Convert.ChangeType(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("ShiftCode").ToString, paraProperty_status.PropertyType), Nothing)
                            paraProperty_ShiftCode.SetValue(MonthlyStatusTableRecord, Convert.ChangeType(AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("ShiftCode").ToString, paraProperty_status.PropertyType), Nothing)
                            ' WeeklyOff and Holiday are summed for every matching day. Absent and
                            ' Present go to A and P only when WeeklyOff is not 1; on a weekly off,
                            ' the Present value is counted in WOP instead.
                            WeeklyOffCount += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("WeeklyOff")
                            HolidayCount += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("Holiday")

                            If AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("WeeklyOff") <> 1 Then
                                AbsentCount += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("Absent")
                                PresentCount += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("Present")
                            Else
                                WoPresentCount += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("Present")
                            End If
                            ' Late and Early count days, not minutes: any day with LateComing
                            ' above zero adds one.
                            If AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("LateComing") > 0 Then totalLateComing += 1
                            If AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("EarlyGoing") > 0 Then totalEarlyGoing += 1
                            ' LeaveDuration, WorkDuration and BreakHrs are added as stored; the
                            ' two durations are formatted after the scan.
                            totalLeaves += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("LeaveDuration")
                            totalWorkDuration += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("WorkDuration")
                            totalBreakHrs += AttendanceDataSet.Tables("Attendance").Rows(AttendanceIndex)("BreakHrs")
                        End If
                        AttendanceIndex = AttendanceIndex + 1
                    End While
                    MonthlyStatusTableRecord.A = AbsentCount
                    MonthlyStatusTableRecord.P = PresentCount
                    MonthlyStatusTableRecord.WO = WeeklyOffCount
                    MonthlyStatusTableRecord.H = HolidayCount
                    MonthlyStatusTableRecord.WOP = WoPresentCount
                    MonthlyStatusTableRecord.Late = totalLateComing
                    MonthlyStatusTableRecord.Early = totalEarlyGoing
                    MonthlyStatusTableRecord.Leave = totalLeaves
                    'Calculate Duration
                    Dim durationSecs As Integer = totalWorkDuration
                    ' The monthly totals use the same split. A total of 2450 gives 40.83, which
                    ' rounds to 41; 41*60+50 = 2510 exceeds 2450, so the text is "40:50".
                    Dim durationHrs As Integer = CInt(durationSecs / 60)
                    Dim durationMins As Integer = durationSecs Mod 60
                    If (((durationHrs * 60) + durationMins) > durationSecs) Then
                        durationHrs = durationHrs - 1
                    End If
                    MonthlyStatusTableRecord.TotalDuration = durationHrs & ":" & durationMins
                    'Calculate break time
                    durationHrs = 0
                    durationMins = 0
                    durationSecs = totalBreakHrs
                    durationHrs = CInt(durationSecs / 60)
                    durationMins = durationSecs Mod 60
                    If (((durationHrs * 60) + durationMins) > durationSecs) Then
                        durationHrs = durationHrs - 1
                    End If
                    MonthlyStatusTableRecord.TotalBreakHrs = durationHrs & ":" & durationMins

                    ' Added after all days are scanned, so an employee with no attendance rows
                    ' still gets one row, with zero counts and "0:0" totals.
                    MonthlyReportDataSet.MonthlyStatusTable.Rows.Add(MonthlyStatusTableRecord)
                    id = id + 1
                End While
                ' The monthly layouts take two sources, the per-employee rows and the single Days
                ' header row, each under the name its .rdlc data set uses.
                reportDataSource.Name = "ReportDataSet_MonthlyStatusTable"
                reportDataSource.Value = MonthlyReportDataSet.MonthlyStatusTable

                DaysReportDataSource.Name = "ReportDataSet_Days"
                DaysReportDataSource.Value = MonthlyReportDataSet.Days

                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                ' The data sources are cleared before the layout is chosen and added again after
                ' it.
                Select Case cmbReportType.Text
                    Case "Monthly Status Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\MonthlyAttendance.rdlc"

                    Case "Detailed Status Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\MonthlyAttendanceDetailed.rdlc"
                    Case "Detailed Status & Over stay Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\MonthlyAttendanceDetailedOverStay.rdlc"
                    Case "Shift wise Status Report"
                        FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\MonthlyAttendance_ShiftWise.rdlc"

                End Select
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(DaysReportDataSource)
            Case "Yearly"
                Dim YearlySummaryDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim employeeTable As DataTable
                employeeTable = AttendanceDataSet.Tables("Employees")
                Dim index As Integer = 0, employeeId As String = "", employeeName As String = "", Department As String = ""
                While index < employeeTable.Rows.Count
                    Dim EmployeeTablerowID As Integer = CInt(employeeTable.Rows(index)("Id"))
                    employeeId = employeeTable.Rows(index)("EmployeeId").ToString
                    employeeName = employeeTable.Rows(index)("EmployeeName").ToString
                    Department = employeeTable.Rows(index)("DepartmentName").ToString
                    ' Only the calendar year of StartDate is used, from its first day through its
                    ' last day (the day before the next year begins).
                    Dim StartofYear As Date = New DateTime(StartDate.Year, 1, 1, 0, 0, 0, 0)
                    Dim EndofYear As Date = StartofYear.AddYears(1).AddDays(-1)
                    Dim YearlySummaryRecord As ReportDataSet.YearlySummaryRow
                    YearlySummaryRecord = CType(YearlySummaryDataSet.YearlySummary.NewRow, ReportDataSet.YearlySummaryRow)
                    YearlySummaryRecord.EmployeeId = employeeId
                    YearlySummaryRecord.EmployeeName = employeeName
                    YearlySummaryRecord.Department = Department
                    YearlySummaryRecord.Designation = employeeTable.Rows(index)("Designation")
                    YearlySummaryRecord.EmployeementType = employeeTable.Rows(index)("EmploymentType")
                    YearlySummaryRecord.Year = StartofYear.Year
                    Dim EmployeeAttendancemanagement As New AttendanceManagement
                    ' Loads the year for this employee; the SumOf columns are then read from the
                    ' first Attendance row.
                    EmployeeAttendancemanagement.LoadEmployeeDataSet(EmployeeTablerowID, employeeId, AttendanceDataSet, StartofYear, EndofYear, True)
                    ' With no Attendance rows, the counts are set to zero instead of being read.
                    If AttendanceDataSet.Tables("Attendance").Rows.Count > 0 Then
                        YearlySummaryRecord.PresentCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfPresent")
                        YearlySummaryRecord.AbsentCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfAbsent")
                        YearlySummaryRecord.LateComingCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfLateComing")
                        YearlySummaryRecord.EarlyGoingCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfEarlyGoing")
                        YearlySummaryRecord.WOCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfWeeklyOff")
                        YearlySummaryRecord.WOPCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfWeeklyOffPresent")
                        YearlySummaryRecord.HolidaysCount = AttendanceDataSet.Tables("Attendance").Rows(0).Item("SumOfHoliday")
                        ' HPCount is set to 0 in both branches.
                        YearlySummaryRecord.HPCount = 0
                    Else
                        YearlySummaryRecord.PresentCount = 0
                        YearlySummaryRecord.AbsentCount = 0
                        YearlySummaryRecord.LateComingCount = 0
                        YearlySummaryRecord.EarlyGoingCount = 0
                        YearlySummaryRecord.WOCount = 0
                        YearlySummaryRecord.HolidaysCount = 0
                        YearlySummaryRecord.HPCount = 0
                    End If

                    ' Each EmployeeLeaves row appends "<LeaveType>:<TotalLeave> " to one text, so
                    ' two rows give two pairs separated by spaces, with a trailing space.
                    YearlySummaryRecord.LeaveDetails = String.Empty
                    For indexLeaves As Integer = 0 To AttendanceDataSet.Tables("EmployeeLeaves").Rows.Count - 1
                        YearlySummaryRecord.LeaveDetails &= AttendanceDataSet.Tables("EmployeeLeaves").Rows(indexLeaves).Item("LeaveType") & ":" & AttendanceDataSet.Tables("EmployeeLeaves").Rows(indexLeaves).Item("TotalLeave") & " "
                    Next
                    YearlySummaryDataSet.YearlySummary.Rows.Add(YearlySummaryRecord)
                    index = index + 1
                End While
                reportDataSource.Name = "ReportDataSet_YearlySummary"
                reportDataSource.Value = YearlySummaryDataSet.YearlySummary
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\YearlySummary.rdlc"
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
            Case "Logs"
                Dim PunchRecordsDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim objManagement As New DeviceManagement
                Dim dsLogs As New DataSet
                ' Whole days again: the logs run from midnight of StartDate through the last
                ' millisecond of EndDate.
                Dim LogStartDate As DateTime = New DateTime(StartDate.Year, StartDate.Month, StartDate.Day, 0, 0, 0, 0)
                Dim LogEndDate As DateTime = New DateTime(EndDate.Year, EndDate.Month, EndDate.Day, 23, 59, 59, 999)
                ' The employee id and name are passed as typed, together with their exact-match
                ' check boxes, without the quote and # replacement that the Leave and OnDuty
                ' branches apply.
                objManagement.GetDeviceLogList(dsLogs, LogStartDate, LogEndDate, 0, txtEmployeeId.Text, chkEmployeeIdExact.Checked, txtEmployeename.Text, chkEmployeeNameExact.Checked, 0, "DownloadDate", False)
                Dim TotalRowsCount As Integer = dsLogs.Tables(0).Rows.Count
                For Row As Integer = 0 To TotalRowsCount - 1
                    Dim PunchLogRecord As ReportDataSet.PunchLogsRow
                    PunchLogRecord = CType(PunchRecordsDataSet.PunchLogs.NewRow, ReportDataSet.PunchLogsRow)
                    ' The log's UserId is shown as the employee id.
                    PunchLogRecord.EmployeeId = dsLogs.Tables(0).Rows(Row).Item("UserId").ToString
                    PunchLogRecord.EmployeeName = dsLogs.Tables(0).Rows(Row).Item("EmployeeName").ToString
                    PunchLogRecord.Department = dsLogs.Tables(0).Rows(Row).Item("DepartmentName").ToString
                    PunchLogRecord.DeviceName = dsLogs.Tables(0).Rows(Row).Item("DeviceName").ToString
                    ' Both dates pass through ToString and Date.Parse, so each must hold a date
                    ' that can be parsed.
                    PunchLogRecord.DownloadDate = Date.Parse(dsLogs.Tables(0).Rows(Row).Item("DownloadDate").ToString)
                    PunchLogRecord.LogDate = Date.Parse(dsLogs.Tables(0).Rows(Row).Item("LogDate").ToString)
                    PunchLogRecord.FunctionCode = dsLogs.Tables(0).Rows(Row).Item("FunctionCode").ToString
                    PunchLogRecord.ManualEntry = dsLogs.Tables(0).Rows(Row).Item("IsManual").ToString
                    PunchRecordsDataSet.PunchLogs.Rows.Add(PunchLogRecord)
                    Application.DoEvents()
                Next
                ' Device Wise Report gets its own layout; any other text falls back to the
                ' employee-wise one.
                If cmbReportType.Text = "Employee Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\PunchLogRecordsEmployeeWise.rdlc"
                ElseIf cmbReportType.Text = "Device Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\PunchLogRecords.rdlc"
                Else
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\PunchLogRecordsEmployeeWise.rdlc"
                End If
                reportDataSource.Name = "ReportDataSet_PunchLogs"
                reportDataSource.Value = PunchRecordsDataSet.PunchLogs
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
            Case "Leave"
                Dim LeaveRecordsDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim objEmployeeManagement As New EmployeeManagement
                Dim dsLeaveRecords As New DataSet
                ' Single quotes are stripped from the typed id and name and # is replaced before
                ' they are passed on, as in the LoadAttendanceDataSet call. CompanyId and
                ' DepartmentIds come from OK_Button_Click.
                objEmployeeManagement.GetEmployeeLeaves(dsLeaveRecords, StartDate, EndDate, CompanyId, DepartmentIds, _
                                                        txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456").Replace("#", "@123456"), EmployeeIdExact, _
                                                        txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), EmployeeNameExact)
                Dim TotalRowsCount As Integer = dsLeaveRecords.Tables(0).Rows.Count
                For Row As Integer = 0 To TotalRowsCount - 1
                    Dim LeaveRecord As ReportDataSet.RecordsRow
                    LeaveRecord = CType(LeaveRecordsDataSet.Records.NewRow, ReportDataSet.RecordsRow)
                    LeaveRecord.EmployeeId = dsLeaveRecords.Tables(0).Rows(Row).Item("EmployeeId").ToString
                    LeaveRecord.EmployeeName = dsLeaveRecords.Tables(0).Rows(Row).Item("EmployeeName").ToString
                    LeaveRecord.Department = dsLeaveRecords.Tables(0).Rows(Row).Item("DepartmentName").ToString
                    LeaveRecord.DepartmentGrade = dsLeaveRecords.Tables(0).Rows(Row).Item("Grade").ToString
                    ' The dates pass through ToString and Date.Parse, so an empty FromDate, ToDate
                    ' or ApprovedDate makes Date.Parse throw and stops the report.
                    LeaveRecord.Fromdate = Date.Parse(dsLeaveRecords.Tables(0).Rows(Row).Item("FromDate").ToString)
                    LeaveRecord.ToDate = Date.Parse(dsLeaveRecords.Tables(0).Rows(Row).Item("ToDate").ToString)
                    LeaveRecord.RecordType = dsLeaveRecords.Tables(0).Rows(Row).Item("LeaveType").ToString
                    LeaveRecord.Reason = dsLeaveRecords.Tables(0).Rows(Row).Item("Reason").ToString
                    LeaveRecord.Remark = dsLeaveRecords.Tables(0).Rows(Row).Item("Remark").ToString
                    LeaveRecord.Status = dsLeaveRecords.Tables(0).Rows(Row).Item("Status").ToString
                    LeaveRecord.ApprovedBy = dsLeaveRecords.Tables(0).Rows(Row).Item("ApprovedBy").ToString
                    LeaveRecord.ApprovedDate = Date.Parse(dsLeaveRecords.Tables(0).Rows(Row).Item("ApprovedDate").ToString)
                    LeaveRecordsDataSet.Records.Rows.Add(LeaveRecord)
                    Application.DoEvents()
                Next
                ' Department Wise Report and any other text use the same layout.
                If cmbReportType.Text = "Employee Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\LeaveRecordsEmployeeWise.rdlc"
                ElseIf cmbReportType.Text = "Department Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\LeaveRecords.rdlc"
                Else
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\LeaveRecords.rdlc"
                End If
                reportDataSource.Name = "ReportDataSet_Records"
                reportDataSource.Value = LeaveRecordsDataSet.Records
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
            Case "OnDuty"
                Dim OnDutyRecordsDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim objEmployeeManagement As New EmployeeManagement
                Dim dsOnDutyRecords As New DataSet
                ' The same filters and text clean-up as the Leave branch; OnDuty rows go into the
                ' same Records table under the same data source name.
                objEmployeeManagement.GetEmployeeOnDuty(dsOnDutyRecords, StartDate, EndDate, CompanyId, DepartmentIds, _
                                                        txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), EmployeeIdExact, _
                                                        txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), EmployeeNameExact)
                Dim TotalRowsCount As Integer = dsOnDutyRecords.Tables(0).Rows.Count
                For Row As Integer = 0 To TotalRowsCount - 1
                    Dim OnDutyRecord As ReportDataSet.RecordsRow
                    OnDutyRecord = CType(OnDutyRecordsDataSet.Records.NewRow, ReportDataSet.RecordsRow)
                    OnDutyRecord.EmployeeId = dsOnDutyRecords.Tables(0).Rows(Row).Item("EmployeeId").ToString
                    OnDutyRecord.EmployeeName = dsOnDutyRecords.Tables(0).Rows(Row).Item("EmployeeName").ToString
                    OnDutyRecord.Department = dsOnDutyRecords.Tables(0).Rows(Row).Item("DepartmentName").ToString
                    OnDutyRecord.DepartmentGrade = dsOnDutyRecords.Tables(0).Rows(Row).Item("Grade").ToString
                    OnDutyRecord.Fromdate = Date.Parse(dsOnDutyRecords.Tables(0).Rows(Row).Item("FromDate").ToString)
                    ' InTime and OutTime are parsed as full dates, the same way as FromDate and
                    ' ToDate.
                    OnDutyRecord.InTime = Date.Parse(dsOnDutyRecords.Tables(0).Rows(Row).Item("InTime").ToString)
                    OnDutyRecord.ToDate = Date.Parse(dsOnDutyRecords.Tables(0).Rows(Row).Item("ToDate").ToString)
                    OnDutyRecord.OutTime = Date.Parse(dsOnDutyRecords.Tables(0).Rows(Row).Item("OutTime").ToString)
                    OnDutyRecord.Reason = dsOnDutyRecords.Tables(0).Rows(Row).Item("Reason").ToString
                    OnDutyRecord.Remark = dsOnDutyRecords.Tables(0).Rows(Row).Item("Remark").ToString
                    OnDutyRecord.Status = dsOnDutyRecords.Tables(0).Rows(Row).Item("Status").ToString
                    OnDutyRecord.ApprovedBy = dsOnDutyRecords.Tables(0).Rows(Row).Item("ApprovedBy").ToString
                    OnDutyRecord.ApprovedDate = Date.Parse(dsOnDutyRecords.Tables(0).Rows(Row).Item("ApprovedDate").ToString)
                    OnDutyRecordsDataSet.Records.Rows.Add(OnDutyRecord)
                    Application.DoEvents()
                Next
                If cmbReportType.Text = "Employee Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\OnDutyRecordsEmployeeWise.rdlc"
                ElseIf cmbReportType.Text = "Department Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\OnDutyRecords.rdlc"
                Else
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\OnDutyRecords.rdlc"
                End If
                reportDataSource.Name = "ReportDataSet_Records"
                reportDataSource.Value = OnDutyRecordsDataSet.Records
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
            Case "CSV"
                Dim objAttendanceManagement As New AttendanceManagement
                Dim dsreport As New DataSet
                ' Passes StartDate and EndDate as OK_Button_Click set them, at midnight of each
                ' day, without widening to the end of the last day.
                objAttendanceManagement.LoadAttendanceLogs(dsreport, StartDate, EndDate)
                Dim objDlg As New FolderBrowserDialog
                ' The folder is asked for only after the data is loaded; cancelling writes
                ' nothing.
                Dim objDlgresult As DialogResult = objDlg.ShowDialog

                If objDlgresult = Windows.Forms.DialogResult.OK Then
                    Dim objUtil As New Utilities
                    ' The file name is fixed; only the folder comes from the dialog.
                    objUtil.CreateCSVFile(dsreport.Tables(0), objDlg.SelectedPath & "\Attendance Log Report.csv")

                    MessageBox.Show("CSV file created.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' Both outcomes leave here, so this branch does not open the viewer.
                Exit Sub
            Case "RandomPunch"
                Dim DailyDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
                Dim objDeviceManagement As New DeviceManagement
                Dim dslogs As New DataSet
                Dim dtEmployeeList As DataTable = AttendanceDataSet.Tables("Employees")

                ' Passes the exact snapshot window from OK_Button_Click, unlike the Logs branch,
                ' which widens the range to whole days.
                objDeviceManagement.GetDeviceLogList(dslogs, StartDate, EndDate, 0, txtEmployeeId.Text, chkEmployeeIdExact.Checked, txtEmployeename.Text, chkEmployeeNameExact.Checked, 0, "DownloadDate", False)
                Dim TotalRowsCount As Integer = dslogs.Tables(0).Rows.Count

                ' Every loaded employee is checked against the logs, which gives the split between
                ' punched and not punched.
                For i As Integer = 0 To dtEmployeeList.Rows.Count - 1
                    Dim dailyattendanceRecord As ReportDataSet.DailyAttendanceRow
                    dailyattendanceRecord = CType(DailyDataSet.DailyAttendance.NewRow, ReportDataSet.DailyAttendanceRow)
                    dailyattendanceRecord.EmployeeId = dtEmployeeList.Rows(i)("EmployeeId").ToString
                    dailyattendanceRecord.EmployeeName = dtEmployeeList.Rows(i)("EmployeeName").ToString
                    dailyattendanceRecord.Departmentname = dtEmployeeList.Rows(i)("DepartmentName").ToString
                    dailyattendanceRecord.DepartmentGrade = dtEmployeeList.Rows(i)("Grade").ToString
                    ' AttendanceDate holds the start of the window.
                    dailyattendanceRecord.AttendanceDate = StartDate
                    dailyattendanceRecord.PunchRecords = ""
                    Dim AttendanceLogView As New DataView(dslogs.Tables(0))
                    ' Matches the log's UserId to the employee's EmployeeId code as text, unlike
                    ' the attendance branches, which use the row Id.
                    AttendanceLogView.RowFilter = "UserId = '" & dtEmployeeList.Rows(i)("EmployeeId") & "' "
                    ' "Punched" keeps only employees with at least one log and "Not Punched" only
                    ' those with none. Any other status text, such as the default "All", keeps
                    ' both, with the status set to match.
                    If cmbStatus.Text = "Punched" Then
                        If AttendanceLogView.Count > 0 Then
                            dailyattendanceRecord.Status = "Punched"
                            For index As Integer = 0 To AttendanceLogView.Count - 1
                                ' Each punch is appended as HH:mm:ss followed by a semicolon, so
                                ' two punches read like "09:01:05;09:20:00;".
                                dailyattendanceRecord.PunchRecords += DateTime.Parse(AttendanceLogView.ToTable.Rows(index)("LogDate").ToString).ToString("HH:mm:ss") & ";"
                            Next
                            DailyDataSet.DailyAttendance.Rows.Add(dailyattendanceRecord)
                        End If
                    ElseIf cmbStatus.Text = "Not Punched" Then
                        If AttendanceLogView.Count = 0 Then
                            dailyattendanceRecord.Status = "Not Punched"
                            DailyDataSet.DailyAttendance.Rows.Add(dailyattendanceRecord)
                        End If
                    Else
                        If AttendanceLogView.Count > 0 Then
                            dailyattendanceRecord.Status = "Punched"
                            For index As Integer = 0 To AttendanceLogView.Count - 1
                                dailyattendanceRecord.PunchRecords += DateTime.Parse(AttendanceLogView.ToTable.Rows(index)("LogDate").ToString).ToString("HH:mm:ss") & ";"
                            Next
                        Else
                            dailyattendanceRecord.Status = "Not Punched"
                        End If
                        DailyDataSet.DailyAttendance.Rows.Add(dailyattendanceRecord)
                    End If
                Next

                ' All three choices load the same layout; the status changes only which rows were
                ' added.
                If cmbStatus.Text = "Punched" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_RandomPunch.rdlc"
                ElseIf cmbStatus.Text = "Not Punched" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_RandomPunch.rdlc"
                Else
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_RandomPunch.rdlc"
                End If

                reportDataSource.Name = "ReportDataSet_DailyAttendance"
                reportDataSource.Value = DailyDataSet.DailyAttendance
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
            Case "Others"
                Dim DailyDataSet As New ReportDataSet
                Dim reportDataSource As New Microsoft.Reporting.WinForms.ReportDataSource

                ' Builds one row per employee without reading attendance. Even positions get
                ' today's date and "Even", odd positions get tomorrow's date and "Odd".
                For i As Integer = 0 To EmployeeCount - 1
                    Dim dailyattendanceRecord As ReportDataSet.DailyAttendanceRow
                    dailyattendanceRecord = CType(DailyDataSet.DailyAttendance.NewRow, ReportDataSet.DailyAttendanceRow)
                    dailyattendanceRecord.EmployeeId = AttendanceDataSet.Tables("Employees").Rows(i)("EmployeeId")
                    dailyattendanceRecord.EmployeeIdStr = ""
                    dailyattendanceRecord.EmployeeIdInt = ""
                    dailyattendanceRecord.EmployeeName = AttendanceDataSet.Tables("Employees").Rows(i)("EmployeeId")
                    dailyattendanceRecord.DepartmentGrade = ""
                    If i Mod 2 = 0 Then
                        dailyattendanceRecord.AttendanceDate = Now.ToString("dd-MMM-yyyy")
                        dailyattendanceRecord.Departmentname = "Even"
                    Else
                        dailyattendanceRecord.AttendanceDate = Now.AddDays(1).ToString("dd-MMM-yyyy")
                        dailyattendanceRecord.Departmentname = "Odd"
                    End If
                    dailyattendanceRecord.Shift = ""
                    dailyattendanceRecord.ShiftInTime = ""
                    dailyattendanceRecord.ShiftOutTime = ""
                    dailyattendanceRecord.Status = ""
                    DailyDataSet.DailyAttendance.Rows.Add(dailyattendanceRecord)
                    Application.DoEvents()
                Next
                reportDataSource.Name = "ReportDataSet_DailyAttendance"
                reportDataSource.Value = DailyDataSet.DailyAttendance
                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Clear()

                ' Employee Wise Report uses the employee summary layout; anything else uses the
                ' portrait one.
                If cmbReportType.Text = "Employee Wise Report" Then
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_EmployeeSummary.rdlc"
                Else
                    FrmReportViewer.ReportViewer1.LocalReport.ReportPath = System.AppDomain.CurrentDomain.BaseDirectory & "\Reports\DailyAttendance_Potrait.rdlc"
                End If

                FrmReportViewer.ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
        End Select
        'Add Company Logo
        Dim objMasters As New Masters
        Dim dsCompanyDetails As New DataSet
        ' Details for the chosen CompanyId. Only the first row is read, so a matching company must
        ' be found for any report shown in the viewer.
        objMasters.GetCompanyDetails(CompanyId, dsCompanyDetails)
        Dim CompanyLogo As Microsoft.Reporting.WinForms.ReportParameter
        ' A stored logo is passed as the Base64 text of its bytes; without one, the parameter is
        ' an empty string.
        If Not IsDBNull(dsCompanyDetails.Tables(0).Rows(0).Item("Logo")) Then
            CompanyLogo = New Microsoft.Reporting.WinForms.ReportParameter("CompanyLogo", Convert.ToBase64String(CType(dsCompanyDetails.Tables(0).Rows(0).Item("Logo"), Byte())))
        Else
            CompanyLogo = New Microsoft.Reporting.WinForms.ReportParameter("CompanyLogo", "")
        End If
        ' Header parameters shared by all viewer reports. GeneratedBy is the fixed text
        ' "Administrator", and the dates use dd-MMM-yyyy, with EndDate reflecting any monthly cap.
        Dim CompanyName As New Microsoft.Reporting.WinForms.ReportParameter("CompanyName", dsCompanyDetails.Tables(0).Rows(0).Item("CompanyName").ToString)

        Dim GeneratedBy_Report As New Microsoft.Reporting.WinForms.ReportParameter("GeneratedBy", "Administrator")
        Dim GeneratedDate_Report As New Microsoft.Reporting.WinForms.ReportParameter("GeneratedDate", Now.ToString("dd-MMM-yyyy HH:mm"))
        Dim ReportName_Report As New Microsoft.Reporting.WinForms.ReportParameter("ReportName", ReportName)
        Dim FromDate_Report As New Microsoft.Reporting.WinForms.ReportParameter("FromDate", StartDate.ToString("dd-MMM-yyyy"))
        Dim ToDate_Report As New Microsoft.Reporting.WinForms.ReportParameter("ToDate", EndDate.ToString("dd-MMM-yyyy"))


        ' Sent in one call, after the branch has chosen ReportPath and its data sources, so the
        ' values apply to that report.
        FrmReportViewer.ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {CompanyLogo, CompanyName, GeneratedBy_Report, GeneratedDate_Report, ReportName_Report, FromDate_Report, ToDate_Report})

        FrmReportViewer.ReportViewer1.BringToFront()
        FrmReportViewer.ReportViewer1.ShowProgress = True
        ' External images are enabled on the local report before the dialog opens.
        FrmReportViewer.ReportViewer1.LocalReport.EnableExternalImages = True
        FrmReportViewer.StartPosition = FormStartPosition.CenterParent
        FrmReportViewer.WindowState = FormWindowState.Maximized
        ' ShowDialog blocks until the viewer closes; the lines after it run only then.
        FrmReportViewer.ShowDialog()
        FrmReportViewer.BringToFront()
        FrmReportViewer.Select()
    End Sub

    ''' <summary>
    ''' Wired in New. Reads the selection into the fields GenerateReport uses, loads the Employees
    ''' of that selection into AttendanceDataSet, recalculates attendance when asked, and then
    ''' runs GenerateReport for the ReportType the caller set.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' SelectedValue is the CompanyId column set as ValueMember in Load; with no company
        ' selected, it converts to 0.
        CompanyId = cmbCompanies.SelectedValue
        DepartmentIds = ""
        ' With every department or none selected, no department filter is passed.
        If (lstDepartments.SelectedItems.Count <> lstDepartments.Items.Count) And (lstDepartments.SelectedItems.Count <> 0) Then
            ' Only a partial selection builds a list. More than 25 departments ends the click with
            ' a message, and nothing is loaded.
            If lstDepartments.SelectedItems.Count > 25 Then
                MessageBox.Show("Maximum 25 departments can be selected", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Builds a bracketed list from the first column of each selected row, ending with 0 so
            ' the last comma is closed: departments 3 and 7 give "(3,7,0)".
            DepartmentIds = "("
            Dim I As Integer = 0
            While I < lstDepartments.SelectedItems.Count
                DepartmentIds = DepartmentIds & lstDepartments.SelectedItems(I)(0) & ","
                I = I + 1
            End While
            DepartmentIds = DepartmentIds & "0)"
        End If
        ' The check boxes become 1 or 0 for the loading calls and for the Leave and OnDuty
        ' branches.
        If chkEmployeeIdExact.Checked Then EmployeeIdExact = 1 Else EmployeeIdExact = 0
        If chkEmployeeNameExact.Checked Then EmployeeNameExact = 1 Else EmployeeNameExact = 0
        Select Case ReportType
            Case "RandomPunch"
                ' The snapshot spans the interval in minutes from the chosen date and time, back in
                ' time when the interval is negative (the default is -30).
                Dim SnapshotTime As Date = DTPickerDate_Random.Value.Date + DTPickerTime_Random.Value.TimeOfDay
                ' Val reads the leading number of the text, so an empty or non-numeric interval
                ' gives 0 and a zero-length window with StartDate equal to EndDate. A snapshot at
                ' 10:00 with -30 gives 09:30 to 10:00.
                Dim IntervalTime As Date = SnapshotTime.AddMinutes(Val(txtIntervals.Text))
                If IntervalTime < SnapshotTime Then
                    StartDate = IntervalTime
                    EndDate = SnapshotTime
                Else
                    StartDate = SnapshotTime
                    EndDate = IntervalTime
                End If
            Case "Yearly"
                ' Only the year of DTFromDate counts; DTToDate is disabled for this report.
                StartDate = New Date(DTFromDate.Value.Year, 1, 1)
                EndDate = New Date(DTFromDate.Value.Year, 12, 31)
            ' The other reports use whole dates from both pickers; the time part is dropped.
            Case Else
                StartDate = DTFromDate.Value.Date
                EndDate = DTToDate.Value.Date
        End Select
        Dim objAttendanceManagement As New AttendanceManagement
        ' Fills the Employees table that every branch of GenerateReport iterates, using the
        ' filters the user set; here the quote and # clean-up is applied to the typed id and name.
        objAttendanceManagement.LoadAttendanceDataSet(CompanyId, DepartmentIds, txtEmployeeId.Text.Replace("'", "").Replace("#", "@123456"), EmployeeIdExact, txtEmployeename.Text.Replace("'", "").Replace("#", "@123456"), EmployeeNameExact, AttendanceDataSet, StartDate, EndDate)
        ' Only the Daily and Monthly reports recalculate; the others show the stored attendance. A
        ' frozen month is not calculated again, as in frmCalculateAttendance; the report then
        ' shows the stored attendance.
        If chkCalculateAttendance.Checked And (ReportType = "Daily" Or ReportType = "Monthly") Then
            Dim objMasters As New Masters
            Dim IsFreezed As Integer = 0
            Dim CheckDate As Date = StartDate
            ' Checks StartDate, then the same day in each following month while it stays before
            ' EndDate, and then EndDate itself, stopping at the first frozen month. For a range
            ' from the 15th of one month to the 10th of the month two later, it checks the 15th,
            ' the 15th of the next month, and then the 10th.
            While CheckDate < EndDate And IsFreezed = 0
                objMasters.CheckIsFreezed(CheckDate.ToString("yyyy-MM-dd"), IsFreezed)
                CheckDate = CheckDate.AddMonths(1)
            End While
            If IsFreezed = 0 Then objMasters.CheckIsFreezed(EndDate.ToString("yyyy-MM-dd"), IsFreezed)
            If IsFreezed = 0 Then
                Dim EmployeeCount As Integer = AttendanceDataSet.Tables("Employees").Rows.Count
                ' The button stays disabled while DoEvents runs inside the loop, so a second click
                ' cannot start another calculation over the same data set.
                OK_Button.Enabled = False
                For Row As Integer = 0 To EmployeeCount - 1
                    lblStatus.Text = "Calculating attendance: " & (Row + 1) & " of " & EmployeeCount
                    Application.DoEvents()
                    ' Recalculates one employee at a time, by the Id of the Employees row, over
                    ' the same range the report will read.
                    objAttendanceManagement.CalculateEmployeeAttendance(CInt(AttendanceDataSet.Tables("Employees").Rows(Row)("Id")), AttendanceDataSet, StartDate, EndDate, False, True)
                Next
                OK_Button.Enabled = True
            End If
            ' Cleared whether or not the calculation ran.
            lblStatus.Text = ""
        End If
        GenerateReport()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Setting DialogResult closes a form that was shown modally; Close also closes it when it
        ' was shown without ShowDialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Set by the caller before the form is shown. Load, LoadDailyReportSelect, OK_Button_Click and
    ''' GenerateReport all branch on its value, which must be one of their case texts, such as
    ''' "Daily" or "RandomPunch".
    ''' </summary>
    Public ReportType As String
    ''' <summary>
    ''' OK_Button_Click sets these fields from the selection before it runs GenerateReport, which
    ''' reads them. StartDate and EndDate are changed in place by the monthly cap.
    ''' </summary>
    Dim AttendanceDataSet As New DataSet
    Dim CompanyId As Integer
    Dim StartDate As DateTime
    Dim EndDate As DateTime
    Private Sub frmGenerateReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblStatus.Text = ""
        ' Only the snapshot report uses the date-and-time panel; the others use the two date
        ' pickers.
        If ReportType = "RandomPunch" Then
            pnlRandomPanel.Visible = True
            DTFromDate.Visible = False
            DTToDate.Visible = False
        Else
            pnlRandomPanel.Visible = False
            DTFromDate.Visible = True
            DTToDate.Visible = True
        End If
        pnlRandomPanel.Location = New Point(12, 95)
        ' The interval box starts at defaultIntervals.
        txtIntervals.Text = defaultIntervals.ToString
        cmbStatus.Text = "All"
        Dim objMasters As New Masters
        Dim dsCompanies As New DataSet
        ' Lists the companies available to LoggedInUserId.
        objMasters.GetCompanies(dsCompanies, LoggedInUserId)
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue gives the
        ' CompanyId that cmbCompanies_SelectedIndexChanged and OK_Button_Click read.
        cmbCompanies.DataSource = dsCompanies.Tables(0)
        ' Left unselected if the user has no companies.
        If cmbCompanies.Items.Count > 0 Then cmbCompanies.SelectedIndex = 0
        ' Fills the report list for ReportType after the companies are bound.
        LoadDailyReportSelect()
    End Sub
    ''' <summary>
    ''' Minutes added to the snapshot time; a negative value makes the window end at the chosen
    ''' time.
    ''' </summary>
    Private defaultIntervals As Integer = -30
    ''' <summary>
    ''' DepartmentIds stays empty when all departments or none are selected; EmployeeIdExact and
    ''' EmployeeNameExact hold 1 or 0.
    ''' </summary>
    Dim DepartmentIds As String = ""
    Dim EmployeeIdExact As Integer = 0
    Dim EmployeeNameExact As Integer = 0
    ''' <summary>
    ''' Reloads the department list for the newly selected company and selects all of it, so by
    ''' default OK_Button_Click sends no department filter.
    ''' </summary>
    Private Sub cmbCompanies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        Dim objMasters As New Masters
        Dim dsDepartments As New DataSet
        objMasters.GetDepartments(cmbCompanies.SelectedValue, "", dsDepartments)
        lstDepartments.DataSource = dsDepartments.Tables(0)
        lstDepartments.ValueMember = "DepartmentId"
        lstDepartments.DisplayMember = "DepartmentName"
        ' Reuses the Select All handler; it does not read its event argument, so Nothing is
        ' passed.
        lnkSelectAll_LinkClicked(sender, Nothing)
    End Sub
    ''' <summary>
    ''' Selects each department in turn. With all of them selected, OK_Button_Click sends no
    ''' department filter.
    ''' </summary>
    Private Sub lnkSelectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSelectAll.LinkClicked
        Dim i As Integer
        For i = 0 To lstDepartments.Items.Count - 1
            lstDepartments.SelectedItems.Add(lstDepartments.Items(i))
        Next i
    End Sub

    ''' <summary>
    ''' Clears the selection. With none selected, OK_Button_Click also sends no department filter,
    ''' the same as selecting all.
    ''' </summary>
    Private Sub lnkDeselectAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeselectAll.LinkClicked
        Dim i As Integer
        For i = 0 To lstDepartments.Items.Count - 1
            lstDepartments.SelectedItems.Remove(lstDepartments.Items(i))
        Next i
    End Sub

    ''' <summary>
    ''' Fills the second-level choice for ReportType. The item texts must match the Select Case
    ''' texts and substrings in GenerateReport exactly, since that method chooses filters and
    ''' layouts from cmbReportType.Text.
    ''' </summary>
    Sub LoadDailyReportSelect()
        ' Restores the picker state that the Yearly case changes, so each call starts from the
        ' same defaults.
        DTToDate.Enabled = True
        DTFromDate.CustomFormat = "dd/MMM/yyyy"
        cmbReportType.Items.Clear()
        Select Case ReportType
            Case "Daily"
                cmbReportType.Items.Add("Daily Attendance Report")
                cmbReportType.Items.Add("Daily Attendance Detail Report")
                cmbReportType.Items.Add("Employee Summary report")
                cmbReportType.Items.Add("Absentees report")
                cmbReportType.Items.Add("Late coming / Early going report")
                cmbReportType.Items.Add("All exceptions report")
                cmbReportType.Items.Add("Designation wise daily report")
                cmbReportType.Items.Add("Shift Wise daily report")
                cmbReportType.Items.Add("Employment Type wise daily report")
                ' Choosing CSV Export makes cmbReportType_SelectedIndexChanged show the output
                ' path panel.
                cmbReportType.Items.Add("CSV Export")

                cmbReportType.Text = "Daily Attendance Report"
            Case "Monthly"
                cmbReportType.Items.Add("Monthly Status Report")
                cmbReportType.Items.Add("Detailed Status Report")
                cmbReportType.Items.Add("Detailed Status & Over stay Report")
                cmbReportType.Items.Add("Shift wise Status Report")
                ' Starts the monthly range on the first day of the current month; the string is
                ' converted back to a date when it is assigned.
                DTFromDate.Value = Now.ToString("yyyy-MM-01")
                cmbReportType.Text = "Monthly Status Report"
            Case "Yearly"
                cmbReportType.Items.Add("Yearly Summary Report")
                cmbReportType.Text = "Yearly Summary Report"
                DTToDate.Enabled = False
                ' Shows only the year; OK_Button_Click then uses the first and last day of that
                ' year.
                DTFromDate.CustomFormat = "yyyy"
            Case "Logs"
                cmbReportType.Items.Add("Employee Wise Report")
                cmbReportType.Items.Add("Device Wise Report")
                cmbReportType.Text = "Employee Wise Report"
            Case "Leave"
                cmbReportType.Items.Add("Employee Wise Report")
                cmbReportType.Items.Add("Department Wise Report")
                cmbReportType.Text = "Employee Wise Report"
            Case "OnDuty"
                cmbReportType.Items.Add("Employee Wise Report")
                cmbReportType.Items.Add("Department Wise Report")
                cmbReportType.Text = "Employee Wise Report"

            Case "CSV"
                cmbReportType.Items.Add("Attendance Logs Report")
                cmbReportType.Text = "Attendance Logs Report"


            Case "RandomPunch"
                cmbReportType.Items.Add("Day Snapshot report")
                cmbReportType.Text = "Day Snapshot report"
            Case "Others"
                cmbReportType.Items.Add("Employee Wise Report")
                cmbReportType.Items.Add("Date Wise Report")
                cmbReportType.Text = "Employee Wise Report"

        End Select
    End Sub
    Private Sub cmbReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReportType.SelectedIndexChanged
        ' The path panel is shown only for CSV Export, and the form grows to fit it; any other
        ' choice hides the panel and restores the shorter height.
        If cmbReportType.Text.Contains("CSV Export") Then
            pnlPath.Visible = True
            Me.Size = New Size(607, 429)
        Else
            pnlPath.Visible = False
            Me.Size = New Size(607, 354)
        End If
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim FolderBrowser As New FolderBrowserDialog
        Dim dRes As DialogResult = FolderBrowser.ShowDialog
        If dRes = Windows.Forms.DialogResult.OK Then
            ' The chosen folder goes into txtDirPath, which the CSV Export branch combines with
            ' txtFileName.
            txtDirPath.Text = FolderBrowser.SelectedPath
        End If
    End Sub
End Class
