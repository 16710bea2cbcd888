<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditRole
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditRole))
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtRoleName = New System.Windows.Forms.TextBox()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.LblRole = New System.Windows.Forms.Label()
        Me.chkMainAdmin = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkBackupRestoreLogs = New System.Windows.Forms.CheckBox()
        Me.chkEmailerSetup = New System.Windows.Forms.CheckBox()
        Me.chkBackupDatabase = New System.Windows.Forms.CheckBox()
        Me.chkImportUserPics = New System.Windows.Forms.CheckBox()
        Me.chkImportTransactionsfromUSB = New System.Windows.Forms.CheckBox()
        Me.chkImportUsersfromUSB = New System.Windows.Forms.CheckBox()
        Me.chkUploadEmployees = New System.Windows.Forms.CheckBox()
        Me.chkExportEmployeeRecords = New System.Windows.Forms.CheckBox()
        Me.chkImportEmployeeRecords = New System.Windows.Forms.CheckBox()
        Me.chkGenerateReoprts = New System.Windows.Forms.CheckBox()
        Me.chkFreezeAttendance = New System.Windows.Forms.CheckBox()
        Me.chkCalculateAttendance = New System.Windows.Forms.CheckBox()
        Me.chkDeviceManager = New System.Windows.Forms.CheckBox()
        Me.chkShiftScheduling = New System.Windows.Forms.CheckBox()
        Me.chkMasterDetails = New System.Windows.Forms.CheckBox()
        Me.chkSystemUserManagement = New System.Windows.Forms.CheckBox()
        Me.chkManageDeviceDetails = New System.Windows.Forms.CheckBox()
        Me.chkManagePunchRecords = New System.Windows.Forms.CheckBox()
        Me.chkManageOnDutyRecords = New System.Windows.Forms.CheckBox()
        Me.chkManageLeaveRecords = New System.Windows.Forms.CheckBox()
        Me.chkManageEmployeeDetails = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(648, 513)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 28)
        Me.BtnSave.TabIndex = 51
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(764, 513)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(99, 28)
        Me.BtnCancel.TabIndex = 52
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDescription.Location = New System.Drawing.Point(156, 65)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(721, 95)
        Me.txtDescription.TabIndex = 3
        '
        'txtRoleName
        '
        Me.txtRoleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtRoleName.Location = New System.Drawing.Point(156, 25)
        Me.txtRoleName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRoleName.Name = "txtRoleName"
        Me.txtRoleName.Size = New System.Drawing.Size(337, 23)
        Me.txtRoleName.TabIndex = 1
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(24, 65)
        Me.LblDesp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(79, 17)
        Me.LblDesp.TabIndex = 82
        Me.LblDesp.Text = "Description"
        '
        'LblRole
        '
        Me.LblRole.AutoSize = True
        Me.LblRole.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblRole.Location = New System.Drawing.Point(24, 30)
        Me.LblRole.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRole.Name = "LblRole"
        Me.LblRole.Size = New System.Drawing.Size(37, 17)
        Me.LblRole.TabIndex = 81
        Me.LblRole.Text = "Role"
        '
        'chkMainAdmin
        '
        Me.chkMainAdmin.AutoSize = True
        Me.chkMainAdmin.Location = New System.Drawing.Point(504, 26)
        Me.chkMainAdmin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkMainAdmin.Name = "chkMainAdmin"
        Me.chkMainAdmin.Size = New System.Drawing.Size(103, 21)
        Me.chkMainAdmin.TabIndex = 2
        Me.chkMainAdmin.Text = "Main Admin"
        Me.chkMainAdmin.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkBackupRestoreLogs)
        Me.GroupBox1.Controls.Add(Me.chkEmailerSetup)
        Me.GroupBox1.Controls.Add(Me.chkBackupDatabase)
        Me.GroupBox1.Controls.Add(Me.chkImportUserPics)
        Me.GroupBox1.Controls.Add(Me.chkImportTransactionsfromUSB)
        Me.GroupBox1.Controls.Add(Me.chkImportUsersfromUSB)
        Me.GroupBox1.Controls.Add(Me.chkUploadEmployees)
        Me.GroupBox1.Controls.Add(Me.chkExportEmployeeRecords)
        Me.GroupBox1.Controls.Add(Me.chkImportEmployeeRecords)
        Me.GroupBox1.Controls.Add(Me.chkGenerateReoprts)
        Me.GroupBox1.Controls.Add(Me.chkFreezeAttendance)
        Me.GroupBox1.Controls.Add(Me.chkCalculateAttendance)
        Me.GroupBox1.Controls.Add(Me.chkDeviceManager)
        Me.GroupBox1.Controls.Add(Me.chkShiftScheduling)
        Me.GroupBox1.Controls.Add(Me.chkMasterDetails)
        Me.GroupBox1.Controls.Add(Me.chkSystemUserManagement)
        Me.GroupBox1.Controls.Add(Me.chkManageDeviceDetails)
        Me.GroupBox1.Controls.Add(Me.chkManagePunchRecords)
        Me.GroupBox1.Controls.Add(Me.chkManageOnDutyRecords)
        Me.GroupBox1.Controls.Add(Me.chkManageLeaveRecords)
        Me.GroupBox1.Controls.Add(Me.chkManageEmployeeDetails)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 187)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(849, 308)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Permissions"
        '
        'chkBackupRestoreLogs
        '
        Me.chkBackupRestoreLogs.AutoSize = True
        Me.chkBackupRestoreLogs.Location = New System.Drawing.Point(675, 130)
        Me.chkBackupRestoreLogs.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBackupRestoreLogs.Name = "chkBackupRestoreLogs"
        Me.chkBackupRestoreLogs.Size = New System.Drawing.Size(166, 21)
        Me.chkBackupRestoreLogs.TabIndex = 120
        Me.chkBackupRestoreLogs.Text = "Backup/Restore Logs"
        Me.chkBackupRestoreLogs.UseVisualStyleBackColor = True
        '
        'chkEmailerSetup
        '
        Me.chkEmailerSetup.AutoSize = True
        Me.chkEmailerSetup.Location = New System.Drawing.Point(673, 39)
        Me.chkEmailerSetup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkEmailerSetup.Name = "chkEmailerSetup"
        Me.chkEmailerSetup.Size = New System.Drawing.Size(118, 21)
        Me.chkEmailerSetup.TabIndex = 119
        Me.chkEmailerSetup.Text = "Emailer Setup"
        Me.chkEmailerSetup.UseVisualStyleBackColor = True
        '
        'chkBackupDatabase
        '
        Me.chkBackupDatabase.AutoSize = True
        Me.chkBackupDatabase.Location = New System.Drawing.Point(673, 85)
        Me.chkBackupDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkBackupDatabase.Name = "chkBackupDatabase"
        Me.chkBackupDatabase.Size = New System.Drawing.Size(142, 21)
        Me.chkBackupDatabase.TabIndex = 118
        Me.chkBackupDatabase.Text = "Backup Database"
        Me.chkBackupDatabase.UseVisualStyleBackColor = True
        '
        'chkImportUserPics
        '
        Me.chkImportUserPics.AutoSize = True
        Me.chkImportUserPics.Location = New System.Drawing.Point(455, 267)
        Me.chkImportUserPics.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkImportUserPics.Name = "chkImportUserPics"
        Me.chkImportUserPics.Size = New System.Drawing.Size(133, 21)
        Me.chkImportUserPics.TabIndex = 117
        Me.chkImportUserPics.Text = "Import User Pics"
        Me.chkImportUserPics.UseVisualStyleBackColor = True
        '
        'chkImportTransactionsfromUSB
        '
        Me.chkImportTransactionsfromUSB.AutoSize = True
        Me.chkImportTransactionsfromUSB.Location = New System.Drawing.Point(455, 222)
        Me.chkImportTransactionsfromUSB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkImportTransactionsfromUSB.Name = "chkImportTransactionsfromUSB"
        Me.chkImportTransactionsfromUSB.Size = New System.Drawing.Size(219, 21)
        Me.chkImportTransactionsfromUSB.TabIndex = 116
        Me.chkImportTransactionsfromUSB.Text = "Import Transactions from USB"
        Me.chkImportTransactionsfromUSB.UseVisualStyleBackColor = True
        '
        'chkImportUsersfromUSB
        '
        Me.chkImportUsersfromUSB.AutoSize = True
        Me.chkImportUsersfromUSB.Location = New System.Drawing.Point(455, 176)
        Me.chkImportUsersfromUSB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkImportUsersfromUSB.Name = "chkImportUsersfromUSB"
        Me.chkImportUsersfromUSB.Size = New System.Drawing.Size(174, 21)
        Me.chkImportUsersfromUSB.TabIndex = 115
        Me.chkImportUsersfromUSB.Text = "Import Users from USB"
        Me.chkImportUsersfromUSB.UseVisualStyleBackColor = True
        '
        'chkUploadEmployees
        '
        Me.chkUploadEmployees.AutoSize = True
        Me.chkUploadEmployees.Location = New System.Drawing.Point(455, 130)
        Me.chkUploadEmployees.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkUploadEmployees.Name = "chkUploadEmployees"
        Me.chkUploadEmployees.Size = New System.Drawing.Size(211, 21)
        Me.chkUploadEmployees.TabIndex = 114
        Me.chkUploadEmployees.Text = "Upload Employees to Device"
        Me.chkUploadEmployees.UseVisualStyleBackColor = True
        '
        'chkExportEmployeeRecords
        '
        Me.chkExportEmployeeRecords.AutoSize = True
        Me.chkExportEmployeeRecords.Location = New System.Drawing.Point(455, 85)
        Me.chkExportEmployeeRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkExportEmployeeRecords.Name = "chkExportEmployeeRecords"
        Me.chkExportEmployeeRecords.Size = New System.Drawing.Size(193, 21)
        Me.chkExportEmployeeRecords.TabIndex = 113
        Me.chkExportEmployeeRecords.Text = "Export Employee Records"
        Me.chkExportEmployeeRecords.UseVisualStyleBackColor = True
        '
        'chkImportEmployeeRecords
        '
        Me.chkImportEmployeeRecords.AutoSize = True
        Me.chkImportEmployeeRecords.Location = New System.Drawing.Point(455, 39)
        Me.chkImportEmployeeRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkImportEmployeeRecords.Name = "chkImportEmployeeRecords"
        Me.chkImportEmployeeRecords.Size = New System.Drawing.Size(192, 21)
        Me.chkImportEmployeeRecords.TabIndex = 112
        Me.chkImportEmployeeRecords.Text = "Import Employee Records"
        Me.chkImportEmployeeRecords.UseVisualStyleBackColor = True
        '
        'chkGenerateReoprts
        '
        Me.chkGenerateReoprts.AutoSize = True
        Me.chkGenerateReoprts.Location = New System.Drawing.Point(228, 267)
        Me.chkGenerateReoprts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkGenerateReoprts.Name = "chkGenerateReoprts"
        Me.chkGenerateReoprts.Size = New System.Drawing.Size(144, 21)
        Me.chkGenerateReoprts.TabIndex = 111
        Me.chkGenerateReoprts.Text = "Generate Reports"
        Me.chkGenerateReoprts.UseVisualStyleBackColor = True
        '
        'chkFreezeAttendance
        '
        Me.chkFreezeAttendance.AutoSize = True
        Me.chkFreezeAttendance.Location = New System.Drawing.Point(228, 222)
        Me.chkFreezeAttendance.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkFreezeAttendance.Name = "chkFreezeAttendance"
        Me.chkFreezeAttendance.Size = New System.Drawing.Size(150, 21)
        Me.chkFreezeAttendance.TabIndex = 110
        Me.chkFreezeAttendance.Text = "Freeze Attendance"
        Me.chkFreezeAttendance.UseVisualStyleBackColor = True
        '
        'chkCalculateAttendance
        '
        Me.chkCalculateAttendance.AutoSize = True
        Me.chkCalculateAttendance.Location = New System.Drawing.Point(228, 176)
        Me.chkCalculateAttendance.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkCalculateAttendance.Name = "chkCalculateAttendance"
        Me.chkCalculateAttendance.Size = New System.Drawing.Size(164, 21)
        Me.chkCalculateAttendance.TabIndex = 109
        Me.chkCalculateAttendance.Text = "Calculate Attendance"
        Me.chkCalculateAttendance.UseVisualStyleBackColor = True
        '
        'chkDeviceManager
        '
        Me.chkDeviceManager.AutoSize = True
        Me.chkDeviceManager.Location = New System.Drawing.Point(228, 130)
        Me.chkDeviceManager.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkDeviceManager.Name = "chkDeviceManager"
        Me.chkDeviceManager.Size = New System.Drawing.Size(133, 21)
        Me.chkDeviceManager.TabIndex = 107
        Me.chkDeviceManager.Text = "Device Manager"
        Me.chkDeviceManager.UseVisualStyleBackColor = True
        '
        'chkShiftScheduling
        '
        Me.chkShiftScheduling.AutoSize = True
        Me.chkShiftScheduling.Location = New System.Drawing.Point(21, 222)
        Me.chkShiftScheduling.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkShiftScheduling.Name = "chkShiftScheduling"
        Me.chkShiftScheduling.Size = New System.Drawing.Size(132, 21)
        Me.chkShiftScheduling.TabIndex = 106
        Me.chkShiftScheduling.Text = "Shift Scheduling"
        Me.chkShiftScheduling.UseVisualStyleBackColor = True
        '
        'chkMasterDetails
        '
        Me.chkMasterDetails.AutoSize = True
        Me.chkMasterDetails.Location = New System.Drawing.Point(21, 267)
        Me.chkMasterDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkMasterDetails.Name = "chkMasterDetails"
        Me.chkMasterDetails.Size = New System.Drawing.Size(127, 21)
        Me.chkMasterDetails.TabIndex = 105
        Me.chkMasterDetails.Text = "Masters Details"
        Me.chkMasterDetails.UseVisualStyleBackColor = True
        '
        'chkSystemUserManagement
        '
        Me.chkSystemUserManagement.AutoSize = True
        Me.chkSystemUserManagement.Location = New System.Drawing.Point(228, 39)
        Me.chkSystemUserManagement.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSystemUserManagement.Name = "chkSystemUserManagement"
        Me.chkSystemUserManagement.Size = New System.Drawing.Size(196, 21)
        Me.chkSystemUserManagement.TabIndex = 104
        Me.chkSystemUserManagement.Text = "System User Management"
        Me.chkSystemUserManagement.UseVisualStyleBackColor = True
        '
        'chkManageDeviceDetails
        '
        Me.chkManageDeviceDetails.AutoSize = True
        Me.chkManageDeviceDetails.Location = New System.Drawing.Point(228, 85)
        Me.chkManageDeviceDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkManageDeviceDetails.Name = "chkManageDeviceDetails"
        Me.chkManageDeviceDetails.Size = New System.Drawing.Size(175, 21)
        Me.chkManageDeviceDetails.TabIndex = 103
        Me.chkManageDeviceDetails.Text = "Manage Device Details"
        Me.chkManageDeviceDetails.UseVisualStyleBackColor = True
        '
        'chkManagePunchRecords
        '
        Me.chkManagePunchRecords.AutoSize = True
        Me.chkManagePunchRecords.Location = New System.Drawing.Point(21, 176)
        Me.chkManagePunchRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkManagePunchRecords.Name = "chkManagePunchRecords"
        Me.chkManagePunchRecords.Size = New System.Drawing.Size(182, 21)
        Me.chkManagePunchRecords.TabIndex = 102
        Me.chkManagePunchRecords.Text = "Manage Punch Records"
        Me.chkManagePunchRecords.UseVisualStyleBackColor = True
        '
        'chkManageOnDutyRecords
        '
        Me.chkManageOnDutyRecords.AutoSize = True
        Me.chkManageOnDutyRecords.Location = New System.Drawing.Point(21, 130)
        Me.chkManageOnDutyRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkManageOnDutyRecords.Name = "chkManageOnDutyRecords"
        Me.chkManageOnDutyRecords.Size = New System.Drawing.Size(190, 21)
        Me.chkManageOnDutyRecords.TabIndex = 101
        Me.chkManageOnDutyRecords.Text = "Manage OnDuty Records"
        Me.chkManageOnDutyRecords.UseVisualStyleBackColor = True
        '
        'chkManageLeaveRecords
        '
        Me.chkManageLeaveRecords.AutoSize = True
        Me.chkManageLeaveRecords.Location = New System.Drawing.Point(21, 85)
        Me.chkManageLeaveRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkManageLeaveRecords.Name = "chkManageLeaveRecords"
        Me.chkManageLeaveRecords.Size = New System.Drawing.Size(181, 21)
        Me.chkManageLeaveRecords.TabIndex = 100
        Me.chkManageLeaveRecords.Text = "Manage Leave Records"
        Me.chkManageLeaveRecords.UseVisualStyleBackColor = True
        '
        'chkManageEmployeeDetails
        '
        Me.chkManageEmployeeDetails.AutoSize = True
        Me.chkManageEmployeeDetails.Location = New System.Drawing.Point(21, 39)
        Me.chkManageEmployeeDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkManageEmployeeDetails.Name = "chkManageEmployeeDetails"
        Me.chkManageEmployeeDetails.Size = New System.Drawing.Size(194, 21)
        Me.chkManageEmployeeDetails.TabIndex = 99
        Me.chkManageEmployeeDetails.Text = "Manage Employee Details"
        Me.chkManageEmployeeDetails.UseVisualStyleBackColor = True
        '
        'FrmAddEditRole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 561)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkMainAdmin)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtRoleName)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblRole)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditRole"
        Me.ShowIcon = False
        Me.Text = "AddEditRole"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtRoleName As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblRole As System.Windows.Forms.Label
    Friend WithEvents chkMainAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkExportEmployeeRecords As System.Windows.Forms.CheckBox
    Friend WithEvents chkImportEmployeeRecords As System.Windows.Forms.CheckBox
    Friend WithEvents chkGenerateReoprts As System.Windows.Forms.CheckBox
    Friend WithEvents chkFreezeAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalculateAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeviceManager As System.Windows.Forms.CheckBox
    Friend WithEvents chkShiftScheduling As System.Windows.Forms.CheckBox
    Friend WithEvents chkMasterDetails As System.Windows.Forms.CheckBox
    Friend WithEvents chkSystemUserManagement As System.Windows.Forms.CheckBox
    Friend WithEvents chkManageDeviceDetails As System.Windows.Forms.CheckBox
    Friend WithEvents chkManagePunchRecords As System.Windows.Forms.CheckBox
    Friend WithEvents chkManageOnDutyRecords As System.Windows.Forms.CheckBox
    Friend WithEvents chkManageLeaveRecords As System.Windows.Forms.CheckBox
    Friend WithEvents chkManageEmployeeDetails As System.Windows.Forms.CheckBox
    Friend WithEvents chkUploadEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents chkImportTransactionsfromUSB As System.Windows.Forms.CheckBox
    Friend WithEvents chkImportUsersfromUSB As System.Windows.Forms.CheckBox
    Friend WithEvents chkBackupDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents chkImportUserPics As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmailerSetup As System.Windows.Forms.CheckBox
    Friend WithEvents chkBackupRestoreLogs As System.Windows.Forms.CheckBox
End Class
