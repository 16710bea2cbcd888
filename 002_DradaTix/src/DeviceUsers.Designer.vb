<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceUsers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeviceUsers))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetAdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetAsAdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetAuthModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FingerCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FingerprintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CardToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdFingerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdPwdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblUserId = New System.Windows.Forms.Label()
        Me.txtBxName = New System.Windows.Forms.TextBox()
        Me.txtBxUserId = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnFetchUsers = New System.Windows.Forms.Button()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.CbBxGroup = New System.Windows.Forms.ComboBox()
        Me.btnFetchGroup = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkFace = New System.Windows.Forms.CheckBox()
        Me.clearUsersButton = New System.Windows.Forms.Button()
        Me.ChkFp = New System.Windows.Forms.CheckBox()
        Me.ChkCard = New System.Windows.Forms.CheckBox()
        Me.ChkName = New System.Windows.Forms.CheckBox()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.pnlWaitMessage = New System.Windows.Forms.Panel()
        Me.lblPercentage = New System.Windows.Forms.Label()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlWaitMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 77)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(674, 355)
        Me.DataGridView1.TabIndex = 6
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetAdminToolStripMenuItem, Me.SetAuthModeToolStripMenuItem, Me.EditUserToolStripMenuItem, Me.DeleteUserToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(162, 114)
        '
        'SetAdminToolStripMenuItem
        '
        Me.SetAdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetAsAdminToolStripMenuItem, Me.RemoveAdminToolStripMenuItem})
        Me.SetAdminToolStripMenuItem.Name = "SetAdminToolStripMenuItem"
        Me.SetAdminToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SetAdminToolStripMenuItem.Text = "Admin Previlage"
        '
        'SetAsAdminToolStripMenuItem
        '
        Me.SetAsAdminToolStripMenuItem.Name = "SetAsAdminToolStripMenuItem"
        Me.SetAsAdminToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SetAsAdminToolStripMenuItem.Text = "Set as Admin"
        '
        'RemoveAdminToolStripMenuItem
        '
        Me.RemoveAdminToolStripMenuItem.Name = "RemoveAdminToolStripMenuItem"
        Me.RemoveAdminToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.RemoveAdminToolStripMenuItem.Text = "Remove Admin"
        '
        'SetAuthModeToolStripMenuItem
        '
        Me.SetAuthModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FingerCardToolStripMenuItem, Me.FingerprintToolStripMenuItem, Me.CardToolStripMenuItem, Me.CardToolStripMenuItem1, Me.IdFingerToolStripMenuItem, Me.IdPwdToolStripMenuItem})
        Me.SetAuthModeToolStripMenuItem.Name = "SetAuthModeToolStripMenuItem"
        Me.SetAuthModeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SetAuthModeToolStripMenuItem.Text = "Set Auth Mode"
        '
        'FingerCardToolStripMenuItem
        '
        Me.FingerCardToolStripMenuItem.Name = "FingerCardToolStripMenuItem"
        Me.FingerCardToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.FingerCardToolStripMenuItem.Text = "Card/Finger/Face"
        '
        'FingerprintToolStripMenuItem
        '
        Me.FingerprintToolStripMenuItem.Name = "FingerprintToolStripMenuItem"
        Me.FingerprintToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.FingerprintToolStripMenuItem.Text = "Finger/Face"
        '
        'CardToolStripMenuItem
        '
        Me.CardToolStripMenuItem.Name = "CardToolStripMenuItem"
        Me.CardToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CardToolStripMenuItem.Text = "Card"
        '
        'CardToolStripMenuItem1
        '
        Me.CardToolStripMenuItem1.Name = "CardToolStripMenuItem1"
        Me.CardToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.CardToolStripMenuItem1.Text = "Card + Finger"
        '
        'IdFingerToolStripMenuItem
        '
        Me.IdFingerToolStripMenuItem.Name = "IdFingerToolStripMenuItem"
        Me.IdFingerToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.IdFingerToolStripMenuItem.Text = "Id + Finger"
        '
        'IdPwdToolStripMenuItem
        '
        Me.IdPwdToolStripMenuItem.Name = "IdPwdToolStripMenuItem"
        Me.IdPwdToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.IdPwdToolStripMenuItem.Text = "Id+Pwd"
        '
        'EditUserToolStripMenuItem
        '
        Me.EditUserToolStripMenuItem.Name = "EditUserToolStripMenuItem"
        Me.EditUserToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EditUserToolStripMenuItem.Text = "Edit User"
        '
        'DeleteUserToolStripMenuItem
        '
        Me.DeleteUserToolStripMenuItem.Name = "DeleteUserToolStripMenuItem"
        Me.DeleteUserToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.DeleteUserToolStripMenuItem.Text = "Delete User"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.btnFetchUsers)
        Me.Panel4.Controls.Add(Me.LblGroup)
        Me.Panel4.Controls.Add(Me.CbBxGroup)
        Me.Panel4.Controls.Add(Me.btnFetchGroup)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(674, 77)
        Me.Panel4.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Navy
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.lblUserId)
        Me.Panel1.Controls.Add(Me.txtBxName)
        Me.Panel1.Controls.Add(Me.txtBxUserId)
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(674, 36)
        Me.Panel1.TabIndex = 17
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Location = New System.Drawing.Point(596, 7)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.ForeColor = System.Drawing.Color.White
        Me.lblUserId.Location = New System.Drawing.Point(279, 12)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(41, 13)
        Me.lblUserId.TabIndex = 12
        Me.lblUserId.Text = "User Id"
        '
        'txtBxName
        '
        Me.txtBxName.Location = New System.Drawing.Point(482, 9)
        Me.txtBxName.Name = "txtBxName"
        Me.txtBxName.Size = New System.Drawing.Size(106, 20)
        Me.txtBxName.TabIndex = 4
        '
        'txtBxUserId
        '
        Me.txtBxUserId.Location = New System.Drawing.Point(325, 9)
        Me.txtBxUserId.Name = "txtBxUserId"
        Me.txtBxUserId.Size = New System.Drawing.Size(106, 20)
        Me.txtBxUserId.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(436, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.TabIndex = 15
        Me.lblName.Text = "Name"
        '
        'btnFetchUsers
        '
        Me.btnFetchUsers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFetchUsers.BackColor = System.Drawing.SystemColors.Control
        Me.btnFetchUsers.Location = New System.Drawing.Point(561, 10)
        Me.btnFetchUsers.Name = "btnFetchUsers"
        Me.btnFetchUsers.Size = New System.Drawing.Size(110, 23)
        Me.btnFetchUsers.TabIndex = 16
        Me.btnFetchUsers.Text = "Fetch Users"
        Me.btnFetchUsers.UseVisualStyleBackColor = True
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.ForeColor = System.Drawing.Color.White
        Me.LblGroup.Location = New System.Drawing.Point(287, 15)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(36, 13)
        Me.LblGroup.TabIndex = 6
        Me.LblGroup.Text = "Group"
        '
        'CbBxGroup
        '
        Me.CbBxGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxGroup.FormattingEnabled = True
        Me.CbBxGroup.Location = New System.Drawing.Point(333, 11)
        Me.CbBxGroup.Name = "CbBxGroup"
        Me.CbBxGroup.Size = New System.Drawing.Size(106, 21)
        Me.CbBxGroup.TabIndex = 1
        '
        'btnFetchGroup
        '
        Me.btnFetchGroup.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFetchGroup.BackColor = System.Drawing.SystemColors.Control
        Me.btnFetchGroup.Location = New System.Drawing.Point(445, 10)
        Me.btnFetchGroup.Name = "btnFetchGroup"
        Me.btnFetchGroup.Size = New System.Drawing.Size(110, 23)
        Me.btnFetchGroup.TabIndex = 2
        Me.btnFetchGroup.Text = "Fetch Groups"
        Me.btnFetchGroup.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device Users"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkFace)
        Me.Panel3.Controls.Add(Me.clearUsersButton)
        Me.Panel3.Controls.Add(Me.ChkFp)
        Me.Panel3.Controls.Add(Me.ChkCard)
        Me.Panel3.Controls.Add(Me.ChkName)
        Me.Panel3.Controls.Add(Me.btnDownload)
        Me.Panel3.Controls.Add(Me.LblStatus)
        Me.Panel3.Controls.Add(Me.Cancel_Button)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 432)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(674, 36)
        Me.Panel3.TabIndex = 5
        '
        'chkFace
        '
        Me.chkFace.AutoSize = True
        Me.chkFace.Checked = True
        Me.chkFace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFace.Location = New System.Drawing.Point(374, 9)
        Me.chkFace.Name = "chkFace"
        Me.chkFace.Size = New System.Drawing.Size(50, 17)
        Me.chkFace.TabIndex = 23
        Me.chkFace.Text = "Face"
        Me.chkFace.UseVisualStyleBackColor = True
        '
        'clearUsersButton
        '
        Me.clearUsersButton.Location = New System.Drawing.Point(22, 7)
        Me.clearUsersButton.Name = "clearUsersButton"
        Me.clearUsersButton.Size = New System.Drawing.Size(113, 23)
        Me.clearUsersButton.TabIndex = 13
        Me.clearUsersButton.Text = "Clear All Users"
        Me.clearUsersButton.UseVisualStyleBackColor = True
        '
        'ChkFp
        '
        Me.ChkFp.AutoSize = True
        Me.ChkFp.Checked = True
        Me.ChkFp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFp.Location = New System.Drawing.Point(299, 10)
        Me.ChkFp.Name = "ChkFp"
        Me.ChkFp.Size = New System.Drawing.Size(75, 17)
        Me.ChkFp.TabIndex = 16
        Me.ChkFp.Text = "Fingerprint"
        Me.ChkFp.UseVisualStyleBackColor = True
        '
        'ChkCard
        '
        Me.ChkCard.AutoSize = True
        Me.ChkCard.Checked = True
        Me.ChkCard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCard.Location = New System.Drawing.Point(208, 10)
        Me.ChkCard.Name = "ChkCard"
        Me.ChkCard.Size = New System.Drawing.Size(88, 17)
        Me.ChkCard.TabIndex = 15
        Me.ChkCard.Text = "Card Number"
        Me.ChkCard.UseVisualStyleBackColor = True
        '
        'ChkName
        '
        Me.ChkName.AutoSize = True
        Me.ChkName.Checked = True
        Me.ChkName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkName.Location = New System.Drawing.Point(146, 10)
        Me.ChkName.Name = "ChkName"
        Me.ChkName.Size = New System.Drawing.Size(54, 17)
        Me.ChkName.TabIndex = 14
        Me.ChkName.Text = "Name"
        Me.ChkName.UseVisualStyleBackColor = True
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(468, 7)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(113, 23)
        Me.btnDownload.TabIndex = 21
        Me.btnDownload.Text = "Download Users"
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'LblStatus
        '
        Me.LblStatus.AutoSize = True
        Me.LblStatus.Location = New System.Drawing.Point(13, 12)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(0, 13)
        Me.LblStatus.TabIndex = 3
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(594, 6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 22
        Me.Cancel_Button.Text = "Close"
        '
        'pnlWaitMessage
        '
        Me.pnlWaitMessage.BackColor = System.Drawing.Color.White
        Me.pnlWaitMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWaitMessage.Controls.Add(Me.lblPercentage)
        Me.pnlWaitMessage.Controls.Add(Me.lblWaitMessage)
        Me.pnlWaitMessage.Controls.Add(Me.PictureBox1)
        Me.pnlWaitMessage.Location = New System.Drawing.Point(233, 139)
        Me.pnlWaitMessage.Name = "pnlWaitMessage"
        Me.pnlWaitMessage.Size = New System.Drawing.Size(206, 230)
        Me.pnlWaitMessage.TabIndex = 10
        '
        'lblPercentage
        '
        Me.lblPercentage.AutoSize = True
        Me.lblPercentage.Location = New System.Drawing.Point(161, 198)
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(30, 13)
        Me.lblPercentage.TabIndex = 12
        Me.lblPercentage.Text = " (0%)"
        '
        'lblWaitMessage
        '
        Me.lblWaitMessage.AutoSize = True
        Me.lblWaitMessage.Location = New System.Drawing.Point(24, 199)
        Me.lblWaitMessage.Name = "lblWaitMessage"
        Me.lblWaitMessage.Size = New System.Drawing.Size(135, 13)
        Me.lblWaitMessage.TabIndex = 11
        Me.lblWaitMessage.Text = "Loading Users from Device"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(27, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 152)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'DeviceUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 468)
        Me.Controls.Add(Me.pnlWaitMessage)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceUsers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device Users"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlWaitMessage.ResumeLayout(False)
        Me.pnlWaitMessage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SetAdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetAuthModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FingerprintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CardToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents SetAsAdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdFingerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlWaitMessage As System.Windows.Forms.Panel
    Friend WithEvents lblWaitMessage As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents btnFetchGroup As System.Windows.Forms.Button
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents CbBxGroup As System.Windows.Forms.ComboBox
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents ChkFp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCard As System.Windows.Forms.CheckBox
    Friend WithEvents ChkName As System.Windows.Forms.CheckBox
    Friend WithEvents DeleteUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents clearUsersButton As System.Windows.Forms.Button
    Friend WithEvents EditUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtBxName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtBxUserId As System.Windows.Forms.TextBox
    Friend WithEvents lblUserId As System.Windows.Forms.Label
    Friend WithEvents btnFetchUsers As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FingerCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdPwdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFace As System.Windows.Forms.CheckBox
End Class
