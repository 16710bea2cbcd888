<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_ActivationCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_LicenseKey = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_SoftwareVersion = New System.Windows.Forms.Label()
        Me.lnk_GetLicenseKey = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lnk_GetLicenseKey)
        Me.GroupBox1.Controls.Add(Me.lbl_ActivationCode)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_LicenseKey)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_SoftwareVersion)
        Me.GroupBox1.Location = New System.Drawing.Point(-2, 77)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(427, 191)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbl_ActivationCode
        '
        Me.lbl_ActivationCode.ForeColor = System.Drawing.Color.Red
        Me.lbl_ActivationCode.Location = New System.Drawing.Point(110, 67)
        Me.lbl_ActivationCode.Name = "lbl_ActivationCode"
        Me.lbl_ActivationCode.ReadOnly = True
        Me.lbl_ActivationCode.Size = New System.Drawing.Size(293, 20)
        Me.lbl_ActivationCode.TabIndex = 37
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "License Key:"
        '
        'lbl_LicenseKey
        '
        Me.lbl_LicenseKey.AutoSize = True
        Me.lbl_LicenseKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LicenseKey.Location = New System.Drawing.Point(106, 104)
        Me.lbl_LicenseKey.Name = "lbl_LicenseKey"
        Me.lbl_LicenseKey.Size = New System.Drawing.Size(76, 13)
        Me.lbl_LicenseKey.TabIndex = 35
        Me.lbl_LicenseKey.Text = "License Key"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Activation Code:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Version:"
        '
        'lbl_SoftwareVersion
        '
        Me.lbl_SoftwareVersion.AutoSize = True
        Me.lbl_SoftwareVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SoftwareVersion.Location = New System.Drawing.Point(107, 37)
        Me.lbl_SoftwareVersion.Name = "lbl_SoftwareVersion"
        Me.lbl_SoftwareVersion.Size = New System.Drawing.Size(103, 13)
        Me.lbl_SoftwareVersion.TabIndex = 32
        Me.lbl_SoftwareVersion.Text = "Software Version"
        '
        'lnk_GetLicenseKey
        '
        Me.lnk_GetLicenseKey.AutoSize = True
        Me.lnk_GetLicenseKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_GetLicenseKey.Location = New System.Drawing.Point(356, 0)
        Me.lnk_GetLicenseKey.Name = "lnk_GetLicenseKey"
        Me.lnk_GetLicenseKey.Size = New System.Drawing.Size(65, 13)
        Me.lnk_GetLicenseKey.TabIndex = 38
        Me.lnk_GetLicenseKey.TabStop = True
        Me.lnk_GetLicenseKey.Text = "Edit License"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.login
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(421, 209)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lnk_GetLicenseKey As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_ActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_LicenseKey As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_SoftwareVersion As System.Windows.Forms.Label

End Class
