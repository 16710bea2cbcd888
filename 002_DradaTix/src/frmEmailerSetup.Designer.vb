<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailerSetup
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
        Me.LblSMTPServer = New System.Windows.Forms.Label()
        Me.txtSMTPServer = New System.Windows.Forms.TextBox()
        Me.LblSMTPPort = New System.Windows.Forms.Label()
        Me.txtSMTPPort = New System.Windows.Forms.TextBox()
        Me.LblSMTPEmail = New System.Windows.Forms.Label()
        Me.txtSMTPEmail = New System.Windows.Forms.TextBox()
        Me.LblSMTPPassword = New System.Windows.Forms.Label()
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox()
        Me.chkEnableSSL = New System.Windows.Forms.CheckBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblSMTPServer
        '
        Me.LblSMTPServer.AutoSize = True
        Me.LblSMTPServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblSMTPServer.Location = New System.Drawing.Point(8, 17)
        Me.LblSMTPServer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSMTPServer.Name = "LblSMTPServer"
        Me.LblSMTPServer.Size = New System.Drawing.Size(140, 17)
        Me.LblSMTPServer.TabIndex = 20
        Me.LblSMTPServer.Text = "SMTP Server"
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSMTPServer.Location = New System.Drawing.Point(188, 14)
        Me.txtSMTPServer.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(281, 23)
        Me.txtSMTPServer.TabIndex = 21
        '
        'LblSMTPPort
        '
        Me.LblSMTPPort.AutoSize = True
        Me.LblSMTPPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblSMTPPort.Location = New System.Drawing.Point(8, 53)
        Me.LblSMTPPort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSMTPPort.Name = "LblSMTPPort"
        Me.LblSMTPPort.Size = New System.Drawing.Size(140, 17)
        Me.LblSMTPPort.TabIndex = 22
        Me.LblSMTPPort.Text = "SMTP Port"
        '
        'txtSMTPPort
        '
        Me.txtSMTPPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSMTPPort.Location = New System.Drawing.Point(188, 50)
        Me.txtSMTPPort.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSMTPPort.Name = "txtSMTPPort"
        Me.txtSMTPPort.Size = New System.Drawing.Size(281, 23)
        Me.txtSMTPPort.TabIndex = 23
        '
        'LblSMTPEmail
        '
        Me.LblSMTPEmail.AutoSize = True
        Me.LblSMTPEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblSMTPEmail.Location = New System.Drawing.Point(8, 89)
        Me.LblSMTPEmail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSMTPEmail.Name = "LblSMTPEmail"
        Me.LblSMTPEmail.Size = New System.Drawing.Size(140, 17)
        Me.LblSMTPEmail.TabIndex = 24
        Me.LblSMTPEmail.Text = "SMTP Email"
        '
        'txtSMTPEmail
        '
        Me.txtSMTPEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSMTPEmail.Location = New System.Drawing.Point(188, 86)
        Me.txtSMTPEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSMTPEmail.Name = "txtSMTPEmail"
        Me.txtSMTPEmail.Size = New System.Drawing.Size(281, 23)
        Me.txtSMTPEmail.TabIndex = 25
        '
        'LblSMTPPassword
        '
        Me.LblSMTPPassword.AutoSize = True
        Me.LblSMTPPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblSMTPPassword.Location = New System.Drawing.Point(8, 125)
        Me.LblSMTPPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSMTPPassword.Name = "LblSMTPPassword"
        Me.LblSMTPPassword.Size = New System.Drawing.Size(140, 17)
        Me.LblSMTPPassword.TabIndex = 26
        Me.LblSMTPPassword.Text = "SMTP Password"
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSMTPPassword.Location = New System.Drawing.Point(188, 122)
        Me.txtSMTPPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMTPPassword.Size = New System.Drawing.Size(281, 23)
        Me.txtSMTPPassword.TabIndex = 27
        '
        'chkEnableSSL
        '
        Me.chkEnableSSL.AutoSize = True
        Me.chkEnableSSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkEnableSSL.Location = New System.Drawing.Point(188, 158)
        Me.chkEnableSSL.Margin = New System.Windows.Forms.Padding(4)
        Me.chkEnableSSL.Name = "chkEnableSSL"
        Me.chkEnableSSL.Size = New System.Drawing.Size(100, 21)
        Me.chkEnableSSL.TabIndex = 28
        Me.chkEnableSSL.Text = "Enable SSL"
        Me.chkEnableSSL.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(188, 196)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 28)
        Me.BtnSave.TabIndex = 29
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(337, 196)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 28)
        Me.BtnCancel.TabIndex = 30
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'frmEmailerSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 243)
        Me.Controls.Add(Me.LblSMTPServer)
        Me.Controls.Add(Me.txtSMTPServer)
        Me.Controls.Add(Me.LblSMTPPort)
        Me.Controls.Add(Me.txtSMTPPort)
        Me.Controls.Add(Me.LblSMTPEmail)
        Me.Controls.Add(Me.txtSMTPEmail)
        Me.Controls.Add(Me.LblSMTPPassword)
        Me.Controls.Add(Me.txtSMTPPassword)
        Me.Controls.Add(Me.chkEnableSSL)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmailerSetup"
        Me.ShowIcon = False
        Me.Text = "Emailer Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblSMTPServer As System.Windows.Forms.Label
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents LblSMTPPort As System.Windows.Forms.Label
    Friend WithEvents txtSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents LblSMTPEmail As System.Windows.Forms.Label
    Friend WithEvents txtSMTPEmail As System.Windows.Forms.TextBox
    Friend WithEvents LblSMTPPassword As System.Windows.Forms.Label
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkEnableSSL As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
