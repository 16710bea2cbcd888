<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportUsersFromUSB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportUsersFromUSB))
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbDepartment = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCompany = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.ChkFp = New System.Windows.Forms.CheckBox()
        Me.ChkCard = New System.Windows.Forms.CheckBox()
        Me.ChkName = New System.Windows.Forms.CheckBox()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.pnlWaitMessage = New System.Windows.Forms.Panel()
        Me.lblPercentage = New System.Windows.Forms.Label()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkFace = New System.Windows.Forms.CheckBox()
        Me.PanelTop.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWaitMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.Label2)
        Me.PanelTop.Controls.Add(Me.cmbDepartment)
        Me.PanelTop.Controls.Add(Me.Label3)
        Me.PanelTop.Controls.Add(Me.cmbCompany)
        Me.PanelTop.Controls.Add(Me.Label1)
        Me.PanelTop.Controls.Add(Me.btnBrowse)
        Me.PanelTop.Controls.Add(Me.txtFile)
        Me.PanelTop.Controls.Add(Me.btnLoad)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(698, 78)
        Me.PanelTop.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(292, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "File Path"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepartment.FormattingEnabled = True
        Me.cmbDepartment.Location = New System.Drawing.Point(81, 43)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(196, 21)
        Me.cmbDepartment.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Department"
        '
        'cmbCompany
        '
        Me.cmbCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompany.FormattingEnabled = True
        Me.cmbCompany.Location = New System.Drawing.Point(81, 13)
        Me.cmbCompany.Name = "cmbCompany"
        Me.cmbCompany.Size = New System.Drawing.Size(196, 21)
        Me.cmbCompany.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Company"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(612, 12)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(74, 23)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(346, 13)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(257, 20)
        Me.txtFile.TabIndex = 3
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(612, 42)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnLoad.TabIndex = 5
        Me.btnLoad.Text = "Load"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.chkFace)
        Me.PanelBottom.Controls.Add(Me.ChkFp)
        Me.PanelBottom.Controls.Add(Me.ChkCard)
        Me.PanelBottom.Controls.Add(Me.ChkName)
        Me.PanelBottom.Controls.Add(Me.LblStatus)
        Me.PanelBottom.Controls.Add(Me.btnDownload)
        Me.PanelBottom.Controls.Add(Me.Cancel_Button)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 419)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(698, 34)
        Me.PanelBottom.TabIndex = 37
        '
        'ChkFp
        '
        Me.ChkFp.AutoSize = True
        Me.ChkFp.Checked = True
        Me.ChkFp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFp.Location = New System.Drawing.Point(347, 9)
        Me.ChkFp.Name = "ChkFp"
        Me.ChkFp.Size = New System.Drawing.Size(75, 17)
        Me.ChkFp.TabIndex = 23
        Me.ChkFp.Text = "Fingerprint"
        Me.ChkFp.UseVisualStyleBackColor = True
        '
        'ChkCard
        '
        Me.ChkCard.AutoSize = True
        Me.ChkCard.Checked = True
        Me.ChkCard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCard.Location = New System.Drawing.Point(256, 9)
        Me.ChkCard.Name = "ChkCard"
        Me.ChkCard.Size = New System.Drawing.Size(88, 17)
        Me.ChkCard.TabIndex = 22
        Me.ChkCard.Text = "Card Number"
        Me.ChkCard.UseVisualStyleBackColor = True
        '
        'ChkName
        '
        Me.ChkName.AutoSize = True
        Me.ChkName.Checked = True
        Me.ChkName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkName.Location = New System.Drawing.Point(194, 9)
        Me.ChkName.Name = "ChkName"
        Me.ChkName.Size = New System.Drawing.Size(54, 17)
        Me.ChkName.TabIndex = 21
        Me.ChkName.Text = "Name"
        Me.ChkName.UseVisualStyleBackColor = True
        '
        'LblStatus
        '
        Me.LblStatus.AutoSize = True
        Me.LblStatus.Location = New System.Drawing.Point(22, 11)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(0, 13)
        Me.LblStatus.TabIndex = 26
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDownload.Location = New System.Drawing.Point(488, 6)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(115, 23)
        Me.btnDownload.TabIndex = 31
        Me.btnDownload.Text = "Download Users"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(615, 6)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 32
        Me.Cancel_Button.Text = "Close"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 78)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(698, 341)
        Me.DataGridView1.TabIndex = 38
        '
        'pnlWaitMessage
        '
        Me.pnlWaitMessage.BackColor = System.Drawing.Color.White
        Me.pnlWaitMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWaitMessage.Controls.Add(Me.lblPercentage)
        Me.pnlWaitMessage.Controls.Add(Me.lblWaitMessage)
        Me.pnlWaitMessage.Controls.Add(Me.PictureBox1)
        Me.pnlWaitMessage.Location = New System.Drawing.Point(246, 111)
        Me.pnlWaitMessage.Name = "pnlWaitMessage"
        Me.pnlWaitMessage.Size = New System.Drawing.Size(206, 230)
        Me.pnlWaitMessage.TabIndex = 39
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
        Me.lblWaitMessage.Size = New System.Drawing.Size(117, 13)
        Me.lblWaitMessage.TabIndex = 11
        Me.lblWaitMessage.Text = "Loading Users from File"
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
        'chkFace
        '
        Me.chkFace.AutoSize = True
        Me.chkFace.Checked = True
        Me.chkFace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFace.Location = New System.Drawing.Point(422, 9)
        Me.chkFace.Name = "chkFace"
        Me.chkFace.Size = New System.Drawing.Size(50, 17)
        Me.chkFace.TabIndex = 33
        Me.chkFace.Text = "Face"
        Me.chkFace.UseVisualStyleBackColor = True
        '
        'frmImportUsersFromUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 453)
        Me.Controls.Add(Me.pnlWaitMessage)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmImportUsersFromUSB"
        Me.Text = "Import Users From USB"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWaitMessage.ResumeLayout(False)
        Me.pnlWaitMessage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents pnlWaitMessage As System.Windows.Forms.Panel
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents lblWaitMessage As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents ChkFp As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCard As System.Windows.Forms.CheckBox
    Friend WithEvents ChkName As System.Windows.Forms.CheckBox
    Friend WithEvents chkFace As System.Windows.Forms.CheckBox
End Class
