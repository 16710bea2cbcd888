<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransactionMonitor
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransactionMonitor))
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.CbFltDev = New System.Windows.Forms.ComboBox()
        Me.LblFltDev = New System.Windows.Forms.Label()
        Me.SplitContainerV = New System.Windows.Forms.SplitContainer()
        Me.ListViewDevList = New System.Windows.Forms.ListView()
        Me.ContextMenuStripDev = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewUsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadUsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetTransactionTimeStampToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetUserTimeStampToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkAutoDateUpdate = New System.Windows.Forms.CheckBox()
        Me.DataGridViewLogs = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtEmployeeType = New System.Windows.Forms.TextBox()
        Me.txtEmployeeStatus = New System.Windows.Forms.TextBox()
        Me.txtAttendanceRule = New System.Windows.Forms.TextBox()
        Me.txtShift = New System.Windows.Forms.TextBox()
        Me.txtHolidayGroup = New System.Windows.Forms.TextBox()
        Me.txtDesignation = New System.Windows.Forms.TextBox()
        Me.txtDepartment = New System.Windows.Forms.TextBox()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.txtBloodGroup = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.rdlFemale = New System.Windows.Forms.RadioButton()
        Me.rdlMale = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDOJ = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtId = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.PB_EmpImg = New System.Windows.Forms.PictureBox()
        Me.PanelPaging = New System.Windows.Forms.Panel()
        Me.btnGo1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRowCount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelFilter = New System.Windows.Forms.Panel()
        Me.chkAutoRefresh = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelFilter_R = New System.Windows.Forms.Panel()
        Me.chkExact = New System.Windows.Forms.CheckBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelTop.SuspendLayout()
        CType(Me.SplitContainerV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerV.Panel1.SuspendLayout()
        Me.SplitContainerV.Panel2.SuspendLayout()
        Me.SplitContainerV.SuspendLayout()
        Me.ContextMenuStripDev.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridViewLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PB_EmpImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPaging.SuspendLayout()
        Me.PanelFilter.SuspendLayout()
        Me.PanelFilter_R.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.DarkGray
        Me.PanelTop.Controls.Add(Me.lblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1156, 44)
        Me.PanelTop.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(9, 11)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(162, 24)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Device Manager"
        '
        'BtnStop
        '
        Me.BtnStop.Location = New System.Drawing.Point(444, 2)
        Me.BtnStop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(83, 28)
        Me.BtnStop.TabIndex = 3
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(315, 2)
        Me.BtnStart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(128, 28)
        Me.BtnStart.TabIndex = 2
        Me.BtnStart.Text = "Start Download"
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'CbFltDev
        '
        Me.CbFltDev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbFltDev.FormattingEnabled = True
        Me.CbFltDev.Location = New System.Drawing.Point(60, 7)
        Me.CbFltDev.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CbFltDev.Name = "CbFltDev"
        Me.CbFltDev.Size = New System.Drawing.Size(183, 24)
        Me.CbFltDev.TabIndex = 6
        '
        'LblFltDev
        '
        Me.LblFltDev.AutoSize = True
        Me.LblFltDev.Location = New System.Drawing.Point(3, 12)
        Me.LblFltDev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFltDev.Name = "LblFltDev"
        Me.LblFltDev.Size = New System.Drawing.Size(51, 17)
        Me.LblFltDev.TabIndex = 8
        Me.LblFltDev.Text = "Device"
        '
        'SplitContainerV
        '
        Me.SplitContainerV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerV.Location = New System.Drawing.Point(0, 44)
        Me.SplitContainerV.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainerV.Name = "SplitContainerV"
        '
        'SplitContainerV.Panel1
        '
        Me.SplitContainerV.Panel1.Controls.Add(Me.ListViewDevList)
        Me.SplitContainerV.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainerV.Panel2
        '
        Me.SplitContainerV.Panel2.Controls.Add(Me.DataGridViewLogs)
        Me.SplitContainerV.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainerV.Panel2.Controls.Add(Me.PanelPaging)
        Me.SplitContainerV.Panel2.Controls.Add(Me.PanelFilter)
        Me.SplitContainerV.Size = New System.Drawing.Size(1156, 632)
        Me.SplitContainerV.SplitterDistance = 334
        Me.SplitContainerV.SplitterWidth = 5
        Me.SplitContainerV.TabIndex = 1
        '
        'ListViewDevList
        '
        Me.ListViewDevList.ContextMenuStrip = Me.ContextMenuStripDev
        Me.ListViewDevList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewDevList.HideSelection = False
        Me.ListViewDevList.Location = New System.Drawing.Point(0, 36)
        Me.ListViewDevList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListViewDevList.MultiSelect = False
        Me.ListViewDevList.Name = "ListViewDevList"
        Me.ListViewDevList.Size = New System.Drawing.Size(334, 596)
        Me.ListViewDevList.TabIndex = 2
        Me.ListViewDevList.UseCompatibleStateImageBehavior = False
        '
        'ContextMenuStripDev
        '
        Me.ContextMenuStripDev.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddDeviceToolStripMenuItem, Me.EditDeviceToolStripMenuItem, Me.DeleteDeviceToolStripMenuItem, Me.ViewUsersToolStripMenuItem, Me.UploadUsersToolStripMenuItem, Me.ResetTransactionTimeStampToolStripMenuItem, Me.ResetUserTimeStampToolStripMenuItem})
        Me.ContextMenuStripDev.Name = "ContextMenuStripDev"
        Me.ContextMenuStripDev.Size = New System.Drawing.Size(241, 172)
        '
        'AddDeviceToolStripMenuItem
        '
        Me.AddDeviceToolStripMenuItem.Name = "AddDeviceToolStripMenuItem"
        Me.AddDeviceToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.AddDeviceToolStripMenuItem.Text = "Add Device"
        '
        'EditDeviceToolStripMenuItem
        '
        Me.EditDeviceToolStripMenuItem.Name = "EditDeviceToolStripMenuItem"
        Me.EditDeviceToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.EditDeviceToolStripMenuItem.Text = "Edit Device"
        '
        'DeleteDeviceToolStripMenuItem
        '
        Me.DeleteDeviceToolStripMenuItem.Name = "DeleteDeviceToolStripMenuItem"
        Me.DeleteDeviceToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.DeleteDeviceToolStripMenuItem.Text = "Delete Device"
        '
        'ViewUsersToolStripMenuItem
        '
        Me.ViewUsersToolStripMenuItem.Name = "ViewUsersToolStripMenuItem"
        Me.ViewUsersToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.ViewUsersToolStripMenuItem.Text = "View Users"
        '
        'UploadUsersToolStripMenuItem
        '
        Me.UploadUsersToolStripMenuItem.Name = "UploadUsersToolStripMenuItem"
        Me.UploadUsersToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.UploadUsersToolStripMenuItem.Text = "Upload Users"
        '
        'ResetTransactionTimeStampToolStripMenuItem
        '
        Me.ResetTransactionTimeStampToolStripMenuItem.Name = "ResetTransactionTimeStampToolStripMenuItem"
        Me.ResetTransactionTimeStampToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.ResetTransactionTimeStampToolStripMenuItem.Text = "Reset Transaction Stamp"
        '
        'ResetUserTimeStampToolStripMenuItem
        '
        Me.ResetUserTimeStampToolStripMenuItem.Name = "ResetUserTimeStampToolStripMenuItem"
        Me.ResetUserTimeStampToolStripMenuItem.Size = New System.Drawing.Size(240, 24)
        Me.ResetUserTimeStampToolStripMenuItem.Text = "Reset User Stamp"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(334, 36)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkAutoDateUpdate)
        Me.Panel2.Controls.Add(Me.BtnStop)
        Me.Panel2.Controls.Add(Me.BtnStart)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(-207, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(541, 36)
        Me.Panel2.TabIndex = 2
        '
        'chkAutoDateUpdate
        '
        Me.chkAutoDateUpdate.AutoSize = True
        Me.chkAutoDateUpdate.Location = New System.Drawing.Point(169, 6)
        Me.chkAutoDateUpdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkAutoDateUpdate.Name = "chkAutoDateUpdate"
        Me.chkAutoDateUpdate.Size = New System.Drawing.Size(143, 21)
        Me.chkAutoDateUpdate.TabIndex = 19
        Me.chkAutoDateUpdate.Text = "Auto Date Update"
        Me.chkAutoDateUpdate.UseVisualStyleBackColor = True
        '
        'DataGridViewLogs
        '
        Me.DataGridViewLogs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLogs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewLogs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewLogs.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewLogs.Location = New System.Drawing.Point(0, 36)
        Me.DataGridViewLogs.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewLogs.Name = "DataGridViewLogs"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLogs.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewLogs.RowTemplate.Height = 24
        Me.DataGridViewLogs.Size = New System.Drawing.Size(817, 365)
        Me.DataGridViewLogs.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtEmployeeType)
        Me.Panel3.Controls.Add(Me.txtEmployeeStatus)
        Me.Panel3.Controls.Add(Me.txtAttendanceRule)
        Me.Panel3.Controls.Add(Me.txtShift)
        Me.Panel3.Controls.Add(Me.txtHolidayGroup)
        Me.Panel3.Controls.Add(Me.txtDesignation)
        Me.Panel3.Controls.Add(Me.txtDepartment)
        Me.Panel3.Controls.Add(Me.txtCompany)
        Me.Panel3.Controls.Add(Me.txtBloodGroup)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.rdlFemale)
        Me.Panel3.Controls.Add(Me.rdlMale)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.txtDOJ)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txtId)
        Me.Panel3.Controls.Add(Me.txtName)
        Me.Panel3.Controls.Add(Me.PB_EmpImg)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 401)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(817, 187)
        Me.Panel3.TabIndex = 3
        '
        'txtEmployeeType
        '
        Me.txtEmployeeType.Location = New System.Drawing.Point(888, 103)
        Me.txtEmployeeType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEmployeeType.Name = "txtEmployeeType"
        Me.txtEmployeeType.ReadOnly = True
        Me.txtEmployeeType.Size = New System.Drawing.Size(157, 22)
        Me.txtEmployeeType.TabIndex = 241
        '
        'txtEmployeeStatus
        '
        Me.txtEmployeeStatus.Location = New System.Drawing.Point(888, 60)
        Me.txtEmployeeStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEmployeeStatus.Name = "txtEmployeeStatus"
        Me.txtEmployeeStatus.ReadOnly = True
        Me.txtEmployeeStatus.Size = New System.Drawing.Size(157, 22)
        Me.txtEmployeeStatus.TabIndex = 240
        '
        'txtAttendanceRule
        '
        Me.txtAttendanceRule.Location = New System.Drawing.Point(593, 146)
        Me.txtAttendanceRule.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAttendanceRule.Name = "txtAttendanceRule"
        Me.txtAttendanceRule.ReadOnly = True
        Me.txtAttendanceRule.Size = New System.Drawing.Size(145, 22)
        Me.txtAttendanceRule.TabIndex = 239
        '
        'txtShift
        '
        Me.txtShift.Location = New System.Drawing.Point(593, 103)
        Me.txtShift.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtShift.Name = "txtShift"
        Me.txtShift.ReadOnly = True
        Me.txtShift.Size = New System.Drawing.Size(145, 22)
        Me.txtShift.TabIndex = 238
        '
        'txtHolidayGroup
        '
        Me.txtHolidayGroup.Location = New System.Drawing.Point(289, 146)
        Me.txtHolidayGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtHolidayGroup.Name = "txtHolidayGroup"
        Me.txtHolidayGroup.ReadOnly = True
        Me.txtHolidayGroup.Size = New System.Drawing.Size(159, 22)
        Me.txtHolidayGroup.TabIndex = 237
        '
        'txtDesignation
        '
        Me.txtDesignation.Location = New System.Drawing.Point(289, 103)
        Me.txtDesignation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.ReadOnly = True
        Me.txtDesignation.Size = New System.Drawing.Size(159, 22)
        Me.txtDesignation.TabIndex = 236
        '
        'txtDepartment
        '
        Me.txtDepartment.Location = New System.Drawing.Point(593, 59)
        Me.txtDepartment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.ReadOnly = True
        Me.txtDepartment.Size = New System.Drawing.Size(145, 22)
        Me.txtDepartment.TabIndex = 235
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(289, 59)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(159, 22)
        Me.txtCompany.TabIndex = 234
        '
        'txtBloodGroup
        '
        Me.txtBloodGroup.Location = New System.Drawing.Point(993, 16)
        Me.txtBloodGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtBloodGroup.Name = "txtBloodGroup"
        Me.txtBloodGroup.ReadOnly = True
        Me.txtBloodGroup.Size = New System.Drawing.Size(52, 22)
        Me.txtBloodGroup.TabIndex = 233
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(901, 21)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 17)
        Me.Label40.TabIndex = 232
        Me.Label40.Text = "Blood Group"
        '
        'rdlFemale
        '
        Me.rdlFemale.AutoSize = True
        Me.rdlFemale.Enabled = False
        Me.rdlFemale.Location = New System.Drawing.Point(819, 16)
        Me.rdlFemale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdlFemale.Name = "rdlFemale"
        Me.rdlFemale.Size = New System.Drawing.Size(75, 21)
        Me.rdlFemale.TabIndex = 231
        Me.rdlFemale.TabStop = True
        Me.rdlFemale.Text = "Female"
        Me.rdlFemale.UseVisualStyleBackColor = True
        '
        'rdlMale
        '
        Me.rdlMale.AutoSize = True
        Me.rdlMale.Enabled = False
        Me.rdlMale.Location = New System.Drawing.Point(753, 16)
        Me.rdlMale.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdlMale.Name = "rdlMale"
        Me.rdlMale.Size = New System.Drawing.Size(59, 21)
        Me.rdlMale.TabIndex = 230
        Me.rdlMale.TabStop = True
        Me.rdlMale.Text = "Male"
        Me.rdlMale.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(769, 64)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(114, 17)
        Me.Label36.TabIndex = 229
        Me.Label36.Text = "Employee Status"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(187, 150)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 17)
        Me.Label27.TabIndex = 228
        Me.Label27.Text = "Holiday Group"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(503, 107)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 17)
        Me.Label28.TabIndex = 227
        Me.Label28.Text = "Default Shift"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(473, 150)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(113, 17)
        Me.Label29.TabIndex = 226
        Me.Label29.Text = "Attendance Rule"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(796, 149)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 17)
        Me.Label8.TabIndex = 225
        Me.Label8.Text = "Joining Date"
        '
        'txtDOJ
        '
        Me.txtDOJ.Location = New System.Drawing.Point(888, 145)
        Me.txtDOJ.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtDOJ.Name = "txtDOJ"
        Me.txtDOJ.ReadOnly = True
        Me.txtDOJ.Size = New System.Drawing.Size(157, 22)
        Me.txtDOJ.TabIndex = 217
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(507, 63)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 17)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "Department"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(217, 63)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 17)
        Me.Label7.TabIndex = 223
        Me.Label7.Text = "Company"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(763, 108)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 17)
        Me.Label9.TabIndex = 222
        Me.Label9.Text = "Employment Type"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(201, 107)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 17)
        Me.Label10.TabIndex = 221
        Me.Label10.Text = "Designation"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(477, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 17)
        Me.Label11.TabIndex = 220
        Me.Label11.Text = "Employee Name"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(199, 20)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 17)
        Me.Label12.TabIndex = 219
        Me.Label12.Text = "Employee Id"
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(289, 16)
        Me.txtId.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(159, 22)
        Me.txtId.TabIndex = 208
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(593, 16)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(145, 22)
        Me.txtName.TabIndex = 209
        '
        'PB_EmpImg
        '
        Me.PB_EmpImg.BackgroundImage = My.Resources.Resources.noUser
        Me.PB_EmpImg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_EmpImg.Location = New System.Drawing.Point(19, 14)
        Me.PB_EmpImg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PB_EmpImg.Name = "PB_EmpImg"
        Me.PB_EmpImg.Size = New System.Drawing.Size(153, 160)
        Me.PB_EmpImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_EmpImg.TabIndex = 0
        Me.PB_EmpImg.TabStop = False
        '
        'PanelPaging
        '
        Me.PanelPaging.BackColor = System.Drawing.Color.LightGray
        Me.PanelPaging.Controls.Add(Me.btnGo1)
        Me.PanelPaging.Controls.Add(Me.Label4)
        Me.PanelPaging.Controls.Add(Me.txtRowCount)
        Me.PanelPaging.Controls.Add(Me.Label3)
        Me.PanelPaging.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPaging.Location = New System.Drawing.Point(0, 588)
        Me.PanelPaging.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelPaging.Name = "PanelPaging"
        Me.PanelPaging.Size = New System.Drawing.Size(817, 44)
        Me.PanelPaging.TabIndex = 1
        '
        'btnGo1
        '
        Me.btnGo1.Location = New System.Drawing.Point(300, 11)
        Me.btnGo1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGo1.Name = "btnGo1"
        Me.btnGo1.Size = New System.Drawing.Size(44, 28)
        Me.btnGo1.TabIndex = 23
        Me.btnGo1.Text = "Go"
        Me.btnGo1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(143, 16)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Last Downloaded Logs"
        '
        'txtRowCount
        '
        Me.txtRowCount.Location = New System.Drawing.Point(88, 12)
        Me.txtRowCount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRowCount.Name = "txtRowCount"
        Me.txtRowCount.Size = New System.Drawing.Size(47, 22)
        Me.txtRowCount.TabIndex = 18
        Me.txtRowCount.Text = "100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(20, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Showing"
        '
        'PanelFilter
        '
        Me.PanelFilter.BackColor = System.Drawing.Color.LightGray
        Me.PanelFilter.Controls.Add(Me.chkAutoRefresh)
        Me.PanelFilter.Controls.Add(Me.Label1)
        Me.PanelFilter.Controls.Add(Me.PanelFilter_R)
        Me.PanelFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFilter.Location = New System.Drawing.Point(0, 0)
        Me.PanelFilter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.Size = New System.Drawing.Size(817, 36)
        Me.PanelFilter.TabIndex = 0
        '
        'chkAutoRefresh
        '
        Me.chkAutoRefresh.AutoSize = True
        Me.chkAutoRefresh.Location = New System.Drawing.Point(144, 9)
        Me.chkAutoRefresh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkAutoRefresh.Name = "chkAutoRefresh"
        Me.chkAutoRefresh.Size = New System.Drawing.Size(113, 21)
        Me.chkAutoRefresh.TabIndex = 17
        Me.chkAutoRefresh.Text = "Auto Refresh"
        Me.chkAutoRefresh.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 20)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Transactions"
        '
        'PanelFilter_R
        '
        Me.PanelFilter_R.Controls.Add(Me.chkExact)
        Me.PanelFilter_R.Controls.Add(Me.btnGo)
        Me.PanelFilter_R.Controls.Add(Me.txtEmployeeId)
        Me.PanelFilter_R.Controls.Add(Me.Label5)
        Me.PanelFilter_R.Controls.Add(Me.LblFltDev)
        Me.PanelFilter_R.Controls.Add(Me.CbFltDev)
        Me.PanelFilter_R.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelFilter_R.Location = New System.Drawing.Point(226, 0)
        Me.PanelFilter_R.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelFilter_R.Name = "PanelFilter_R"
        Me.PanelFilter_R.Size = New System.Drawing.Size(591, 36)
        Me.PanelFilter_R.TabIndex = 15
        '
        'chkExact
        '
        Me.chkExact.AutoSize = True
        Me.chkExact.Location = New System.Drawing.Point(463, 7)
        Me.chkExact.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkExact.Name = "chkExact"
        Me.chkExact.Size = New System.Drawing.Size(64, 21)
        Me.chkExact.TabIndex = 23
        Me.chkExact.Text = "Exact"
        Me.chkExact.UseVisualStyleBackColor = True
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(532, 4)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(44, 28)
        Me.btnGo.TabIndex = 22
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(333, 7)
        Me.txtEmployeeId.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(121, 22)
        Me.txtEmployeeId.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(244, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Employee Id"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'frmTransactionMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1156, 676)
        Me.Controls.Add(Me.SplitContainerV)
        Me.Controls.Add(Me.PanelTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmTransactionMonitor"
        Me.ShowIcon = False
        Me.Text = "Transaction Monitor"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.SplitContainerV.Panel1.ResumeLayout(False)
        Me.SplitContainerV.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerV.ResumeLayout(False)
        Me.ContextMenuStripDev.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridViewLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PB_EmpImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPaging.ResumeLayout(False)
        Me.PanelPaging.PerformLayout()
        Me.PanelFilter.ResumeLayout(False)
        Me.PanelFilter.PerformLayout()
        Me.PanelFilter_R.ResumeLayout(False)
        Me.PanelFilter_R.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents CbFltDev As System.Windows.Forms.ComboBox
    Friend WithEvents LblFltDev As System.Windows.Forms.Label
    Friend WithEvents SplitContainerV As System.Windows.Forms.SplitContainer
    Friend WithEvents PanelFilter As System.Windows.Forms.Panel
    Friend WithEvents PanelPaging As System.Windows.Forms.Panel
    Friend WithEvents PanelFilter_R As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewLogs As System.Windows.Forms.DataGridView
    Friend WithEvents ListViewDevList As System.Windows.Forms.ListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStripDev As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetTransactionTimeStampToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRowCount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents btnGo1 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents chkAutoRefresh As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoDateUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents ViewUsersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PB_EmpImg As System.Windows.Forms.PictureBox
    Friend WithEvents txtBloodGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents rdlFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rdlMale As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDOJ As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtAttendanceRule As System.Windows.Forms.TextBox
    Friend WithEvents txtShift As System.Windows.Forms.TextBox
    Friend WithEvents txtHolidayGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtDesignation As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeType As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeStatus As System.Windows.Forms.TextBox
    Friend WithEvents UploadUsersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetUserTimeStampToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents chkExact As CheckBox
End Class
