<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditDevice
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
        Me.txtDeviceName = New System.Windows.Forms.TextBox()
        Me.lblDeviceName = New System.Windows.Forms.Label()
        Me.lblIpAddress = New System.Windows.Forms.Label()
        Me.txtCommPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSerialNumber = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbLocation = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtIpAddress = New DradaTix.IPTextBox()
        Me.chkAttendanceDev = New System.Windows.Forms.CheckBox()
        Me.cmbDir = New System.Windows.Forms.ComboBox()
        Me.lblDir = New System.Windows.Forms.Label()
        Me.btnUsers = New System.Windows.Forms.Button()
        Me.btnGroups = New System.Windows.Forms.Button()
        Me.btnFunctions = New System.Windows.Forms.Button()
        Me.btnGeneralSettings = New System.Windows.Forms.Button()
        Me.btnNetworkSettings = New System.Windows.Forms.Button()
        Me.btnWifiSettings = New System.Windows.Forms.Button()
        Me.btnGPRSSettings = New System.Windows.Forms.Button()
        Me.btnWebserverSettings = New System.Windows.Forms.Button()
        Me.btnDateTime = New System.Windows.Forms.Button()
        Me.btnLogs = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtDeviceName
        '
        Me.txtDeviceName.Location = New System.Drawing.Point(116, 22)
        Me.txtDeviceName.Name = "txtDeviceName"
        Me.txtDeviceName.Size = New System.Drawing.Size(135, 20)
        Me.txtDeviceName.TabIndex = 12
        '
        'lblDeviceName
        '
        Me.lblDeviceName.AutoSize = True
        Me.lblDeviceName.Location = New System.Drawing.Point(28, 26)
        Me.lblDeviceName.Name = "lblDeviceName"
        Me.lblDeviceName.Size = New System.Drawing.Size(72, 13)
        Me.lblDeviceName.TabIndex = 11
        Me.lblDeviceName.Text = "Device Name"
        '
        'lblIpAddress
        '
        Me.lblIpAddress.AutoSize = True
        Me.lblIpAddress.Location = New System.Drawing.Point(28, 58)
        Me.lblIpAddress.Name = "lblIpAddress"
        Me.lblIpAddress.Size = New System.Drawing.Size(58, 13)
        Me.lblIpAddress.TabIndex = 13
        Me.lblIpAddress.Text = "IP Address"
        '
        'txtCommPassword
        '
        Me.txtCommPassword.Location = New System.Drawing.Point(116, 82)
        Me.txtCommPassword.Name = "txtCommPassword"
        Me.txtCommPassword.Size = New System.Drawing.Size(135, 20)
        Me.txtCommPassword.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Comm Password"
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Location = New System.Drawing.Point(117, 113)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(135, 20)
        Me.txtSerialNumber.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Serial Number"
        '
        'cbLocation
        '
        Me.cbLocation.FormattingEnabled = True
        Me.cbLocation.Location = New System.Drawing.Point(117, 145)
        Me.cbLocation.Name = "cbLocation"
        Me.cbLocation.Size = New System.Drawing.Size(135, 21)
        Me.cbLocation.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Location"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(117, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 45
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(198, 252)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 46
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtIpAddress
        '
        Me.txtIpAddress.Location = New System.Drawing.Point(116, 54)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(136, 20)
        Me.txtIpAddress.TabIndex = 14
        '
        'chkAttendanceDev
        '
        Me.chkAttendanceDev.AutoSize = True
        Me.chkAttendanceDev.Location = New System.Drawing.Point(117, 214)
        Me.chkAttendanceDev.Name = "chkAttendanceDev"
        Me.chkAttendanceDev.Size = New System.Drawing.Size(129, 17)
        Me.chkAttendanceDev.TabIndex = 24
        Me.chkAttendanceDev.Text = "Is Attendance Device"
        Me.chkAttendanceDev.UseVisualStyleBackColor = True
        '
        'cmbDir
        '
        Me.cmbDir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir.FormattingEnabled = True
        Me.cmbDir.Location = New System.Drawing.Point(117, 176)
        Me.cmbDir.Name = "cmbDir"
        Me.cmbDir.Size = New System.Drawing.Size(136, 21)
        Me.cmbDir.TabIndex = 22
        '
        'lblDir
        '
        Me.lblDir.AutoSize = True
        Me.lblDir.Location = New System.Drawing.Point(29, 180)
        Me.lblDir.Name = "lblDir"
        Me.lblDir.Size = New System.Drawing.Size(49, 13)
        Me.lblDir.TabIndex = 21
        Me.lblDir.Text = "Direction"
        '
        'btnUsers
        '
        Me.btnUsers.Location = New System.Drawing.Point(290, 22)
        Me.btnUsers.Name = "btnUsers"
        Me.btnUsers.Size = New System.Drawing.Size(120, 23)
        Me.btnUsers.TabIndex = 47
        Me.btnUsers.Text = "Users"
        Me.btnUsers.UseVisualStyleBackColor = True
        '
        'btnGroups
        '
        Me.btnGroups.Location = New System.Drawing.Point(290, 48)
        Me.btnGroups.Name = "btnGroups"
        Me.btnGroups.Size = New System.Drawing.Size(120, 23)
        Me.btnGroups.TabIndex = 48
        Me.btnGroups.Text = "Groups"
        Me.btnGroups.UseVisualStyleBackColor = True
        '
        'btnFunctions
        '
        Me.btnFunctions.Location = New System.Drawing.Point(290, 74)
        Me.btnFunctions.Name = "btnFunctions"
        Me.btnFunctions.Size = New System.Drawing.Size(120, 23)
        Me.btnFunctions.TabIndex = 49
        Me.btnFunctions.Text = "Functions"
        Me.btnFunctions.UseVisualStyleBackColor = True
        '
        'btnGeneralSettings
        '
        Me.btnGeneralSettings.Location = New System.Drawing.Point(290, 100)
        Me.btnGeneralSettings.Name = "btnGeneralSettings"
        Me.btnGeneralSettings.Size = New System.Drawing.Size(120, 23)
        Me.btnGeneralSettings.TabIndex = 50
        Me.btnGeneralSettings.Text = "Settings"
        Me.btnGeneralSettings.UseVisualStyleBackColor = True
        '
        'btnNetworkSettings
        '
        Me.btnNetworkSettings.Location = New System.Drawing.Point(290, 126)
        Me.btnNetworkSettings.Name = "btnNetworkSettings"
        Me.btnNetworkSettings.Size = New System.Drawing.Size(120, 23)
        Me.btnNetworkSettings.TabIndex = 51
        Me.btnNetworkSettings.Text = "Network Settings"
        Me.btnNetworkSettings.UseVisualStyleBackColor = True
        '
        'btnWifiSettings
        '
        Me.btnWifiSettings.Location = New System.Drawing.Point(290, 152)
        Me.btnWifiSettings.Name = "btnWifiSettings"
        Me.btnWifiSettings.Size = New System.Drawing.Size(120, 23)
        Me.btnWifiSettings.TabIndex = 52
        Me.btnWifiSettings.Text = "Wifi Settings"
        Me.btnWifiSettings.UseVisualStyleBackColor = True
        '
        'btnGPRSSettings
        '
        Me.btnGPRSSettings.Location = New System.Drawing.Point(290, 178)
        Me.btnGPRSSettings.Name = "btnGPRSSettings"
        Me.btnGPRSSettings.Size = New System.Drawing.Size(120, 23)
        Me.btnGPRSSettings.TabIndex = 53
        Me.btnGPRSSettings.Text = "GPRS Settings"
        Me.btnGPRSSettings.UseVisualStyleBackColor = True
        '
        'btnWebserverSettings
        '
        Me.btnWebserverSettings.Location = New System.Drawing.Point(290, 204)
        Me.btnWebserverSettings.Name = "btnWebserverSettings"
        Me.btnWebserverSettings.Size = New System.Drawing.Size(120, 23)
        Me.btnWebserverSettings.TabIndex = 54
        Me.btnWebserverSettings.Text = "Webserver Settings"
        Me.btnWebserverSettings.UseVisualStyleBackColor = True
        '
        'btnDateTime
        '
        Me.btnDateTime.Location = New System.Drawing.Point(290, 230)
        Me.btnDateTime.Name = "btnDateTime"
        Me.btnDateTime.Size = New System.Drawing.Size(120, 23)
        Me.btnDateTime.TabIndex = 55
        Me.btnDateTime.Text = "Date && Time"
        Me.btnDateTime.UseVisualStyleBackColor = True
        '
        'btnLogs
        '
        Me.btnLogs.Location = New System.Drawing.Point(290, 256)
        Me.btnLogs.Name = "btnLogs"
        Me.btnLogs.Size = New System.Drawing.Size(120, 23)
        Me.btnLogs.TabIndex = 56
        Me.btnLogs.Text = "Logs"
        Me.btnLogs.UseVisualStyleBackColor = True
        '
        'frmEditDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 296)
        Me.Controls.Add(Me.btnUsers)
        Me.Controls.Add(Me.btnGroups)
        Me.Controls.Add(Me.btnFunctions)
        Me.Controls.Add(Me.btnGeneralSettings)
        Me.Controls.Add(Me.btnNetworkSettings)
        Me.Controls.Add(Me.btnWifiSettings)
        Me.Controls.Add(Me.btnGPRSSettings)
        Me.Controls.Add(Me.btnWebserverSettings)
        Me.Controls.Add(Me.btnDateTime)
        Me.Controls.Add(Me.btnLogs)
        Me.Controls.Add(Me.chkAttendanceDev)
        Me.Controls.Add(Me.cmbDir)
        Me.Controls.Add(Me.lblDir)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cbLocation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtCommPassword)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIpAddress)
        Me.Controls.Add(Me.lblIpAddress)
        Me.Controls.Add(Me.txtDeviceName)
        Me.Controls.Add(Me.lblDeviceName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmEditDevice"
        Me.Text = "Edit Device"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDeviceName As System.Windows.Forms.TextBox
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
    Friend WithEvents lblIpAddress As System.Windows.Forms.Label
    Friend WithEvents txtIpAddress As IPTextBox
    Friend WithEvents txtCommPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkAttendanceDev As System.Windows.Forms.CheckBox
    Friend WithEvents cmbDir As System.Windows.Forms.ComboBox
    Friend WithEvents lblDir As System.Windows.Forms.Label
    Friend WithEvents btnUsers As System.Windows.Forms.Button
    Friend WithEvents btnGroups As System.Windows.Forms.Button
    Friend WithEvents btnFunctions As System.Windows.Forms.Button
    Friend WithEvents btnGeneralSettings As System.Windows.Forms.Button
    Friend WithEvents btnNetworkSettings As System.Windows.Forms.Button
    Friend WithEvents btnWifiSettings As System.Windows.Forms.Button
    Friend WithEvents btnGPRSSettings As System.Windows.Forms.Button
    Friend WithEvents btnWebserverSettings As System.Windows.Forms.Button
    Friend WithEvents btnDateTime As System.Windows.Forms.Button
    Friend WithEvents btnLogs As System.Windows.Forms.Button
End Class
