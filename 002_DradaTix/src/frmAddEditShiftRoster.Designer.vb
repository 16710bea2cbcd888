<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditShiftRoster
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
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtShiftRosterName = New System.Windows.Forms.TextBox()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.LblShiftRosterName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(188, 146)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 28)
        Me.BtnSave.TabIndex = 24
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(337, 146)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 28)
        Me.BtnCancel.TabIndex = 25
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtDescription.Location = New System.Drawing.Point(188, 50)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(281, 74)
        Me.txtDescription.TabIndex = 23
        '
        'txtShiftRosterName
        '
        Me.txtShiftRosterName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtShiftRosterName.Location = New System.Drawing.Point(188, 14)
        Me.txtShiftRosterName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtShiftRosterName.Name = "txtShiftRosterName"
        Me.txtShiftRosterName.Size = New System.Drawing.Size(281, 23)
        Me.txtShiftRosterName.TabIndex = 22
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(9, 50)
        Me.LblDesp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(79, 17)
        Me.LblDesp.TabIndex = 21
        Me.LblDesp.Text = "Description"
        '
        'LblShiftRosterName
        '
        Me.LblShiftRosterName.AutoSize = True
        Me.LblShiftRosterName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblShiftRosterName.Location = New System.Drawing.Point(8, 17)
        Me.LblShiftRosterName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblShiftRosterName.Name = "LblShiftRosterName"
        Me.LblShiftRosterName.Size = New System.Drawing.Size(140, 17)
        Me.LblShiftRosterName.TabIndex = 20
        Me.LblShiftRosterName.Text = "Shift Roster Name"
        '
        'frmAddEditShiftRoster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 193)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtShiftRosterName)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblShiftRosterName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddEditShiftRoster"
        Me.ShowIcon = False
        Me.Text = "Add Edit Shift Roster"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtShiftRosterName As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblShiftRosterName As System.Windows.Forms.Label
End Class
