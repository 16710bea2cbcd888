Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Imports Xunit

' The report jobs: frmGenerateReport run as a form under Xvfb, its Generate
' Report button clicked, and the tables it hands to the report viewer read back. Data is entered
' through FentaTec (TestData); each test has its own employee, found by exact employee id.
Public Class ReportTests
    Private ReadOnly Code As String
    Private ReadOnly Id As Integer

    ' 6 March 2086 is a Wednesday, a working day under the test attendance rule.
    Private Shared ReadOnly Day As New Date(2086, 3, 6)

    Public Sub New()
        JobScreens.LogIn()
        Code = NewCode()
        Id = AddEmployee(Code, "Report Person " & Tag)
    End Sub

    ' Opens frmGenerateReport for ReportType with this test's employee and dates, lets setup set
    ' anything else, clicks Generate Report and returns the viewer's data sources by name. The
    ' viewer is read and closed (a CSV export opens none); message boxes are closed.
    Private Function Run(ByVal ReportType As String, ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal setup As Action(Of Form) = Nothing) As Dictionary(Of String, DataTable)
        Dim sources As New Dictionary(Of String, DataTable)
        Dim frm As New DradaTix.frmGenerateReport
        frm.ReportType = ReportType
        frm.Show()
        Try
            Find(Of ComboBox)(frm, "cmbCompanies").SelectedValue = CompanyId
            Find(Of TextBox)(frm, "txtEmployeeId").Text = Code
            Find(Of CheckBox)(frm, "chkEmployeeIdExact").Checked = True
            Find(Of DateTimePicker)(frm, "DTFromDate").Value = FromDate
            Find(Of DateTimePicker)(frm, "DTToDate").Value = ToDate
            If setup IsNot Nothing Then setup(frm)
            Dim viewer As Dictionary(Of Type, Action(Of Form)) = Nothing
            If Find(Of ComboBox)(frm, "cmbReportType").Text <> "CSV Export" Then viewer = ReadViewer(sources)
            JobScreens.WithDialogs(Sub() Find(Of Button)(frm, "OK_Button").PerformClick(), viewer)
        Finally
            frm.Close()
        End Try
        Return sources
    End Function

    ' Handles the report viewer dialog: its data sources go into sources by name, then it closes.
    Private Shared Function ReadViewer(ByVal sources As Dictionary(Of String, DataTable)) As Dictionary(Of Type, Action(Of Form))
        Return New Dictionary(Of Type, Action(Of Form)) From {{GetType(DradaTix.FrmReportViewer), Sub(f)
            For Each source As ReportDataSource In f.Controls.OfType(Of ReportViewer)().Single().LocalReport.DataSources
                sources(source.Name) = CType(source.Value, DataTable)
            Next
            f.Close()
        End Sub}}
    End Function

    ' The report recalculates the day from the punches (the box is checked by default).
    <Fact>
    Public Sub DailyReportShowsCalculatedDay()
        Punch(Code, Day.AddHours(9).AddMinutes(5))
        Punch(Code, Day.AddHours(18).AddMinutes(10))
        Dim t As DataTable = Run("Daily", Day, Day)("ReportDataSet_DailyAttendance")
        Assert.Equal(1, t.Rows.Count)
        Dim r As DataRow = t.Rows(0)
        Assert.Equal(Code, r("EmployeeId"))
        Assert.Equal("09:05", r("InTime"))
        Assert.Equal("18:10", r("OutTime"))
        Assert.Equal(1.0, CDbl(r("Present")))
        Assert.Equal("Present", r("Status"))
    End Sub

    ' CSV Export: the same rows go to the file named in the path panel.
    <Fact>
    Public Sub DailyCsvExportWritesTheDay()
        Punch(Code, Day.AddHours(9).AddMinutes(5))
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), Code)
        IO.Directory.CreateDirectory(dir)
        Run("Daily", Day, Day, Sub(f)
                                   Find(Of ComboBox)(f, "cmbReportType").Text = "CSV Export"
                                   Find(Of TextBox)(f, "txtDirPath").Text = dir
                               End Sub)
        Dim line As String = IO.File.ReadAllLines(IO.Path.Combine(dir, "AttendanceData.csv")).Single(Function(l) l.Contains(Code))
        Assert.Contains("09:05", line)
    End Sub

    ' Punches on Monday and Wednesday; Tuesday is absent.
    <Fact>
    Public Sub MonthlyReportCountsTheMonth()
        Punch(Code, Day.AddDays(-2).AddHours(9))
        Punch(Code, Day.AddDays(-2).AddHours(18))
        Punch(Code, Day.AddHours(9).AddMinutes(5))
        Punch(Code, Day.AddHours(18))
        Dim sources As Dictionary(Of String, DataTable) = Run("Monthly", New Date(2086, 3, 1), New Date(2086, 3, 31))
        Dim r As DataRow = sources("ReportDataSet_MonthlyStatusTable").Rows.Cast(Of DataRow).Single()
        Assert.Equal(2.0, CDbl(r("P")))
        Assert.Equal("09:05", r("In6"))
        Assert.Equal("1" & vbCrLf & "fri", sources("ReportDataSet_Days").Rows(0)("Day1"))
    End Sub

    ' The yearly sums come from the attendance stored by a calculation.
    <Fact>
    Public Sub YearlySummarySumsStoredAttendance()
        Punch(Code, Day.AddHours(9))
        Punch(Code, Day.AddHours(18))
        Dim am As New FentaTec.AttendanceManagement
        Dim ds As New DataSet
        am.LoadAttendanceDataSet(CompanyId, "", Code, 1, "", 0, ds, Day.AddDays(-1), Day)
        am.CalculateEmployeeAttendance(Id, ds, Day.AddDays(-1), Day, False, True)
        Dim r As DataRow = Run("Yearly", Day, Day)("ReportDataSet_YearlySummary").Rows.Cast(Of DataRow).Single()
        Assert.Equal(2086, CInt(r("Year")))
        Assert.Equal(1.0, CDbl(r("PresentCount")))
        Assert.Equal(1.0, CDbl(r("AbsentCount")))
    End Sub

    ' Without attendance in the year: the counts are zero, not missing.
    <Fact>
    Public Sub YearlySummaryWithoutAttendanceIsZero()
        Dim r As DataRow = Run("Yearly", New Date(2087, 1, 1), New Date(2087, 1, 1))("ReportDataSet_YearlySummary").Rows.Cast(Of DataRow).Single()
        Assert.Equal(0.0, CDbl(r("PresentCount")))
        Assert.Equal("", r("LeaveDetails"))
    End Sub

    <Fact>
    Public Sub LeaveReportListsTheLeave()
        Dim RecordId, err As Integer
        Call New FentaTec.EmployeeManagement().AddEmployeeLeaveRecord(Id, Day, Day, 1, LeaveTypeId, "Full Day", "Trip", "Approved", "Boss", "2086-03-01", "ok", 1, RecordId, err, 1)
        Dim r As DataRow = Run("Leave", Day, Day)("ReportDataSet_Records").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Leave" & Tag, r("RecordType"))
        Assert.Equal("Trip", r("Reason"))
        Assert.Equal(New Date(2086, 3, 1), CDate(r("ApprovedDate")))
    End Sub

    <Fact>
    Public Sub OnDutyReportListsTheRecord()
        Dim RecordId, err As Integer
        Call New FentaTec.EmployeeManagement().AddEmployeeOnDutyRecord(Id, Day, Day, Day.AddHours(10), Day.AddHours(12), 120, "Client visit", "Approved", "Boss", "2086-03-01", "", RecordId, err, 1)
        Dim r As DataRow = Run("OnDuty", Day, Day)("ReportDataSet_Records").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Client visit", r("Reason"))
        Assert.Equal(Day.AddHours(10), CDate(r("InTime")))
    End Sub

    <Fact>
    Public Sub PunchReportListsThePunch()
        Punch(Code, Day.AddHours(9).AddMinutes(5))
        Dim r As DataRow = Run("Logs", Day, Day)("ReportDataSet_PunchLogs").Rows.Cast(Of DataRow).Single()
        Assert.Equal(Day.AddHours(9).AddMinutes(5), CDate(r("LogDate")))
        Assert.Equal("Report Person " & Tag, r("EmployeeName"))
        Assert.Equal("Desktop" & Tag, r("DeviceName"))
    End Sub

    ' The snapshot at 09:20 looks back 30 minutes (the default interval).
    <Fact>
    Public Sub DaySnapshotMarksThePunch()
        Punch(Code, Day.AddHours(9).AddMinutes(5))
        Punch(Code, Day.AddHours(18))
        Dim r As DataRow = Run("RandomPunch", Day, Day, Sub(f)
                                                            Find(Of DateTimePicker)(f, "DTPickerDate_Random").Value = Day
                                                            Find(Of DateTimePicker)(f, "DTPickerTime_Random").Value = Day.AddHours(9).AddMinutes(20)
                                                        End Sub)("ReportDataSet_DailyAttendance").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Punched", r("Status"))
        Assert.Equal("09:05:00;", r("PunchRecords"))
    End Sub

    ' Reports > Employee Details (frmGenerateEmployeeDetails) lists the employee with its shift.
    <Fact>
    Public Sub EmployeeDetailsReportListsTheEmployee()
        Dim sources As New Dictionary(Of String, DataTable)
        Dim frm As New DradaTix.frmGenerateEmployeeDetails
        frm.Show()
        Try
            Find(Of ComboBox)(frm, "cmbCompanies").SelectedValue = CompanyId
            Find(Of TextBox)(frm, "txtEmployeeId").Text = Code
            Find(Of CheckBox)(frm, "chkEmployeeIdExact").Checked = True
            JobScreens.WithDialogs(Sub() Find(Of Button)(frm, "OK_Button").PerformClick(), ReadViewer(sources))
        Finally
            frm.Close()
        End Try
        Dim r As DataRow = sources("ReportDataSet_EmployeeDetails").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Report Person " & Tag, r("EmployeeName"))
        Assert.Equal("Day" & Tag, r("Shift"))
    End Sub
End Class
