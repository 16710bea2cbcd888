<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmployees = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmployeeShifts = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmployeeLeaves = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLeaveSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmployeeOnDuty = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPunchdata = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAttendanceLogs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDailyAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmployeeMonthlyAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsDeviceManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSystemUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsRoles = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailerSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MastersMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompaniesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsHolidays = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsHolidayGroups = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsShiftTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLeaveTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAttendanceRules = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDesinations = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsEmploymentTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftRostersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculateAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreezeUnFreezeAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsDailyAttendance1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMonthlyAttendance1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsYearlySummary1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLeaveRecords1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsOnDutyRecords = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPunchRecords = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomCheckReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SAPP10P20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsTextReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEmployeeOfficialExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportEmployeeOfficialDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEmployeePersonalDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportEmployeePersonalDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportUsersFromUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportTransactionsFromUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportUserPicturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportUserPicturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackUpResoreLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackUpDatabaseMSAccessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadEmployeePayslipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEmployeeExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollComponentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatePayrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayslipsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutUsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripEmployees = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripShiftScheduling = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripOnDutyRecords = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripEmployeeLeaves = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripPunchdata = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripEnrollFingerprints = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDeviceManager = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripChangePassword = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripExit = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.btnAttendance = New System.Windows.Forms.Button()
        Me.btnOnDuty = New System.Windows.Forms.Button()
        Me.btnLeave = New System.Windows.Forms.Button()
        Me.btnShift = New System.Windows.Forms.Button()
        Me.btnEmployeeRecords = New System.Windows.Forms.Button()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.MastersMenu, Me.ReportsMenu, Me.ToolsToolStripMenuItem, Me.PayrollMenu, Me.WindowsMenu, Me.HelpMenu, Me.AboutUsToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(867, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsEmployees, Me.tsEmployeeShifts, Me.tsEmployeeLeaves, Me.tsLeaveSummaryToolStripMenuItem, Me.tsEmployeeOnDuty, Me.tsPunchdata, Me.tsAttendanceLogs, Me.tsDailyAttendance, Me.tsEmployeeMonthlyAttendance, Me.ToolStripSeparator5, Me.tsDeviceManager, Me.ToolStripSeparator3, Me.AdminToolStripMenuItem, Me.tsChangePassword, Me.tsExit})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(62, 20)
        Me.FileMenu.Text = "Manage"
        '
        'tsEmployees
        '
        Me.tsEmployees.Image = CType(resources.GetObject("tsEmployees.Image"), System.Drawing.Image)
        Me.tsEmployees.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsEmployees.Name = "tsEmployees"
        Me.tsEmployees.Size = New System.Drawing.Size(171, 22)
        Me.tsEmployees.Text = "Employee Records"
        '
        'tsEmployeeShifts
        '
        Me.tsEmployeeShifts.Image = CType(resources.GetObject("tsEmployeeShifts.Image"), System.Drawing.Image)
        Me.tsEmployeeShifts.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsEmployeeShifts.Name = "tsEmployeeShifts"
        Me.tsEmployeeShifts.Size = New System.Drawing.Size(171, 22)
        Me.tsEmployeeShifts.Text = "Shift Scheduling"
        '
        'tsEmployeeLeaves
        '
        Me.tsEmployeeLeaves.Image = CType(resources.GetObject("tsEmployeeLeaves.Image"), System.Drawing.Image)
        Me.tsEmployeeLeaves.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsEmployeeLeaves.Name = "tsEmployeeLeaves"
        Me.tsEmployeeLeaves.Size = New System.Drawing.Size(171, 22)
        Me.tsEmployeeLeaves.Text = "Leaves Records"
        '
        'tsLeaveSummaryToolStripMenuItem
        '
        Me.tsLeaveSummaryToolStripMenuItem.Image = CType(resources.GetObject("tsLeaveSummaryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.tsLeaveSummaryToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsLeaveSummaryToolStripMenuItem.Name = "tsLeaveSummaryToolStripMenuItem"
        Me.tsLeaveSummaryToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.tsLeaveSummaryToolStripMenuItem.Text = "Leaves Summary"
        '
        'tsEmployeeOnDuty
        '
        Me.tsEmployeeOnDuty.Image = CType(resources.GetObject("tsEmployeeOnDuty.Image"), System.Drawing.Image)
        Me.tsEmployeeOnDuty.Name = "tsEmployeeOnDuty"
        Me.tsEmployeeOnDuty.Size = New System.Drawing.Size(171, 22)
        Me.tsEmployeeOnDuty.Text = "OnDuty Records"
        '
        'tsPunchdata
        '
        Me.tsPunchdata.Image = CType(resources.GetObject("tsPunchdata.Image"), System.Drawing.Image)
        Me.tsPunchdata.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsPunchdata.Name = "tsPunchdata"
        Me.tsPunchdata.Size = New System.Drawing.Size(171, 22)
        Me.tsPunchdata.Text = "Punch Data"
        '
        'tsAttendanceLogs
        '
        Me.tsAttendanceLogs.Image = CType(resources.GetObject("tsAttendanceLogs.Image"), System.Drawing.Image)
        Me.tsAttendanceLogs.Name = "tsAttendanceLogs"
        Me.tsAttendanceLogs.Size = New System.Drawing.Size(171, 22)
        Me.tsAttendanceLogs.Text = "Attendance Logs"
        '
        'tsDailyAttendance
        '
        Me.tsDailyAttendance.Name = "tsDailyAttendance"
        Me.tsDailyAttendance.Size = New System.Drawing.Size(171, 22)
        Me.tsDailyAttendance.Text = "Daily Attendance"
        '
        'tsEmployeeMonthlyAttendance
        '
        Me.tsEmployeeMonthlyAttendance.Name = "tsEmployeeMonthlyAttendance"
        Me.tsEmployeeMonthlyAttendance.Size = New System.Drawing.Size(171, 22)
        Me.tsEmployeeMonthlyAttendance.Text = "Monthly Attendance"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(168, 6)
        '
        'tsDeviceManager
        '
        Me.tsDeviceManager.Image = CType(resources.GetObject("tsDeviceManager.Image"), System.Drawing.Image)
        Me.tsDeviceManager.Name = "tsDeviceManager"
        Me.tsDeviceManager.Size = New System.Drawing.Size(171, 22)
        Me.tsDeviceManager.Text = "Device Manager"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(168, 6)
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsSystemUsers, Me.tsRoles, Me.EmailerSetupToolStripMenuItem})
        Me.AdminToolStripMenuItem.Image = CType(resources.GetObject("AdminToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'tsSystemUsers
        '
        Me.tsSystemUsers.Name = "tsSystemUsers"
        Me.tsSystemUsers.Size = New System.Drawing.Size(146, 22)
        Me.tsSystemUsers.Text = "System Users"
        '
        'tsRoles
        '
        Me.tsRoles.Name = "tsRoles"
        Me.tsRoles.Size = New System.Drawing.Size(146, 22)
        Me.tsRoles.Text = "Roles"
        '
        'EmailerSetupToolStripMenuItem
        '
        Me.EmailerSetupToolStripMenuItem.Name = "EmailerSetupToolStripMenuItem"
        Me.EmailerSetupToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.EmailerSetupToolStripMenuItem.Text = "Emailer Setup"
        '
        'tsChangePassword
        '
        Me.tsChangePassword.Image = CType(resources.GetObject("tsChangePassword.Image"), System.Drawing.Image)
        Me.tsChangePassword.Name = "tsChangePassword"
        Me.tsChangePassword.Size = New System.Drawing.Size(171, 22)
        Me.tsChangePassword.Text = "Change Password"
        '
        'tsExit
        '
        Me.tsExit.Image = CType(resources.GetObject("tsExit.Image"), System.Drawing.Image)
        Me.tsExit.Name = "tsExit"
        Me.tsExit.Size = New System.Drawing.Size(171, 22)
        Me.tsExit.Text = "E&xit"
        '
        'MastersMenu
        '
        Me.MastersMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompaniesToolStripMenuItem, Me.DepartmentsToolStripMenuItem, Me.tsHolidays, Me.tsHolidayGroups, Me.tsShiftTypes, Me.tsLeaveTypes, Me.tsAttendanceRules, Me.tsDesinations, Me.tsEmploymentTypes, Me.MasterSettingsToolStripMenuItem, Me.ShiftRostersToolStripMenuItem})
        Me.MastersMenu.Name = "MastersMenu"
        Me.MastersMenu.Size = New System.Drawing.Size(60, 20)
        Me.MastersMenu.Text = "Masters"
        '
        'CompaniesToolStripMenuItem
        '
        Me.CompaniesToolStripMenuItem.Name = "CompaniesToolStripMenuItem"
        Me.CompaniesToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.CompaniesToolStripMenuItem.Text = "Companies"
        '
        'DepartmentsToolStripMenuItem
        '
        Me.DepartmentsToolStripMenuItem.Name = "DepartmentsToolStripMenuItem"
        Me.DepartmentsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DepartmentsToolStripMenuItem.Text = "Departments"
        '
        'tsHolidays
        '
        Me.tsHolidays.Name = "tsHolidays"
        Me.tsHolidays.Size = New System.Drawing.Size(176, 22)
        Me.tsHolidays.Text = "Holidays"
        '
        'tsHolidayGroups
        '
        Me.tsHolidayGroups.Name = "tsHolidayGroups"
        Me.tsHolidayGroups.Size = New System.Drawing.Size(176, 22)
        Me.tsHolidayGroups.Text = "Holiday Groups"
        '
        'tsShiftTypes
        '
        Me.tsShiftTypes.Name = "tsShiftTypes"
        Me.tsShiftTypes.Size = New System.Drawing.Size(176, 22)
        Me.tsShiftTypes.Text = "Shift Types"
        '
        'tsLeaveTypes
        '
        Me.tsLeaveTypes.Name = "tsLeaveTypes"
        Me.tsLeaveTypes.Size = New System.Drawing.Size(176, 22)
        Me.tsLeaveTypes.Text = "Leave Types"
        '
        'tsAttendanceRules
        '
        Me.tsAttendanceRules.Name = "tsAttendanceRules"
        Me.tsAttendanceRules.Size = New System.Drawing.Size(176, 22)
        Me.tsAttendanceRules.Text = "Attendance Rules"
        '
        'tsDesinations
        '
        Me.tsDesinations.Name = "tsDesinations"
        Me.tsDesinations.Size = New System.Drawing.Size(176, 22)
        Me.tsDesinations.Text = "Designations"
        '
        'tsEmploymentTypes
        '
        Me.tsEmploymentTypes.Name = "tsEmploymentTypes"
        Me.tsEmploymentTypes.Size = New System.Drawing.Size(176, 22)
        Me.tsEmploymentTypes.Text = "Employment Types"
        '
        'MasterSettingsToolStripMenuItem
        '
        Me.MasterSettingsToolStripMenuItem.Name = "MasterSettingsToolStripMenuItem"
        Me.MasterSettingsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.MasterSettingsToolStripMenuItem.Text = "Master Settings"
        '
        'ShiftRostersToolStripMenuItem
        '
        Me.ShiftRostersToolStripMenuItem.Name = "ShiftRostersToolStripMenuItem"
        Me.ShiftRostersToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ShiftRostersToolStripMenuItem.Text = "Shift Rosters"
        '
        'ReportsMenu
        '
        Me.ReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculateAttendanceToolStripMenuItem, Me.FreezeUnFreezeAttendanceToolStripMenuItem, Me.tsDailyAttendance1, Me.tsMonthlyAttendance1, Me.tsYearlySummary1, Me.tsLeaveRecords1, Me.tsOnDutyRecords, Me.tsPunchRecords, Me.RandomCheckReportToolStripMenuItem, Me.SAPP10P20ToolStripMenuItem, Me.EmployeeDetailsToolStripMenuItem, Me.tsTextReport})
        Me.ReportsMenu.Name = "ReportsMenu"
        Me.ReportsMenu.Size = New System.Drawing.Size(59, 20)
        Me.ReportsMenu.Text = "Reports"
        '
        'CalculateAttendanceToolStripMenuItem
        '
        Me.CalculateAttendanceToolStripMenuItem.Name = "CalculateAttendanceToolStripMenuItem"
        Me.CalculateAttendanceToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CalculateAttendanceToolStripMenuItem.Text = "Calculate Attendance"
        '
        'FreezeUnFreezeAttendanceToolStripMenuItem
        '
        Me.FreezeUnFreezeAttendanceToolStripMenuItem.Name = "FreezeUnFreezeAttendanceToolStripMenuItem"
        Me.FreezeUnFreezeAttendanceToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.FreezeUnFreezeAttendanceToolStripMenuItem.Text = "Freeze Attendance"
        '
        'tsDailyAttendance1
        '
        Me.tsDailyAttendance1.Name = "tsDailyAttendance1"
        Me.tsDailyAttendance1.Size = New System.Drawing.Size(216, 22)
        Me.tsDailyAttendance1.Text = "Daily Attendance"
        '
        'tsMonthlyAttendance1
        '
        Me.tsMonthlyAttendance1.Name = "tsMonthlyAttendance1"
        Me.tsMonthlyAttendance1.Size = New System.Drawing.Size(216, 22)
        Me.tsMonthlyAttendance1.Text = "Monthly Attendance"
        '
        'tsYearlySummary1
        '
        Me.tsYearlySummary1.Name = "tsYearlySummary1"
        Me.tsYearlySummary1.Size = New System.Drawing.Size(216, 22)
        Me.tsYearlySummary1.Text = "Yearly Summary"
        '
        'tsLeaveRecords1
        '
        Me.tsLeaveRecords1.Name = "tsLeaveRecords1"
        Me.tsLeaveRecords1.Size = New System.Drawing.Size(216, 22)
        Me.tsLeaveRecords1.Text = "Leave Records"
        '
        'tsOnDutyRecords
        '
        Me.tsOnDutyRecords.Name = "tsOnDutyRecords"
        Me.tsOnDutyRecords.Size = New System.Drawing.Size(216, 22)
        Me.tsOnDutyRecords.Text = "OnDuty Records"
        '
        'tsPunchRecords
        '
        Me.tsPunchRecords.Name = "tsPunchRecords"
        Me.tsPunchRecords.Size = New System.Drawing.Size(216, 22)
        Me.tsPunchRecords.Text = "Punch Records"
        '
        'RandomCheckReportToolStripMenuItem
        '
        Me.RandomCheckReportToolStripMenuItem.Name = "RandomCheckReportToolStripMenuItem"
        Me.RandomCheckReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RandomCheckReportToolStripMenuItem.Text = "Punch Report by DateTime"
        '
        'SAPP10P20ToolStripMenuItem
        '
        Me.SAPP10P20ToolStripMenuItem.Name = "SAPP10P20ToolStripMenuItem"
        Me.SAPP10P20ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SAPP10P20ToolStripMenuItem.Text = "SAP P10 P20"
        '
        'EmployeeDetailsToolStripMenuItem
        '
        Me.EmployeeDetailsToolStripMenuItem.Name = "EmployeeDetailsToolStripMenuItem"
        Me.EmployeeDetailsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.EmployeeDetailsToolStripMenuItem.Text = "Employee Details"
        Me.EmployeeDetailsToolStripMenuItem.Visible = False
        '
        'tsTextReport
        '
        Me.tsTextReport.Name = "tsTextReport"
        Me.tsTextReport.Size = New System.Drawing.Size(216, 22)
        Me.tsTextReport.Text = "Attendance Log CSV"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportEmployeeOfficialExcelToolStripMenuItem, Me.ExportEmployeeOfficialDetailsToolStripMenuItem, Me.ImportEmployeePersonalDetailsToolStripMenuItem, Me.ExportEmployeePersonalDetailsToolStripMenuItem, Me.ImportUsersFromUSBToolStripMenuItem, Me.ImportTransactionsFromUSBToolStripMenuItem, Me.ImportUserPicturesToolStripMenuItem, Me.ExportUserPicturesToolStripMenuItem, Me.BackUpResoreLogsToolStripMenuItem, Me.BackUpDatabaseMSAccessToolStripMenuItem, Me.UploadEmployeePayslipToolStripMenuItem, Me.ImportEmployeesToolStripMenuItem, Me.ExportEmployeesToolStripMenuItem, Me.ImportEmployeeExcelToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ImportEmployeeOfficialExcelToolStripMenuItem
        '
        Me.ImportEmployeeOfficialExcelToolStripMenuItem.Name = "ImportEmployeeOfficialExcelToolStripMenuItem"
        Me.ImportEmployeeOfficialExcelToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportEmployeeOfficialExcelToolStripMenuItem.Text = "Import Employee Official Details"
        '
        'ExportEmployeeOfficialDetailsToolStripMenuItem
        '
        Me.ExportEmployeeOfficialDetailsToolStripMenuItem.Name = "ExportEmployeeOfficialDetailsToolStripMenuItem"
        Me.ExportEmployeeOfficialDetailsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ExportEmployeeOfficialDetailsToolStripMenuItem.Text = "Export Employee Official Details"
        '
        'ImportEmployeePersonalDetailsToolStripMenuItem
        '
        Me.ImportEmployeePersonalDetailsToolStripMenuItem.Name = "ImportEmployeePersonalDetailsToolStripMenuItem"
        Me.ImportEmployeePersonalDetailsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportEmployeePersonalDetailsToolStripMenuItem.Text = "Import Employee Personal Details"
        '
        'ExportEmployeePersonalDetailsToolStripMenuItem
        '
        Me.ExportEmployeePersonalDetailsToolStripMenuItem.Name = "ExportEmployeePersonalDetailsToolStripMenuItem"
        Me.ExportEmployeePersonalDetailsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ExportEmployeePersonalDetailsToolStripMenuItem.Text = "Export Employee Personal Details"
        '
        'ImportUsersFromUSBToolStripMenuItem
        '
        Me.ImportUsersFromUSBToolStripMenuItem.Name = "ImportUsersFromUSBToolStripMenuItem"
        Me.ImportUsersFromUSBToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportUsersFromUSBToolStripMenuItem.Text = "Import Users (Bio USB)"
        '
        'ImportTransactionsFromUSBToolStripMenuItem
        '
        Me.ImportTransactionsFromUSBToolStripMenuItem.Name = "ImportTransactionsFromUSBToolStripMenuItem"
        Me.ImportTransactionsFromUSBToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportTransactionsFromUSBToolStripMenuItem.Text = "Import Transactions (Bio USB)"
        '
        'ImportUserPicturesToolStripMenuItem
        '
        Me.ImportUserPicturesToolStripMenuItem.Name = "ImportUserPicturesToolStripMenuItem"
        Me.ImportUserPicturesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportUserPicturesToolStripMenuItem.Text = "Import User Pictures"
        '
        'ExportUserPicturesToolStripMenuItem
        '
        Me.ExportUserPicturesToolStripMenuItem.Name = "ExportUserPicturesToolStripMenuItem"
        Me.ExportUserPicturesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ExportUserPicturesToolStripMenuItem.Text = "Export User Pictures"
        '
        'BackUpResoreLogsToolStripMenuItem
        '
        Me.BackUpResoreLogsToolStripMenuItem.Name = "BackUpResoreLogsToolStripMenuItem"
        Me.BackUpResoreLogsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.BackUpResoreLogsToolStripMenuItem.Text = "Back up/Resore Punch Logs"
        '
        'BackUpDatabaseMSAccessToolStripMenuItem
        '
        Me.BackUpDatabaseMSAccessToolStripMenuItem.Name = "BackUpDatabaseMSAccessToolStripMenuItem"
        Me.BackUpDatabaseMSAccessToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.BackUpDatabaseMSAccessToolStripMenuItem.Text = "Back up Database"
        '
        'UploadEmployeePayslipToolStripMenuItem
        '
        Me.UploadEmployeePayslipToolStripMenuItem.Name = "UploadEmployeePayslipToolStripMenuItem"
        Me.UploadEmployeePayslipToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.UploadEmployeePayslipToolStripMenuItem.Text = "Upload/Download Employee Payslip"
        Me.UploadEmployeePayslipToolStripMenuItem.Visible = False
        '
        'ImportEmployeesToolStripMenuItem
        '
        Me.ImportEmployeesToolStripMenuItem.Name = "ImportEmployeesToolStripMenuItem"
        Me.ImportEmployeesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportEmployeesToolStripMenuItem.Text = "Import Employees (CSV)"
        '
        'ExportEmployeesToolStripMenuItem
        '
        Me.ExportEmployeesToolStripMenuItem.Name = "ExportEmployeesToolStripMenuItem"
        Me.ExportEmployeesToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ExportEmployeesToolStripMenuItem.Text = "Export Employees (CSV)"
        '
        'ImportEmployeeExcelToolStripMenuItem
        '
        Me.ImportEmployeeExcelToolStripMenuItem.Name = "ImportEmployeeExcelToolStripMenuItem"
        Me.ImportEmployeeExcelToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ImportEmployeeExcelToolStripMenuItem.Text = "Import Employee (Excel)"
        '
        'PayrollMenu
        '
        Me.PayrollMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PayrollComponentsToolStripMenuItem, Me.CalculatePayrollToolStripMenuItem, Me.PayslipsToolStripMenuItem})
        Me.PayrollMenu.Name = "PayrollMenu"
        Me.PayrollMenu.Size = New System.Drawing.Size(55, 20)
        Me.PayrollMenu.Text = "Payroll"
        '
        'PayrollComponentsToolStripMenuItem
        '
        Me.PayrollComponentsToolStripMenuItem.Name = "PayrollComponentsToolStripMenuItem"
        Me.PayrollComponentsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PayrollComponentsToolStripMenuItem.Text = "Payroll Components"
        '
        'CalculatePayrollToolStripMenuItem
        '
        Me.CalculatePayrollToolStripMenuItem.Name = "CalculatePayrollToolStripMenuItem"
        Me.CalculatePayrollToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CalculatePayrollToolStripMenuItem.Text = "Calculate Payroll"
        '
        'PayslipsToolStripMenuItem
        '
        Me.PayslipsToolStripMenuItem.Name = "PayslipsToolStripMenuItem"
        Me.PayslipsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PayslipsToolStripMenuItem.Text = "Payslips"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "Windows"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewWindowToolStripMenuItem.Text = "&New Window"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'HelpMenu
        '
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(37, 20)
        Me.HelpMenu.Text = "Exit"
        '
        'AboutUsToolStripMenuItem
        '
        Me.AboutUsToolStripMenuItem.Name = "AboutUsToolStripMenuItem"
        Me.AboutUsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.AboutUsToolStripMenuItem.Text = "About Us"
        Me.AboutUsToolStripMenuItem.Visible = False
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripEmployees, Me.ToolStripShiftScheduling, Me.ToolStripOnDutyRecords, Me.ToolStripEmployeeLeaves, Me.ToolStripPunchdata, Me.ToolStripEnrollFingerprints, Me.ToolStripSeparator1, Me.ToolStripDeviceManager, Me.ToolStripSeparator2, Me.ToolStripChangePassword, Me.ToolStripSeparator4, Me.ToolStripExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(867, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripEmployees
        '
        Me.ToolStripEmployees.Image = CType(resources.GetObject("ToolStripEmployees.Image"), System.Drawing.Image)
        Me.ToolStripEmployees.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripEmployees.Name = "ToolStripEmployees"
        Me.ToolStripEmployees.Size = New System.Drawing.Size(124, 22)
        Me.ToolStripEmployees.Text = "Employee Records"
        Me.ToolStripEmployees.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripShiftScheduling
        '
        Me.ToolStripShiftScheduling.Image = CType(resources.GetObject("ToolStripShiftScheduling.Image"), System.Drawing.Image)
        Me.ToolStripShiftScheduling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripShiftScheduling.Name = "ToolStripShiftScheduling"
        Me.ToolStripShiftScheduling.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripShiftScheduling.Text = "Shift Scheduling"
        '
        'ToolStripOnDutyRecords
        '
        Me.ToolStripOnDutyRecords.Image = CType(resources.GetObject("ToolStripOnDutyRecords.Image"), System.Drawing.Image)
        Me.ToolStripOnDutyRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripOnDutyRecords.Name = "ToolStripOnDutyRecords"
        Me.ToolStripOnDutyRecords.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripOnDutyRecords.Text = "OnDuty Records"
        '
        'ToolStripEmployeeLeaves
        '
        Me.ToolStripEmployeeLeaves.Image = CType(resources.GetObject("ToolStripEmployeeLeaves.Image"), System.Drawing.Image)
        Me.ToolStripEmployeeLeaves.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripEmployeeLeaves.Name = "ToolStripEmployeeLeaves"
        Me.ToolStripEmployeeLeaves.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripEmployeeLeaves.Text = "Employee Leaves"
        '
        'ToolStripPunchdata
        '
        Me.ToolStripPunchdata.Image = CType(resources.GetObject("ToolStripPunchdata.Image"), System.Drawing.Image)
        Me.ToolStripPunchdata.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripPunchdata.Name = "ToolStripPunchdata"
        Me.ToolStripPunchdata.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripPunchdata.Text = "Punch Data"
        '
        'ToolStripEnrollFingerprints
        '
        Me.ToolStripEnrollFingerprints.Name = "ToolStripEnrollFingerprints"
        Me.ToolStripEnrollFingerprints.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripEnrollFingerprints.Text = "Enroll Fingerprints"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDeviceManager
        '
        Me.ToolStripDeviceManager.Image = CType(resources.GetObject("ToolStripDeviceManager.Image"), System.Drawing.Image)
        Me.ToolStripDeviceManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDeviceManager.Name = "ToolStripDeviceManager"
        Me.ToolStripDeviceManager.Size = New System.Drawing.Size(112, 22)
        Me.ToolStripDeviceManager.Text = "Device Manager"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripChangePassword
        '
        Me.ToolStripChangePassword.Image = CType(resources.GetObject("ToolStripChangePassword.Image"), System.Drawing.Image)
        Me.ToolStripChangePassword.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripChangePassword.Name = "ToolStripChangePassword"
        Me.ToolStripChangePassword.Size = New System.Drawing.Size(121, 22)
        Me.ToolStripChangePassword.Text = "Change Password"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripExit
        '
        Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
        Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripExit.Name = "ToolStripExit"
        Me.ToolStripExit.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripExit.Text = " Exit"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 641)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip.Size = New System.Drawing.Size(867, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        Me.ToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.samay_back_design_2_
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.btnReport)
        Me.Panel1.Controls.Add(Me.btnAttendance)
        Me.Panel1.Controls.Add(Me.btnOnDuty)
        Me.Panel1.Controls.Add(Me.btnLeave)
        Me.Panel1.Controls.Add(Me.btnShift)
        Me.Panel1.Controls.Add(Me.btnEmployeeRecords)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(25)
        Me.Panel1.Size = New System.Drawing.Size(867, 592)
        Me.Panel1.TabIndex = 9
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.Transparent
        Me.btnReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReport.FlatAppearance.BorderSize = 0
        Me.btnReport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReport.ForeColor = System.Drawing.Color.Transparent
        Me.btnReport.Location = New System.Drawing.Point(384, 475)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(80, 78)
        Me.btnReport.TabIndex = 5
        Me.btnReport.UseVisualStyleBackColor = False
        '
        'btnAttendance
        '
        Me.btnAttendance.BackColor = System.Drawing.Color.Transparent
        Me.btnAttendance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttendance.FlatAppearance.BorderSize = 0
        Me.btnAttendance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAttendance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAttendance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttendance.ForeColor = System.Drawing.Color.Transparent
        Me.btnAttendance.Location = New System.Drawing.Point(460, 379)
        Me.btnAttendance.Name = "btnAttendance"
        Me.btnAttendance.Size = New System.Drawing.Size(80, 78)
        Me.btnAttendance.TabIndex = 4
        Me.btnAttendance.UseVisualStyleBackColor = False
        '
        'btnOnDuty
        '
        Me.btnOnDuty.BackColor = System.Drawing.Color.Transparent
        Me.btnOnDuty.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnDuty.FlatAppearance.BorderSize = 0
        Me.btnOnDuty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOnDuty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOnDuty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnDuty.ForeColor = System.Drawing.Color.Transparent
        Me.btnOnDuty.Location = New System.Drawing.Point(479, 273)
        Me.btnOnDuty.Name = "btnOnDuty"
        Me.btnOnDuty.Size = New System.Drawing.Size(80, 78)
        Me.btnOnDuty.TabIndex = 3
        Me.btnOnDuty.UseVisualStyleBackColor = False
        '
        'btnLeave
        '
        Me.btnLeave.BackColor = System.Drawing.Color.Transparent
        Me.btnLeave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLeave.FlatAppearance.BorderSize = 0
        Me.btnLeave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnLeave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLeave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeave.ForeColor = System.Drawing.Color.Transparent
        Me.btnLeave.Location = New System.Drawing.Point(442, 170)
        Me.btnLeave.Name = "btnLeave"
        Me.btnLeave.Size = New System.Drawing.Size(80, 78)
        Me.btnLeave.TabIndex = 2
        Me.btnLeave.UseVisualStyleBackColor = False
        '
        'btnShift
        '
        Me.btnShift.BackColor = System.Drawing.Color.Transparent
        Me.btnShift.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShift.FlatAppearance.BorderSize = 0
        Me.btnShift.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnShift.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShift.ForeColor = System.Drawing.Color.Transparent
        Me.btnShift.Location = New System.Drawing.Point(366, 98)
        Me.btnShift.Name = "btnShift"
        Me.btnShift.Size = New System.Drawing.Size(80, 78)
        Me.btnShift.TabIndex = 1
        Me.btnShift.UseVisualStyleBackColor = False
        '
        'btnEmployeeRecords
        '
        Me.btnEmployeeRecords.BackColor = System.Drawing.Color.Transparent
        Me.btnEmployeeRecords.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmployeeRecords.FlatAppearance.BorderSize = 0
        Me.btnEmployeeRecords.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnEmployeeRecords.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEmployeeRecords.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmployeeRecords.ForeColor = System.Drawing.Color.Transparent
        Me.btnEmployeeRecords.Location = New System.Drawing.Point(261, 73)
        Me.btnEmployeeRecords.Name = "btnEmployeeRecords"
        Me.btnEmployeeRecords.Size = New System.Drawing.Size(80, 78)
        Me.btnEmployeeRecords.TabIndex = 0
        Me.btnEmployeeRecords.UseVisualStyleBackColor = False
        '
        'MDIParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(867, 663)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIParent"
        Me.Text = "FenreNor Desktop Software Version 1.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tsPunchdata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEmployeeOnDuty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEmployees As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEmployeeShifts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEmployeeLeaves As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MastersMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsDeviceManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsDesinations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEmploymentTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsShiftTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsLeaveTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHolidays As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsAttendanceRules As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDailyAttendance1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMonthlyAttendance1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsYearlySummary1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsLeaveRecords1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsOnDutyRecords As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsPunchRecords As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripEmployees As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripShiftScheduling As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripEmployeeLeaves As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripOnDutyRecords As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPunchdata As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDeviceManager As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripChangePassword As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSystemUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsRoles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CompaniesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepartmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculateAttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FreezeUnFreezeAttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportUsersFromUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportTransactionsFromUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomCheckReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailerSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEmployeeRecords As System.Windows.Forms.Button
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents btnAttendance As System.Windows.Forms.Button
    Friend WithEvents btnOnDuty As System.Windows.Forms.Button
    Friend WithEvents btnLeave As System.Windows.Forms.Button
    Friend WithEvents btnShift As System.Windows.Forms.Button
    Friend WithEvents BackUpDatabaseMSAccessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportUserPicturesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAPP10P20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHolidayGroups As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportEmployeeOfficialExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportEmployeePersonalDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportEmployeeOfficialDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportEmployeePersonalDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportUserPicturesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackUpResoreLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShiftRostersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsAttendanceLogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadEmployeePayslipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsLeaveSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDailyAttendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsEmployeeMonthlyAttendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsTextReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportEmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportEmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportEmployeeExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripEnrollFingerprints As System.Windows.Forms.ToolStripButton
    Friend WithEvents PayrollMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollComponentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatePayrollToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayslipsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
