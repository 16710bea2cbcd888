Imports Xunit

''' <summary>
''' Builds and disposes each listed form. Failures are collected rather than stopping at the first
''' one, so a single run reports every form that cannot load its resources.
''' </summary>
Public Class FormResourceTests
    ' The forms whose InitializeComponent reads the form's .resx or My.Resources.
    Private Const ResourceForms As String = "CompanyTree DBSettings1 DeviceUsers Device_Logs FrmAddEditAttendanceRules " &
        "FrmAddEditDesignation FrmAddEditEmployment FrmAddEditHoliday FrmAddEditHolidayGroup FrmAddEditLeaveType " &
        "FrmAddEditRole FrmAddEditShift FrmAddEditSystemUser FrmChangePassword FrmEmployeeList FrmHolidays " &
        "FrmReportViewer LoginForm1 MDIParent SplashScreen1 frmAbout frmAddEditPayStructure frmBackupRestoreLogs " &
        "frmEditEmployee frmEmployeeDailyAttendance frmEmployeeLeaves frmEmployeeMonthlyAttendance frmEmployeeOnDuty " &
        "frmEmployeePaySlips frmEmployeePunch frmEnrollFingerprint frmForgotPassword frmImportUsersFromUSB " &
        "frmLicenseExpiredForm frmTransactionMonitor frmUploadUsersToDevice"

    <Fact>
    Public Sub FormsReadingResourcesConstruct()
        Dim failures As New List(Of String)
        For Each name As String In ResourceForms.Split(" "c)
            Try
                ' With True, GetType throws for a name that matches no type, so a misspelt or
                ' removed form is reported instead of skipped.
                Dim formType As Type = GetType(DradaTix.MDIParent).Assembly.GetType("DradaTix." & name, True)
                ' Construction runs InitializeComponent, where the resources are read; the form is
                ' disposed at once because only construction is being checked.
                CType(Activator.CreateInstance(formType), IDisposable).Dispose()
            Catch ex As Exception
                ' GetBaseException unwraps the exception that Activator.CreateInstance wraps
                ' around constructor errors, so the message shows the real cause.
                failures.Add(name & ": " & ex.GetBaseException().Message)
            End Try
        Next
        Assert.True(failures.Count = 0, String.Join(vbLf, failures))
    End Sub
End Class
