<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChangePassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChangePassword))
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtBxNewPwd = New System.Windows.Forms.TextBox()
        Me.LblNewPwd = New System.Windows.Forms.Label()
        Me.TxtBxCnfPwd = New System.Windows.Forms.TextBox()
        Me.LblCnfPwd = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(164, 124)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 28)
        Me.BtnSave.TabIndex = 35
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(305, 124)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 28)
        Me.BtnCancel.TabIndex = 36
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TxtBxNewPwd
        '
        Me.TxtBxNewPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxNewPwd.Location = New System.Drawing.Point(164, 31)
        Me.TxtBxNewPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxNewPwd.Name = "TxtBxNewPwd"
        Me.TxtBxNewPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtBxNewPwd.Size = New System.Drawing.Size(273, 23)
        Me.TxtBxNewPwd.TabIndex = 38
        '
        'LblNewPwd
        '
        Me.LblNewPwd.AutoSize = True
        Me.LblNewPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblNewPwd.Location = New System.Drawing.Point(28, 36)
        Me.LblNewPwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNewPwd.Name = "LblNewPwd"
        Me.LblNewPwd.Size = New System.Drawing.Size(100, 17)
        Me.LblNewPwd.TabIndex = 37
        Me.LblNewPwd.Text = "New Password"
        '
        'TxtBxCnfPwd
        '
        Me.TxtBxCnfPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxCnfPwd.Location = New System.Drawing.Point(164, 69)
        Me.TxtBxCnfPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxCnfPwd.Name = "TxtBxCnfPwd"
        Me.TxtBxCnfPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtBxCnfPwd.Size = New System.Drawing.Size(273, 23)
        Me.TxtBxCnfPwd.TabIndex = 40
        '
        'LblCnfPwd
        '
        Me.LblCnfPwd.AutoSize = True
        Me.LblCnfPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblCnfPwd.Location = New System.Drawing.Point(28, 74)
        Me.LblCnfPwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCnfPwd.Name = "LblCnfPwd"
        Me.LblCnfPwd.Size = New System.Drawing.Size(121, 17)
        Me.LblCnfPwd.TabIndex = 39
        Me.LblCnfPwd.Text = "Confirm Password"
        '
        'FrmChangePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 181)
        Me.Controls.Add(Me.TxtBxCnfPwd)
        Me.Controls.Add(Me.LblCnfPwd)
        Me.Controls.Add(Me.TxtBxNewPwd)
        Me.Controls.Add(Me.LblNewPwd)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChangePassword"
        Me.ShowIcon = False
        Me.Text = "Change Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtBxNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents LblNewPwd As System.Windows.Forms.Label
    Friend WithEvents TxtBxCnfPwd As System.Windows.Forms.TextBox
    Friend WithEvents LblCnfPwd As System.Windows.Forms.Label
End Class
