<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceDateTime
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblDateVal = New System.Windows.Forms.Label()
        Me.Time = New System.Windows.Forms.Label()
        Me.LblTimeVal = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.OK_Button.Location = New System.Drawing.Point(148, 80)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDate.Location = New System.Drawing.Point(27, 20)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(36, 13)
        Me.LblDate.TabIndex = 1
        Me.LblDate.Text = "Date :"
        '
        'LblDateVal
        '
        Me.LblDateVal.AutoSize = True
        Me.LblDateVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDateVal.Location = New System.Drawing.Point(82, 20)
        Me.LblDateVal.Name = "LblDateVal"
        Me.LblDateVal.Size = New System.Drawing.Size(30, 13)
        Me.LblDateVal.TabIndex = 2
        Me.LblDateVal.Text = "Date"
        '
        'Time
        '
        Me.Time.AutoSize = True
        Me.Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Time.Location = New System.Drawing.Point(27, 45)
        Me.Time.Name = "Time"
        Me.Time.Size = New System.Drawing.Size(36, 13)
        Me.Time.TabIndex = 3
        Me.Time.Text = "Time :"
        '
        'LblTimeVal
        '
        Me.LblTimeVal.AutoSize = True
        Me.LblTimeVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblTimeVal.Location = New System.Drawing.Point(82, 45)
        Me.LblTimeVal.Name = "LblTimeVal"
        Me.LblTimeVal.Size = New System.Drawing.Size(30, 13)
        Me.LblTimeVal.TabIndex = 4
        Me.LblTimeVal.Text = "Time"
        '
        'DeviceDateTime
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(227, 123)
        Me.Controls.Add(Me.LblTimeVal)
        Me.Controls.Add(Me.Time)
        Me.Controls.Add(Me.LblDateVal)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceDateTime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device Date & Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblDateVal As System.Windows.Forms.Label
    Friend WithEvents Time As System.Windows.Forms.Label
    Friend WithEvents LblTimeVal As System.Windows.Forms.Label

End Class
