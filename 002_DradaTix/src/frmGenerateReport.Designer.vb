<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenerateReport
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lnkDeselectAll = New System.Windows.Forms.LinkLabel()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lstDepartments = New System.Windows.Forms.ListBox()
        Me.chkEmployeeNameExact = New System.Windows.Forms.CheckBox()
        Me.chkEmployeeIdExact = New System.Windows.Forms.CheckBox()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.DTFromDate = New System.Windows.Forms.DateTimePicker()
        Me.DTToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCompanies = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbReportType = New System.Windows.Forms.ComboBox()
        Me.pnlRandomPanel = New System.Windows.Forms.Panel()
        Me.DTPickerTime_Random = New System.Windows.Forms.DateTimePicker()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.DTPickerDate_Random = New System.Windows.Forms.DateTimePicker()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtIntervals = New System.Windows.Forms.TextBox()
        Me.lblInterval = New System.Windows.Forms.Label()
        Me.chkCalculateAttendance = New System.Windows.Forms.CheckBox()
        Me.pnlBtm = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnlPath = New System.Windows.Forms.Panel()
        Me.txtDirPath = New System.Windows.Forms.TextBox()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlRandomPanel.SuspendLayout()
        Me.pnlBtm.SuspendLayout()
        Me.pnlPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(388, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(233, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(110, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Generate Report"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(141, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Close"
        '
        'lnkDeselectAll
        '
        Me.lnkDeselectAll.AutoSize = True
        Me.lnkDeselectAll.Location = New System.Drawing.Point(524, 252)
        Me.lnkDeselectAll.Name = "lnkDeselectAll"
        Me.lnkDeselectAll.Size = New System.Drawing.Size(65, 13)
        Me.lnkDeselectAll.TabIndex = 23
        Me.lnkDeselectAll.TabStop = True
        Me.lnkDeselectAll.Text = "DeSelect All"
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Location = New System.Drawing.Point(467, 252)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(51, 13)
        Me.lnkSelectAll.TabIndex = 22
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Select All"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(311, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Departments"
        '
        'lstDepartments
        '
        Me.lstDepartments.FormattingEnabled = True
        Me.lstDepartments.Location = New System.Drawing.Point(396, 61)
        Me.lstDepartments.Name = "lstDepartments"
        Me.lstDepartments.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstDepartments.Size = New System.Drawing.Size(193, 186)
        Me.lstDepartments.TabIndex = 21
        '
        'chkEmployeeNameExact
        '
        Me.chkEmployeeNameExact.AutoSize = True
        Me.chkEmployeeNameExact.Location = New System.Drawing.Point(288, 225)
        Me.chkEmployeeNameExact.Name = "chkEmployeeNameExact"
        Me.chkEmployeeNameExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeNameExact.TabIndex = 16
        Me.chkEmployeeNameExact.Text = "Exact"
        Me.chkEmployeeNameExact.UseVisualStyleBackColor = True
        '
        'chkEmployeeIdExact
        '
        Me.chkEmployeeIdExact.AutoSize = True
        Me.chkEmployeeIdExact.Location = New System.Drawing.Point(288, 186)
        Me.chkEmployeeIdExact.Name = "chkEmployeeIdExact"
        Me.chkEmployeeIdExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeIdExact.TabIndex = 13
        Me.chkEmployeeIdExact.Text = "Exact"
        Me.chkEmployeeIdExact.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(104, 184)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeeId.TabIndex = 12
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(104, 223)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeename.TabIndex = 15
        '
        'DTFromDate
        '
        Me.DTFromDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFromDate.Location = New System.Drawing.Point(104, 101)
        Me.DTFromDate.Name = "DTFromDate"
        Me.DTFromDate.Size = New System.Drawing.Size(178, 20)
        Me.DTFromDate.TabIndex = 8
        '
        'DTToDate
        '
        Me.DTToDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTToDate.Location = New System.Drawing.Point(104, 143)
        Me.DTToDate.Name = "DTToDate"
        Me.DTToDate.Size = New System.Drawing.Size(178, 20)
        Me.DTToDate.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "From Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "To Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Company"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Employee Id"
        '
        'cmbCompanies
        '
        Me.cmbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompanies.FormattingEnabled = True
        Me.cmbCompanies.Location = New System.Drawing.Point(104, 63)
        Me.cmbCompanies.Name = "cmbCompanies"
        Me.cmbCompanies.Size = New System.Drawing.Size(178, 21)
        Me.cmbCompanies.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Report"
        '
        'cmbReportType
        '
        Me.cmbReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReportType.FormattingEnabled = True
        Me.cmbReportType.Location = New System.Drawing.Point(104, 22)
        Me.cmbReportType.Name = "cmbReportType"
        Me.cmbReportType.Size = New System.Drawing.Size(178, 21)
        Me.cmbReportType.TabIndex = 2
        '
        'pnlRandomPanel
        '
        Me.pnlRandomPanel.Controls.Add(Me.DTPickerTime_Random)
        Me.pnlRandomPanel.Controls.Add(Me.lblTime)
        Me.pnlRandomPanel.Controls.Add(Me.lblType)
        Me.pnlRandomPanel.Controls.Add(Me.cmbStatus)
        Me.pnlRandomPanel.Controls.Add(Me.DTPickerDate_Random)
        Me.pnlRandomPanel.Controls.Add(Me.lblDate)
        Me.pnlRandomPanel.Controls.Add(Me.txtIntervals)
        Me.pnlRandomPanel.Controls.Add(Me.lblInterval)
        Me.pnlRandomPanel.Location = New System.Drawing.Point(307, 80)
        Me.pnlRandomPanel.Name = "pnlRandomPanel"
        Me.pnlRandomPanel.Size = New System.Drawing.Size(350, 83)
        Me.pnlRandomPanel.TabIndex = 8
        '
        'DTPickerTime_Random
        '
        Me.DTPickerTime_Random.CustomFormat = "HH:mm:ss"
        Me.DTPickerTime_Random.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerTime_Random.Location = New System.Drawing.Point(237, 11)
        Me.DTPickerTime_Random.Name = "DTPickerTime_Random"
        Me.DTPickerTime_Random.ShowUpDown = True
        Me.DTPickerTime_Random.Size = New System.Drawing.Size(72, 20)
        Me.DTPickerTime_Random.TabIndex = 9
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(204, 14)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(30, 13)
        Me.lblTime.TabIndex = 13
        Me.lblTime.Text = "Time"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(141, 50)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(37, 13)
        Me.lblType.TabIndex = 11
        Me.lblType.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"All", "Punched", "Not Punched"})
        Me.cmbStatus.Location = New System.Drawing.Point(178, 47)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(102, 21)
        Me.cmbStatus.TabIndex = 11
        '
        'DTPickerDate_Random
        '
        Me.DTPickerDate_Random.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerDate_Random.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerDate_Random.Location = New System.Drawing.Point(92, 10)
        Me.DTPickerDate_Random.Name = "DTPickerDate_Random"
        Me.DTPickerDate_Random.Size = New System.Drawing.Size(105, 20)
        Me.DTPickerDate_Random.TabIndex = 8
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(5, 13)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 9
        Me.lblDate.Text = "Date"
        '
        'txtIntervals
        '
        Me.txtIntervals.Location = New System.Drawing.Point(92, 47)
        Me.txtIntervals.Name = "txtIntervals"
        Me.txtIntervals.Size = New System.Drawing.Size(42, 20)
        Me.txtIntervals.TabIndex = 10
        '
        'lblInterval
        '
        Me.lblInterval.AutoSize = True
        Me.lblInterval.Location = New System.Drawing.Point(5, 51)
        Me.lblInterval.Name = "lblInterval"
        Me.lblInterval.Size = New System.Drawing.Size(83, 13)
        Me.lblInterval.TabIndex = 0
        Me.lblInterval.Text = "Interval (in mins)"
        '
        'chkCalculateAttendance
        '
        Me.chkCalculateAttendance.AutoSize = True
        Me.chkCalculateAttendance.Checked = True
        Me.chkCalculateAttendance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCalculateAttendance.Location = New System.Drawing.Point(104, 13)
        Me.chkCalculateAttendance.Name = "chkCalculateAttendance"
        Me.chkCalculateAttendance.Size = New System.Drawing.Size(145, 17)
        Me.chkCalculateAttendance.TabIndex = 50
        Me.chkCalculateAttendance.Text = "Re Calculate Attendance"
        Me.chkCalculateAttendance.UseVisualStyleBackColor = True
        '
        'pnlBtm
        '
        Me.pnlBtm.Controls.Add(Me.lblStatus)
        Me.pnlBtm.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBtm.Controls.Add(Me.chkCalculateAttendance)
        Me.pnlBtm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBtm.Location = New System.Drawing.Point(0, 333)
        Me.pnlBtm.Name = "pnlBtm"
        Me.pnlBtm.Size = New System.Drawing.Size(633, 80)
        Me.pnlBtm.TabIndex = 25
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(24, 42)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 51
        Me.lblStatus.Text = "Status"
        '
        'pnlPath
        '
        Me.pnlPath.Controls.Add(Me.txtDirPath)
        Me.pnlPath.Controls.Add(Me.lblPath)
        Me.pnlPath.Controls.Add(Me.txtFileName)
        Me.pnlPath.Controls.Add(Me.btnBrowse)
        Me.pnlPath.Controls.Add(Me.lblFileName)
        Me.pnlPath.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPath.Location = New System.Drawing.Point(0, 268)
        Me.pnlPath.Name = "pnlPath"
        Me.pnlPath.Size = New System.Drawing.Size(633, 65)
        Me.pnlPath.TabIndex = 26
        '
        'txtDirPath
        '
        Me.txtDirPath.Location = New System.Drawing.Point(104, 3)
        Me.txtDirPath.Name = "txtDirPath"
        Me.txtDirPath.ReadOnly = True
        Me.txtDirPath.Size = New System.Drawing.Size(178, 20)
        Me.txtDirPath.TabIndex = 30
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Location = New System.Drawing.Point(17, 7)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(48, 13)
        Me.lblPath.TabIndex = 47
        Me.lblPath.Text = "File Path"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(104, 41)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(178, 20)
        Me.txtFileName.TabIndex = 32
        Me.txtFileName.Text = "AttendanceData.csv"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(288, 2)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 31
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Location = New System.Drawing.Point(17, 45)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(54, 13)
        Me.lblFileName.TabIndex = 50
        Me.lblFileName.Text = "File Name"
        '
        'frmGenerateReport
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(633, 413)
        Me.Controls.Add(Me.lnkDeselectAll)
        Me.Controls.Add(Me.lnkSelectAll)
        Me.Controls.Add(Me.pnlPath)
        Me.Controls.Add(Me.pnlBtm)
        Me.Controls.Add(Me.pnlRandomPanel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbReportType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstDepartments)
        Me.Controls.Add(Me.chkEmployeeNameExact)
        Me.Controls.Add(Me.chkEmployeeIdExact)
        Me.Controls.Add(Me.txtEmployeeId)
        Me.Controls.Add(Me.txtEmployeename)
        Me.Controls.Add(Me.DTFromDate)
        Me.Controls.Add(Me.DTToDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCompanies)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGenerateReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generate Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlRandomPanel.ResumeLayout(False)
        Me.pnlRandomPanel.PerformLayout()
        Me.pnlBtm.ResumeLayout(False)
        Me.pnlBtm.PerformLayout()
        Me.pnlPath.ResumeLayout(False)
        Me.pnlPath.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lnkDeselectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSelectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstDepartments As System.Windows.Forms.ListBox
    Friend WithEvents chkEmployeeNameExact As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployeeIdExact As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents DTFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCompanies As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbReportType As System.Windows.Forms.ComboBox
    Friend WithEvents pnlRandomPanel As System.Windows.Forms.Panel
    Friend WithEvents DTPickerDate_Random As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtIntervals As System.Windows.Forms.TextBox
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents DTPickerTime_Random As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents chkCalculateAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents pnlBtm As System.Windows.Forms.Panel
    Friend WithEvents pnlPath As System.Windows.Forms.Panel
    Friend WithEvents txtDirPath As System.Windows.Forms.TextBox
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label

End Class
