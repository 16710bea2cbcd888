' Serves as an MDI container window whose menus, toolbar buttons and panel buttons open the
' program's other forms, either as maximized MDI children or as centered modal dialogs. On load it
' disables menu and toolbar items according to the shared LoggedInUserPermissions string, writes
' the logged-in user to the status bar, and starts a timer that hides the button panel whenever an
' MDI child is open. Several child forms are held in fields and reused until the user closes them;
' the next click then builds a replacement. Toolbar handlers forward to the matching menu handler,
' so both paths share one cached instance, while most panel buttons build a fresh form on every
' click.
Imports System.Windows.Forms
Imports System.Xml.XPath
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports FentaTec

''' <summary>
''' Owns the cached child-form references and the permission gating. Every form shown with MdiParent
''' = Me appears inside this window and is counted in MdiChildren, which both Timer1_Tick and the
''' Close All handler read.
''' </summary>
Public Class MDIParent
    ''' <summary>
    ''' Cached child forms: each field stays Nothing until its menu handler first runs. After that
    ''' it holds the same instance across clicks, so a second click reuses the open window instead
    ''' of opening another copy.
    ''' </summary>
    Dim objFrmEmployeeList As FrmEmployeeList
    Dim m_ChildFormNumber As Integer = 0
    Dim objFrmEmployeeShifts As FrmEmployeeShifts
    Dim objfrmEmployeeLeaves As frmEmployeeLeaves
    Dim objfrmEmployeeOnDuty As frmEmployeeOnDuty
    ''' <summary>
    ''' Unlike the other cached fields, this one is constructed together with MDIParent. The first
    ''' punch-data click therefore shows an instance that already exists rather than creating one.
    ''' </summary>
    Dim objfrmEmployeePunch As frmEmployeePunch = New frmEmployeePunch
    Dim objfrmEmployeeDailyAttendance As frmEmployeeDailyAttendance
    Dim objfrmTransactionMonitor As frmTransactionMonitor
    Dim objfrmAttendanceLogs As frmAttendanceLogs
    Dim objfrmEmployeeLeaveSummary As frmEmployeeLeaveSummary

    ''' <summary>
    ''' Shows the employee list as a maximized MDI child using the cache pattern shared by the other
    ''' menu handlers. It creates the form on first use, recreates it once the previous instance has
    ''' been disposed, then reattaches and shows it. The title is reassigned on every call,
    ''' overriding whatever text the form set for itself.
    ''' </summary>
    Private Sub ShowEmployeesForm(ByVal sender As Object, ByVal e As EventArgs) Handles tsEmployees.Click
        ' The Nothing test must come before the IsDisposed test, because reading IsDisposed
        ' through a Nothing reference would throw. Together the two checks cover first use and
        ' reuse after the user closes the form.
        If objFrmEmployeeList Is Nothing Then
            objFrmEmployeeList = New FrmEmployeeList
        End If

        ' Closing a form that was shown with Show disposes it. The field still holds that object,
        ' now with IsDisposed True, and showing it again would raise ObjectDisposedException,
        ' hence the fresh instance.
        If objFrmEmployeeList.IsDisposed Then
            objFrmEmployeeList = New FrmEmployeeList
        End If

        ' MdiParent must be set before Show so the form opens inside this window. On a reused
        ' instance it is simply reassigned to the same parent each time.
        objFrmEmployeeList.MdiParent = Me
        objFrmEmployeeList.Text = "Employee Details"
        objFrmEmployeeList.WindowState = FormWindowState.Maximized
        objFrmEmployeeList.Show()
    End Sub

    ''' <summary>
    ''' Application.Exit asks every open form to close and then ends the message loop, so each open
    ''' MDI child and the parent all receive their closing events.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsExit.Click
        Application.Exit()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' The layout commands arrange only MDI children. Dialogs opened with ShowDialog are not
    ''' children of this window, so they stay where they are.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        Dim ChildForm As Form

        ' MdiChildren returns a fresh array, so closing forms inside the loop does not change the
        ' collection being enumerated. Cached children closed here become disposed and are rebuilt
        ' on their next menu click. The next Timer1 tick then makes Panel1 visible again.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Runs once, when the window first loads, before it is displayed.
    ''' </summary>
    Private Sub MDIParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "FenreNor Desktop Software Version 1.0"
        ' Permissions are applied before the window is first shown, so disabled items are already
        ' disabled when the user first sees the menus.
        CheckPermission()
        ' The status text is the user name plus the load time: 24-hour hours and minutes, then the
        ' day, abbreviated month name and four-digit year. It is set only here, so it shows when
        ' the window loaded, not a running clock.
        ToolStripStatusLabel.Text = LoggedInUserName & " logged in at " & Now.ToString("HH:mm dd-MMM-yyyy")
        ' Starting the timer here begins the periodic Panel1 check done in Timer1_Tick. Nothing in
        ' this class stops it again.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Disables menu and toolbar items by substring tests on LoggedInUserPermissions, which must
    ''' not be Nothing for non-admin users because Contains is called on it. Each missing key only
    ''' sets Enabled to False, and nothing here re-enables an item, so anything turned off stays off
    ''' for the life of this window. For example, with a string containing only chkMasterDetails and
    ''' chkCalculateAttendance, MastersMenu and Calculate Attendance stay enabled. The admin, device
    ''' manager, import, export, freeze, reports, USB, backup and emailer items are all disabled.
    ''' </summary>
    Private Sub CheckPermission()
        ' Only an exact match on "MainAdmin" skips every check and leaves all items untouched. A
        ' value that merely contains MainAdmin alongside other text still goes through the checks
        ' below.
        If LoggedInUserPermissions = "MainAdmin" Then
            Return
        End If

        ' String.Contains is an ordinal, case-sensitive substring test. The key must appear in the
        ' permission string with exactly this spelling and capitalization, whatever separators
        ' surround it.
        If LoggedInUserPermissions.Contains("chkMasterDetails") = False Then
            Me.MastersMenu.Enabled = False
        End If

        ' Disabling the Admin menu entry covers the system users, roles and similar dialogs only
        ' if they are nested under it. Their handlers below do no permission check of their own.
        If LoggedInUserPermissions.Contains("chkSystemUserManagement") = False Then
            Me.AdminToolStripMenuItem.Enabled = False
        End If

        ' The Manage menu item, the toolbar Device Manager button and the panel attendance button
        ' all open the same handler, so all three are disabled here.
        If LoggedInUserPermissions.Contains("chkDeviceManager") = False Then
            Me.tsDeviceManager.Enabled = False
            Me.ToolStripDeviceManager.Enabled = False
            Me.btnAttendance.Enabled = False
        End If

        ' ImportUserPicturesToolStripMenuItem is disabled here and again under chkImportUserPics
        ' below, so it stays enabled only when both keys are present. A string with
        ' chkImportUserPics but without chkImportEmployeeRecords still leaves it disabled.
        If LoggedInUserPermissions.Contains("chkImportEmployeeRecords") = False Then
            Me.ImportEmployeeOfficialExcelToolStripMenuItem.Enabled = False
            Me.ImportEmployeePersonalDetailsToolStripMenuItem.Enabled = False
            Me.ImportUserPicturesToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkExportEmployeeRecords") = False Then
            Me.ExportEmployeeOfficialDetailsToolStripMenuItem.Enabled = False
            Me.ExportEmployeePersonalDetailsToolStripMenuItem.Enabled = False
            Me.ExportUserPicturesToolStripMenuItem.Enabled = False
        End If

        ' Disables only the menu item. The handler that opens the calculation dialog does not
        ' repeat the check.
        If LoggedInUserPermissions.Contains("chkCalculateAttendance") = False Then
            Me.CalculateAttendanceToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkFreezeAttendance") = False Then
            Me.FreezeUnFreezeAttendanceToolStripMenuItem.Enabled = False
        End If

        ' Disabling the parent ReportsMenu makes every item nested under it unreachable through
        ' the menu, without each child item needing its own check.
        If LoggedInUserPermissions.Contains("chkGenerateReoprts") = False Then
            Me.ReportsMenu.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkImportUsersfromUSB") = False Then
            Me.ImportUsersFromUSBToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkImportTransactionsfromUSB") = False Then
            Me.ImportTransactionsFromUSBToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkImportUserPics") = False Then
            Me.ImportUserPicturesToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkBackupDatabase") = False Then
            Me.BackUpDatabaseMSAccessToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkBackupRestoreLogs") = False Then
            Me.BackUpResoreLogsToolStripMenuItem.Enabled = False
        End If

        If LoggedInUserPermissions.Contains("chkEmailerSetup") = False Then
            Me.EmailerSetupToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Polls rather than reacting to child open and close events. While at least one MDI child
    ''' exists Panel1 is hidden, and once the last child closes the next tick shows it again. The
    ''' panel therefore lags an open or close by up to one timer interval. Modal dialogs are not MDI
    ''' children, so they leave Panel1 visible.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.MdiChildren.Length > 0 Then
            Me.Panel1.Visible = False
        Else
            Me.Panel1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same cached-child pattern as ShowEmployeesForm, applied to the shift form.
    ''' ToolStripShiftScheduling forwards here and shares this instance, while btnShift builds
    ''' separate copies.
    ''' </summary>
    Private Sub tsEmployeeShifts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEmployeeShifts.Click
        If objFrmEmployeeShifts Is Nothing Then
            objFrmEmployeeShifts = New FrmEmployeeShifts
        End If

        If objFrmEmployeeShifts.IsDisposed Then
            objFrmEmployeeShifts = New FrmEmployeeShifts
        End If

        objFrmEmployeeShifts.MdiParent = Me
        objFrmEmployeeShifts.Text = "Employee Shift Details"
        objFrmEmployeeShifts.WindowState = FormWindowState.Maximized
        objFrmEmployeeShifts.Show()
    End Sub

    ''' <summary>
    ''' Cached leave-records child. ToolStripEmployeeLeaves forwards here and shares this instance,
    ''' whereas btnLeave creates a new form on every click.
    ''' </summary>
    Private Sub tsEmployeeLeaves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEmployeeLeaves.Click
        If objfrmEmployeeLeaves Is Nothing Then
            objfrmEmployeeLeaves = New frmEmployeeLeaves
        End If

        If objfrmEmployeeLeaves.IsDisposed Then
            objfrmEmployeeLeaves = New frmEmployeeLeaves
        End If

        objfrmEmployeeLeaves.MdiParent = Me
        objfrmEmployeeLeaves.Text = "Employee Leave Records"
        objfrmEmployeeLeaves.WindowState = FormWindowState.Maximized
        objfrmEmployeeLeaves.Show()
    End Sub

    ''' <summary>
    ''' Cached on-duty child. ToolStripOnDutyRecords reuses it, while btnOnDuty builds independent
    ''' copies that this field never tracks.
    ''' </summary>
    Private Sub tsEmployeeOnDuty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEmployeeOnDuty.Click
        If objfrmEmployeeOnDuty Is Nothing Then
            objfrmEmployeeOnDuty = New frmEmployeeOnDuty
        End If

        If objfrmEmployeeOnDuty.IsDisposed Then
            objfrmEmployeeOnDuty = New frmEmployeeOnDuty
        End If

        objfrmEmployeeOnDuty.MdiParent = Me
        objfrmEmployeeOnDuty.Text = "Employee OnDuty Records"
        objfrmEmployeeOnDuty.WindowState = FormWindowState.Maximized
        objfrmEmployeeOnDuty.Show()
    End Sub

    ''' <summary>
    ''' Cached punch-log child, also reached from ToolStripPunchdata. After the user closes it, the
    ''' IsDisposed test is what swaps in a new instance.
    ''' </summary>
    Private Sub tsPunchdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPunchdata.Click
        If objfrmEmployeePunch Is Nothing Then
            objfrmEmployeePunch = New frmEmployeePunch
        End If

        If objfrmEmployeePunch.IsDisposed Then
            objfrmEmployeePunch = New frmEmployeePunch
        End If

        objfrmEmployeePunch.MdiParent = Me
        objfrmEmployeePunch.Text = "Employee Punch Logs"
        objfrmEmployeePunch.WindowState = FormWindowState.Maximized
        objfrmEmployeePunch.Show()
    End Sub

    ''' <summary>
    ''' Cached daily-attendance child, opened only from this menu item. Its title and maximized
    ''' state are reapplied on every click.
    ''' </summary>
    Private Sub tsDailyAttendance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsDailyAttendance.Click
        If objfrmEmployeeDailyAttendance Is Nothing Then
            objfrmEmployeeDailyAttendance = New frmEmployeeDailyAttendance
        End If

        If objfrmEmployeeDailyAttendance.IsDisposed Then
            objfrmEmployeeDailyAttendance = New frmEmployeeDailyAttendance
        End If

        objfrmEmployeeDailyAttendance.MdiParent = Me
        objfrmEmployeeDailyAttendance.Text = "Employee Daily Attendance"
        objfrmEmployeeDailyAttendance.WindowState = FormWindowState.Maximized
        objfrmEmployeeDailyAttendance.Show()

    End Sub

    Private Sub tsMonthlyAttendance_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tsMonthlyPay_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Opens the transaction monitor as a cached maximized child. The menu item,
    ''' ToolStripDeviceManager and btnAttendance all route here, so they share one monitor window,
    ''' and a click from any of them reuses it while it is open.
    ''' </summary>
    Private Sub tsDeviceManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDeviceManager.Click
        If objfrmTransactionMonitor Is Nothing Then
            objfrmTransactionMonitor = New frmTransactionMonitor
        End If

        If objfrmTransactionMonitor.IsDisposed Then
            objfrmTransactionMonitor = New frmTransactionMonitor
        End If

        objfrmTransactionMonitor.MdiParent = Me
        objfrmTransactionMonitor.Text = "Transaction Monitor"
        objfrmTransactionMonitor.WindowState = FormWindowState.Maximized
        objfrmTransactionMonitor.Show()
    End Sub

    ''' <summary>
    ''' Dialog pattern used from here on: a new instance on each click, centered on screen and set
    ''' to Normal state. ShowDialog blocks this handler until the user closes the dialog, and
    ''' nothing keeps the instance afterwards, so each opening starts from the form's initial state.
    ''' </summary>
    Private Sub tsSystemUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSystemUsers.Click
        Dim objSystemUsers As New FrmSystemUsers
        objSystemUsers.StartPosition = FormStartPosition.CenterScreen
        objSystemUsers.WindowState() = FormWindowState.Normal
        objSystemUsers.ShowDialog()
    End Sub

    Private Sub tsRoles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRoles.Click
        Dim objRoles As New FrmRoles
        objRoles.StartPosition = FormStartPosition.CenterScreen
        objRoles.WindowState() = FormWindowState.Normal
        objRoles.ShowDialog()
    End Sub

    ''' <summary>
    ''' Also reached from ToolStripChangePassword, so menu and toolbar open the same kind of dialog
    ''' with identical settings.
    ''' </summary>
    Private Sub tsChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsChangePassword.Click
        Dim objChangePassword As New FrmChangePassword
        objChangePassword.StartPosition = FormStartPosition.CenterScreen
        objChangePassword.WindowState() = FormWindowState.Normal
        objChangePassword.ShowDialog()
    End Sub

    Private Sub tsDesinations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDesinations.Click
        Dim objDesignations As New FrmDesignations
        objDesignations.StartPosition = FormStartPosition.CenterScreen
        objDesignations.WindowState() = FormWindowState.Normal
        objDesignations.ShowDialog()
    End Sub

    Private Sub tsEmploymentTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEmploymentTypes.Click
        Dim objEmployments As New FrmEmployments
        objEmployments.StartPosition = FormStartPosition.CenterScreen
        objEmployments.WindowState() = FormWindowState.Normal
        objEmployments.ShowDialog()
    End Sub


    Private Sub tsShiftTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsShiftTypes.Click
        Dim objShifts As New FrmShifts
        objShifts.StartPosition = FormStartPosition.CenterScreen
        objShifts.WindowState() = FormWindowState.Normal
        objShifts.ShowDialog()
    End Sub

    Private Sub tsLeaveTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsLeaveTypes.Click
        Dim objLeaves As New FrmLeaveTypes
        objLeaves.StartPosition = FormStartPosition.CenterScreen
        objLeaves.WindowState() = FormWindowState.Normal
        objLeaves.ShowDialog()
    End Sub

    Private Sub tsAttendanceRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAttendanceRules.Click
        Dim objAttendanceRules As New FrmAttendanceRules
        objAttendanceRules.StartPosition = FormStartPosition.CenterScreen
        objAttendanceRules.WindowState() = FormWindowState.Normal
        objAttendanceRules.ShowDialog()
    End Sub

    Private Sub tsHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHolidays.Click
        Dim objHolidays As New FrmHolidays
        objHolidays.StartPosition = FormStartPosition.CenterScreen
        objHolidays.WindowState() = FormWindowState.Normal
        objHolidays.ShowDialog()
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenu.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Report handlers all use frmGenerateReport and differ only in ReportType, which is set before
    ''' ShowDialog so the value is in place while the modal form runs. The string is passed through
    ''' unchecked. The values used are Daily, Monthly, Yearly, Leave, OnDuty, Logs, CSV and
    ''' RandomPunch, and btnReport reuses Daily.
    ''' </summary>
    Private Sub tsDailyAttendance1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDailyAttendance1.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Daily"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsMonthlyAttendance1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMonthlyAttendance1.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Monthly"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsYearlySummary1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsYearlySummary1.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Yearly"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsLeaveRecords1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsLeaveRecords1.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Leave"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsOnDutyRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsOnDutyRecords.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "OnDuty"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsPunchRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPunchRecords.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Logs"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub tsTextReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTextReport.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "CSV"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub CompaniesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompaniesToolStripMenuItem.Click
        Dim objCompanies As New FrmCompanies
        objCompanies.StartPosition = FormStartPosition.CenterScreen
        objCompanies.WindowState() = FormWindowState.Normal
        objCompanies.ShowDialog()
    End Sub

    Private Sub DepartmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentsToolStripMenuItem.Click
        Dim objDepartments As New FrmDepartments
        objDepartments.StartPosition = FormStartPosition.CenterScreen
        objDepartments.WindowState() = FormWindowState.Normal
        objDepartments.ShowDialog()
    End Sub

    ''' <summary>
    ''' Import and export dialogs do not set WindowState, so they open in whatever state the form
    ''' itself defines. Like the other dialogs, they block until closed.
    ''' </summary>
    Private Sub ImportEmployeesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEmployeesToolStripMenuItem.Click
        Dim objfrmImportEmployeeList As frmImportEmployeesCSV = New frmImportEmployeesCSV
        objfrmImportEmployeeList.StartPosition = FormStartPosition.CenterScreen
        objfrmImportEmployeeList.ShowDialog()
    End Sub

    Private Sub ExportEmployeesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportEmployeesToolStripMenuItem.Click
        Dim objfrmExportEmployeeList As frmExportEmployeeListCSV = New frmExportEmployeeListCSV
        objfrmExportEmployeeList.StartPosition = FormStartPosition.CenterScreen
        objfrmExportEmployeeList.ShowDialog()
    End Sub

    ''' <summary>
    ''' SystemUserId is assigned before ShowDialog so the calculation form has the current user's id
    ''' while it runs. CalculatePayroll passes the id the same way.
    ''' </summary>
    Private Sub CalculateAttendanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateAttendanceToolStripMenuItem.Click
        Dim objfrmCalculateAttendance As frmCalculateAttendance = New frmCalculateAttendance
        objfrmCalculateAttendance.SystemUserId = LoggedInUserId
        objfrmCalculateAttendance.StartPosition = FormStartPosition.CenterParent
        objfrmCalculateAttendance.ShowDialog()
    End Sub

    Private Sub FreezeUnFreezeAttendanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreezeUnFreezeAttendanceToolStripMenuItem.Click
        Dim objfrmFreezeUnfreeze As frmFreezeUnfreeze = New frmFreezeUnfreeze
        objfrmFreezeUnfreeze.StartPosition = FormStartPosition.CenterScreen
        objfrmFreezeUnfreeze.WindowState() = FormWindowState.Normal
        objfrmFreezeUnfreeze.ShowDialog()
    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Toolbar handlers call the menu handlers, passing the original sender and arguments through.
    ''' Toolbar and menu therefore behave identically and share any cached instance.
    ''' </summary>
    Private Sub ToolStripChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripChangePassword.Click
        tsChangePassword_Click(sender, e)
    End Sub

    Private Sub ToolStripDeviceManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDeviceManager.Click
        tsDeviceManager_Click(sender, e)
    End Sub

    Private Sub ToolStripOnDutyRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripOnDutyRecords.Click
        tsEmployeeOnDuty_Click(sender, e)
    End Sub

    Private Sub ToolStripEmployeeLeaves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripEmployeeLeaves.Click
        tsEmployeeLeaves_Click(sender, e)
    End Sub

    Private Sub ToolStripShiftScheduling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripShiftScheduling.Click
        tsEmployeeShifts_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shares objFrmEmployeeList with the Employees menu item through ShowEmployeesForm, unlike
    ''' btnEmployeeRecords.
    ''' </summary>
    Private Sub ToolStripEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripEmployees.Click
        ShowEmployeesForm(sender, e)
    End Sub

    Private Sub ToolStripPunchdata_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPunchdata.Click
        tsPunchdata_Click(sender, e)
    End Sub

    Private Sub ImportUsersFromUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportUsersFromUSBToolStripMenuItem.Click
        Dim objImportUsersfromUSB As New frmImportUsersFromUSB
        objImportUsersfromUSB.StartPosition = FormStartPosition.CenterScreen
        objImportUsersfromUSB.ShowDialog()
    End Sub

    Private Sub ImportTransactionsFromUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportTransactionsFromUSBToolStripMenuItem.Click
        Dim objImportTransaction As New frmImportTransactionsFromUSB
        objImportTransaction.StartPosition = FormStartPosition.CenterScreen
        objImportTransaction.ShowDialog()
    End Sub

    Private Sub EmailerSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailerSetupToolStripMenuItem.Click
        Dim objEmailer As New frmEmailerSetup
        objEmailer.StartPosition = FormStartPosition.CenterScreen
        objEmailer.ShowDialog()
    End Sub

    Private Sub RandomCheckReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomCheckReportToolStripMenuItem.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "RandomPunch"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    ''' <summary>
    ''' Panel buttons here build a new child on every click instead of using the cached fields.
    ''' Repeated clicks therefore open separate employee windows alongside any opened from the menu.
    ''' Each still becomes an MDI child, which hides Panel1 on the next tick.
    ''' </summary>
    Private Sub btnEmployeeRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployeeRecords.Click
        Dim objfrmEmployeeList As FrmEmployeeList = New FrmEmployeeList
        objfrmEmployeeList.MdiParent = Me
        objfrmEmployeeList.Text = "Employee Details"
        objfrmEmployeeList.WindowState = FormWindowState.Maximized
        objfrmEmployeeList.Show()
    End Sub

    ''' <summary>
    ''' Builds an independent shift window on each click. Closing it does not affect
    ''' objFrmEmployeeShifts.
    ''' </summary>
    Private Sub btnShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShift.Click
        Dim objfrmEmployeeShifts As FrmEmployeeShifts = New FrmEmployeeShifts
        objfrmEmployeeShifts.MdiParent = Me
        objfrmEmployeeShifts.Text = "Employee Shift Details"
        objfrmEmployeeShifts.WindowState = FormWindowState.Maximized
        objfrmEmployeeShifts.Show()
    End Sub

    ''' <summary>
    ''' Creates a fresh leave-records child each time, separate from the cached one used by the menu
    ''' and toolbar.
    ''' </summary>
    Private Sub btnLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeave.Click
        Dim objfrmEmployeeLeaves As frmEmployeeLeaves = New frmEmployeeLeaves
        objfrmEmployeeLeaves.MdiParent = Me
        objfrmEmployeeLeaves.Text = "Employee Leave Records"
        objfrmEmployeeLeaves.WindowState = FormWindowState.Maximized
        objfrmEmployeeLeaves.Show()
    End Sub

    ''' <summary>
    ''' Creates a fresh on-duty child each time, with the same title and maximized state as the
    ''' cached menu version.
    ''' </summary>
    Private Sub btnOnDuty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnDuty.Click
        Dim objfrmEmployeeOnDuty As frmEmployeeOnDuty = New frmEmployeeOnDuty
        objfrmEmployeeOnDuty.MdiParent = Me
        objfrmEmployeeOnDuty.Text = "Employee OnDuty Records"
        objfrmEmployeeOnDuty.WindowState = FormWindowState.Maximized
        objfrmEmployeeOnDuty.Show()
    End Sub

    ''' <summary>
    ''' Forwards to the transaction monitor handler, so this button shares the cached monitor window
    ''' with the menu and toolbar entries.
    ''' </summary>
    Private Sub btnAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendance.Click
        tsDeviceManager_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the same daily report dialog as the Daily Reports menu item.
    ''' </summary>
    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Dim objfrmGenerateReport As frmGenerateReport = New frmGenerateReport
        objfrmGenerateReport.ReportType = "Daily"
        objfrmGenerateReport.StartPosition = FormStartPosition.CenterParent
        objfrmGenerateReport.ShowDialog()
    End Sub

    Private Sub ImportUserPicturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportUserPicturesToolStripMenuItem.Click
        Dim objImportPics As New frmImportUserPics
        objImportPics.StartPosition = FormStartPosition.CenterScreen
        objImportPics.ShowDialog()
    End Sub

    Private Sub BackUpDatabaseMSAccessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackUpDatabaseMSAccessToolStripMenuItem.Click
        Dim objBackupDatabase As New frmBackupDatabase
        objBackupDatabase.StartPosition = FormStartPosition.CenterScreen
        objBackupDatabase.ShowDialog()
    End Sub

    Private Sub ImportEmployeeExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEmployeeExcelToolStripMenuItem.Click
        Dim objImportExcel As New frmImportEmployeeExcel
        objImportExcel.StartPosition = FormStartPosition.CenterScreen
        objImportExcel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enrollment dialog, opened modally and rebuilt on each click like the other dialogs.
    ''' </summary>
    Private Sub ToolStripEnrollFingerprints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripEnrollFingerprints.Click
        Dim objEnrollFingerprint As New frmEnrollFingerprint
        objEnrollFingerprint.StartPosition = FormStartPosition.CenterScreen
        objEnrollFingerprint.ShowDialog()
    End Sub

    Private Sub ExportUserPicturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportUserPicturesToolStripMenuItem.Click
        Dim objExportUserPics As frmExportEmployeePictures = New frmExportEmployeePictures
        objExportUserPics.StartPosition = FormStartPosition.CenterScreen
        objExportUserPics.ShowDialog()
    End Sub

    Private Sub SAPP10P20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAPP10P20ToolStripMenuItem.Click
        Dim objGAp10p20 As frmGenerateSAPp10p20 = New frmGenerateSAPp10p20
        objGAp10p20.StartPosition = FormStartPosition.CenterScreen
        objGAp10p20.ShowDialog()
    End Sub

    Private Sub EmployeeDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeDetailsToolStripMenuItem.Click
        Dim objGEmployeeDetails As frmGenerateEmployeeDetails = New frmGenerateEmployeeDetails
        objGEmployeeDetails.StartPosition = FormStartPosition.CenterScreen
        objGEmployeeDetails.ShowDialog()
    End Sub

    Private Sub tsHolidayGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHolidayGroups.Click
        Dim objHolidayGroup As New FrmHolidayGroups
        objHolidayGroup.StartPosition = FormStartPosition.CenterScreen
        objHolidayGroup.WindowState() = FormWindowState.Normal
        objHolidayGroup.ShowDialog()
    End Sub

    Private Sub ImportEmployeeOfficialExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEmployeeOfficialExcelToolStripMenuItem.Click
        Dim objImportEmployees As New frmImportEmployeesOfficial
        objImportEmployees.StartPosition = FormStartPosition.CenterScreen
        objImportEmployees.ShowDialog()
    End Sub

    Private Sub ImportEmployeePersonalDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEmployeePersonalDetailsToolStripMenuItem.Click
        Dim objImportEmployees As New frmImportEmployeesPersonal
        objImportEmployees.StartPosition = FormStartPosition.CenterScreen
        objImportEmployees.ShowDialog()
    End Sub

    Private Sub ExportEmployeeOfficialDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportEmployeeOfficialDetailsToolStripMenuItem.Click
        Dim objExportEmployees As New frmExportEmployeesOfficial
        objExportEmployees.StartPosition = FormStartPosition.CenterScreen
        objExportEmployees.ShowDialog()
    End Sub

    Private Sub ExportEmployeePersonalDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportEmployeePersonalDetailsToolStripMenuItem.Click
        Dim objExportEmployees As New frmExportEmployeesPersonal
        objExportEmployees.StartPosition = FormStartPosition.CenterScreen
        objExportEmployees.ShowDialog()
    End Sub

    Private Sub BackUpResoreLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackUpResoreLogsToolStripMenuItem.Click
        Dim objBackupRestoreLogs As New frmBackupRestoreLogs
        objBackupRestoreLogs.StartPosition = FormStartPosition.CenterScreen
        objBackupRestoreLogs.ShowDialog()
    End Sub

    Private Sub MasterSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MasterSettingsToolStripMenuItem.Click
        Dim objMasterSetting As New frmMasterSettings
        objMasterSetting.StartPosition = FormStartPosition.CenterScreen
        objMasterSetting.WindowState() = FormWindowState.Normal
        objMasterSetting.ShowDialog()
    End Sub

    Private Sub ShiftRostersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftRostersToolStripMenuItem.Click
        Dim objShiftRosters As New frmShiftRosters
        objShiftRosters.StartPosition = FormStartPosition.CenterScreen
        objShiftRosters.WindowState() = FormWindowState.Normal
        objShiftRosters.ShowDialog()
    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsToolStripMenuItem.Click
        Dim objfrmAbout As New frmAbout
        objfrmAbout.StartPosition = FormStartPosition.CenterScreen
        objfrmAbout.WindowState() = FormWindowState.Normal
        objfrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Cached attendance-logs child using the same create, recreate-if-disposed, show sequence as
    ''' the other cached forms.
    ''' </summary>
    Private Sub tsAttendanceLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAttendanceLogs.Click
        If objfrmAttendanceLogs Is Nothing Then
            objfrmAttendanceLogs = New frmAttendanceLogs
        End If

        If objfrmAttendanceLogs.IsDisposed Then
            objfrmAttendanceLogs = New frmAttendanceLogs
        End If

        objfrmAttendanceLogs.MdiParent = Me
        objfrmAttendanceLogs.Text = "Attendance Logs"
        objfrmAttendanceLogs.WindowState = FormWindowState.Maximized
        objfrmAttendanceLogs.Show()
    End Sub

    Private Sub UploadEmployeePayslipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadEmployeePayslipToolStripMenuItem.Click
        Dim objEmployeePayslip As New frmUploadEmployeePayslip
        objEmployeePayslip.StartPosition = FormStartPosition.CenterScreen
        objEmployeePayslip.ShowDialog()
    End Sub

    ''' <summary>
    ''' Cached leave-summary child. A second click while it is open reuses the window rather than
    ''' adding another.
    ''' </summary>
    Private Sub tsLeaveSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsLeaveSummaryToolStripMenuItem.Click
        If objfrmEmployeeLeaveSummary Is Nothing Then
            objfrmEmployeeLeaveSummary = New frmEmployeeLeaveSummary
        End If

        If objfrmEmployeeLeaveSummary.IsDisposed Then
            objfrmEmployeeLeaveSummary = New frmEmployeeLeaveSummary
        End If

        objfrmEmployeeLeaveSummary.MdiParent = Me
        objfrmEmployeeLeaveSummary.Text = "Employee Leave Summary"
        objfrmEmployeeLeaveSummary.WindowState = FormWindowState.Maximized
        objfrmEmployeeLeaveSummary.Show()
    End Sub

    ''' <summary>
    ''' Unlike the other MDI children, this form is neither cached nor maximized. It opens at its
    ''' own default size, and a new copy appears on every click.
    ''' </summary>
    Private Sub tsEmployeeMonthlyAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEmployeeMonthlyAttendance.Click
        Dim objfrmEmployeeMonthlyAttendance As New frmEmployeeMonthlyAttendance
        objfrmEmployeeMonthlyAttendance.MdiParent = Me
        objfrmEmployeeMonthlyAttendance.Text = "Employee Monthly Attendance"
        objfrmEmployeeMonthlyAttendance.Show()
    End Sub

    ''' <summary>
    ''' The form receives the current user id and the raw permission string through its own
    ''' properties. Both are set before ShowDialog so they are in place while it runs.
    ''' </summary>
    Private Sub PayrollComponentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayrollComponentsToolStripMenuItem.Click
        Dim objPayRollComponents As New frmPayRollComponents
        objPayRollComponents.LoggedInUserId = LoggedInUserId
        objPayRollComponents.LoggedInUserPermissions = LoggedInUserPermissions
        objPayRollComponents.StartPosition = FormStartPosition.CenterScreen
        objPayRollComponents.ShowDialog()
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the attendance calculation dialog, passing LoggedInUserId as
    ''' SystemUserId before showing it modally.
    ''' </summary>
    Private Sub CalculatePayrollToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatePayrollToolStripMenuItem.Click
        Dim objfrmCalculatePayroll As New frmCalculatePayroll
        objfrmCalculatePayroll.SystemUserId = LoggedInUserId
        objfrmCalculatePayroll.StartPosition = FormStartPosition.CenterParent
        objfrmCalculatePayroll.ShowDialog()
    End Sub

    ''' <summary>
    ''' A non-modal MDI child that receives the user id and permissions like PayrollComponents does.
    ''' It is not cached, so each click opens another payslip window and hides Panel1 on the next
    ''' timer tick.
    ''' </summary>
    Private Sub PayslipsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayslipsToolStripMenuItem.Click
        Dim objfrmEmployeePaySlips As New frmEmployeePaySlips
        objfrmEmployeePaySlips.LoggedInUserId = LoggedInUserId
        objfrmEmployeePaySlips.LoggedInUserPermissions = LoggedInUserPermissions
        objfrmEmployeePaySlips.MdiParent = Me
        objfrmEmployeePaySlips.Text = "Employee Payslips"
        objfrmEmployeePaySlips.Show()
    End Sub
End Class
