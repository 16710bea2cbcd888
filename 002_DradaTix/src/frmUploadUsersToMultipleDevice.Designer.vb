<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadUsersToMultipleDevice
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkFace = New System.Windows.Forms.CheckBox()
        Me.btnExpDt = New System.Windows.Forms.Button()
        Me.txtExpDt = New System.Windows.Forms.TextBox()
        Me.lblExpDt = New System.Windows.Forms.Label()
        Me.chkbxPic = New System.Windows.Forms.CheckBox()
        Me.chkbxFp = New System.Windows.Forms.CheckBox()
        Me.rdBtnDelete = New System.Windows.Forms.RadioButton()
        Me.rdBtnUpload = New System.Windows.Forms.RadioButton()
        Me.cmbAuthMode = New System.Windows.Forms.ComboBox()
        Me.lblAuthMode = New System.Windows.Forms.Label()
        Me.cmbAccessLevel = New System.Windows.Forms.ComboBox()
        Me.lblAccessLevel = New System.Windows.Forms.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.txtDevLocation = New System.Windows.Forms.TextBox()
        Me.lblDevLocation = New System.Windows.Forms.Label()
        Me.txtDevSlNo = New System.Windows.Forms.TextBox()
        Me.lblDevSlNo = New System.Windows.Forms.Label()
        Me.txtDevIp = New System.Windows.Forms.TextBox()
        Me.lblDevIp = New System.Windows.Forms.Label()
        Me.txtDevName = New System.Windows.Forms.TextBox()
        Me.lblDevName = New System.Windows.Forms.Label()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblUserCount = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarkAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(914, 11)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Go"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Close"
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.Panel1)
        Me.PanelTop.Controls.Add(Me.btnFilter)
        Me.PanelTop.Controls.Add(Me.txtDevLocation)
        Me.PanelTop.Controls.Add(Me.lblDevLocation)
        Me.PanelTop.Controls.Add(Me.txtDevSlNo)
        Me.PanelTop.Controls.Add(Me.lblDevSlNo)
        Me.PanelTop.Controls.Add(Me.txtDevIp)
        Me.PanelTop.Controls.Add(Me.lblDevIp)
        Me.PanelTop.Controls.Add(Me.txtDevName)
        Me.PanelTop.Controls.Add(Me.lblDevName)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1072, 93)
        Me.PanelTop.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Controls.Add(Me.chkFace)
        Me.Panel1.Controls.Add(Me.btnExpDt)
        Me.Panel1.Controls.Add(Me.txtExpDt)
        Me.Panel1.Controls.Add(Me.lblExpDt)
        Me.Panel1.Controls.Add(Me.chkbxPic)
        Me.Panel1.Controls.Add(Me.chkbxFp)
        Me.Panel1.Controls.Add(Me.rdBtnDelete)
        Me.Panel1.Controls.Add(Me.rdBtnUpload)
        Me.Panel1.Controls.Add(Me.cmbAuthMode)
        Me.Panel1.Controls.Add(Me.lblAuthMode)
        Me.Panel1.Controls.Add(Me.cmbAccessLevel)
        Me.Panel1.Controls.Add(Me.lblAccessLevel)
        Me.Panel1.Controls.Add(Me.txtGroup)
        Me.Panel1.Controls.Add(Me.lblGroup)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1072, 46)
        Me.Panel1.TabIndex = 11
        '
        'chkFace
        '
        Me.chkFace.AutoSize = True
        Me.chkFace.ForeColor = System.Drawing.Color.White
        Me.chkFace.Location = New System.Drawing.Point(269, 14)
        Me.chkFace.Name = "chkFace"
        Me.chkFace.Size = New System.Drawing.Size(50, 17)
        Me.chkFace.TabIndex = 25
        Me.chkFace.Text = "Face"
        Me.chkFace.UseVisualStyleBackColor = True
        '
        'btnExpDt
        '
        Me.btnExpDt.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpDt.Location = New System.Drawing.Point(1040, 11)
        Me.btnExpDt.Name = "btnExpDt"
        Me.btnExpDt.Size = New System.Drawing.Size(27, 23)
        Me.btnExpDt.TabIndex = 24
        Me.btnExpDt.Text = "..."
        Me.btnExpDt.UseVisualStyleBackColor = False
        '
        'txtExpDt
        '
        Me.txtExpDt.Enabled = False
        Me.txtExpDt.Location = New System.Drawing.Point(947, 12)
        Me.txtExpDt.Name = "txtExpDt"
        Me.txtExpDt.Size = New System.Drawing.Size(92, 20)
        Me.txtExpDt.TabIndex = 23
        '
        'lblExpDt
        '
        Me.lblExpDt.AutoSize = True
        Me.lblExpDt.ForeColor = System.Drawing.Color.White
        Me.lblExpDt.Location = New System.Drawing.Point(886, 16)
        Me.lblExpDt.Name = "lblExpDt"
        Me.lblExpDt.Size = New System.Drawing.Size(61, 13)
        Me.lblExpDt.TabIndex = 22
        Me.lblExpDt.Text = "Expiry Date"
        '
        'chkbxPic
        '
        Me.chkbxPic.AutoSize = True
        Me.chkbxPic.ForeColor = System.Drawing.Color.White
        Me.chkbxPic.Location = New System.Drawing.Point(329, 14)
        Me.chkbxPic.Name = "chkbxPic"
        Me.chkbxPic.Size = New System.Drawing.Size(59, 17)
        Me.chkbxPic.TabIndex = 21
        Me.chkbxPic.Text = "Picture"
        Me.chkbxPic.UseVisualStyleBackColor = True
        Me.chkbxPic.Visible = False
        '
        'chkbxFp
        '
        Me.chkbxFp.AutoSize = True
        Me.chkbxFp.ForeColor = System.Drawing.Color.White
        Me.chkbxFp.Location = New System.Drawing.Point(193, 14)
        Me.chkbxFp.Name = "chkbxFp"
        Me.chkbxFp.Size = New System.Drawing.Size(75, 17)
        Me.chkbxFp.TabIndex = 20
        Me.chkbxFp.Text = "Fingerprint"
        Me.chkbxFp.UseVisualStyleBackColor = True
        '
        'rdBtnDelete
        '
        Me.rdBtnDelete.AutoSize = True
        Me.rdBtnDelete.ForeColor = System.Drawing.Color.White
        Me.rdBtnDelete.Location = New System.Drawing.Point(102, 14)
        Me.rdBtnDelete.Name = "rdBtnDelete"
        Me.rdBtnDelete.Size = New System.Drawing.Size(86, 17)
        Me.rdBtnDelete.TabIndex = 19
        Me.rdBtnDelete.TabStop = True
        Me.rdBtnDelete.Text = "Delete Users"
        Me.rdBtnDelete.UseVisualStyleBackColor = True
        '
        'rdBtnUpload
        '
        Me.rdBtnUpload.AutoSize = True
        Me.rdBtnUpload.ForeColor = System.Drawing.Color.White
        Me.rdBtnUpload.Location = New System.Drawing.Point(8, 14)
        Me.rdBtnUpload.Name = "rdBtnUpload"
        Me.rdBtnUpload.Size = New System.Drawing.Size(89, 17)
        Me.rdBtnUpload.TabIndex = 18
        Me.rdBtnUpload.TabStop = True
        Me.rdBtnUpload.Text = "Upload Users"
        Me.rdBtnUpload.UseVisualStyleBackColor = True
        '
        'cmbAuthMode
        '
        Me.cmbAuthMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuthMode.FormattingEnabled = True
        Me.cmbAuthMode.Items.AddRange(New Object() {"Card/Finger/Face", "Finger/Face", "Card", "Id+Pwd", "Id+Finger", "Card+Finger"})
        Me.cmbAuthMode.Location = New System.Drawing.Point(782, 12)
        Me.cmbAuthMode.Name = "cmbAuthMode"
        Me.cmbAuthMode.Size = New System.Drawing.Size(100, 21)
        Me.cmbAuthMode.TabIndex = 17
        '
        'lblAuthMode
        '
        Me.lblAuthMode.AutoSize = True
        Me.lblAuthMode.ForeColor = System.Drawing.Color.White
        Me.lblAuthMode.Location = New System.Drawing.Point(672, 16)
        Me.lblAuthMode.Name = "lblAuthMode"
        Me.lblAuthMode.Size = New System.Drawing.Size(105, 13)
        Me.lblAuthMode.TabIndex = 16
        Me.lblAuthMode.Text = "Authentication Mode"
        '
        'cmbAccessLevel
        '
        Me.cmbAccessLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccessLevel.FormattingEnabled = True
        Me.cmbAccessLevel.Items.AddRange(New Object() {"User", "Admin", "Supervisor"})
        Me.cmbAccessLevel.Location = New System.Drawing.Point(581, 12)
        Me.cmbAccessLevel.Name = "cmbAccessLevel"
        Me.cmbAccessLevel.Size = New System.Drawing.Size(85, 21)
        Me.cmbAccessLevel.TabIndex = 15
        '
        'lblAccessLevel
        '
        Me.lblAccessLevel.AutoSize = True
        Me.lblAccessLevel.ForeColor = System.Drawing.Color.White
        Me.lblAccessLevel.Location = New System.Drawing.Point(503, 16)
        Me.lblAccessLevel.Name = "lblAccessLevel"
        Me.lblAccessLevel.Size = New System.Drawing.Size(71, 13)
        Me.lblAccessLevel.TabIndex = 14
        Me.lblAccessLevel.Text = "Access Level"
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(450, 12)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(47, 20)
        Me.txtGroup.TabIndex = 13
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.ForeColor = System.Drawing.Color.White
        Me.lblGroup.Location = New System.Drawing.Point(392, 16)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(48, 13)
        Me.lblGroup.TabIndex = 12
        Me.lblGroup.Text = "Group Id"
        '
        'btnFilter
        '
        Me.btnFilter.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilter.ForeColor = System.Drawing.Color.Black
        Me.btnFilter.Location = New System.Drawing.Point(914, 14)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnFilter.TabIndex = 10
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'txtDevLocation
        '
        Me.txtDevLocation.Location = New System.Drawing.Point(806, 16)
        Me.txtDevLocation.Name = "txtDevLocation"
        Me.txtDevLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtDevLocation.TabIndex = 9
        '
        'lblDevLocation
        '
        Me.lblDevLocation.AutoSize = True
        Me.lblDevLocation.ForeColor = System.Drawing.Color.White
        Me.lblDevLocation.Location = New System.Drawing.Point(746, 20)
        Me.lblDevLocation.Name = "lblDevLocation"
        Me.lblDevLocation.Size = New System.Drawing.Size(48, 13)
        Me.lblDevLocation.TabIndex = 8
        Me.lblDevLocation.Text = "Location"
        '
        'txtDevSlNo
        '
        Me.txtDevSlNo.Location = New System.Drawing.Point(640, 16)
        Me.txtDevSlNo.Name = "txtDevSlNo"
        Me.txtDevSlNo.Size = New System.Drawing.Size(100, 20)
        Me.txtDevSlNo.TabIndex = 7
        '
        'lblDevSlNo
        '
        Me.lblDevSlNo.AutoSize = True
        Me.lblDevSlNo.ForeColor = System.Drawing.Color.White
        Me.lblDevSlNo.Location = New System.Drawing.Point(561, 20)
        Me.lblDevSlNo.Name = "lblDevSlNo"
        Me.lblDevSlNo.Size = New System.Drawing.Size(73, 13)
        Me.lblDevSlNo.TabIndex = 6
        Me.lblDevSlNo.Text = "Serial Number"
        '
        'txtDevIp
        '
        Me.txtDevIp.Location = New System.Drawing.Point(451, 16)
        Me.txtDevIp.Name = "txtDevIp"
        Me.txtDevIp.Size = New System.Drawing.Size(100, 20)
        Me.txtDevIp.TabIndex = 5
        '
        'lblDevIp
        '
        Me.lblDevIp.AutoSize = True
        Me.lblDevIp.ForeColor = System.Drawing.Color.White
        Me.lblDevIp.Location = New System.Drawing.Point(389, 20)
        Me.lblDevIp.Name = "lblDevIp"
        Me.lblDevIp.Size = New System.Drawing.Size(57, 13)
        Me.lblDevIp.TabIndex = 4
        Me.lblDevIp.Text = "Ip Address"
        '
        'txtDevName
        '
        Me.txtDevName.Location = New System.Drawing.Point(283, 16)
        Me.txtDevName.Name = "txtDevName"
        Me.txtDevName.Size = New System.Drawing.Size(100, 20)
        Me.txtDevName.TabIndex = 3
        '
        'lblDevName
        '
        Me.lblDevName.AutoSize = True
        Me.lblDevName.ForeColor = System.Drawing.Color.White
        Me.lblDevName.Location = New System.Drawing.Point(237, 20)
        Me.lblDevName.Name = "lblDevName"
        Me.lblDevName.Size = New System.Drawing.Size(35, 13)
        Me.lblDevName.TabIndex = 2
        Me.lblDevName.Text = "Name"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.lblStatus)
        Me.PanelBottom.Controls.Add(Me.lblUserCount)
        Me.PanelBottom.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 449)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(1072, 48)
        Me.PanelBottom.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(269, 20)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(83, 13)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Status Message"
        '
        'lblUserCount
        '
        Me.lblUserCount.AutoSize = True
        Me.lblUserCount.Location = New System.Drawing.Point(28, 20)
        Me.lblUserCount.Name = "lblUserCount"
        Me.lblUserCount.Size = New System.Drawing.Size(60, 13)
        Me.lblUserCount.TabIndex = 1
        Me.lblUserCount.Text = "User Count"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 93)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1072, 356)
        Me.DataGridView1.TabIndex = 8
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarkAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 26)
        '
        'MarkAllToolStripMenuItem
        '
        Me.MarkAllToolStripMenuItem.Name = "MarkAllToolStripMenuItem"
        Me.MarkAllToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.MarkAllToolStripMenuItem.Text = "Mark All"
        '
        'frmUploadUsersToMultipleDevice
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1072, 497)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUploadUsersToMultipleDevice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update Users To Multiple Device"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtDevLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblDevLocation As System.Windows.Forms.Label
    Friend WithEvents txtDevSlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDevSlNo As System.Windows.Forms.Label
    Friend WithEvents txtDevIp As System.Windows.Forms.TextBox
    Friend WithEvents lblDevIp As System.Windows.Forms.Label
    Friend WithEvents txtDevName As System.Windows.Forms.TextBox
    Friend WithEvents lblDevName As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbAuthMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblAuthMode As System.Windows.Forms.Label
    Friend WithEvents cmbAccessLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccessLevel As System.Windows.Forms.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents rdBtnUpload As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnDelete As System.Windows.Forms.RadioButton
    Friend WithEvents chkbxFp As System.Windows.Forms.CheckBox
    Friend WithEvents chkbxPic As System.Windows.Forms.CheckBox
    Friend WithEvents lblUserCount As System.Windows.Forms.Label
    Friend WithEvents lblExpDt As System.Windows.Forms.Label
    Friend WithEvents btnExpDt As System.Windows.Forms.Button
    Friend WithEvents txtExpDt As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarkAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents chkFace As System.Windows.Forms.CheckBox

End Class
