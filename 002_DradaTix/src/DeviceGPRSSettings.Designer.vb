<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceGPRSSettings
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
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.RichTextBoxStatus = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.gprs_ButtonSetGPRS = New System.Windows.Forms.Button()
        Me.gprs_ButtonGetGPRS = New System.Windows.Forms.Button()
        Me.gprs_TextBoxPass = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxUserName = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxAccessNo = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxAPNname = New System.Windows.Forms.TextBox()
        Me.grps_LabelPass = New System.Windows.Forms.Label()
        Me.gprs_LabelUserName = New System.Windows.Forms.Label()
        Me.gprs_LabelAccessNo = New System.Windows.Forms.Label()
        Me.gprs_LabelAPNName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 187)
        Me.DataGridView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.Size = New System.Drawing.Size(700, 399)
        Me.DataGridView.TabIndex = 1
        '
        'RichTextBoxStatus
        '
        Me.RichTextBoxStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxStatus.Location = New System.Drawing.Point(700, 0)
        Me.RichTextBoxStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RichTextBoxStatus.Name = "RichTextBoxStatus"
        Me.RichTextBoxStatus.Size = New System.Drawing.Size(245, 586)
        Me.RichTextBoxStatus.TabIndex = 36
        Me.RichTextBoxStatus.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataGridView)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 586)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.gprs_ButtonSetGPRS)
        Me.Panel3.Controls.Add(Me.gprs_ButtonGetGPRS)
        Me.Panel3.Controls.Add(Me.gprs_TextBoxPass)
        Me.Panel3.Controls.Add(Me.gprs_TextBoxUserName)
        Me.Panel3.Controls.Add(Me.gprs_TextBoxAccessNo)
        Me.Panel3.Controls.Add(Me.gprs_TextBoxAPNname)
        Me.Panel3.Controls.Add(Me.grps_LabelPass)
        Me.Panel3.Controls.Add(Me.gprs_LabelUserName)
        Me.Panel3.Controls.Add(Me.gprs_LabelAccessNo)
        Me.Panel3.Controls.Add(Me.gprs_LabelAPNName)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 187)
        Me.Panel3.TabIndex = 0
        '
        'gprs_ButtonSetGPRS
        '
        Me.gprs_ButtonSetGPRS.Location = New System.Drawing.Point(275, 145)
        Me.gprs_ButtonSetGPRS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_ButtonSetGPRS.Name = "gprs_ButtonSetGPRS"
        Me.gprs_ButtonSetGPRS.Size = New System.Drawing.Size(189, 28)
        Me.gprs_ButtonSetGPRS.TabIndex = 21
        Me.gprs_ButtonSetGPRS.Text = "Set GPRS Settings"
        Me.gprs_ButtonSetGPRS.UseVisualStyleBackColor = True
        '
        'gprs_ButtonGetGPRS
        '
        Me.gprs_ButtonGetGPRS.Location = New System.Drawing.Point(275, 110)
        Me.gprs_ButtonGetGPRS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_ButtonGetGPRS.Name = "gprs_ButtonGetGPRS"
        Me.gprs_ButtonGetGPRS.Size = New System.Drawing.Size(189, 28)
        Me.gprs_ButtonGetGPRS.TabIndex = 20
        Me.gprs_ButtonGetGPRS.Text = "Get GPRS Settings"
        Me.gprs_ButtonGetGPRS.UseVisualStyleBackColor = True
        '
        'gprs_TextBoxPass
        '
        Me.gprs_TextBoxPass.Location = New System.Drawing.Point(460, 62)
        Me.gprs_TextBoxPass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_TextBoxPass.Name = "gprs_TextBoxPass"
        Me.gprs_TextBoxPass.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxPass.TabIndex = 19
        '
        'gprs_TextBoxUserName
        '
        Me.gprs_TextBoxUserName.Location = New System.Drawing.Point(460, 26)
        Me.gprs_TextBoxUserName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_TextBoxUserName.Name = "gprs_TextBoxUserName"
        Me.gprs_TextBoxUserName.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxUserName.TabIndex = 18
        '
        'gprs_TextBoxAccessNo
        '
        Me.gprs_TextBoxAccessNo.Location = New System.Drawing.Point(132, 62)
        Me.gprs_TextBoxAccessNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_TextBoxAccessNo.Name = "gprs_TextBoxAccessNo"
        Me.gprs_TextBoxAccessNo.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxAccessNo.TabIndex = 17
        '
        'gprs_TextBoxAPNname
        '
        Me.gprs_TextBoxAPNname.Location = New System.Drawing.Point(132, 26)
        Me.gprs_TextBoxAPNname.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gprs_TextBoxAPNname.Name = "gprs_TextBoxAPNname"
        Me.gprs_TextBoxAPNname.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxAPNname.TabIndex = 16
        '
        'grps_LabelPass
        '
        Me.grps_LabelPass.AutoSize = True
        Me.grps_LabelPass.Location = New System.Drawing.Point(361, 66)
        Me.grps_LabelPass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.grps_LabelPass.Name = "grps_LabelPass"
        Me.grps_LabelPass.Size = New System.Drawing.Size(69, 17)
        Me.grps_LabelPass.TabIndex = 15
        Me.grps_LabelPass.Text = "Password"
        '
        'gprs_LabelUserName
        '
        Me.gprs_LabelUserName.AutoSize = True
        Me.gprs_LabelUserName.Location = New System.Drawing.Point(361, 31)
        Me.gprs_LabelUserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelUserName.Name = "gprs_LabelUserName"
        Me.gprs_LabelUserName.Size = New System.Drawing.Size(79, 17)
        Me.gprs_LabelUserName.TabIndex = 14
        Me.gprs_LabelUserName.Text = "User Name"
        '
        'gprs_LabelAccessNo
        '
        Me.gprs_LabelAccessNo.AutoSize = True
        Me.gprs_LabelAccessNo.Location = New System.Drawing.Point(33, 66)
        Me.gprs_LabelAccessNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelAccessNo.Name = "gprs_LabelAccessNo"
        Me.gprs_LabelAccessNo.Size = New System.Drawing.Size(75, 17)
        Me.gprs_LabelAccessNo.TabIndex = 13
        Me.gprs_LabelAccessNo.Text = "Access No"
        '
        'gprs_LabelAPNName
        '
        Me.gprs_LabelAPNName.AutoSize = True
        Me.gprs_LabelAPNName.Location = New System.Drawing.Point(32, 31)
        Me.gprs_LabelAPNName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelAPNName.Name = "gprs_LabelAPNName"
        Me.gprs_LabelAPNName.Size = New System.Drawing.Size(77, 17)
        Me.gprs_LabelAPNName.TabIndex = 12
        Me.gprs_LabelAPNName.Text = "APN Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RichTextBoxStatus)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(945, 586)
        Me.Panel1.TabIndex = 1
        '
        'DeviceGPRSSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 586)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DeviceGPRSSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device's GPRS Settings"
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBoxStatus As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gprs_TextBoxPass As System.Windows.Forms.TextBox
    Friend WithEvents gprs_TextBoxUserName As System.Windows.Forms.TextBox
    Friend WithEvents gprs_TextBoxAccessNo As System.Windows.Forms.TextBox
    Friend WithEvents gprs_TextBoxAPNname As System.Windows.Forms.TextBox
    Friend WithEvents grps_LabelPass As System.Windows.Forms.Label
    Friend WithEvents gprs_LabelUserName As System.Windows.Forms.Label
    Friend WithEvents gprs_LabelAccessNo As System.Windows.Forms.Label
    Friend WithEvents gprs_LabelAPNName As System.Windows.Forms.Label
    Friend WithEvents gprs_ButtonSetGPRS As System.Windows.Forms.Button
    Friend WithEvents gprs_ButtonGetGPRS As System.Windows.Forms.Button
End Class
