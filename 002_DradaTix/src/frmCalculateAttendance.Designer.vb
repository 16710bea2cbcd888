<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculateAttendance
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCompanies = New System.Windows.Forms.ComboBox()
        Me.DTFromDate = New System.Windows.Forms.DateTimePicker()
        Me.DTToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkEmployeeNameExact = New System.Windows.Forms.CheckBox()
        Me.chkEmployeeIdExact = New System.Windows.Forms.CheckBox()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.lstDepartments = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.lnkDeselectAll = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkOverwrite = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(461, 249)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Close"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Company"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Employee Id"
        '
        'cmbCompanies
        '
        Me.cmbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompanies.FormattingEnabled = True
        Me.cmbCompanies.Location = New System.Drawing.Point(119, 19)
        Me.cmbCompanies.Name = "cmbCompanies"
        Me.cmbCompanies.Size = New System.Drawing.Size(178, 21)
        Me.cmbCompanies.TabIndex = 2
        '
        'DTFromDate
        '
        Me.DTFromDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFromDate.Location = New System.Drawing.Point(119, 58)
        Me.DTFromDate.Name = "DTFromDate"
        Me.DTFromDate.Size = New System.Drawing.Size(178, 20)
        Me.DTFromDate.TabIndex = 4
        '
        'DTToDate
        '
        Me.DTToDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTToDate.Location = New System.Drawing.Point(119, 99)
        Me.DTToDate.Name = "DTToDate"
        Me.DTToDate.Size = New System.Drawing.Size(178, 20)
        Me.DTToDate.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "From Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "To Date"
        '
        'chkEmployeeNameExact
        '
        Me.chkEmployeeNameExact.AutoSize = True
        Me.chkEmployeeNameExact.Location = New System.Drawing.Point(303, 181)
        Me.chkEmployeeNameExact.Name = "chkEmployeeNameExact"
        Me.chkEmployeeNameExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeNameExact.TabIndex = 12
        Me.chkEmployeeNameExact.Text = "Exact"
        Me.chkEmployeeNameExact.UseVisualStyleBackColor = True
        '
        'chkEmployeeIdExact
        '
        Me.chkEmployeeIdExact.AutoSize = True
        Me.chkEmployeeIdExact.Location = New System.Drawing.Point(303, 142)
        Me.chkEmployeeIdExact.Name = "chkEmployeeIdExact"
        Me.chkEmployeeIdExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeIdExact.TabIndex = 9
        Me.chkEmployeeIdExact.Text = "Exact"
        Me.chkEmployeeIdExact.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(119, 144)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeeId.TabIndex = 8
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(119, 183)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeename.TabIndex = 11
        '
        'lstDepartments
        '
        Me.lstDepartments.FormattingEnabled = True
        Me.lstDepartments.Location = New System.Drawing.Point(411, 19)
        Me.lstDepartments.Name = "lstDepartments"
        Me.lstDepartments.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstDepartments.Size = New System.Drawing.Size(193, 186)
        Me.lstDepartments.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(321, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Departments"
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Location = New System.Drawing.Point(482, 208)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(51, 13)
        Me.lnkSelectAll.TabIndex = 17
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Select All"
        '
        'lnkDeselectAll
        '
        Me.lnkDeselectAll.AutoSize = True
        Me.lnkDeselectAll.Location = New System.Drawing.Point(539, 208)
        Me.lnkDeselectAll.Name = "lnkDeselectAll"
        Me.lnkDeselectAll.Size = New System.Drawing.Size(65, 13)
        Me.lnkDeselectAll.TabIndex = 18
        Me.lnkDeselectAll.TabStop = True
        Me.lnkDeselectAll.Text = "DeSelect All"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 262)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Label7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(172, 262)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 257)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'chkOverwrite
        '
        Me.chkOverwrite.AutoSize = True
        Me.chkOverwrite.Location = New System.Drawing.Point(119, 226)
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.Size = New System.Drawing.Size(190, 17)
        Me.chkOverwrite.TabIndex = 13
        Me.chkOverwrite.Text = "Overwrite Edited Values (Overtime)"
        Me.chkOverwrite.UseVisualStyleBackColor = True
        '
        'frmCalculateAttendance
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(619, 290)
        Me.Controls.Add(Me.chkOverwrite)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lnkDeselectAll)
        Me.Controls.Add(Me.lnkSelectAll)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstDepartments)
        Me.Controls.Add(Me.chkEmployeeNameExact)
        Me.Controls.Add(Me.chkEmployeeIdExact)
        Me.Controls.Add(Me.txtEmployeeId)
        Me.Controls.Add(Me.txtEmployeename)
        Me.Controls.Add(Me.DTFromDate)
        Me.Controls.Add(Me.DTToDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCompanies)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalculateAttendance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calculate Attendance"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCompanies As System.Windows.Forms.ComboBox
    Friend WithEvents DTFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkEmployeeNameExact As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployeeIdExact As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents lstDepartments As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lnkSelectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeselectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox

End Class
