<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditDeviceUser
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
        Me.lblUserId = New System.Windows.Forms.Label()
        Me.txtUserId = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.txtCardNo = New System.Windows.Forms.TextBox()
        Me.lblCardNo = New System.Windows.Forms.Label()
        Me.txtFacilityCode = New System.Windows.Forms.TextBox()
        Me.lblFacilityCode = New System.Windows.Forms.Label()
        Me.txtPwd = New System.Windows.Forms.TextBox()
        Me.lblPwd = New System.Windows.Forms.Label()
        Me.lblAuthMode = New System.Windows.Forms.Label()
        Me.cmbAuth = New System.Windows.Forms.ComboBox()
        Me.cmbAccess = New System.Windows.Forms.ComboBox()
        Me.lblAccess = New System.Windows.Forms.Label()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblExpDt = New System.Windows.Forms.Label()
        Me.DTPickerExpDt = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.Location = New System.Drawing.Point(31, 31)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(41, 13)
        Me.lblUserId.TabIndex = 0
        Me.lblUserId.Text = "User Id"
        '
        'txtUserId
        '
        Me.txtUserId.Location = New System.Drawing.Point(104, 28)
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(100, 20)
        Me.txtUserId.TabIndex = 1
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(104, 57)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(100, 20)
        Me.txtUserName.TabIndex = 3
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(31, 60)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(60, 13)
        Me.lblUserName.TabIndex = 2
        Me.lblUserName.Text = "User Name"
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(341, 28)
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(118, 20)
        Me.txtCardNo.TabIndex = 11
        '
        'lblCardNo
        '
        Me.lblCardNo.AutoSize = True
        Me.lblCardNo.Location = New System.Drawing.Point(230, 31)
        Me.lblCardNo.Name = "lblCardNo"
        Me.lblCardNo.Size = New System.Drawing.Size(69, 13)
        Me.lblCardNo.TabIndex = 10
        Me.lblCardNo.Text = "Card Number"
        '
        'txtFacilityCode
        '
        Me.txtFacilityCode.Location = New System.Drawing.Point(341, 57)
        Me.txtFacilityCode.Name = "txtFacilityCode"
        Me.txtFacilityCode.Size = New System.Drawing.Size(118, 20)
        Me.txtFacilityCode.TabIndex = 13
        '
        'lblFacilityCode
        '
        Me.lblFacilityCode.AutoSize = True
        Me.lblFacilityCode.Location = New System.Drawing.Point(230, 60)
        Me.lblFacilityCode.Name = "lblFacilityCode"
        Me.lblFacilityCode.Size = New System.Drawing.Size(67, 13)
        Me.lblFacilityCode.TabIndex = 12
        Me.lblFacilityCode.Text = "Facility Code"
        '
        'txtPwd
        '
        Me.txtPwd.Location = New System.Drawing.Point(104, 115)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(100, 20)
        Me.txtPwd.TabIndex = 7
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.Location = New System.Drawing.Point(31, 118)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(53, 13)
        Me.lblPwd.TabIndex = 6
        Me.lblPwd.Text = "Password"
        '
        'lblAuthMode
        '
        Me.lblAuthMode.AutoSize = True
        Me.lblAuthMode.Location = New System.Drawing.Point(230, 89)
        Me.lblAuthMode.Name = "lblAuthMode"
        Me.lblAuthMode.Size = New System.Drawing.Size(105, 13)
        Me.lblAuthMode.TabIndex = 14
        Me.lblAuthMode.Text = "Authentication Mode"
        '
        'cmbAuth
        '
        Me.cmbAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuth.FormattingEnabled = True
        Me.cmbAuth.Items.AddRange(New Object() {"Card/Finger/Face", "Finger/Face", "Card", "Card+Finger", "Id+Finger", "Id+Pwd"})
        Me.cmbAuth.Location = New System.Drawing.Point(341, 86)
        Me.cmbAuth.Name = "cmbAuth"
        Me.cmbAuth.Size = New System.Drawing.Size(121, 21)
        Me.cmbAuth.TabIndex = 15
        '
        'cmbAccess
        '
        Me.cmbAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccess.FormattingEnabled = True
        Me.cmbAccess.Items.AddRange(New Object() {"U", "A", "S"})
        Me.cmbAccess.Location = New System.Drawing.Point(341, 115)
        Me.cmbAccess.Name = "cmbAccess"
        Me.cmbAccess.Size = New System.Drawing.Size(121, 21)
        Me.cmbAccess.TabIndex = 17
        '
        'lblAccess
        '
        Me.lblAccess.AutoSize = True
        Me.lblAccess.Location = New System.Drawing.Point(230, 118)
        Me.lblAccess.Name = "lblAccess"
        Me.lblAccess.Size = New System.Drawing.Size(71, 13)
        Me.lblAccess.TabIndex = 16
        Me.lblAccess.Text = "Access Level"
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(104, 86)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(100, 21)
        Me.cmbGroup.TabIndex = 5
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Location = New System.Drawing.Point(31, 89)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(36, 13)
        Me.LblGroup.TabIndex = 4
        Me.LblGroup.Text = "Group"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(317, 190)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 31
        Me.btnOk.Text = "Save"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(399, 190)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 32
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblExpDt
        '
        Me.lblExpDt.AutoSize = True
        Me.lblExpDt.Location = New System.Drawing.Point(31, 147)
        Me.lblExpDt.Name = "lblExpDt"
        Me.lblExpDt.Size = New System.Drawing.Size(61, 13)
        Me.lblExpDt.TabIndex = 8
        Me.lblExpDt.Text = "Expiry Date"
        '
        'DTPickerExpDt
        '
        Me.DTPickerExpDt.CustomFormat = "dd-MMM-yyyy"
        Me.DTPickerExpDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerExpDt.Location = New System.Drawing.Point(104, 145)
        Me.DTPickerExpDt.Name = "DTPickerExpDt"
        Me.DTPickerExpDt.Size = New System.Drawing.Size(100, 20)
        Me.DTPickerExpDt.TabIndex = 9
        '
        'frmEditDeviceUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 235)
        Me.Controls.Add(Me.DTPickerExpDt)
        Me.Controls.Add(Me.lblExpDt)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.LblGroup)
        Me.Controls.Add(Me.cmbAccess)
        Me.Controls.Add(Me.lblAccess)
        Me.Controls.Add(Me.cmbAuth)
        Me.Controls.Add(Me.lblAuthMode)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.lblPwd)
        Me.Controls.Add(Me.txtFacilityCode)
        Me.Controls.Add(Me.lblFacilityCode)
        Me.Controls.Add(Me.txtCardNo)
        Me.Controls.Add(Me.lblCardNo)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.txtUserId)
        Me.Controls.Add(Me.lblUserId)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmEditDeviceUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Device User"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUserId As System.Windows.Forms.Label
    Friend WithEvents txtUserId As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtCardNo As System.Windows.Forms.TextBox
    Friend WithEvents lblCardNo As System.Windows.Forms.Label
    Friend WithEvents txtFacilityCode As System.Windows.Forms.TextBox
    Friend WithEvents lblFacilityCode As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents lblAuthMode As System.Windows.Forms.Label
    Friend WithEvents cmbAuth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAccess As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccess As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents LblGroup As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblExpDt As System.Windows.Forms.Label
    Friend WithEvents DTPickerExpDt As System.Windows.Forms.DateTimePicker
End Class
