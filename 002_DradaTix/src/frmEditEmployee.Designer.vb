Partial Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditEmployee))
        Me.tabemployeedetails = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmdShiftRoster = New System.Windows.Forms.ComboBox()
        Me.LblFaceCountVal = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.btnDeleteFace = New System.Windows.Forms.Button()
        Me.cmbHolidayGroup2 = New System.Windows.Forms.ComboBox()
        Me.cmbHolidayGroup1 = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtBloodGroup = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbESSRole = New System.Windows.Forms.ComboBox()
        Me.txtESSPassword = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtESSLogin = New System.Windows.Forms.TextBox()
        Me.rdlFemale = New System.Windows.Forms.RadioButton()
        Me.rdlMale = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbEmployeeStatus = New System.Windows.Forms.ComboBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbShift = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbAttendanceRule = New System.Windows.Forms.ComboBox()
        Me.btnDOR = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtDOR = New System.Windows.Forms.TextBox()
        Me.txtCardNo = New System.Windows.Forms.TextBox()
        Me.txtFacilityCode = New System.Windows.Forms.TextBox()
        Me.lblCardNumber = New System.Windows.Forms.Label()
        Me.lblFacilityCode = New System.Windows.Forms.Label()
        Me.btnDeleteAllFp = New System.Windows.Forms.Button()
        Me.LblFpCountVal = New System.Windows.Forms.Label()
        Me.lblFpCount = New System.Windows.Forms.Label()
        Me.PictureBoxFpImg = New System.Windows.Forms.PictureBox()
        Me.btnDeletePic = New System.Windows.Forms.Button()
        Me.btnWebcam = New System.Windows.Forms.Button()
        Me.btnUploadPic = New System.Windows.Forms.Button()
        Me.btnDOC = New System.Windows.Forms.Button()
        Me.txtDOC = New System.Windows.Forms.TextBox()
        Me.btnDOJ = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDOJ = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbDepartment = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbCompany = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.cmbDesignation = New System.Windows.Forms.ComboBox()
        Me.cmbEmployeeType = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveEmpDetails = New System.Windows.Forms.Button()
        Me.btnCancelEmpDetails = New System.Windows.Forms.Button()
        Me.PictureBoxPic = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSavePersonalDetails = New System.Windows.Forms.Button()
        Me.btnCancelEmpDetails1 = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtHobbies = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtPersonalEmail = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtPassportDetails = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtFoodPreference = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtModeOfTransport = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtNoOfFemaleChildren = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtNoOfMaleChildren = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtAlternateContactNo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtHealthInsurance = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtDrivingLicense = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtEmergencyContact = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtIncomeTax = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtBankAc = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtNationalID = New System.Windows.Forms.TextBox()
        Me.txtPermanentAdd = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPresentAddress = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtMotherName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFatherName = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtSpouseName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtContactNo = New System.Windows.Forms.TextBox()
        Me.btnDOB = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.DGVDocuments = New System.Windows.Forms.DataGridView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnDeleteDocument = New System.Windows.Forms.Button()
        Me.btnEditDocument = New System.Windows.Forms.Button()
        Me.btnAddDocument = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbPayslip = New System.Windows.Forms.TabPage()
        Me.DGVPayslips = New System.Windows.Forms.DataGridView()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cmbPayslipYear = New System.Windows.Forms.ComboBox()
        Me.btnDownloadPayslip = New System.Windows.Forms.Button()
        Me.btnPayslipDelete = New System.Windows.Forms.Button()
        Me.btnPayslipEdit = New System.Windows.Forms.Button()
        Me.btnPayslipAdd = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DGVLeaveRecords = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbLeaveType = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnLeaveView = New System.Windows.Forms.Button()
        Me.cmbYear_LR = New System.Windows.Forms.ComboBox()
        Me.cmbMonth_LR = New System.Windows.Forms.ComboBox()
        Me.lblYear_LR = New System.Windows.Forms.Label()
        Me.lblMonth_LR = New System.Windows.Forms.Label()
        Me.btnDeleteLeaveRecord = New System.Windows.Forms.Button()
        Me.btnEditLeaveRecord = New System.Windows.Forms.Button()
        Me.btnAddLeaveRecord = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbLeaveSummarry = New System.Windows.Forms.TabPage()
        Me.DGVLeaveSummary = New System.Windows.Forms.DataGridView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnViewLeaveSummary = New System.Windows.Forms.Button()
        Me.cmbLeaveSummaryYear = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnEditLeaveSummary = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbShiftSchedule = New System.Windows.Forms.TabPage()
        Me.DGShifts = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AssignShiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearDaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cmbShiftMonth = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cmbShiftYear = New System.Windows.Forms.ComboBox()
        Me.btnShiftFilter = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.DGVOnDutyRecords = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnViewOD = New System.Windows.Forms.Button()
        Me.cmbYear_OD = New System.Windows.Forms.ComboBox()
        Me.cmbMonth_OD = New System.Windows.Forms.ComboBox()
        Me.lblYear_OD = New System.Windows.Forms.Label()
        Me.lblMonth_OD = New System.Windows.Forms.Label()
        Me.btnDeleteODRecord = New System.Windows.Forms.Button()
        Me.btnEditODRecord = New System.Windows.Forms.Button()
        Me.btnAddODRecord = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DGVPunchRecords = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbLogType = New System.Windows.Forms.ComboBox()
        Me.btnViewPunches = New System.Windows.Forms.Button()
        Me.DTPickerTo_PR = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate_PR = New System.Windows.Forms.Label()
        Me.DTPickerFrom_PR = New System.Windows.Forms.DateTimePicker()
        Me.lblFromDate_PR = New System.Windows.Forms.Label()
        Me.btnDeletePunchRecord = New System.Windows.Forms.Button()
        Me.btnEditPunchRecord = New System.Windows.Forms.Button()
        Me.btnAddPunchRecord = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbAttendanceLogs = New System.Windows.Forms.TabPage()
        Me.DGAttendanceLogs = New System.Windows.Forms.DataGridView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmbYear = New System.Windows.Forms.ComboBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tbAudit = New System.Windows.Forms.TabPage()
        Me.DGAuditLogs = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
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
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.DGVDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.tbPayslip.SuspendLayout()
        CType(Me.DGVPayslips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.DGVLeaveRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tbLeaveSummarry.SuspendLayout()
        CType(Me.DGVLeaveSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tbShiftSchedule.SuspendLayout()
        CType(Me.DGShifts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.DGVOnDutyRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.DGVPunchRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tbAttendanceLogs.SuspendLayout()
        CType(Me.DGAttendanceLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.tbAudit.SuspendLayout()
        CType(Me.DGAuditLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabemployeedetails
        '
        Me.tabemployeedetails.Controls.Add(Me.TabPage1)
        Me.tabemployeedetails.Controls.Add(Me.TabPage2)
        Me.tabemployeedetails.Controls.Add(Me.TabPage9)
        Me.tabemployeedetails.Controls.Add(Me.tbPayslip)
        Me.tabemployeedetails.Controls.Add(Me.TabPage4)
        Me.tabemployeedetails.Controls.Add(Me.tbLeaveSummarry)
        Me.tabemployeedetails.Controls.Add(Me.tbShiftSchedule)
        Me.tabemployeedetails.Controls.Add(Me.TabPage5)
        Me.tabemployeedetails.Controls.Add(Me.TabPage6)
        Me.tabemployeedetails.Controls.Add(Me.tbAttendanceLogs)
        Me.tabemployeedetails.Controls.Add(Me.tbAudit)
        Me.tabemployeedetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabemployeedetails.Location = New System.Drawing.Point(0, 0)
        Me.tabemployeedetails.Name = "tabemployeedetails"
        Me.tabemployeedetails.SelectedIndex = 0
        Me.tabemployeedetails.Size = New System.Drawing.Size(1000, 474)
        Me.tabemployeedetails.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.cmdShiftRoster)
        Me.TabPage1.Controls.Add(Me.LblFaceCountVal)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.btnDeleteFace)
        Me.TabPage1.Controls.Add(Me.cmbHolidayGroup2)
        Me.TabPage1.Controls.Add(Me.cmbHolidayGroup1)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.txtBloodGroup)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.rdlFemale)
        Me.TabPage1.Controls.Add(Me.rdlMale)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.cmbEmployeeStatus)
        Me.TabPage1.Controls.Add(Me.txtPassword)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtEMail)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.cmbShift)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.cmbAttendanceRule)
        Me.TabPage1.Controls.Add(Me.btnDOR)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtDOR)
        Me.TabPage1.Controls.Add(Me.txtCardNo)
        Me.TabPage1.Controls.Add(Me.txtFacilityCode)
        Me.TabPage1.Controls.Add(Me.lblCardNumber)
        Me.TabPage1.Controls.Add(Me.lblFacilityCode)
        Me.TabPage1.Controls.Add(Me.btnDeleteAllFp)
        Me.TabPage1.Controls.Add(Me.LblFpCountVal)
        Me.TabPage1.Controls.Add(Me.lblFpCount)
        Me.TabPage1.Controls.Add(Me.PictureBoxFpImg)
        Me.TabPage1.Controls.Add(Me.btnDeletePic)
        Me.TabPage1.Controls.Add(Me.btnWebcam)
        Me.TabPage1.Controls.Add(Me.btnUploadPic)
        Me.TabPage1.Controls.Add(Me.btnDOC)
        Me.TabPage1.Controls.Add(Me.txtDOC)
        Me.TabPage1.Controls.Add(Me.btnDOJ)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtDOJ)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cmbDepartment)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cmbCompany)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtEmployeeId)
        Me.TabPage1.Controls.Add(Me.txtEmployeename)
        Me.TabPage1.Controls.Add(Me.cmbDesignation)
        Me.TabPage1.Controls.Add(Me.cmbEmployeeType)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.PictureBoxPic)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 448)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Employee Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(536, 275)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 218
        Me.Label27.Text = "Shift Roster"
        '
        'cmdShiftRoster
        '
        Me.cmdShiftRoster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdShiftRoster.FormattingEnabled = True
        Me.cmdShiftRoster.Location = New System.Drawing.Point(606, 271)
        Me.cmdShiftRoster.Name = "cmdShiftRoster"
        Me.cmdShiftRoster.Size = New System.Drawing.Size(121, 21)
        Me.cmdShiftRoster.TabIndex = 217
        '
        'LblFaceCountVal
        '
        Me.LblFaceCountVal.AutoSize = True
        Me.LblFaceCountVal.Location = New System.Drawing.Point(109, 198)
        Me.LblFaceCountVal.Name = "LblFaceCountVal"
        Me.LblFaceCountVal.Size = New System.Drawing.Size(13, 13)
        Me.LblFaceCountVal.TabIndex = 216
        Me.LblFaceCountVal.Text = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(16, 198)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 13)
        Me.Label54.TabIndex = 215
        Me.Label54.Text = "Face Count"
        '
        'btnDeleteFace
        '
        Me.btnDeleteFace.Location = New System.Drawing.Point(19, 396)
        Me.btnDeleteFace.Name = "btnDeleteFace"
        Me.btnDeleteFace.Size = New System.Drawing.Size(106, 23)
        Me.btnDeleteFace.TabIndex = 214
        Me.btnDeleteFace.Text = "Delete Face"
        Me.btnDeleteFace.UseVisualStyleBackColor = True
        '
        'cmbHolidayGroup2
        '
        Me.cmbHolidayGroup2.FormattingEnabled = True
        Me.cmbHolidayGroup2.Location = New System.Drawing.Point(607, 151)
        Me.cmbHolidayGroup2.Name = "cmbHolidayGroup2"
        Me.cmbHolidayGroup2.Size = New System.Drawing.Size(110, 21)
        Me.cmbHolidayGroup2.TabIndex = 213
        '
        'cmbHolidayGroup1
        '
        Me.cmbHolidayGroup1.FormattingEnabled = True
        Me.cmbHolidayGroup1.Location = New System.Drawing.Point(349, 151)
        Me.cmbHolidayGroup1.Name = "cmbHolidayGroup1"
        Me.cmbHolidayGroup1.Size = New System.Drawing.Size(121, 21)
        Me.cmbHolidayGroup1.TabIndex = 212
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(479, 155)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(125, 13)
        Me.Label53.TabIndex = 211
        Me.Label53.Text = "Optional Holiday Group 2"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(222, 155)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(125, 13)
        Me.Label52.TabIndex = 209
        Me.Label52.Text = "Optional Holiday Group 1"
        '
        'txtBloodGroup
        '
        Me.txtBloodGroup.Location = New System.Drawing.Point(907, 25)
        Me.txtBloodGroup.Name = "txtBloodGroup"
        Me.txtBloodGroup.Size = New System.Drawing.Size(40, 20)
        Me.txtBloodGroup.TabIndex = 207
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(838, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(66, 13)
        Me.Label40.TabIndex = 206
        Me.Label40.Text = "Blood Group"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.cmbESSRole)
        Me.GroupBox1.Controls.Add(Me.txtESSPassword)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtESSLogin)
        Me.GroupBox1.Location = New System.Drawing.Point(248, 325)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(679, 65)
        Me.GroupBox1.TabIndex = 205
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Self Service (ESS)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(508, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 13)
        Me.Label39.TabIndex = 121
        Me.Label39.Text = "Role"
        '
        'cmbESSRole
        '
        Me.cmbESSRole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbESSRole.FormattingEnabled = True
        Me.cmbESSRole.Items.AddRange(New Object() {"Normal User", "HR Executive"})
        Me.cmbESSRole.Location = New System.Drawing.Point(543, 19)
        Me.cmbESSRole.Name = "cmbESSRole"
        Me.cmbESSRole.Size = New System.Drawing.Size(126, 21)
        Me.cmbESSRole.TabIndex = 120
        '
        'txtESSPassword
        '
        Me.txtESSPassword.Location = New System.Drawing.Point(323, 23)
        Me.txtESSPassword.Name = "txtESSPassword"
        Me.txtESSPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtESSPassword.Size = New System.Drawing.Size(110, 20)
        Me.txtESSPassword.TabIndex = 118
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(260, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 13)
        Me.Label38.TabIndex = 119
        Me.Label38.Text = "Password"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(38, 26)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 13)
        Me.Label37.TabIndex = 112
        Me.Label37.Text = "Login ID"
        '
        'txtESSLogin
        '
        Me.txtESSLogin.Location = New System.Drawing.Point(91, 25)
        Me.txtESSLogin.Name = "txtESSLogin"
        Me.txtESSLogin.Size = New System.Drawing.Size(120, 20)
        Me.txtESSLogin.TabIndex = 111
        '
        'rdlFemale
        '
        Me.rdlFemale.AutoSize = True
        Me.rdlFemale.Location = New System.Drawing.Point(776, 25)
        Me.rdlFemale.Name = "rdlFemale"
        Me.rdlFemale.Size = New System.Drawing.Size(59, 17)
        Me.rdlFemale.TabIndex = 202
        Me.rdlFemale.TabStop = True
        Me.rdlFemale.Text = "Female"
        Me.rdlFemale.UseVisualStyleBackColor = True
        '
        'rdlMale
        '
        Me.rdlMale.AutoSize = True
        Me.rdlMale.Location = New System.Drawing.Point(727, 25)
        Me.rdlMale.Name = "rdlMale"
        Me.rdlMale.Size = New System.Drawing.Size(48, 17)
        Me.rdlMale.TabIndex = 201
        Me.rdlMale.TabStop = True
        Me.rdlMale.Text = "Male"
        Me.rdlMale.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(739, 68)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 13)
        Me.Label36.TabIndex = 120
        Me.Label36.Text = "Employee Status"
        '
        'cmbEmployeeStatus
        '
        Me.cmbEmployeeStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployeeStatus.FormattingEnabled = True
        Me.cmbEmployeeStatus.Location = New System.Drawing.Point(828, 68)
        Me.cmbEmployeeStatus.Name = "cmbEmployeeStatus"
        Me.cmbEmployeeStatus.Size = New System.Drawing.Size(126, 21)
        Me.cmbEmployeeStatus.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(350, 272)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(120, 20)
        Me.txtPassword.TabIndex = 32
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(256, 275)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 13)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Access Password"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(268, 236)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 13)
        Me.Label30.TabIndex = 106
        Me.Label30.Text = "Official Email Id"
        '
        'txtEMail
        '
        Me.txtEMail.Location = New System.Drawing.Point(350, 233)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(126, 20)
        Me.txtEMail.TabIndex = 17
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(537, 112)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 103
        Me.Label28.Text = "Default Shift"
        '
        'cmbShift
        '
        Me.cmbShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShift.FormattingEnabled = True
        Me.cmbShift.Location = New System.Drawing.Point(607, 112)
        Me.cmbShift.Name = "cmbShift"
        Me.cmbShift.Size = New System.Drawing.Size(110, 21)
        Me.cmbShift.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(738, 155)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 13)
        Me.Label29.TabIndex = 102
        Me.Label29.Text = "Attendance Rule"
        '
        'cmbAttendanceRule
        '
        Me.cmbAttendanceRule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttendanceRule.FormattingEnabled = True
        Me.cmbAttendanceRule.Location = New System.Drawing.Point(828, 151)
        Me.cmbAttendanceRule.Name = "cmbAttendanceRule"
        Me.cmbAttendanceRule.Size = New System.Drawing.Size(126, 21)
        Me.cmbAttendanceRule.TabIndex = 9
        '
        'btnDOR
        '
        Me.btnDOR.Location = New System.Drawing.Point(925, 190)
        Me.btnDOR.Name = "btnDOR"
        Me.btnDOR.Size = New System.Drawing.Size(27, 23)
        Me.btnDOR.TabIndex = 15
        Me.btnDOR.Text = "..."
        Me.btnDOR.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(747, 196)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Date of Resign"
        '
        'txtDOR
        '
        Me.txtDOR.Location = New System.Drawing.Point(829, 192)
        Me.txtDOR.Name = "txtDOR"
        Me.txtDOR.Size = New System.Drawing.Size(94, 20)
        Me.txtDOR.TabIndex = 14
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(828, 229)
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(126, 20)
        Me.txtCardNo.TabIndex = 31
        '
        'txtFacilityCode
        '
        Me.txtFacilityCode.Location = New System.Drawing.Point(606, 233)
        Me.txtFacilityCode.Name = "txtFacilityCode"
        Me.txtFacilityCode.Size = New System.Drawing.Size(120, 20)
        Me.txtFacilityCode.TabIndex = 30
        '
        'lblCardNumber
        '
        Me.lblCardNumber.AutoSize = True
        Me.lblCardNumber.Location = New System.Drawing.Point(756, 236)
        Me.lblCardNumber.Name = "lblCardNumber"
        Me.lblCardNumber.Size = New System.Drawing.Size(69, 13)
        Me.lblCardNumber.TabIndex = 80
        Me.lblCardNumber.Text = "Card Number"
        '
        'lblFacilityCode
        '
        Me.lblFacilityCode.AutoSize = True
        Me.lblFacilityCode.Location = New System.Drawing.Point(510, 236)
        Me.lblFacilityCode.Name = "lblFacilityCode"
        Me.lblFacilityCode.Size = New System.Drawing.Size(92, 13)
        Me.lblFacilityCode.TabIndex = 79
        Me.lblFacilityCode.Text = "Card Facility Code"
        '
        'btnDeleteAllFp
        '
        Me.btnDeleteAllFp.Location = New System.Drawing.Point(19, 367)
        Me.btnDeleteAllFp.Name = "btnDeleteAllFp"
        Me.btnDeleteAllFp.Size = New System.Drawing.Size(106, 23)
        Me.btnDeleteAllFp.TabIndex = 53
        Me.btnDeleteAllFp.Text = "Delete Fingerprints"
        Me.btnDeleteAllFp.UseVisualStyleBackColor = True
        '
        'LblFpCountVal
        '
        Me.LblFpCountVal.AutoSize = True
        Me.LblFpCountVal.Location = New System.Drawing.Point(108, 178)
        Me.LblFpCountVal.Name = "LblFpCountVal"
        Me.LblFpCountVal.Size = New System.Drawing.Size(13, 13)
        Me.LblFpCountVal.TabIndex = 75
        Me.LblFpCountVal.Text = "0"
        '
        'lblFpCount
        '
        Me.lblFpCount.AutoSize = True
        Me.lblFpCount.Location = New System.Drawing.Point(16, 178)
        Me.lblFpCount.Name = "lblFpCount"
        Me.lblFpCount.Size = New System.Drawing.Size(87, 13)
        Me.lblFpCount.TabIndex = 74
        Me.lblFpCount.Text = "Fingerprint Count"
        '
        'PictureBoxFpImg
        '
        Me.PictureBoxFpImg.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBoxFpImg.BackgroundImage = My.Resources.Resources.noFingerFace
        Me.PictureBoxFpImg.Location = New System.Drawing.Point(18, 220)
        Me.PictureBoxFpImg.Name = "PictureBoxFpImg"
        Me.PictureBoxFpImg.Size = New System.Drawing.Size(120, 133)
        Me.PictureBoxFpImg.TabIndex = 73
        Me.PictureBoxFpImg.TabStop = False
        '
        'btnDeletePic
        '
        Me.btnDeletePic.Location = New System.Drawing.Point(145, 83)
        Me.btnDeletePic.Name = "btnDeletePic"
        Me.btnDeletePic.Size = New System.Drawing.Size(75, 23)
        Me.btnDeletePic.TabIndex = 43
        Me.btnDeletePic.Text = "Delete"
        Me.btnDeletePic.UseVisualStyleBackColor = True
        '
        'btnWebcam
        '
        Me.btnWebcam.Location = New System.Drawing.Point(145, 54)
        Me.btnWebcam.Name = "btnWebcam"
        Me.btnWebcam.Size = New System.Drawing.Size(75, 23)
        Me.btnWebcam.TabIndex = 42
        Me.btnWebcam.Text = "Webcam"
        Me.btnWebcam.UseVisualStyleBackColor = True
        '
        'btnUploadPic
        '
        Me.btnUploadPic.Location = New System.Drawing.Point(145, 25)
        Me.btnUploadPic.Name = "btnUploadPic"
        Me.btnUploadPic.Size = New System.Drawing.Size(75, 23)
        Me.btnUploadPic.TabIndex = 41
        Me.btnUploadPic.Text = "Upload"
        Me.btnUploadPic.UseVisualStyleBackColor = True
        '
        'btnDOC
        '
        Me.btnDOC.Location = New System.Drawing.Point(700, 191)
        Me.btnDOC.Name = "btnDOC"
        Me.btnDOC.Size = New System.Drawing.Size(27, 23)
        Me.btnDOC.TabIndex = 13
        Me.btnDOC.Text = "..."
        Me.btnDOC.UseVisualStyleBackColor = True
        '
        'txtDOC
        '
        Me.txtDOC.Location = New System.Drawing.Point(607, 192)
        Me.txtDOC.Name = "txtDOC"
        Me.txtDOC.Size = New System.Drawing.Size(92, 20)
        Me.txtDOC.TabIndex = 12
        '
        'btnDOJ
        '
        Me.btnDOJ.Location = New System.Drawing.Point(447, 191)
        Me.btnDOJ.Name = "btnDOJ"
        Me.btnDOJ.Size = New System.Drawing.Size(29, 23)
        Me.btnDOJ.TabIndex = 11
        Me.btnDOJ.Text = "..."
        Me.btnDOJ.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(513, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Confirmation Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(281, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Joining Date"
        '
        'txtDOJ
        '
        Me.txtDOJ.Location = New System.Drawing.Point(350, 192)
        Me.txtDOJ.Name = "txtDOJ"
        Me.txtDOJ.Size = New System.Drawing.Size(96, 20)
        Me.txtDOJ.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(540, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Department"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepartment.FormattingEnabled = True
        Me.cmbDepartment.Location = New System.Drawing.Point(607, 68)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(110, 21)
        Me.cmbDepartment.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(296, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Company"
        '
        'cmbCompany
        '
        Me.cmbCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompany.FormattingEnabled = True
        Me.cmbCompany.Location = New System.Drawing.Point(350, 68)
        Me.cmbCompany.Name = "cmbCompany"
        Me.cmbCompany.Size = New System.Drawing.Size(120, 21)
        Me.cmbCompany.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(734, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Employment Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(284, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Designation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(518, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(282, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Employee Id"
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(350, 25)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(120, 20)
        Me.txtEmployeeId.TabIndex = 1
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(607, 25)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(110, 20)
        Me.txtEmployeename.TabIndex = 2
        '
        'cmbDesignation
        '
        Me.cmbDesignation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesignation.FormattingEnabled = True
        Me.cmbDesignation.Location = New System.Drawing.Point(350, 112)
        Me.cmbDesignation.Name = "cmbDesignation"
        Me.cmbDesignation.Size = New System.Drawing.Size(120, 21)
        Me.cmbDesignation.TabIndex = 7
        '
        'cmbEmployeeType
        '
        Me.cmbEmployeeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployeeType.FormattingEnabled = True
        Me.cmbEmployeeType.Location = New System.Drawing.Point(828, 112)
        Me.cmbEmployeeType.Name = "cmbEmployeeType"
        Me.cmbEmployeeType.Size = New System.Drawing.Size(126, 21)
        Me.cmbEmployeeType.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnSaveEmpDetails, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelEmpDetails, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(816, 408)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 200
        '
        'btnSaveEmpDetails
        '
        Me.btnSaveEmpDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSaveEmpDetails.Location = New System.Drawing.Point(3, 3)
        Me.btnSaveEmpDetails.Name = "btnSaveEmpDetails"
        Me.btnSaveEmpDetails.Size = New System.Drawing.Size(67, 23)
        Me.btnSaveEmpDetails.TabIndex = 0
        Me.btnSaveEmpDetails.Text = "Save"
        '
        'btnCancelEmpDetails
        '
        Me.btnCancelEmpDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelEmpDetails.Location = New System.Drawing.Point(76, 3)
        Me.btnCancelEmpDetails.Name = "btnCancelEmpDetails"
        Me.btnCancelEmpDetails.Size = New System.Drawing.Size(67, 23)
        Me.btnCancelEmpDetails.TabIndex = 1
        Me.btnCancelEmpDetails.Text = "Cancel"
        '
        'PictureBoxPic
        '
        Me.PictureBoxPic.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBoxPic.BackgroundImage = My.Resources.Resources.noUser
        Me.PictureBoxPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPic.Location = New System.Drawing.Point(19, 25)
        Me.PictureBoxPic.Name = "PictureBoxPic"
        Me.PictureBoxPic.Size = New System.Drawing.Size(120, 133)
        Me.PictureBoxPic.TabIndex = 0
        Me.PictureBoxPic.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.txtHobbies)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.txtPersonalEmail)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.txtPassportDetails)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.txtFoodPreference)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.txtModeOfTransport)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.txtNoOfFemaleChildren)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.txtNoOfMaleChildren)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.txtAlternateContactNo)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.txtHealthInsurance)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.txtDrivingLicense)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtEmergencyContact)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.txtIncomeTax)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.txtBankAc)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txtNationalID)
        Me.TabPage2.Controls.Add(Me.txtPermanentAdd)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.txtPresentAddress)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtMotherName)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txtFatherName)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txtSpouseName)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txtContactNo)
        Me.TabPage2.Controls.Add(Me.btnDOB)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txtDOB)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(992, 448)
        Me.TabPage2.TabIndex = 11
        Me.TabPage2.Text = "Personal Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnSavePersonalDetails, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancelEmpDetails1, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(778, 407)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel2.TabIndex = 255
        '
        'btnSavePersonalDetails
        '
        Me.btnSavePersonalDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSavePersonalDetails.Location = New System.Drawing.Point(3, 3)
        Me.btnSavePersonalDetails.Name = "btnSavePersonalDetails"
        Me.btnSavePersonalDetails.Size = New System.Drawing.Size(67, 23)
        Me.btnSavePersonalDetails.TabIndex = 0
        Me.btnSavePersonalDetails.Text = "Save"
        '
        'btnCancelEmpDetails1
        '
        Me.btnCancelEmpDetails1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelEmpDetails1.Location = New System.Drawing.Point(76, 3)
        Me.btnCancelEmpDetails1.Name = "btnCancelEmpDetails1"
        Me.btnCancelEmpDetails1.Size = New System.Drawing.Size(67, 23)
        Me.btnCancelEmpDetails1.TabIndex = 1
        Me.btnCancelEmpDetails1.Text = "Cancel"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(632, 323)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(91, 13)
        Me.Label51.TabIndex = 254
        Me.Label51.Text = "Hobbies/Interests"
        '
        'txtHobbies
        '
        Me.txtHobbies.Location = New System.Drawing.Point(726, 323)
        Me.txtHobbies.Multiline = True
        Me.txtHobbies.Name = "txtHobbies"
        Me.txtHobbies.Size = New System.Drawing.Size(188, 60)
        Me.txtHobbies.TabIndex = 253
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(647, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 13)
        Me.Label50.TabIndex = 252
        Me.Label50.Text = "Personal Email"
        '
        'txtPersonalEmail
        '
        Me.txtPersonalEmail.Location = New System.Drawing.Point(726, 22)
        Me.txtPersonalEmail.Name = "txtPersonalEmail"
        Me.txtPersonalEmail.Size = New System.Drawing.Size(188, 20)
        Me.txtPersonalEmail.TabIndex = 251
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(640, 212)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(83, 13)
        Me.Label49.TabIndex = 250
        Me.Label49.Text = "Passport Details"
        '
        'txtPassportDetails
        '
        Me.txtPassportDetails.Location = New System.Drawing.Point(726, 212)
        Me.txtPassportDetails.Multiline = True
        Me.txtPassportDetails.Name = "txtPassportDetails"
        Me.txtPassportDetails.Size = New System.Drawing.Size(188, 60)
        Me.txtPassportDetails.TabIndex = 249
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 287)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(86, 13)
        Me.Label48.TabIndex = 248
        Me.Label48.Text = "Food Preference"
        '
        'txtFoodPreference
        '
        Me.txtFoodPreference.Location = New System.Drawing.Point(116, 287)
        Me.txtFoodPreference.Name = "txtFoodPreference"
        Me.txtFoodPreference.Size = New System.Drawing.Size(183, 20)
        Me.txtFoodPreference.TabIndex = 247
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 212)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(94, 13)
        Me.Label47.TabIndex = 246
        Me.Label47.Text = "Mode of Transport"
        '
        'txtModeOfTransport
        '
        Me.txtModeOfTransport.Location = New System.Drawing.Point(116, 212)
        Me.txtModeOfTransport.Multiline = True
        Me.txtModeOfTransport.Name = "txtModeOfTransport"
        Me.txtModeOfTransport.Size = New System.Drawing.Size(183, 60)
        Me.txtModeOfTransport.TabIndex = 245
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(609, 98)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(114, 13)
        Me.Label46.TabIndex = 244
        Me.Label46.Text = "No. of Female Children"
        '
        'txtNoOfFemaleChildren
        '
        Me.txtNoOfFemaleChildren.Location = New System.Drawing.Point(726, 98)
        Me.txtNoOfFemaleChildren.Name = "txtNoOfFemaleChildren"
        Me.txtNoOfFemaleChildren.Size = New System.Drawing.Size(188, 20)
        Me.txtNoOfFemaleChildren.TabIndex = 243
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(316, 98)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(103, 13)
        Me.Label45.TabIndex = 242
        Me.Label45.Text = "No. of Male Children"
        '
        'txtNoOfMaleChildren
        '
        Me.txtNoOfMaleChildren.Location = New System.Drawing.Point(424, 98)
        Me.txtNoOfMaleChildren.Name = "txtNoOfMaleChildren"
        Me.txtNoOfMaleChildren.Size = New System.Drawing.Size(179, 20)
        Me.txtNoOfMaleChildren.TabIndex = 241
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(310, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(109, 13)
        Me.Label44.TabIndex = 240
        Me.Label44.Text = "Alternate Contact No."
        '
        'txtAlternateContactNo
        '
        Me.txtAlternateContactNo.Location = New System.Drawing.Point(421, 22)
        Me.txtAlternateContactNo.Name = "txtAlternateContactNo"
        Me.txtAlternateContactNo.Size = New System.Drawing.Size(179, 20)
        Me.txtAlternateContactNo.TabIndex = 239
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(331, 212)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 13)
        Me.Label43.TabIndex = 238
        Me.Label43.Text = "Health Insurance"
        '
        'txtHealthInsurance
        '
        Me.txtHealthInsurance.Location = New System.Drawing.Point(424, 212)
        Me.txtHealthInsurance.Multiline = True
        Me.txtHealthInsurance.Name = "txtHealthInsurance"
        Me.txtHealthInsurance.Size = New System.Drawing.Size(179, 60)
        Me.txtHealthInsurance.TabIndex = 237
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(339, 323)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 13)
        Me.Label41.TabIndex = 236
        Me.Label41.Text = "Driving License"
        '
        'txtDrivingLicense
        '
        Me.txtDrivingLicense.Location = New System.Drawing.Point(424, 323)
        Me.txtDrivingLicense.Multiline = True
        Me.txtDrivingLicense.Name = "txtDrivingLicense"
        Me.txtDrivingLicense.Size = New System.Drawing.Size(179, 60)
        Me.txtDrivingLicense.TabIndex = 235
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(623, 135)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 13)
        Me.Label31.TabIndex = 234
        Me.Label31.Text = "Emergency Contact"
        '
        'txtEmergencyContact
        '
        Me.txtEmergencyContact.Location = New System.Drawing.Point(726, 135)
        Me.txtEmergencyContact.Multiline = True
        Me.txtEmergencyContact.Name = "txtEmergencyContact"
        Me.txtEmergencyContact.Size = New System.Drawing.Size(188, 60)
        Me.txtEmergencyContact.TabIndex = 233
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(629, 287)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(94, 13)
        Me.Label35.TabIndex = 232
        Me.Label35.Text = "Income Tax (PAN)"
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.Location = New System.Drawing.Point(726, 287)
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.Size = New System.Drawing.Size(188, 20)
        Me.txtIncomeTax.TabIndex = 225
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(37, 323)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 231
        Me.Label34.Text = "Bank Details"
        '
        'txtBankAc
        '
        Me.txtBankAc.Location = New System.Drawing.Point(116, 323)
        Me.txtBankAc.Multiline = True
        Me.txtBankAc.Name = "txtBankAc"
        Me.txtBankAc.Size = New System.Drawing.Size(183, 60)
        Me.txtBankAc.TabIndex = 224
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(359, 287)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 13)
        Me.Label32.TabIndex = 230
        Me.Label32.Text = "National ID"
        '
        'txtNationalID
        '
        Me.txtNationalID.Location = New System.Drawing.Point(424, 287)
        Me.txtNationalID.Name = "txtNationalID"
        Me.txtNationalID.Size = New System.Drawing.Size(179, 20)
        Me.txtNationalID.TabIndex = 223
        '
        'txtPermanentAdd
        '
        Me.txtPermanentAdd.Location = New System.Drawing.Point(424, 135)
        Me.txtPermanentAdd.Multiline = True
        Me.txtPermanentAdd.Name = "txtPermanentAdd"
        Me.txtPermanentAdd.Size = New System.Drawing.Size(179, 60)
        Me.txtPermanentAdd.TabIndex = 222
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(320, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 13)
        Me.Label26.TabIndex = 229
        Me.Label26.Text = "Permanent Address"
        '
        'txtPresentAddress
        '
        Me.txtPresentAddress.Location = New System.Drawing.Point(116, 135)
        Me.txtPresentAddress.Multiline = True
        Me.txtPresentAddress.Name = "txtPresentAddress"
        Me.txtPresentAddress.Size = New System.Drawing.Size(183, 61)
        Me.txtPresentAddress.TabIndex = 221
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 135)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 13)
        Me.Label25.TabIndex = 228
        Me.Label25.Text = "Present Address"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(652, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 13)
        Me.Label23.TabIndex = 227
        Me.Label23.Text = "Mother Name"
        '
        'txtMotherName
        '
        Me.txtMotherName.Location = New System.Drawing.Point(726, 59)
        Me.txtMotherName.Name = "txtMotherName"
        Me.txtMotherName.Size = New System.Drawing.Size(188, 20)
        Me.txtMotherName.TabIndex = 220
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(351, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 226
        Me.Label22.Text = "Father Name"
        '
        'txtFatherName
        '
        Me.txtFatherName.Location = New System.Drawing.Point(421, 59)
        Me.txtFatherName.Name = "txtFatherName"
        Me.txtFatherName.Size = New System.Drawing.Size(179, 20)
        Me.txtFatherName.TabIndex = 219
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(30, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 13)
        Me.Label42.TabIndex = 218
        Me.Label42.Text = "Spouse Name"
        '
        'txtSpouseName
        '
        Me.txtSpouseName.Location = New System.Drawing.Point(116, 59)
        Me.txtSpouseName.Name = "txtSpouseName"
        Me.txtSpouseName.Size = New System.Drawing.Size(183, 20)
        Me.txtSpouseName.TabIndex = 217
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(40, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 216
        Me.Label24.Text = "Contact No."
        '
        'txtContactNo
        '
        Me.txtContactNo.Location = New System.Drawing.Point(116, 22)
        Me.txtContactNo.Name = "txtContactNo"
        Me.txtContactNo.Size = New System.Drawing.Size(183, 20)
        Me.txtContactNo.TabIndex = 212
        '
        'btnDOB
        '
        Me.btnDOB.Location = New System.Drawing.Point(270, 98)
        Me.btnDOB.Name = "btnDOB"
        Me.btnDOB.Size = New System.Drawing.Size(29, 23)
        Me.btnDOB.TabIndex = 214
        Me.btnDOB.Text = "..."
        Me.btnDOB.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(38, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 215
        Me.Label20.Text = "Date of Birth"
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(116, 98)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(156, 20)
        Me.txtDOB.TabIndex = 213
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.DGVDocuments)
        Me.TabPage9.Controls.Add(Me.Panel6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(992, 448)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "Documents"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'DGVDocuments
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDocuments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDocuments.DefaultCellStyle = DataGridViewCellStyle9
        Me.DGVDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVDocuments.Location = New System.Drawing.Point(0, 37)
        Me.DGVDocuments.Name = "DGVDocuments"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDocuments.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVDocuments.RowTemplate.Height = 24
        Me.DGVDocuments.Size = New System.Drawing.Size(992, 411)
        Me.DGVDocuments.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnDownload)
        Me.Panel6.Controls.Add(Me.btnDeleteDocument)
        Me.Panel6.Controls.Add(Me.btnEditDocument)
        Me.Panel6.Controls.Add(Me.btnAddDocument)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(992, 37)
        Me.Panel6.TabIndex = 4
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(821, 8)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload.TabIndex = 7
        Me.btnDownload.Text = "Download"
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'btnDeleteDocument
        '
        Me.btnDeleteDocument.Location = New System.Drawing.Point(740, 8)
        Me.btnDeleteDocument.Name = "btnDeleteDocument"
        Me.btnDeleteDocument.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteDocument.TabIndex = 6
        Me.btnDeleteDocument.Text = "Delete"
        Me.btnDeleteDocument.UseVisualStyleBackColor = True
        '
        'btnEditDocument
        '
        Me.btnEditDocument.Location = New System.Drawing.Point(659, 8)
        Me.btnEditDocument.Name = "btnEditDocument"
        Me.btnEditDocument.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDocument.TabIndex = 5
        Me.btnEditDocument.Text = "Edit"
        Me.btnEditDocument.UseVisualStyleBackColor = True
        '
        'btnAddDocument
        '
        Me.btnAddDocument.Location = New System.Drawing.Point(578, 8)
        Me.btnAddDocument.Name = "btnAddDocument"
        Me.btnAddDocument.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDocument.TabIndex = 4
        Me.btnAddDocument.Text = "Add"
        Me.btnAddDocument.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Documents"
        '
        'tbPayslip
        '
        Me.tbPayslip.Controls.Add(Me.DGVPayslips)
        Me.tbPayslip.Controls.Add(Me.Panel11)
        Me.tbPayslip.Location = New System.Drawing.Point(4, 22)
        Me.tbPayslip.Name = "tbPayslip"
        Me.tbPayslip.Size = New System.Drawing.Size(992, 448)
        Me.tbPayslip.TabIndex = 15
        Me.tbPayslip.Text = "Payslip"
        Me.tbPayslip.UseVisualStyleBackColor = True
        '
        'DGVPayslips
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPayslips.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DGVPayslips.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPayslips.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGVPayslips.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVPayslips.Location = New System.Drawing.Point(0, 37)
        Me.DGVPayslips.Name = "DGVPayslips"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPayslips.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGVPayslips.RowTemplate.Height = 24
        Me.DGVPayslips.Size = New System.Drawing.Size(992, 411)
        Me.DGVPayslips.TabIndex = 7
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label60)
        Me.Panel11.Controls.Add(Me.cmbPayslipYear)
        Me.Panel11.Controls.Add(Me.btnDownloadPayslip)
        Me.Panel11.Controls.Add(Me.btnPayslipDelete)
        Me.Panel11.Controls.Add(Me.btnPayslipEdit)
        Me.Panel11.Controls.Add(Me.btnPayslipAdd)
        Me.Panel11.Controls.Add(Me.Label61)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(992, 37)
        Me.Panel11.TabIndex = 6
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(864, 13)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(54, 13)
        Me.Label60.TabIndex = 60
        Me.Label60.Text = "Filter Year"
        '
        'cmbPayslipYear
        '
        Me.cmbPayslipYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayslipYear.FormattingEnabled = True
        Me.cmbPayslipYear.Location = New System.Drawing.Point(930, 9)
        Me.cmbPayslipYear.Name = "cmbPayslipYear"
        Me.cmbPayslipYear.Size = New System.Drawing.Size(59, 21)
        Me.cmbPayslipYear.TabIndex = 59
        '
        'btnDownloadPayslip
        '
        Me.btnDownloadPayslip.Location = New System.Drawing.Point(739, 8)
        Me.btnDownloadPayslip.Name = "btnDownloadPayslip"
        Me.btnDownloadPayslip.Size = New System.Drawing.Size(75, 23)
        Me.btnDownloadPayslip.TabIndex = 7
        Me.btnDownloadPayslip.Text = "Download"
        Me.btnDownloadPayslip.UseVisualStyleBackColor = True
        '
        'btnPayslipDelete
        '
        Me.btnPayslipDelete.Location = New System.Drawing.Point(658, 8)
        Me.btnPayslipDelete.Name = "btnPayslipDelete"
        Me.btnPayslipDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnPayslipDelete.TabIndex = 6
        Me.btnPayslipDelete.Text = "Delete"
        Me.btnPayslipDelete.UseVisualStyleBackColor = True
        '
        'btnPayslipEdit
        '
        Me.btnPayslipEdit.Location = New System.Drawing.Point(577, 8)
        Me.btnPayslipEdit.Name = "btnPayslipEdit"
        Me.btnPayslipEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnPayslipEdit.TabIndex = 5
        Me.btnPayslipEdit.Text = "Edit"
        Me.btnPayslipEdit.UseVisualStyleBackColor = True
        '
        'btnPayslipAdd
        '
        Me.btnPayslipAdd.Location = New System.Drawing.Point(496, 8)
        Me.btnPayslipAdd.Name = "btnPayslipAdd"
        Me.btnPayslipAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnPayslipAdd.TabIndex = 4
        Me.btnPayslipAdd.Text = "Add"
        Me.btnPayslipAdd.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 13)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(45, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Payslips"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DGVLeaveRecords)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(992, 448)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Leave Records"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DGVLeaveRecords
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVLeaveRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DGVLeaveRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVLeaveRecords.DefaultCellStyle = DataGridViewCellStyle20
        Me.DGVLeaveRecords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVLeaveRecords.Location = New System.Drawing.Point(0, 37)
        Me.DGVLeaveRecords.Name = "DGVLeaveRecords"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVLeaveRecords.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DGVLeaveRecords.RowTemplate.Height = 24
        Me.DGVLeaveRecords.Size = New System.Drawing.Size(992, 411)
        Me.DGVLeaveRecords.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmbLeaveType)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.btnLeaveView)
        Me.Panel4.Controls.Add(Me.cmbYear_LR)
        Me.Panel4.Controls.Add(Me.cmbMonth_LR)
        Me.Panel4.Controls.Add(Me.lblYear_LR)
        Me.Panel4.Controls.Add(Me.lblMonth_LR)
        Me.Panel4.Controls.Add(Me.btnDeleteLeaveRecord)
        Me.Panel4.Controls.Add(Me.btnEditLeaveRecord)
        Me.Panel4.Controls.Add(Me.btnAddLeaveRecord)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 37)
        Me.Panel4.TabIndex = 2
        '
        'cmbLeaveType
        '
        Me.cmbLeaveType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeaveType.FormattingEnabled = True
        Me.cmbLeaveType.Location = New System.Drawing.Point(261, 10)
        Me.cmbLeaveType.Name = "cmbLeaveType"
        Me.cmbLeaveType.Size = New System.Drawing.Size(80, 21)
        Me.cmbLeaveType.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(191, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Leave Type"
        '
        'btnLeaveView
        '
        Me.btnLeaveView.Location = New System.Drawing.Point(593, 8)
        Me.btnLeaveView.Name = "btnLeaveView"
        Me.btnLeaveView.Size = New System.Drawing.Size(75, 23)
        Me.btnLeaveView.TabIndex = 5
        Me.btnLeaveView.Text = "View"
        Me.btnLeaveView.UseVisualStyleBackColor = True
        '
        'cmbYear_LR
        '
        Me.cmbYear_LR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear_LR.FormattingEnabled = True
        Me.cmbYear_LR.Location = New System.Drawing.Point(507, 10)
        Me.cmbYear_LR.Name = "cmbYear_LR"
        Me.cmbYear_LR.Size = New System.Drawing.Size(80, 21)
        Me.cmbYear_LR.TabIndex = 4
        '
        'cmbMonth_LR
        '
        Me.cmbMonth_LR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth_LR.FormattingEnabled = True
        Me.cmbMonth_LR.Location = New System.Drawing.Point(389, 10)
        Me.cmbMonth_LR.Name = "cmbMonth_LR"
        Me.cmbMonth_LR.Size = New System.Drawing.Size(80, 21)
        Me.cmbMonth_LR.TabIndex = 2
        '
        'lblYear_LR
        '
        Me.lblYear_LR.AutoSize = True
        Me.lblYear_LR.Location = New System.Drawing.Point(474, 14)
        Me.lblYear_LR.Name = "lblYear_LR"
        Me.lblYear_LR.Size = New System.Drawing.Size(29, 13)
        Me.lblYear_LR.TabIndex = 3
        Me.lblYear_LR.Text = "Year"
        '
        'lblMonth_LR
        '
        Me.lblMonth_LR.AutoSize = True
        Me.lblMonth_LR.Location = New System.Drawing.Point(347, 14)
        Me.lblMonth_LR.Name = "lblMonth_LR"
        Me.lblMonth_LR.Size = New System.Drawing.Size(37, 13)
        Me.lblMonth_LR.TabIndex = 1
        Me.lblMonth_LR.Text = "Month"
        '
        'btnDeleteLeaveRecord
        '
        Me.btnDeleteLeaveRecord.Location = New System.Drawing.Point(836, 8)
        Me.btnDeleteLeaveRecord.Name = "btnDeleteLeaveRecord"
        Me.btnDeleteLeaveRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteLeaveRecord.TabIndex = 8
        Me.btnDeleteLeaveRecord.Text = "Delete"
        Me.btnDeleteLeaveRecord.UseVisualStyleBackColor = True
        '
        'btnEditLeaveRecord
        '
        Me.btnEditLeaveRecord.Location = New System.Drawing.Point(755, 8)
        Me.btnEditLeaveRecord.Name = "btnEditLeaveRecord"
        Me.btnEditLeaveRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnEditLeaveRecord.TabIndex = 7
        Me.btnEditLeaveRecord.Text = "Edit"
        Me.btnEditLeaveRecord.UseVisualStyleBackColor = True
        '
        'btnAddLeaveRecord
        '
        Me.btnAddLeaveRecord.Location = New System.Drawing.Point(674, 8)
        Me.btnAddLeaveRecord.Name = "btnAddLeaveRecord"
        Me.btnAddLeaveRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnAddLeaveRecord.TabIndex = 6
        Me.btnAddLeaveRecord.Text = "Add"
        Me.btnAddLeaveRecord.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Leave Records"
        '
        'tbLeaveSummarry
        '
        Me.tbLeaveSummarry.Controls.Add(Me.DGVLeaveSummary)
        Me.tbLeaveSummarry.Controls.Add(Me.Panel5)
        Me.tbLeaveSummarry.Location = New System.Drawing.Point(4, 22)
        Me.tbLeaveSummarry.Name = "tbLeaveSummarry"
        Me.tbLeaveSummarry.Padding = New System.Windows.Forms.Padding(3)
        Me.tbLeaveSummarry.Size = New System.Drawing.Size(992, 448)
        Me.tbLeaveSummarry.TabIndex = 7
        Me.tbLeaveSummarry.Text = "Leave Summary"
        Me.tbLeaveSummarry.UseVisualStyleBackColor = True
        '
        'DGVLeaveSummary
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVLeaveSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVLeaveSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVLeaveSummary.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGVLeaveSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVLeaveSummary.Location = New System.Drawing.Point(3, 40)
        Me.DGVLeaveSummary.Name = "DGVLeaveSummary"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVLeaveSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVLeaveSummary.RowTemplate.Height = 24
        Me.DGVLeaveSummary.Size = New System.Drawing.Size(986, 405)
        Me.DGVLeaveSummary.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnViewLeaveSummary)
        Me.Panel5.Controls.Add(Me.cmbLeaveSummaryYear)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.btnEditLeaveSummary)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(986, 37)
        Me.Panel5.TabIndex = 2
        '
        'btnViewLeaveSummary
        '
        Me.btnViewLeaveSummary.Location = New System.Drawing.Point(752, 7)
        Me.btnViewLeaveSummary.Name = "btnViewLeaveSummary"
        Me.btnViewLeaveSummary.Size = New System.Drawing.Size(75, 23)
        Me.btnViewLeaveSummary.TabIndex = 3
        Me.btnViewLeaveSummary.Text = "View"
        Me.btnViewLeaveSummary.UseVisualStyleBackColor = True
        '
        'cmbLeaveSummaryYear
        '
        Me.cmbLeaveSummaryYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeaveSummaryYear.FormattingEnabled = True
        Me.cmbLeaveSummaryYear.Location = New System.Drawing.Point(666, 8)
        Me.cmbLeaveSummaryYear.Name = "cmbLeaveSummaryYear"
        Me.cmbLeaveSummaryYear.Size = New System.Drawing.Size(80, 21)
        Me.cmbLeaveSummaryYear.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(633, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Year"
        '
        'btnEditLeaveSummary
        '
        Me.btnEditLeaveSummary.Location = New System.Drawing.Point(833, 8)
        Me.btnEditLeaveSummary.Name = "btnEditLeaveSummary"
        Me.btnEditLeaveSummary.Size = New System.Drawing.Size(75, 23)
        Me.btnEditLeaveSummary.TabIndex = 4
        Me.btnEditLeaveSummary.Text = "Edit"
        Me.btnEditLeaveSummary.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Leave Summary"
        '
        'tbShiftSchedule
        '
        Me.tbShiftSchedule.Controls.Add(Me.DGShifts)
        Me.tbShiftSchedule.Controls.Add(Me.Panel9)
        Me.tbShiftSchedule.Location = New System.Drawing.Point(4, 22)
        Me.tbShiftSchedule.Name = "tbShiftSchedule"
        Me.tbShiftSchedule.Padding = New System.Windows.Forms.Padding(3)
        Me.tbShiftSchedule.Size = New System.Drawing.Size(992, 448)
        Me.tbShiftSchedule.TabIndex = 13
        Me.tbShiftSchedule.Text = "Shift Schedule"
        Me.tbShiftSchedule.UseVisualStyleBackColor = True
        '
        'DGShifts
        '
        Me.DGShifts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGShifts.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGShifts.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGShifts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGShifts.Location = New System.Drawing.Point(3, 48)
        Me.DGShifts.Name = "DGShifts"
        Me.DGShifts.Size = New System.Drawing.Size(986, 397)
        Me.DGShifts.TabIndex = 9
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignShiftToolStripMenuItem, Me.ClearDaysToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 48)
        '
        'AssignShiftToolStripMenuItem
        '
        Me.AssignShiftToolStripMenuItem.Name = "AssignShiftToolStripMenuItem"
        Me.AssignShiftToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.AssignShiftToolStripMenuItem.Text = "Assign Shift"
        '
        'ClearDaysToolStripMenuItem
        '
        Me.ClearDaysToolStripMenuItem.Name = "ClearDaysToolStripMenuItem"
        Me.ClearDaysToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ClearDaysToolStripMenuItem.Text = "Clear Days"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Label65)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(986, 45)
        Me.Panel9.TabIndex = 8
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label58)
        Me.Panel10.Controls.Add(Me.cmbShiftMonth)
        Me.Panel10.Controls.Add(Me.Label59)
        Me.Panel10.Controls.Add(Me.cmbShiftYear)
        Me.Panel10.Controls.Add(Me.btnShiftFilter)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(373, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(613, 45)
        Me.Panel10.TabIndex = 4
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(303, 16)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(37, 13)
        Me.Label58.TabIndex = 21
        Me.Label58.Text = "Month"
        '
        'cmbShiftMonth
        '
        Me.cmbShiftMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShiftMonth.FormattingEnabled = True
        Me.cmbShiftMonth.Location = New System.Drawing.Point(344, 12)
        Me.cmbShiftMonth.Name = "cmbShiftMonth"
        Me.cmbShiftMonth.Size = New System.Drawing.Size(59, 21)
        Me.cmbShiftMonth.TabIndex = 22
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(409, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 13)
        Me.Label59.TabIndex = 23
        Me.Label59.Text = "Year"
        '
        'cmbShiftYear
        '
        Me.cmbShiftYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShiftYear.FormattingEnabled = True
        Me.cmbShiftYear.Location = New System.Drawing.Point(441, 13)
        Me.cmbShiftYear.Name = "cmbShiftYear"
        Me.cmbShiftYear.Size = New System.Drawing.Size(59, 21)
        Me.cmbShiftYear.TabIndex = 24
        '
        'btnShiftFilter
        '
        Me.btnShiftFilter.Location = New System.Drawing.Point(537, 12)
        Me.btnShiftFilter.Name = "btnShiftFilter"
        Me.btnShiftFilter.Size = New System.Drawing.Size(59, 23)
        Me.btnShiftFilter.TabIndex = 35
        Me.btnShiftFilter.Text = "Filter"
        Me.btnShiftFilter.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 12)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(99, 18)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Shift Details"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DGVOnDutyRecords)
        Me.TabPage5.Controls.Add(Me.Panel3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(992, 448)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "OnDuty Records"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DGVOnDutyRecords
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOnDutyRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVOnDutyRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVOnDutyRecords.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGVOnDutyRecords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVOnDutyRecords.Location = New System.Drawing.Point(0, 37)
        Me.DGVOnDutyRecords.Name = "DGVOnDutyRecords"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVOnDutyRecords.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DGVOnDutyRecords.RowTemplate.Height = 24
        Me.DGVOnDutyRecords.Size = New System.Drawing.Size(992, 411)
        Me.DGVOnDutyRecords.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnViewOD)
        Me.Panel3.Controls.Add(Me.cmbYear_OD)
        Me.Panel3.Controls.Add(Me.cmbMonth_OD)
        Me.Panel3.Controls.Add(Me.lblYear_OD)
        Me.Panel3.Controls.Add(Me.lblMonth_OD)
        Me.Panel3.Controls.Add(Me.btnDeleteODRecord)
        Me.Panel3.Controls.Add(Me.btnEditODRecord)
        Me.Panel3.Controls.Add(Me.btnAddODRecord)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(992, 37)
        Me.Panel3.TabIndex = 2
        '
        'btnViewOD
        '
        Me.btnViewOD.Location = New System.Drawing.Point(593, 8)
        Me.btnViewOD.Name = "btnViewOD"
        Me.btnViewOD.Size = New System.Drawing.Size(75, 23)
        Me.btnViewOD.TabIndex = 5
        Me.btnViewOD.Text = "View"
        Me.btnViewOD.UseVisualStyleBackColor = True
        '
        'cmbYear_OD
        '
        Me.cmbYear_OD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear_OD.FormattingEnabled = True
        Me.cmbYear_OD.Location = New System.Drawing.Point(506, 8)
        Me.cmbYear_OD.Name = "cmbYear_OD"
        Me.cmbYear_OD.Size = New System.Drawing.Size(80, 21)
        Me.cmbYear_OD.TabIndex = 4
        '
        'cmbMonth_OD
        '
        Me.cmbMonth_OD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth_OD.FormattingEnabled = True
        Me.cmbMonth_OD.Location = New System.Drawing.Point(388, 8)
        Me.cmbMonth_OD.Name = "cmbMonth_OD"
        Me.cmbMonth_OD.Size = New System.Drawing.Size(80, 21)
        Me.cmbMonth_OD.TabIndex = 2
        '
        'lblYear_OD
        '
        Me.lblYear_OD.AutoSize = True
        Me.lblYear_OD.Location = New System.Drawing.Point(473, 12)
        Me.lblYear_OD.Name = "lblYear_OD"
        Me.lblYear_OD.Size = New System.Drawing.Size(29, 13)
        Me.lblYear_OD.TabIndex = 3
        Me.lblYear_OD.Text = "Year"
        '
        'lblMonth_OD
        '
        Me.lblMonth_OD.AutoSize = True
        Me.lblMonth_OD.Location = New System.Drawing.Point(346, 12)
        Me.lblMonth_OD.Name = "lblMonth_OD"
        Me.lblMonth_OD.Size = New System.Drawing.Size(37, 13)
        Me.lblMonth_OD.TabIndex = 1
        Me.lblMonth_OD.Text = "Month"
        '
        'btnDeleteODRecord
        '
        Me.btnDeleteODRecord.Location = New System.Drawing.Point(836, 8)
        Me.btnDeleteODRecord.Name = "btnDeleteODRecord"
        Me.btnDeleteODRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteODRecord.TabIndex = 8
        Me.btnDeleteODRecord.Text = "Delete"
        Me.btnDeleteODRecord.UseVisualStyleBackColor = True
        '
        'btnEditODRecord
        '
        Me.btnEditODRecord.Location = New System.Drawing.Point(755, 8)
        Me.btnEditODRecord.Name = "btnEditODRecord"
        Me.btnEditODRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnEditODRecord.TabIndex = 7
        Me.btnEditODRecord.Text = "Edit"
        Me.btnEditODRecord.UseVisualStyleBackColor = True
        '
        'btnAddODRecord
        '
        Me.btnAddODRecord.Location = New System.Drawing.Point(674, 8)
        Me.btnAddODRecord.Name = "btnAddODRecord"
        Me.btnAddODRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnAddODRecord.TabIndex = 6
        Me.btnAddODRecord.Text = "Add"
        Me.btnAddODRecord.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "OnDuty Records"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.DGVPunchRecords)
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(992, 448)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Punch Records"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'DGVPunchRecords
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPunchRecords.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGVPunchRecords.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPunchRecords.DefaultCellStyle = DataGridViewCellStyle16
        Me.DGVPunchRecords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVPunchRecords.Location = New System.Drawing.Point(0, 37)
        Me.DGVPunchRecords.Name = "DGVPunchRecords"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPunchRecords.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DGVPunchRecords.RowTemplate.Height = 24
        Me.DGVPunchRecords.Size = New System.Drawing.Size(992, 411)
        Me.DGVPunchRecords.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.cmbLogType)
        Me.Panel2.Controls.Add(Me.btnViewPunches)
        Me.Panel2.Controls.Add(Me.DTPickerTo_PR)
        Me.Panel2.Controls.Add(Me.lblToDate_PR)
        Me.Panel2.Controls.Add(Me.DTPickerFrom_PR)
        Me.Panel2.Controls.Add(Me.lblFromDate_PR)
        Me.Panel2.Controls.Add(Me.btnDeletePunchRecord)
        Me.Panel2.Controls.Add(Me.btnEditPunchRecord)
        Me.Panel2.Controls.Add(Me.btnAddPunchRecord)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 37)
        Me.Panel2.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(152, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "LogType"
        '
        'cmbLogType
        '
        Me.cmbLogType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogType.FormattingEnabled = True
        Me.cmbLogType.Items.AddRange(New Object() {"All", "Device Entries", "Manual Entries"})
        Me.cmbLogType.Location = New System.Drawing.Point(203, 8)
        Me.cmbLogType.Name = "cmbLogType"
        Me.cmbLogType.Size = New System.Drawing.Size(105, 21)
        Me.cmbLogType.TabIndex = 32
        '
        'btnViewPunches
        '
        Me.btnViewPunches.Location = New System.Drawing.Point(608, 8)
        Me.btnViewPunches.Name = "btnViewPunches"
        Me.btnViewPunches.Size = New System.Drawing.Size(67, 23)
        Me.btnViewPunches.TabIndex = 5
        Me.btnViewPunches.Text = "View"
        Me.btnViewPunches.UseVisualStyleBackColor = True
        '
        'DTPickerTo_PR
        '
        Me.DTPickerTo_PR.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerTo_PR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerTo_PR.Location = New System.Drawing.Point(498, 9)
        Me.DTPickerTo_PR.Name = "DTPickerTo_PR"
        Me.DTPickerTo_PR.Size = New System.Drawing.Size(104, 20)
        Me.DTPickerTo_PR.TabIndex = 4
        '
        'lblToDate_PR
        '
        Me.lblToDate_PR.AutoSize = True
        Me.lblToDate_PR.Location = New System.Drawing.Point(472, 13)
        Me.lblToDate_PR.Name = "lblToDate_PR"
        Me.lblToDate_PR.Size = New System.Drawing.Size(20, 13)
        Me.lblToDate_PR.TabIndex = 3
        Me.lblToDate_PR.Text = "To"
        '
        'DTPickerFrom_PR
        '
        Me.DTPickerFrom_PR.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerFrom_PR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerFrom_PR.Location = New System.Drawing.Point(351, 9)
        Me.DTPickerFrom_PR.Name = "DTPickerFrom_PR"
        Me.DTPickerFrom_PR.Size = New System.Drawing.Size(104, 20)
        Me.DTPickerFrom_PR.TabIndex = 3
        '
        'lblFromDate_PR
        '
        Me.lblFromDate_PR.AutoSize = True
        Me.lblFromDate_PR.Location = New System.Drawing.Point(314, 13)
        Me.lblFromDate_PR.Name = "lblFromDate_PR"
        Me.lblFromDate_PR.Size = New System.Drawing.Size(30, 13)
        Me.lblFromDate_PR.TabIndex = 1
        Me.lblFromDate_PR.Text = "From"
        '
        'btnDeletePunchRecord
        '
        Me.btnDeletePunchRecord.Location = New System.Drawing.Point(836, 8)
        Me.btnDeletePunchRecord.Name = "btnDeletePunchRecord"
        Me.btnDeletePunchRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnDeletePunchRecord.TabIndex = 8
        Me.btnDeletePunchRecord.Text = "Delete"
        Me.btnDeletePunchRecord.UseVisualStyleBackColor = True
        '
        'btnEditPunchRecord
        '
        Me.btnEditPunchRecord.Location = New System.Drawing.Point(756, 8)
        Me.btnEditPunchRecord.Name = "btnEditPunchRecord"
        Me.btnEditPunchRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnEditPunchRecord.TabIndex = 7
        Me.btnEditPunchRecord.Text = "Edit"
        Me.btnEditPunchRecord.UseVisualStyleBackColor = True
        '
        'btnAddPunchRecord
        '
        Me.btnAddPunchRecord.Location = New System.Drawing.Point(677, 8)
        Me.btnAddPunchRecord.Name = "btnAddPunchRecord"
        Me.btnAddPunchRecord.Size = New System.Drawing.Size(75, 23)
        Me.btnAddPunchRecord.TabIndex = 6
        Me.btnAddPunchRecord.Text = "Add"
        Me.btnAddPunchRecord.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Punch Records"
        '
        'tbAttendanceLogs
        '
        Me.tbAttendanceLogs.Controls.Add(Me.DGAttendanceLogs)
        Me.tbAttendanceLogs.Controls.Add(Me.Panel7)
        Me.tbAttendanceLogs.Location = New System.Drawing.Point(4, 22)
        Me.tbAttendanceLogs.Name = "tbAttendanceLogs"
        Me.tbAttendanceLogs.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAttendanceLogs.Size = New System.Drawing.Size(992, 448)
        Me.tbAttendanceLogs.TabIndex = 12
        Me.tbAttendanceLogs.Text = "Attendance Logs"
        Me.tbAttendanceLogs.UseVisualStyleBackColor = True
        '
        'DGAttendanceLogs
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGAttendanceLogs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DGAttendanceLogs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGAttendanceLogs.DefaultCellStyle = DataGridViewCellStyle12
        Me.DGAttendanceLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGAttendanceLogs.Location = New System.Drawing.Point(3, 40)
        Me.DGAttendanceLogs.Name = "DGAttendanceLogs"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGAttendanceLogs.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DGAttendanceLogs.RowTemplate.Height = 24
        Me.DGAttendanceLogs.Size = New System.Drawing.Size(986, 405)
        Me.DGAttendanceLogs.TabIndex = 4
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cmbStatus)
        Me.Panel7.Controls.Add(Me.lblStatus)
        Me.Panel7.Controls.Add(Me.Label55)
        Me.Panel7.Controls.Add(Me.cmbMonth)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.cmbYear)
        Me.Panel7.Controls.Add(Me.btnFilter)
        Me.Panel7.Controls.Add(Me.Label56)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(986, 37)
        Me.Panel7.TabIndex = 3
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"All", "Present", "Absent", "Late Coming", "Early Going", "On Leave", "On Onduty"})
        Me.cmbStatus.Location = New System.Drawing.Point(587, 11)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(87, 21)
        Me.cmbStatus.TabIndex = 49
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(547, 15)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 48
        Me.lblStatus.Text = "Status"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(680, 15)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 13)
        Me.Label55.TabIndex = 44
        Me.Label55.Text = "Month"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(721, 11)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(59, 21)
        Me.cmbMonth.TabIndex = 45
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(783, 15)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 13)
        Me.Label57.TabIndex = 46
        Me.Label57.Text = "Year"
        '
        'cmbYear
        '
        Me.cmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.Location = New System.Drawing.Point(815, 11)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(59, 21)
        Me.cmbYear.TabIndex = 47
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(887, 10)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(59, 23)
        Me.btnFilter.TabIndex = 50
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 13)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(88, 13)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Attendance Logs"
        '
        'tbAudit
        '
        Me.tbAudit.Controls.Add(Me.DGAuditLogs)
        Me.tbAudit.Controls.Add(Me.Panel1)
        Me.tbAudit.Location = New System.Drawing.Point(4, 22)
        Me.tbAudit.Name = "tbAudit"
        Me.tbAudit.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAudit.Size = New System.Drawing.Size(992, 448)
        Me.tbAudit.TabIndex = 10
        Me.tbAudit.Text = "Audit Logs"
        Me.tbAudit.UseVisualStyleBackColor = True
        '
        'DGAuditLogs
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGAuditLogs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DGAuditLogs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGAuditLogs.DefaultCellStyle = DataGridViewCellStyle24
        Me.DGAuditLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGAuditLogs.Location = New System.Drawing.Point(3, 40)
        Me.DGAuditLogs.Name = "DGAuditLogs"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGAuditLogs.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DGAuditLogs.RowTemplate.Height = 24
        Me.DGAuditLogs.Size = New System.Drawing.Size(986, 405)
        Me.DGAuditLogs.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(986, 37)
        Me.Panel1.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Audit Logs"
        '
        'DataGridView1
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 40)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridView1.RowTemplate.Height = 24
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
        Me.ComboBox1.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(633, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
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
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Leave Summary"
        '
        'frmEditEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 474)
        Me.Controls.Add(Me.tabemployeedetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditEmployee"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Employee"
        Me.tabemployeedetails.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxFpImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBoxPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        CType(Me.DGVDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.tbPayslip.ResumeLayout(False)
        CType(Me.DGVPayslips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DGVLeaveRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tbLeaveSummarry.ResumeLayout(False)
        CType(Me.DGVLeaveSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tbShiftSchedule.ResumeLayout(False)
        CType(Me.DGShifts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DGVOnDutyRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DGVPunchRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tbAttendanceLogs.ResumeLayout(False)
        CType(Me.DGAttendanceLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.tbAudit.ResumeLayout(False)
        CType(Me.DGAuditLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
