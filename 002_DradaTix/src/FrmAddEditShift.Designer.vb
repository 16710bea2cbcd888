<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditShift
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditShift))
        Me.TimePickerET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerST = New System.Windows.Forms.DateTimePicker()
        Me.LblET = New System.Windows.Forms.Label()
        Me.LblST = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtBxShift = New System.Windows.Forms.TextBox()
        Me.LblShift = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkNightShift = New System.Windows.Forms.CheckBox()
        Me.chkBreak1 = New System.Windows.Forms.CheckBox()
        Me.grpBreak1 = New System.Windows.Forms.GroupBox()
        Me.TimePickerBR1ET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerBR1ST = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpBreak2 = New System.Windows.Forms.GroupBox()
        Me.TimePickerBR2ET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerBR2ST = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkBreak2 = New System.Windows.Forms.CheckBox()
        Me.chkFlexShift = New System.Windows.Forms.CheckBox()
        Me.grpBreak1.SuspendLayout()
        Me.grpBreak2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimePickerET
        '
        Me.TimePickerET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerET.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerET.Location = New System.Drawing.Point(298, 87)
        Me.TimePickerET.Name = "TimePickerET"
        Me.TimePickerET.ShowUpDown = True
        Me.TimePickerET.Size = New System.Drawing.Size(104, 20)
        Me.TimePickerET.TabIndex = 5
        '
        'TimePickerST
        '
        Me.TimePickerST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerST.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerST.Location = New System.Drawing.Point(111, 87)
        Me.TimePickerST.Name = "TimePickerST"
        Me.TimePickerST.ShowUpDown = True
        Me.TimePickerST.Size = New System.Drawing.Size(104, 20)
        Me.TimePickerST.TabIndex = 4
        '
        'LblET
        '
        Me.LblET.AutoSize = True
        Me.LblET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblET.Location = New System.Drawing.Point(228, 91)
        Me.LblET.Name = "LblET"
        Me.LblET.Size = New System.Drawing.Size(52, 13)
        Me.LblET.TabIndex = 26
        Me.LblET.Text = "End Time"
        '
        'LblST
        '
        Me.LblST.AutoSize = True
        Me.LblST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblST.Location = New System.Drawing.Point(12, 91)
        Me.LblST.Name = "LblST"
        Me.LblST.Size = New System.Drawing.Size(55, 13)
        Me.LblST.TabIndex = 25
        Me.LblST.Text = "Start Time"
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(137, 297)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(80, 23)
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(226, 297)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 23)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TxtBxShift
        '
        Me.TxtBxShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxShift.Location = New System.Drawing.Point(111, 15)
        Me.TxtBxShift.Name = "TxtBxShift"
        Me.TxtBxShift.Size = New System.Drawing.Size(291, 20)
        Me.TxtBxShift.TabIndex = 1
        '
        'LblShift
        '
        Me.LblShift.AutoSize = True
        Me.LblShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblShift.Location = New System.Drawing.Point(12, 19)
        Me.LblShift.Name = "LblShift"
        Me.LblShift.Size = New System.Drawing.Size(28, 13)
        Me.LblShift.TabIndex = 21
        Me.LblShift.Text = "Shift"
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCode.Location = New System.Drawing.Point(111, 52)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(104, 20)
        Me.txtCode.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(12, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Code"
        '
        'chkNightShift
        '
        Me.chkNightShift.AutoSize = True
        Me.chkNightShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkNightShift.Location = New System.Drawing.Point(231, 54)
        Me.chkNightShift.Name = "chkNightShift"
        Me.chkNightShift.Size = New System.Drawing.Size(75, 17)
        Me.chkNightShift.TabIndex = 3
        Me.chkNightShift.Text = "Night Shift"
        Me.chkNightShift.UseVisualStyleBackColor = True
        '
        'chkBreak1
        '
        Me.chkBreak1.AutoSize = True
        Me.chkBreak1.Location = New System.Drawing.Point(15, 122)
        Me.chkBreak1.Name = "chkBreak1"
        Me.chkBreak1.Size = New System.Drawing.Size(60, 17)
        Me.chkBreak1.TabIndex = 47
        Me.chkBreak1.Text = "Break1"
        Me.chkBreak1.UseVisualStyleBackColor = True
        '
        'grpBreak1
        '
        Me.grpBreak1.Controls.Add(Me.TimePickerBR1ET)
        Me.grpBreak1.Controls.Add(Me.TimePickerBR1ST)
        Me.grpBreak1.Controls.Add(Me.Label2)
        Me.grpBreak1.Controls.Add(Me.Label3)
        Me.grpBreak1.Location = New System.Drawing.Point(12, 145)
        Me.grpBreak1.Name = "grpBreak1"
        Me.grpBreak1.Size = New System.Drawing.Size(398, 46)
        Me.grpBreak1.TabIndex = 48
        Me.grpBreak1.TabStop = False
        '
        'TimePickerBR1ET
        '
        Me.TimePickerBR1ET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerBR1ET.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerBR1ET.Location = New System.Drawing.Point(291, 12)
        Me.TimePickerBR1ET.Name = "TimePickerBR1ET"
        Me.TimePickerBR1ET.ShowUpDown = True
        Me.TimePickerBR1ET.Size = New System.Drawing.Size(98, 20)
        Me.TimePickerBR1ET.TabIndex = 28
        '
        'TimePickerBR1ST
        '
        Me.TimePickerBR1ST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerBR1ST.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerBR1ST.Location = New System.Drawing.Point(104, 12)
        Me.TimePickerBR1ST.Name = "TimePickerBR1ST"
        Me.TimePickerBR1ST.ShowUpDown = True
        Me.TimePickerBR1ST.Size = New System.Drawing.Size(98, 20)
        Me.TimePickerBR1ST.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(221, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "End Time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(4, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Break1 Start Time"
        '
        'grpBreak2
        '
        Me.grpBreak2.Controls.Add(Me.TimePickerBR2ET)
        Me.grpBreak2.Controls.Add(Me.TimePickerBR2ST)
        Me.grpBreak2.Controls.Add(Me.Label4)
        Me.grpBreak2.Controls.Add(Me.Label5)
        Me.grpBreak2.Location = New System.Drawing.Point(12, 226)
        Me.grpBreak2.Name = "grpBreak2"
        Me.grpBreak2.Size = New System.Drawing.Size(398, 46)
        Me.grpBreak2.TabIndex = 50
        Me.grpBreak2.TabStop = False
        '
        'TimePickerBR2ET
        '
        Me.TimePickerBR2ET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerBR2ET.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerBR2ET.Location = New System.Drawing.Point(291, 12)
        Me.TimePickerBR2ET.Name = "TimePickerBR2ET"
        Me.TimePickerBR2ET.ShowUpDown = True
        Me.TimePickerBR2ET.Size = New System.Drawing.Size(98, 20)
        Me.TimePickerBR2ET.TabIndex = 28
        '
        'TimePickerBR2ST
        '
        Me.TimePickerBR2ST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerBR2ST.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerBR2ST.Location = New System.Drawing.Point(104, 12)
        Me.TimePickerBR2ST.Name = "TimePickerBR2ST"
        Me.TimePickerBR2ST.ShowUpDown = True
        Me.TimePickerBR2ST.Size = New System.Drawing.Size(98, 20)
        Me.TimePickerBR2ST.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(221, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "End Time"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(4, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Break2 Start Time"
        '
        'chkBreak2
        '
        Me.chkBreak2.AutoSize = True
        Me.chkBreak2.Location = New System.Drawing.Point(13, 202)
        Me.chkBreak2.Name = "chkBreak2"
        Me.chkBreak2.Size = New System.Drawing.Size(60, 17)
        Me.chkBreak2.TabIndex = 49
        Me.chkBreak2.Text = "Break2"
        Me.chkBreak2.UseVisualStyleBackColor = True
        '
        'chkFlexShift
        '
        Me.chkFlexShift.AutoSize = True
        Me.chkFlexShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkFlexShift.Location = New System.Drawing.Point(312, 54)
        Me.chkFlexShift.Name = "chkFlexShift"
        Me.chkFlexShift.Size = New System.Drawing.Size(85, 17)
        Me.chkFlexShift.TabIndex = 51
        Me.chkFlexShift.Text = "Flexible Shift"
        Me.chkFlexShift.UseVisualStyleBackColor = True
        '
        'FrmAddEditShift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 324)
        Me.Controls.Add(Me.chkFlexShift)
        Me.Controls.Add(Me.grpBreak2)
        Me.Controls.Add(Me.chkBreak2)
        Me.Controls.Add(Me.grpBreak1)
        Me.Controls.Add(Me.chkBreak1)
        Me.Controls.Add(Me.chkNightShift)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TimePickerET)
        Me.Controls.Add(Me.TimePickerST)
        Me.Controls.Add(Me.LblET)
        Me.Controls.Add(Me.LblST)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TxtBxShift)
        Me.Controls.Add(Me.LblShift)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditShift"
        Me.ShowIcon = False
        Me.Text = "AddEditShift"
        Me.grpBreak1.ResumeLayout(False)
        Me.grpBreak1.PerformLayout()
        Me.grpBreak2.ResumeLayout(False)
        Me.grpBreak2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimePickerET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerST As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblET As System.Windows.Forms.Label
    Friend WithEvents LblST As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtBxShift As System.Windows.Forms.TextBox
    Friend WithEvents LblShift As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkNightShift As System.Windows.Forms.CheckBox
    Friend WithEvents chkBreak1 As System.Windows.Forms.CheckBox
    Friend WithEvents grpBreak1 As System.Windows.Forms.GroupBox
    Friend WithEvents TimePickerBR1ET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerBR1ST As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpBreak2 As System.Windows.Forms.GroupBox
    Friend WithEvents TimePickerBR2ET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerBR2ST As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkBreak2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFlexShift As System.Windows.Forms.CheckBox
End Class
