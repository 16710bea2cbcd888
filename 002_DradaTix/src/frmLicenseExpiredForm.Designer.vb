<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenseExpiredForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicenseExpiredForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_logoff = New System.Windows.Forms.Button()
        Me.btn_updatelicenseKety = New System.Windows.Forms.Button()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(307, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Your evaluation period has expired. Please Update licence Key."
        '
        'btn_logoff
        '
        Me.btn_logoff.Location = New System.Drawing.Point(303, 64)
        Me.btn_logoff.Name = "btn_logoff"
        Me.btn_logoff.Size = New System.Drawing.Size(54, 23)
        Me.btn_logoff.TabIndex = 7
        Me.btn_logoff.Text = "Close"
        Me.btn_logoff.UseVisualStyleBackColor = True
        '
        'btn_updatelicenseKety
        '
        Me.btn_updatelicenseKety.Location = New System.Drawing.Point(183, 64)
        Me.btn_updatelicenseKety.Name = "btn_updatelicenseKety"
        Me.btn_updatelicenseKety.Size = New System.Drawing.Size(114, 23)
        Me.btn_updatelicenseKety.TabIndex = 6
        Me.btn_updatelicenseKety.Text = "Update LicenseKey"
        Me.btn_updatelicenseKety.UseVisualStyleBackColor = True
        '
        'lbl_Message
        '
        Me.lbl_Message.AutoSize = True
        Me.lbl_Message.Location = New System.Drawing.Point(16, 21)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(0, 13)
        Me.lbl_Message.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 31)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'frmLicenseExpiredForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 90)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_logoff)
        Me.Controls.Add(Me.btn_updatelicenseKety)
        Me.Controls.Add(Me.lbl_Message)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicenseExpiredForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expired"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btn_logoff As Button
    Friend WithEvents btn_updatelicenseKety As Button
    Friend WithEvents lbl_Message As Label
End Class
