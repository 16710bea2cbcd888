<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditAttendanceRules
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditAttendanceRules))
        Me.LblAbsTime = New System.Windows.Forms.Label()
        Me.txtAbsentMinutes = New System.Windows.Forms.TextBox()
        Me.LblHdTime = New System.Windows.Forms.Label()
        Me.txtHalfDayMins = New System.Windows.Forms.TextBox()
        Me.LblGraceTime = New System.Windows.Forms.Label()
        Me.txtLateGraceTime = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.LblAttRule = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtBxName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEarlyGoingGraceTime = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAttendanceFormula = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkW1W5 = New System.Windows.Forms.CheckBox()
        Me.chkW1W4 = New System.Windows.Forms.CheckBox()
        Me.chkW1W3 = New System.Windows.Forms.CheckBox()
        Me.chkW1W2 = New System.Windows.Forms.CheckBox()
        Me.chkW1W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyOff1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkW2W5 = New System.Windows.Forms.CheckBox()
        Me.chkW2W4 = New System.Windows.Forms.CheckBox()
        Me.chkW2W3 = New System.Windows.Forms.CheckBox()
        Me.chkW2W2 = New System.Windows.Forms.CheckBox()
        Me.chkW2W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyOff2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkW3W5 = New System.Windows.Forms.CheckBox()
        Me.chkW3W4 = New System.Windows.Forms.CheckBox()
        Me.chkW3W3 = New System.Windows.Forms.CheckBox()
        Me.chkW3W2 = New System.Windows.Forms.CheckBox()
        Me.chkW3W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyHalfDay = New System.Windows.Forms.ComboBox()
        Me.chkDeductBreakHrs = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblAbsTime
        '
        Me.LblAbsTime.AutoSize = True
        Me.LblAbsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblAbsTime.Location = New System.Drawing.Point(12, 185)
        Me.LblAbsTime.Name = "LblAbsTime"
        Me.LblAbsTime.Size = New System.Drawing.Size(211, 13)
        Me.LblAbsTime.TabIndex = 56
        Me.LblAbsTime.Text = "Full day Absent if worked less than (in mins)"
        '
        'txtAbsentMinutes
        '
        Me.txtAbsentMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtAbsentMinutes.Location = New System.Drawing.Point(256, 185)
        Me.txtAbsentMinutes.Name = "txtAbsentMinutes"
        Me.txtAbsentMinutes.Size = New System.Drawing.Size(48, 20)
        Me.txtAbsentMinutes.TabIndex = 10
        '
        'LblHdTime
        '
        Me.LblHdTime.AutoSize = True
        Me.LblHdTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblHdTime.Location = New System.Drawing.Point(12, 151)
        Me.LblHdTime.Name = "LblHdTime"
        Me.LblHdTime.Size = New System.Drawing.Size(178, 13)
        Me.LblHdTime.TabIndex = 54
        Me.LblHdTime.Text = "Half day if worked less than (in mins)"
        '
        'txtHalfDayMins
        '
        Me.txtHalfDayMins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtHalfDayMins.Location = New System.Drawing.Point(256, 151)
        Me.txtHalfDayMins.Name = "txtHalfDayMins"
        Me.txtHalfDayMins.Size = New System.Drawing.Size(48, 20)
        Me.txtHalfDayMins.TabIndex = 9
        '
        'LblGraceTime
        '
        Me.LblGraceTime.AutoSize = True
        Me.LblGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblGraceTime.Location = New System.Drawing.Point(12, 84)
        Me.LblGraceTime.Name = "LblGraceTime"
        Me.LblGraceTime.Size = New System.Drawing.Size(165, 13)
        Me.LblGraceTime.TabIndex = 50
        Me.LblGraceTime.Text = "Late Coming Grace Time (in mins)"
        '
        'txtLateGraceTime
        '
        Me.txtLateGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtLateGraceTime.Location = New System.Drawing.Point(243, 85)
        Me.txtLateGraceTime.Name = "txtLateGraceTime"
        Me.txtLateGraceTime.Size = New System.Drawing.Size(61, 20)
        Me.txtLateGraceTime.TabIndex = 7
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(525, 256)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(76, 23)
        Me.BtnSave.TabIndex = 72
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'LblAttRule
        '
        Me.LblAttRule.AutoSize = True
        Me.LblAttRule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblAttRule.Location = New System.Drawing.Point(12, 23)
        Me.LblAttRule.Name = "LblAttRule"
        Me.LblAttRule.Size = New System.Drawing.Size(35, 13)
        Me.LblAttRule.TabIndex = 44
        Me.LblAttRule.Text = "Name"
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(607, 256)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(76, 23)
        Me.BtnCancel.TabIndex = 73
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TxtBxName
        '
        Me.TxtBxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxName.Location = New System.Drawing.Point(63, 20)
        Me.TxtBxName.Name = "TxtBxName"
        Me.TxtBxName.Size = New System.Drawing.Size(239, 20)
        Me.TxtBxName.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(12, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Early Going Grace Time (in mins)"
        '
        'txtEarlyGoingGraceTime
        '
        Me.txtEarlyGoingGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtEarlyGoingGraceTime.Location = New System.Drawing.Point(243, 118)
        Me.txtEarlyGoingGraceTime.Name = "txtEarlyGoingGraceTime"
        Me.txtEarlyGoingGraceTime.Size = New System.Drawing.Size(61, 20)
        Me.txtEarlyGoingGraceTime.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Attendance Formula"
        '
        'cmbAttendanceFormula
        '
        Me.cmbAttendanceFormula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttendanceFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbAttendanceFormula.FormattingEnabled = True
        Me.cmbAttendanceFormula.Location = New System.Drawing.Point(155, 52)
        Me.cmbAttendanceFormula.Name = "cmbAttendanceFormula"
        Me.cmbAttendanceFormula.Size = New System.Drawing.Size(149, 21)
        Me.cmbAttendanceFormula.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkW1W5)
        Me.GroupBox1.Controls.Add(Me.chkW1W4)
        Me.GroupBox1.Controls.Add(Me.chkW1W3)
        Me.GroupBox1.Controls.Add(Me.chkW1W2)
        Me.GroupBox1.Controls.Add(Me.chkW1W1)
        Me.GroupBox1.Controls.Add(Me.cmbWeeklyOff1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(316, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Weekly Off 1"
        '
        'chkW1W5
        '
        Me.chkW1W5.AutoSize = True
        Me.chkW1W5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW1W5.Location = New System.Drawing.Point(319, 32)
        Me.chkW1W5.Name = "chkW1W5"
        Me.chkW1W5.Size = New System.Drawing.Size(41, 17)
        Me.chkW1W5.TabIndex = 68
        Me.chkW1W5.Text = "5th"
        Me.chkW1W5.UseVisualStyleBackColor = True
        '
        'chkW1W4
        '
        Me.chkW1W4.AutoSize = True
        Me.chkW1W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW1W4.Location = New System.Drawing.Point(269, 32)
        Me.chkW1W4.Name = "chkW1W4"
        Me.chkW1W4.Size = New System.Drawing.Size(41, 17)
        Me.chkW1W4.TabIndex = 15
        Me.chkW1W4.Text = "4th"
        Me.chkW1W4.UseVisualStyleBackColor = True
        '
        'chkW1W3
        '
        Me.chkW1W3.AutoSize = True
        Me.chkW1W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW1W3.Location = New System.Drawing.Point(222, 32)
        Me.chkW1W3.Name = "chkW1W3"
        Me.chkW1W3.Size = New System.Drawing.Size(41, 17)
        Me.chkW1W3.TabIndex = 14
        Me.chkW1W3.Text = "3rd"
        Me.chkW1W3.UseVisualStyleBackColor = True
        '
        'chkW1W2
        '
        Me.chkW1W2.AutoSize = True
        Me.chkW1W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW1W2.Location = New System.Drawing.Point(175, 32)
        Me.chkW1W2.Name = "chkW1W2"
        Me.chkW1W2.Size = New System.Drawing.Size(44, 17)
        Me.chkW1W2.TabIndex = 13
        Me.chkW1W2.Text = "2nd"
        Me.chkW1W2.UseVisualStyleBackColor = True
        '
        'chkW1W1
        '
        Me.chkW1W1.AutoSize = True
        Me.chkW1W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW1W1.Location = New System.Drawing.Point(134, 32)
        Me.chkW1W1.Name = "chkW1W1"
        Me.chkW1W1.Size = New System.Drawing.Size(40, 17)
        Me.chkW1W1.TabIndex = 12
        Me.chkW1W1.Text = "1st"
        Me.chkW1W1.UseVisualStyleBackColor = True
        '
        'cmbWeeklyOff1
        '
        Me.cmbWeeklyOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeeklyOff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbWeeklyOff1.FormattingEnabled = True
        Me.cmbWeeklyOff1.Location = New System.Drawing.Point(6, 32)
        Me.cmbWeeklyOff1.Name = "cmbWeeklyOff1"
        Me.cmbWeeklyOff1.Size = New System.Drawing.Size(121, 21)
        Me.cmbWeeklyOff1.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkW2W5)
        Me.GroupBox2.Controls.Add(Me.chkW2W4)
        Me.GroupBox2.Controls.Add(Me.chkW2W3)
        Me.GroupBox2.Controls.Add(Me.chkW2W2)
        Me.GroupBox2.Controls.Add(Me.chkW2W1)
        Me.GroupBox2.Controls.Add(Me.cmbWeeklyOff2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(316, 91)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Weekly Off 2"
        '
        'chkW2W5
        '
        Me.chkW2W5.AutoSize = True
        Me.chkW2W5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW2W5.Location = New System.Drawing.Point(319, 32)
        Me.chkW2W5.Name = "chkW2W5"
        Me.chkW2W5.Size = New System.Drawing.Size(41, 17)
        Me.chkW2W5.TabIndex = 21
        Me.chkW2W5.Text = "5th"
        Me.chkW2W5.UseVisualStyleBackColor = True
        '
        'chkW2W4
        '
        Me.chkW2W4.AutoSize = True
        Me.chkW2W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW2W4.Location = New System.Drawing.Point(269, 32)
        Me.chkW2W4.Name = "chkW2W4"
        Me.chkW2W4.Size = New System.Drawing.Size(41, 17)
        Me.chkW2W4.TabIndex = 20
        Me.chkW2W4.Text = "4th"
        Me.chkW2W4.UseVisualStyleBackColor = True
        '
        'chkW2W3
        '
        Me.chkW2W3.AutoSize = True
        Me.chkW2W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW2W3.Location = New System.Drawing.Point(222, 32)
        Me.chkW2W3.Name = "chkW2W3"
        Me.chkW2W3.Size = New System.Drawing.Size(41, 17)
        Me.chkW2W3.TabIndex = 19
        Me.chkW2W3.Text = "3rd"
        Me.chkW2W3.UseVisualStyleBackColor = True
        '
        'chkW2W2
        '
        Me.chkW2W2.AutoSize = True
        Me.chkW2W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW2W2.Location = New System.Drawing.Point(175, 32)
        Me.chkW2W2.Name = "chkW2W2"
        Me.chkW2W2.Size = New System.Drawing.Size(44, 17)
        Me.chkW2W2.TabIndex = 18
        Me.chkW2W2.Text = "2nd"
        Me.chkW2W2.UseVisualStyleBackColor = True
        '
        'chkW2W1
        '
        Me.chkW2W1.AutoSize = True
        Me.chkW2W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW2W1.Location = New System.Drawing.Point(134, 32)
        Me.chkW2W1.Name = "chkW2W1"
        Me.chkW2W1.Size = New System.Drawing.Size(40, 17)
        Me.chkW2W1.TabIndex = 17
        Me.chkW2W1.Text = "1st"
        Me.chkW2W1.UseVisualStyleBackColor = True
        '
        'cmbWeeklyOff2
        '
        Me.cmbWeeklyOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeeklyOff2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbWeeklyOff2.FormattingEnabled = True
        Me.cmbWeeklyOff2.Location = New System.Drawing.Point(6, 32)
        Me.cmbWeeklyOff2.Name = "cmbWeeklyOff2"
        Me.cmbWeeklyOff2.Size = New System.Drawing.Size(121, 21)
        Me.cmbWeeklyOff2.TabIndex = 16
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkW3W5)
        Me.GroupBox3.Controls.Add(Me.chkW3W4)
        Me.GroupBox3.Controls.Add(Me.chkW3W3)
        Me.GroupBox3.Controls.Add(Me.chkW3W2)
        Me.GroupBox3.Controls.Add(Me.chkW3W1)
        Me.GroupBox3.Controls.Add(Me.cmbWeeklyHalfDay)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox3.Location = New System.Drawing.Point(316, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox3.TabIndex = 70
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Weekly Half Day"
        '
        'chkW3W5
        '
        Me.chkW3W5.AutoSize = True
        Me.chkW3W5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW3W5.Location = New System.Drawing.Point(319, 32)
        Me.chkW3W5.Name = "chkW3W5"
        Me.chkW3W5.Size = New System.Drawing.Size(41, 17)
        Me.chkW3W5.TabIndex = 27
        Me.chkW3W5.Text = "5th"
        Me.chkW3W5.UseVisualStyleBackColor = True
        '
        'chkW3W4
        '
        Me.chkW3W4.AutoSize = True
        Me.chkW3W4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW3W4.Location = New System.Drawing.Point(269, 32)
        Me.chkW3W4.Name = "chkW3W4"
        Me.chkW3W4.Size = New System.Drawing.Size(41, 17)
        Me.chkW3W4.TabIndex = 26
        Me.chkW3W4.Text = "4th"
        Me.chkW3W4.UseVisualStyleBackColor = True
        '
        'chkW3W3
        '
        Me.chkW3W3.AutoSize = True
        Me.chkW3W3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW3W3.Location = New System.Drawing.Point(222, 32)
        Me.chkW3W3.Name = "chkW3W3"
        Me.chkW3W3.Size = New System.Drawing.Size(41, 17)
        Me.chkW3W3.TabIndex = 25
        Me.chkW3W3.Text = "3rd"
        Me.chkW3W3.UseVisualStyleBackColor = True
        '
        'chkW3W2
        '
        Me.chkW3W2.AutoSize = True
        Me.chkW3W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW3W2.Location = New System.Drawing.Point(175, 32)
        Me.chkW3W2.Name = "chkW3W2"
        Me.chkW3W2.Size = New System.Drawing.Size(44, 17)
        Me.chkW3W2.TabIndex = 24
        Me.chkW3W2.Text = "2nd"
        Me.chkW3W2.UseVisualStyleBackColor = True
        '
        'chkW3W1
        '
        Me.chkW3W1.AutoSize = True
        Me.chkW3W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkW3W1.Location = New System.Drawing.Point(134, 32)
        Me.chkW3W1.Name = "chkW3W1"
        Me.chkW3W1.Size = New System.Drawing.Size(40, 17)
        Me.chkW3W1.TabIndex = 23
        Me.chkW3W1.Text = "1st"
        Me.chkW3W1.UseVisualStyleBackColor = True
        '
        'cmbWeeklyHalfDay
        '
        Me.cmbWeeklyHalfDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeeklyHalfDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbWeeklyHalfDay.FormattingEnabled = True
        Me.cmbWeeklyHalfDay.Location = New System.Drawing.Point(6, 32)
        Me.cmbWeeklyHalfDay.Name = "cmbWeeklyHalfDay"
        Me.cmbWeeklyHalfDay.Size = New System.Drawing.Size(121, 21)
        Me.cmbWeeklyHalfDay.TabIndex = 22
        '
        'chkDeductBreakHrs
        '
        Me.chkDeductBreakHrs.AutoSize = True
        Me.chkDeductBreakHrs.Location = New System.Drawing.Point(15, 217)
        Me.chkDeductBreakHrs.Name = "chkDeductBreakHrs"
        Me.chkDeductBreakHrs.Size = New System.Drawing.Size(216, 17)
        Me.chkDeductBreakHrs.TabIndex = 74
        Me.chkDeductBreakHrs.Text = "Deduct Break Hours from Work duration"
        Me.chkDeductBreakHrs.UseVisualStyleBackColor = True
        '
        'FrmAddEditAttendanceRules
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 283)
        Me.Controls.Add(Me.chkDeductBreakHrs)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbAttendanceFormula)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtEarlyGoingGraceTime)
        Me.Controls.Add(Me.LblAbsTime)
        Me.Controls.Add(Me.txtAbsentMinutes)
        Me.Controls.Add(Me.LblHdTime)
        Me.Controls.Add(Me.txtHalfDayMins)
        Me.Controls.Add(Me.LblGraceTime)
        Me.Controls.Add(Me.txtLateGraceTime)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.LblAttRule)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TxtBxName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditAttendanceRules"
        Me.ShowIcon = False
        Me.Text = "FrmAddEditAttendanceRules"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblAbsTime As System.Windows.Forms.Label
    Friend WithEvents txtAbsentMinutes As System.Windows.Forms.TextBox
    Friend WithEvents LblHdTime As System.Windows.Forms.Label
    Friend WithEvents txtHalfDayMins As System.Windows.Forms.TextBox
    Friend WithEvents LblGraceTime As System.Windows.Forms.Label
    Friend WithEvents txtLateGraceTime As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents LblAttRule As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtBxName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEarlyGoingGraceTime As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAttendanceFormula As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW1W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyOff1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW2W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyOff2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW3W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyHalfDay As System.Windows.Forms.ComboBox
    Friend WithEvents chkDeductBreakHrs As System.Windows.Forms.CheckBox
End Class
