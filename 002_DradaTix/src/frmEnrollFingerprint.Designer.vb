<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnrollFingerprint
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnrollFingerprint))
        Me.tabemployeedetails = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtEmployeeType = New System.Windows.Forms.TextBox()
        Me.txtAttendanceRule = New System.Windows.Forms.TextBox()
        Me.txtShift = New System.Windows.Forms.TextBox()
        Me.txtHolidayGroup = New System.Windows.Forms.TextBox()
        Me.txtDesignation = New System.Windows.Forms.TextBox()
        Me.txtEmployeeStatus = New System.Windows.Forms.TextBox()
        Me.txtDepartment = New System.Windows.Forms.TextBox()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.btnLoadEmployee = New System.Windows.Forms.Button()
        Me.txtBloodGroup = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtESSRole = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtESSPassword = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtESSLogin = New System.Windows.Forms.TextBox()
        Me.rdlFemale = New System.Windows.Forms.RadioButton()
        Me.rdlMale = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDOR = New System.Windows.Forms.TextBox()
        Me.txtCardNo = New System.Windows.Forms.TextBox()
        Me.txtFacilityCode = New System.Windows.Forms.TextBox()
        Me.lblCardNumber = New System.Windows.Forms.Label()
        Me.lblFacilityCode = New System.Windows.Forms.Label()
        Me.LblFpCountVal = New System.Windows.Forms.Label()
        Me.lblFpCount = New System.Windows.Forms.Label()
        Me.PictureBoxFpImg = New System.Windows.Forms.PictureBox()
        Me.txtDOC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDOJ = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveEmpDetails = New System.Windows.Forms.Button()
        Me.btnCancelEmpDetails = New System.Windows.Forms.Button()
        Me.PictureBoxPic = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tabemployeedetails.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxFpImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBoxPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabemployeedetails
        '
        Me.tabemployeedetails.Controls.Add(Me.TabPage1)
        Me.tabemployeedetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabemployeedetails.Location = New System.Drawing.Point(0, 0)
        Me.tabemployeedetails.Margin = New System.Windows.Forms.Padding(4)
        Me.tabemployeedetails.Name = "tabemployeedetails"
        Me.tabemployeedetails.SelectedIndex = 0
        Me.tabemployeedetails.Size = New System.Drawing.Size(1155, 514)
        Me.tabemployeedetails.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtEmployeeType)
        Me.TabPage1.Controls.Add(Me.txtAttendanceRule)
        Me.TabPage1.Controls.Add(Me.txtShift)
        Me.TabPage1.Controls.Add(Me.txtHolidayGroup)
        Me.TabPage1.Controls.Add(Me.txtDesignation)
        Me.TabPage1.Controls.Add(Me.txtEmployeeStatus)
        Me.TabPage1.Controls.Add(Me.txtDepartment)
        Me.TabPage1.Controls.Add(Me.txtCompany)
        Me.TabPage1.Controls.Add(Me.btnLoadEmployee)
        Me.TabPage1.Controls.Add(Me.txtBloodGroup)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.rdlFemale)
        Me.TabPage1.Controls.Add(Me.rdlMale)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txtPassword)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtEMail)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtDOR)
        Me.TabPage1.Controls.Add(Me.txtCardNo)
        Me.TabPage1.Controls.Add(Me.txtFacilityCode)
        Me.TabPage1.Controls.Add(Me.lblCardNumber)
        Me.TabPage1.Controls.Add(Me.lblFacilityCode)
        Me.TabPage1.Controls.Add(Me.LblFpCountVal)
        Me.TabPage1.Controls.Add(Me.lblFpCount)
        Me.TabPage1.Controls.Add(Me.PictureBoxFpImg)
        Me.TabPage1.Controls.Add(Me.txtDOC)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtDOJ)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtEmployeeId)
        Me.TabPage1.Controls.Add(Me.txtEmployeename)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.PictureBoxPic)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1147, 485)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Employee Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtEmployeeType
        '
        Me.txtEmployeeType.Location = New System.Drawing.Point(937, 122)
        Me.txtEmployeeType.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeeType.Name = "txtEmployeeType"
        Me.txtEmployeeType.ReadOnly = True
        Me.txtEmployeeType.Size = New System.Drawing.Size(167, 22)
        Me.txtEmployeeType.TabIndex = 216
        '
        'txtAttendanceRule
        '
        Me.txtAttendanceRule.Location = New System.Drawing.Point(639, 167)
        Me.txtAttendanceRule.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAttendanceRule.Name = "txtAttendanceRule"
        Me.txtAttendanceRule.ReadOnly = True
        Me.txtAttendanceRule.Size = New System.Drawing.Size(151, 22)
        Me.txtAttendanceRule.TabIndex = 215
        '
        'txtShift
        '
        Me.txtShift.Location = New System.Drawing.Point(639, 122)
        Me.txtShift.Margin = New System.Windows.Forms.Padding(4)
        Me.txtShift.Name = "txtShift"
        Me.txtShift.ReadOnly = True
        Me.txtShift.Size = New System.Drawing.Size(151, 22)
        Me.txtShift.TabIndex = 214
        '
        'txtHolidayGroup
        '
        Me.txtHolidayGroup.Location = New System.Drawing.Point(333, 167)
        Me.txtHolidayGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHolidayGroup.Name = "txtHolidayGroup"
        Me.txtHolidayGroup.ReadOnly = True
        Me.txtHolidayGroup.Size = New System.Drawing.Size(159, 22)
        Me.txtHolidayGroup.TabIndex = 213
        '
        'txtDesignation
        '
        Me.txtDesignation.Location = New System.Drawing.Point(333, 122)
        Me.txtDesignation.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.ReadOnly = True
        Me.txtDesignation.Size = New System.Drawing.Size(159, 22)
        Me.txtDesignation.TabIndex = 212
        '
        'txtEmployeeStatus
        '
        Me.txtEmployeeStatus.Location = New System.Drawing.Point(937, 74)
        Me.txtEmployeeStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeeStatus.Name = "txtEmployeeStatus"
        Me.txtEmployeeStatus.ReadOnly = True
        Me.txtEmployeeStatus.Size = New System.Drawing.Size(167, 22)
        Me.txtEmployeeStatus.TabIndex = 211
        '
        'txtDepartment
        '
        Me.txtDepartment.Location = New System.Drawing.Point(639, 74)
        Me.txtDepartment.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.ReadOnly = True
        Me.txtDepartment.Size = New System.Drawing.Size(151, 22)
        Me.txtDepartment.TabIndex = 210
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(335, 74)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(159, 22)
        Me.txtCompany.TabIndex = 209
        '
        'btnLoadEmployee
        '
        Me.btnLoadEmployee.Location = New System.Drawing.Point(456, 25)
        Me.btnLoadEmployee.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLoadEmployee.Name = "btnLoadEmployee"
        Me.btnLoadEmployee.Size = New System.Drawing.Size(37, 28)
        Me.btnLoadEmployee.TabIndex = 208
        Me.btnLoadEmployee.Text = "?"
        Me.btnLoadEmployee.UseVisualStyleBackColor = True
        '
        'txtBloodGroup
        '
        Me.txtBloodGroup.Location = New System.Drawing.Point(1051, 26)
        Me.txtBloodGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBloodGroup.Name = "txtBloodGroup"
        Me.txtBloodGroup.ReadOnly = True
        Me.txtBloodGroup.Size = New System.Drawing.Size(52, 22)
        Me.txtBloodGroup.TabIndex = 207
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(959, 31)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 17)
        Me.Label40.TabIndex = 206
        Me.Label40.Text = "Blood Group"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtESSRole)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtESSPassword)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtESSLogin)
        Me.GroupBox1.Location = New System.Drawing.Point(213, 324)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(905, 80)
        Me.GroupBox1.TabIndex = 205
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Self Service (ESS)"
        '
        'txtESSRole
        '
        Me.txtESSRole.Location = New System.Drawing.Point(724, 23)
        Me.txtESSRole.Margin = New System.Windows.Forms.Padding(4)
        Me.txtESSRole.Name = "txtESSRole"
        Me.txtESSRole.ReadOnly = True
        Me.txtESSRole.Size = New System.Drawing.Size(171, 22)
        Me.txtESSRole.TabIndex = 122
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(677, 28)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 17)
        Me.Label39.TabIndex = 121
        Me.Label39.Text = "Role"
        '
        'txtESSPassword
        '
        Me.txtESSPassword.Location = New System.Drawing.Point(431, 28)
        Me.txtESSPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtESSPassword.Name = "txtESSPassword"
        Me.txtESSPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtESSPassword.ReadOnly = True
        Me.txtESSPassword.Size = New System.Drawing.Size(145, 22)
        Me.txtESSPassword.TabIndex = 118
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(347, 34)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 17)
        Me.Label38.TabIndex = 119
        Me.Label38.Text = "Password"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(51, 32)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 17)
        Me.Label37.TabIndex = 112
        Me.Label37.Text = "Login ID"
        '
        'txtESSLogin
        '
        Me.txtESSLogin.Location = New System.Drawing.Point(121, 31)
        Me.txtESSLogin.Margin = New System.Windows.Forms.Padding(4)
        Me.txtESSLogin.Name = "txtESSLogin"
        Me.txtESSLogin.ReadOnly = True
        Me.txtESSLogin.Size = New System.Drawing.Size(159, 22)
        Me.txtESSLogin.TabIndex = 111
        '
        'rdlFemale
        '
        Me.rdlFemale.AutoSize = True
        Me.rdlFemale.Location = New System.Drawing.Point(872, 28)
        Me.rdlFemale.Margin = New System.Windows.Forms.Padding(4)
        Me.rdlFemale.Name = "rdlFemale"
        Me.rdlFemale.Size = New System.Drawing.Size(75, 21)
        Me.rdlFemale.TabIndex = 202
        Me.rdlFemale.TabStop = True
        Me.rdlFemale.Text = "Female"
        Me.rdlFemale.UseVisualStyleBackColor = True
        '
        'rdlMale
        '
        Me.rdlMale.AutoSize = True
        Me.rdlMale.Location = New System.Drawing.Point(804, 28)
        Me.rdlMale.Margin = New System.Windows.Forms.Padding(4)
        Me.rdlMale.Name = "rdlMale"
        Me.rdlMale.Size = New System.Drawing.Size(59, 21)
        Me.rdlMale.TabIndex = 201
        Me.rdlMale.TabStop = True
        Me.rdlMale.Text = "Male"
        Me.rdlMale.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(815, 79)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(114, 17)
        Me.Label36.TabIndex = 120
        Me.Label36.Text = "Employee Status"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(937, 271)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(167, 22)
        Me.txtPassword.TabIndex = 32
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(808, 276)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 17)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Access Password"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(824, 226)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 17)
        Me.Label30.TabIndex = 106
        Me.Label30.Text = "Official Email Id"
        '
        'txtEMail
        '
        Me.txtEMail.Location = New System.Drawing.Point(937, 222)
        Me.txtEMail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.ReadOnly = True
        Me.txtEMail.Size = New System.Drawing.Size(167, 22)
        Me.txtEMail.TabIndex = 17
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(232, 172)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 17)
        Me.Label27.TabIndex = 104
        Me.Label27.Text = "Holiday Group"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(548, 127)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 17)
        Me.Label28.TabIndex = 103
        Me.Label28.Text = "Default Shift"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(519, 172)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(113, 17)
        Me.Label29.TabIndex = 102
        Me.Label29.Text = "Attendance Rule"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(531, 226)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(102, 17)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Date of Resign"
        '
        'txtDOR
        '
        Me.txtDOR.Location = New System.Drawing.Point(639, 222)
        Me.txtDOR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDOR.Name = "txtDOR"
        Me.txtDOR.ReadOnly = True
        Me.txtDOR.Size = New System.Drawing.Size(151, 22)
        Me.txtDOR.TabIndex = 14
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(639, 271)
        Me.txtCardNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.ReadOnly = True
        Me.txtCardNo.Size = New System.Drawing.Size(151, 22)
        Me.txtCardNo.TabIndex = 31
        '
        'txtFacilityCode
        '
        Me.txtFacilityCode.Location = New System.Drawing.Point(335, 271)
        Me.txtFacilityCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFacilityCode.Name = "txtFacilityCode"
        Me.txtFacilityCode.ReadOnly = True
        Me.txtFacilityCode.Size = New System.Drawing.Size(159, 22)
        Me.txtFacilityCode.TabIndex = 30
        '
        'lblCardNumber
        '
        Me.lblCardNumber.AutoSize = True
        Me.lblCardNumber.Location = New System.Drawing.Point(543, 276)
        Me.lblCardNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCardNumber.Name = "lblCardNumber"
        Me.lblCardNumber.Size = New System.Drawing.Size(92, 17)
        Me.lblCardNumber.TabIndex = 80
        Me.lblCardNumber.Text = "Card Number"
        '
        'lblFacilityCode
        '
        Me.lblFacilityCode.AutoSize = True
        Me.lblFacilityCode.Location = New System.Drawing.Point(208, 276)
        Me.lblFacilityCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFacilityCode.Name = "lblFacilityCode"
        Me.lblFacilityCode.Size = New System.Drawing.Size(122, 17)
        Me.lblFacilityCode.TabIndex = 79
        Me.lblFacilityCode.Text = "Card Facility Code"
        '
        'LblFpCountVal
        '
        Me.LblFpCountVal.AutoSize = True
        Me.LblFpCountVal.Location = New System.Drawing.Point(143, 214)
        Me.LblFpCountVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFpCountVal.Name = "LblFpCountVal"
        Me.LblFpCountVal.Size = New System.Drawing.Size(16, 17)
        Me.LblFpCountVal.TabIndex = 75
        Me.LblFpCountVal.Text = "0"
        '
        'lblFpCount
        '
        Me.lblFpCount.AutoSize = True
        Me.lblFpCount.Location = New System.Drawing.Point(20, 214)
        Me.lblFpCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFpCount.Name = "lblFpCount"
        Me.lblFpCount.Size = New System.Drawing.Size(117, 17)
        Me.lblFpCount.TabIndex = 74
        Me.lblFpCount.Text = "Fingerprint Count"
        '
        'PictureBoxFpImg
        '
        Me.PictureBoxFpImg.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBoxFpImg.BackgroundImage = My.Resources.Resources.noFingerFace
        Me.PictureBoxFpImg.Location = New System.Drawing.Point(24, 247)
        Me.PictureBoxFpImg.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxFpImg.Name = "PictureBoxFpImg"
        Me.PictureBoxFpImg.Size = New System.Drawing.Size(160, 164)
        Me.PictureBoxFpImg.TabIndex = 73
        Me.PictureBoxFpImg.TabStop = False
        '
        'txtDOC
        '
        Me.txtDOC.Location = New System.Drawing.Point(335, 222)
        Me.txtDOC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDOC.Name = "txtDOC"
        Me.txtDOC.ReadOnly = True
        Me.txtDOC.Size = New System.Drawing.Size(159, 22)
        Me.txtDOC.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(209, 226)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 17)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Confirmation Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(841, 172)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 17)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Joining Date"
        '
        'txtDOJ
        '
        Me.txtDOJ.Location = New System.Drawing.Point(937, 167)
        Me.txtDOJ.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDOJ.Name = "txtDOJ"
        Me.txtDOJ.ReadOnly = True
        Me.txtDOJ.Size = New System.Drawing.Size(167, 22)
        Me.txtDOJ.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(552, 79)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 17)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Department"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(263, 79)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 17)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Company"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(808, 127)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Employment Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(247, 127)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 17)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Designation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(523, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 17)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(244, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Employee Id"
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(335, 26)
        Me.txtEmployeeId.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(121, 22)
        Me.txtEmployeeId.TabIndex = 1
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(639, 26)
        Me.txtEmployeename.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.ReadOnly = True
        Me.txtEmployeename.Size = New System.Drawing.Size(151, 22)
        Me.txtEmployeename.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnSaveEmpDetails, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelEmpDetails, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(925, 426)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 36)
        Me.TableLayoutPanel1.TabIndex = 200
        '
        'btnSaveEmpDetails
        '
        Me.btnSaveEmpDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSaveEmpDetails.Location = New System.Drawing.Point(4, 4)
        Me.btnSaveEmpDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveEmpDetails.Name = "btnSaveEmpDetails"
        Me.btnSaveEmpDetails.Size = New System.Drawing.Size(89, 28)
        Me.btnSaveEmpDetails.TabIndex = 0
        Me.btnSaveEmpDetails.Text = "Save"
        '
        'btnCancelEmpDetails
        '
        Me.btnCancelEmpDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelEmpDetails.Location = New System.Drawing.Point(101, 4)
        Me.btnCancelEmpDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelEmpDetails.Name = "btnCancelEmpDetails"
        Me.btnCancelEmpDetails.Size = New System.Drawing.Size(89, 28)
        Me.btnCancelEmpDetails.TabIndex = 1
        Me.btnCancelEmpDetails.Text = "Cancel"
        '
        'PictureBoxPic
        '
        Me.PictureBoxPic.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBoxPic.BackgroundImage = My.Resources.Resources.noUser
        Me.PictureBoxPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPic.Location = New System.Drawing.Point(25, 31)
        Me.PictureBoxPic.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxPic.Name = "PictureBoxPic"
        Me.PictureBoxPic.Size = New System.Drawing.Size(160, 164)
        Me.PictureBoxPic.TabIndex = 0
        Me.PictureBoxPic.TabStop = False
        '
        'DataGridView1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 40)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Size = New System.Drawing.Size(913, 443)
        Me.DataGridView1.TabIndex = 3
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.Button2)
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(913, 37)
        Me.Panel8.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(752, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "View"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(666, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 25)
        Me.ComboBox1.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(633, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 17)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Year"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(833, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Edit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Leave Summary"
        '
        'frmEnrollFingerprint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 514)
        Me.Controls.Add(Me.tabemployeedetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnrollFingerprint"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enroll Fingerprint"
        Me.tabemployeedetails.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxFpImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBoxPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabemployeedetails As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxPic As System.Windows.Forms.PictureBox
    Friend WithEvents txtDOC As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDOJ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveEmpDetails As System.Windows.Forms.Button
    Friend WithEvents btnCancelEmpDetails As System.Windows.Forms.Button
    Friend WithEvents txtCardNo As System.Windows.Forms.TextBox
    Friend WithEvents txtFacilityCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCardNumber As System.Windows.Forms.Label
    Friend WithEvents lblFacilityCode As System.Windows.Forms.Label
    Friend WithEvents LblFpCountVal As System.Windows.Forms.Label
    Friend WithEvents lblFpCount As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFpImg As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDOR As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents rdlFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rdlMale As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtESSPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtESSLogin As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtBloodGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnLoadEmployee As System.Windows.Forms.Button
    Friend WithEvents txtEmployeeStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtAttendanceRule As System.Windows.Forms.TextBox
    Friend WithEvents txtShift As System.Windows.Forms.TextBox
    Friend WithEvents txtHolidayGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtDesignation As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeType As System.Windows.Forms.TextBox
    Friend WithEvents txtESSRole As System.Windows.Forms.TextBox
End Class
