<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RandomCheckPunchReport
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
        Me.lnkDeselectAll = New System.Windows.Forms.LinkLabel()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lstDepartments = New System.Windows.Forms.ListBox()
        Me.chkEmployeeNameExact = New System.Windows.Forms.CheckBox()
        Me.chkEmployeeIdExact = New System.Windows.Forms.CheckBox()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.DTFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCompanies = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTToDate = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lnkDeselectAll
        '
        Me.lnkDeselectAll.AutoSize = True
        Me.lnkDeselectAll.Location = New System.Drawing.Point(529, 214)
        Me.lnkDeselectAll.Name = "lnkDeselectAll"
        Me.lnkDeselectAll.Size = New System.Drawing.Size(65, 13)
        Me.lnkDeselectAll.TabIndex = 40
        Me.lnkDeselectAll.TabStop = True
        Me.lnkDeselectAll.Text = "DeSelect All"
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Location = New System.Drawing.Point(472, 214)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(51, 13)
        Me.lnkSelectAll.TabIndex = 39
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Select All"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(316, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Departments"
        '
        'lstDepartments
        '
        Me.lstDepartments.FormattingEnabled = True
        Me.lstDepartments.Location = New System.Drawing.Point(401, 23)
        Me.lstDepartments.Name = "lstDepartments"
        Me.lstDepartments.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstDepartments.Size = New System.Drawing.Size(193, 186)
        Me.lstDepartments.TabIndex = 38
        '
        'chkEmployeeNameExact
        '
        Me.chkEmployeeNameExact.AutoSize = True
        Me.chkEmployeeNameExact.Location = New System.Drawing.Point(293, 187)
        Me.chkEmployeeNameExact.Name = "chkEmployeeNameExact"
        Me.chkEmployeeNameExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeNameExact.TabIndex = 36
        Me.chkEmployeeNameExact.Text = "Exact"
        Me.chkEmployeeNameExact.UseVisualStyleBackColor = True
        '
        'chkEmployeeIdExact
        '
        Me.chkEmployeeIdExact.AutoSize = True
        Me.chkEmployeeIdExact.Location = New System.Drawing.Point(293, 148)
        Me.chkEmployeeIdExact.Name = "chkEmployeeIdExact"
        Me.chkEmployeeIdExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeIdExact.TabIndex = 33
        Me.chkEmployeeIdExact.Text = "Exact"
        Me.chkEmployeeIdExact.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(109, 146)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeeId.TabIndex = 32
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(109, 185)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeename.TabIndex = 35
        '
        'DTFromDate
        '
        Me.DTFromDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFromDate.Location = New System.Drawing.Point(109, 64)
        Me.DTFromDate.Name = "DTFromDate"
        Me.DTFromDate.Size = New System.Drawing.Size(110, 20)
        Me.DTFromDate.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "From Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Company"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Employee Id"
        '
        'cmbCompanies
        '
        Me.cmbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompanies.FormattingEnabled = True
        Me.cmbCompanies.Location = New System.Drawing.Point(109, 25)
        Me.cmbCompanies.Name = "cmbCompanies"
        Me.cmbCompanies.Size = New System.Drawing.Size(178, 21)
        Me.cmbCompanies.TabIndex = 26
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.63158!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.36842!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(404, 240)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(190, 29)
        Me.TableLayoutPanel2.TabIndex = 24
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Location = New System.Drawing.Point(4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Generate Report"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(122, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Close"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "To Date"
        '
        'DTToDate
        '
        Me.DTToDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTToDate.Location = New System.Drawing.Point(109, 105)
        Me.DTToDate.Name = "DTToDate"
        Me.DTToDate.Size = New System.Drawing.Size(110, 20)
        Me.DTToDate.TabIndex = 30
        '
        'RandomCheckPunchReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 281)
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
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCompanies)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RandomCheckPunchReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Random Check Punch Report"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnkDeselectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSelectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstDepartments As System.Windows.Forms.ListBox
    Friend WithEvents chkEmployeeNameExact As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployeeIdExact As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents DTFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCompanies As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DTToDate As System.Windows.Forms.DateTimePicker

End Class
