<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterSettings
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkFlexShift = New System.Windows.Forms.CheckBox()
        Me.grpBreak2 = New System.Windows.Forms.GroupBox()
        Me.TimePickerBR2ET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerBR2ST = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkBreak2 = New System.Windows.Forms.CheckBox()
        Me.grpBreak1 = New System.Windows.Forms.GroupBox()
        Me.TimePickerBR1ET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerBR1ST = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkBreak1 = New System.Windows.Forms.CheckBox()
        Me.chkNightShift = New System.Windows.Forms.CheckBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TimePickerET = New System.Windows.Forms.DateTimePicker()
        Me.TimePickerST = New System.Windows.Forms.DateTimePicker()
        Me.LblET = New System.Windows.Forms.Label()
        Me.LblST = New System.Windows.Forms.Label()
        Me.TxtBxShift = New System.Windows.Forms.TextBox()
        Me.LblShift = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblAbsTime = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkW3W5 = New System.Windows.Forms.CheckBox()
        Me.chkW3W4 = New System.Windows.Forms.CheckBox()
        Me.chkW3W3 = New System.Windows.Forms.CheckBox()
        Me.chkW3W2 = New System.Windows.Forms.CheckBox()
        Me.chkW3W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyHalfDay = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkW2W5 = New System.Windows.Forms.CheckBox()
        Me.chkW2W4 = New System.Windows.Forms.CheckBox()
        Me.chkW2W3 = New System.Windows.Forms.CheckBox()
        Me.chkW2W2 = New System.Windows.Forms.CheckBox()
        Me.chkW2W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyOff2 = New System.Windows.Forms.ComboBox()
        Me.chkDeductBreakHrs = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkW1W5 = New System.Windows.Forms.CheckBox()
        Me.chkW1W4 = New System.Windows.Forms.CheckBox()
        Me.chkW1W3 = New System.Windows.Forms.CheckBox()
        Me.chkW1W2 = New System.Windows.Forms.CheckBox()
        Me.chkW1W1 = New System.Windows.Forms.CheckBox()
        Me.cmbWeeklyOff1 = New System.Windows.Forms.ComboBox()
        Me.cmbAttendanceFormula = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEarlyGoingGraceTime = New System.Windows.Forms.TextBox()
        Me.txtAbsentMinutes = New System.Windows.Forms.TextBox()
        Me.LblHdTime = New System.Windows.Forms.Label()
        Me.txtHalfDayMins = New System.Windows.Forms.TextBox()
        Me.LblGraceTime = New System.Windows.Forms.Label()
        Me.txtLateGraceTime = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpBreak2.SuspendLayout()
        Me.grpBreak1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(694, 310)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkFlexShift)
        Me.TabPage1.Controls.Add(Me.grpBreak2)
        Me.TabPage1.Controls.Add(Me.chkBreak2)
        Me.TabPage1.Controls.Add(Me.grpBreak1)
        Me.TabPage1.Controls.Add(Me.chkBreak1)
        Me.TabPage1.Controls.Add(Me.chkNightShift)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TimePickerET)
        Me.TabPage1.Controls.Add(Me.TimePickerST)
        Me.TabPage1.Controls.Add(Me.LblET)
        Me.TabPage1.Controls.Add(Me.LblST)
        Me.TabPage1.Controls.Add(Me.TxtBxShift)
        Me.TabPage1.Controls.Add(Me.LblShift)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(686, 284)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Default Shift"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkFlexShift
        '
        Me.chkFlexShift.AutoSize = True
        Me.chkFlexShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkFlexShift.Location = New System.Drawing.Point(311, 38)
        Me.chkFlexShift.Name = "chkFlexShift"
        Me.chkFlexShift.Size = New System.Drawing.Size(85, 17)
        Me.chkFlexShift.TabIndex = 65
        Me.chkFlexShift.Text = "Flexible Shift"
        Me.chkFlexShift.UseVisualStyleBackColor = True
        '
        'grpBreak2
        '
        Me.grpBreak2.Controls.Add(Me.TimePickerBR2ET)
        Me.grpBreak2.Controls.Add(Me.TimePickerBR2ST)
        Me.grpBreak2.Controls.Add(Me.Label4)
        Me.grpBreak2.Controls.Add(Me.Label5)
        Me.grpBreak2.Location = New System.Drawing.Point(11, 210)
        Me.grpBreak2.Name = "grpBreak2"
        Me.grpBreak2.Size = New System.Drawing.Size(398, 46)
        Me.grpBreak2.TabIndex = 64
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
        Me.chkBreak2.Location = New System.Drawing.Point(12, 186)
        Me.chkBreak2.Name = "chkBreak2"
        Me.chkBreak2.Size = New System.Drawing.Size(60, 17)
        Me.chkBreak2.TabIndex = 63
        Me.chkBreak2.Text = "Break2"
        Me.chkBreak2.UseVisualStyleBackColor = True
        '
        'grpBreak1
        '
        Me.grpBreak1.Controls.Add(Me.TimePickerBR1ET)
        Me.grpBreak1.Controls.Add(Me.TimePickerBR1ST)
        Me.grpBreak1.Controls.Add(Me.Label3)
        Me.grpBreak1.Controls.Add(Me.Label6)
        Me.grpBreak1.Location = New System.Drawing.Point(11, 129)
        Me.grpBreak1.Name = "grpBreak1"
        Me.grpBreak1.Size = New System.Drawing.Size(398, 46)
        Me.grpBreak1.TabIndex = 62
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
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(221, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "End Time"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(4, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Break1 Start Time"
        '
        'chkBreak1
        '
        Me.chkBreak1.AutoSize = True
        Me.chkBreak1.Location = New System.Drawing.Point(14, 106)
        Me.chkBreak1.Name = "chkBreak1"
        Me.chkBreak1.Size = New System.Drawing.Size(60, 17)
        Me.chkBreak1.TabIndex = 61
        Me.chkBreak1.Text = "Break1"
        Me.chkBreak1.UseVisualStyleBackColor = True
        '
        'chkNightShift
        '
        Me.chkNightShift.AutoSize = True
        Me.chkNightShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkNightShift.Location = New System.Drawing.Point(230, 38)
        Me.chkNightShift.Name = "chkNightShift"
        Me.chkNightShift.Size = New System.Drawing.Size(75, 17)
        Me.chkNightShift.TabIndex = 54
        Me.chkNightShift.Text = "Night Shift"
        Me.chkNightShift.UseVisualStyleBackColor = True
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCode.Location = New System.Drawing.Point(110, 36)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(104, 20)
        Me.txtCode.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(11, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Code"
        '
        'TimePickerET
        '
        Me.TimePickerET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerET.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerET.Location = New System.Drawing.Point(297, 71)
        Me.TimePickerET.Name = "TimePickerET"
        Me.TimePickerET.ShowUpDown = True
        Me.TimePickerET.Size = New System.Drawing.Size(104, 20)
        Me.TimePickerET.TabIndex = 56
        '
        'TimePickerST
        '
        Me.TimePickerST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TimePickerST.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.TimePickerST.Location = New System.Drawing.Point(110, 71)
        Me.TimePickerST.Name = "TimePickerST"
        Me.TimePickerST.ShowUpDown = True
        Me.TimePickerST.Size = New System.Drawing.Size(104, 20)
        Me.TimePickerST.TabIndex = 55
        '
        'LblET
        '
        Me.LblET.AutoSize = True
        Me.LblET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblET.Location = New System.Drawing.Point(227, 75)
        Me.LblET.Name = "LblET"
        Me.LblET.Size = New System.Drawing.Size(52, 13)
        Me.LblET.TabIndex = 59
        Me.LblET.Text = "End Time"
        '
        'LblST
        '
        Me.LblST.AutoSize = True
        Me.LblST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblST.Location = New System.Drawing.Point(11, 75)
        Me.LblST.Name = "LblST"
        Me.LblST.Size = New System.Drawing.Size(55, 13)
        Me.LblST.TabIndex = 58
        Me.LblST.Text = "Start Time"
        '
        'TxtBxShift
        '
        Me.TxtBxShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxShift.Location = New System.Drawing.Point(110, 7)
        Me.TxtBxShift.Name = "TxtBxShift"
        Me.TxtBxShift.Size = New System.Drawing.Size(291, 20)
        Me.TxtBxShift.TabIndex = 52
        '
        'LblShift
        '
        Me.LblShift.AutoSize = True
        Me.LblShift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblShift.Location = New System.Drawing.Point(11, 11)
        Me.LblShift.Name = "LblShift"
        Me.LblShift.Size = New System.Drawing.Size(28, 13)
        Me.LblShift.TabIndex = 57
        Me.LblShift.Text = "Shift"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblAbsTime)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.chkDeductBreakHrs)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.cmbAttendanceFormula)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txtEarlyGoingGraceTime)
        Me.TabPage2.Controls.Add(Me.txtAbsentMinutes)
        Me.TabPage2.Controls.Add(Me.LblHdTime)
        Me.TabPage2.Controls.Add(Me.txtHalfDayMins)
        Me.TabPage2.Controls.Add(Me.LblGraceTime)
        Me.TabPage2.Controls.Add(Me.txtLateGraceTime)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(686, 284)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Default Attendance Rules"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblAbsTime
        '
        Me.LblAbsTime.AutoSize = True
        Me.LblAbsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblAbsTime.Location = New System.Drawing.Point(9, 156)
        Me.LblAbsTime.Name = "LblAbsTime"
        Me.LblAbsTime.Size = New System.Drawing.Size(211, 13)
        Me.LblAbsTime.TabIndex = 84
        Me.LblAbsTime.Text = "Full day Absent if worked less than (in mins)"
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
        Me.GroupBox3.Location = New System.Drawing.Point(313, 161)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox3.TabIndex = 89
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkW2W5)
        Me.GroupBox2.Controls.Add(Me.chkW2W4)
        Me.GroupBox2.Controls.Add(Me.chkW2W3)
        Me.GroupBox2.Controls.Add(Me.chkW2W2)
        Me.GroupBox2.Controls.Add(Me.chkW2W1)
        Me.GroupBox2.Controls.Add(Me.cmbWeeklyOff2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(313, 84)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox2.TabIndex = 88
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
        'chkDeductBreakHrs
        '
        Me.chkDeductBreakHrs.AutoSize = True
        Me.chkDeductBreakHrs.Location = New System.Drawing.Point(12, 188)
        Me.chkDeductBreakHrs.Name = "chkDeductBreakHrs"
        Me.chkDeductBreakHrs.Size = New System.Drawing.Size(216, 17)
        Me.chkDeductBreakHrs.TabIndex = 90
        Me.chkDeductBreakHrs.Text = "Deduct Break Hours from Work duration"
        Me.chkDeductBreakHrs.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(313, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox1.TabIndex = 87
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
        'cmbAttendanceFormula
        '
        Me.cmbAttendanceFormula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttendanceFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbAttendanceFormula.FormattingEnabled = True
        Me.cmbAttendanceFormula.Location = New System.Drawing.Point(152, 23)
        Me.cmbAttendanceFormula.Name = "cmbAttendanceFormula"
        Me.cmbAttendanceFormula.Size = New System.Drawing.Size(149, 21)
        Me.cmbAttendanceFormula.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(9, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Attendance Formula"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(9, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Early Going Grace Time (in mins)"
        '
        'txtEarlyGoingGraceTime
        '
        Me.txtEarlyGoingGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtEarlyGoingGraceTime.Location = New System.Drawing.Point(240, 89)
        Me.txtEarlyGoingGraceTime.Name = "txtEarlyGoingGraceTime"
        Me.txtEarlyGoingGraceTime.Size = New System.Drawing.Size(61, 20)
        Me.txtEarlyGoingGraceTime.TabIndex = 78
        '
        'txtAbsentMinutes
        '
        Me.txtAbsentMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtAbsentMinutes.Location = New System.Drawing.Point(253, 156)
        Me.txtAbsentMinutes.Name = "txtAbsentMinutes"
        Me.txtAbsentMinutes.Size = New System.Drawing.Size(48, 20)
        Me.txtAbsentMinutes.TabIndex = 80
        '
        'LblHdTime
        '
        Me.LblHdTime.AutoSize = True
        Me.LblHdTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblHdTime.Location = New System.Drawing.Point(9, 122)
        Me.LblHdTime.Name = "LblHdTime"
        Me.LblHdTime.Size = New System.Drawing.Size(178, 13)
        Me.LblHdTime.TabIndex = 83
        Me.LblHdTime.Text = "Half day if worked less than (in mins)"
        '
        'txtHalfDayMins
        '
        Me.txtHalfDayMins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtHalfDayMins.Location = New System.Drawing.Point(253, 122)
        Me.txtHalfDayMins.Name = "txtHalfDayMins"
        Me.txtHalfDayMins.Size = New System.Drawing.Size(48, 20)
        Me.txtHalfDayMins.TabIndex = 79
        '
        'LblGraceTime
        '
        Me.LblGraceTime.AutoSize = True
        Me.LblGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblGraceTime.Location = New System.Drawing.Point(9, 55)
        Me.LblGraceTime.Name = "LblGraceTime"
        Me.LblGraceTime.Size = New System.Drawing.Size(165, 13)
        Me.LblGraceTime.TabIndex = 82
        Me.LblGraceTime.Text = "Late Coming Grace Time (in mins)"
        '
        'txtLateGraceTime
        '
        Me.txtLateGraceTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtLateGraceTime.Location = New System.Drawing.Point(240, 56)
        Me.txtLateGraceTime.Name = "txtLateGraceTime"
        Me.txtLateGraceTime.Size = New System.Drawing.Size(61, 20)
        Me.txtLateGraceTime.TabIndex = 77
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(258, 328)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(80, 23)
        Me.BtnSave.TabIndex = 17
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(347, 328)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 23)
        Me.BtnCancel.TabIndex = 18
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'frmMasterSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 354)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmMasterSettings"
        Me.Text = "Master Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.grpBreak2.ResumeLayout(False)
        Me.grpBreak2.PerformLayout()
        Me.grpBreak1.ResumeLayout(False)
        Me.grpBreak1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LblAbsTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW3W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW3W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyHalfDay As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW2W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW2W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyOff2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkDeductBreakHrs As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkW1W5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkW1W1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWeeklyOff1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAttendanceFormula As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEarlyGoingGraceTime As System.Windows.Forms.TextBox
    Friend WithEvents txtAbsentMinutes As System.Windows.Forms.TextBox
    Friend WithEvents LblHdTime As System.Windows.Forms.Label
    Friend WithEvents txtHalfDayMins As System.Windows.Forms.TextBox
    Friend WithEvents LblGraceTime As System.Windows.Forms.Label
    Friend WithEvents txtLateGraceTime As System.Windows.Forms.TextBox
    Friend WithEvents chkFlexShift As System.Windows.Forms.CheckBox
    Friend WithEvents grpBreak2 As System.Windows.Forms.GroupBox
    Friend WithEvents TimePickerBR2ET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerBR2ST As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkBreak2 As System.Windows.Forms.CheckBox
    Friend WithEvents grpBreak1 As System.Windows.Forms.GroupBox
    Friend WithEvents TimePickerBR1ET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerBR1ST As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkBreak1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNightShift As System.Windows.Forms.CheckBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TimePickerET As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimePickerST As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblET As System.Windows.Forms.Label
    Friend WithEvents LblST As System.Windows.Forms.Label
    Friend WithEvents TxtBxShift As System.Windows.Forms.TextBox
    Friend WithEvents LblShift As System.Windows.Forms.Label
End Class
