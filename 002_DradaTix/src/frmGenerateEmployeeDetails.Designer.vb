<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenerateEmployeeDetails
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
        Me.lnkDeselectAll = New System.Windows.Forms.LinkLabel()
        Me.lnkSelectAll = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lstDepartments = New System.Windows.Forms.ListBox()
        Me.chkEmployeeNameExact = New System.Windows.Forms.CheckBox()
        Me.chkEmployeeIdExact = New System.Windows.Forms.CheckBox()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCompanies = New System.Windows.Forms.ComboBox()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(190, 367)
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
        Me.Cancel_Button.Text = "Cancel"
        '
        'lnkDeselectAll
        '
        Me.lnkDeselectAll.AutoSize = True
        Me.lnkDeselectAll.Location = New System.Drawing.Point(213, 336)
        Me.lnkDeselectAll.Name = "lnkDeselectAll"
        Me.lnkDeselectAll.Size = New System.Drawing.Size(65, 13)
        Me.lnkDeselectAll.TabIndex = 35
        Me.lnkDeselectAll.TabStop = True
        Me.lnkDeselectAll.Text = "DeSelect All"
        '
        'lnkSelectAll
        '
        Me.lnkSelectAll.AutoSize = True
        Me.lnkSelectAll.Location = New System.Drawing.Point(156, 336)
        Me.lnkSelectAll.Name = "lnkSelectAll"
        Me.lnkSelectAll.Size = New System.Drawing.Size(51, 13)
        Me.lnkSelectAll.TabIndex = 34
        Me.lnkSelectAll.TabStop = True
        Me.lnkSelectAll.Text = "Select All"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Departments"
        '
        'lstDepartments
        '
        Me.lstDepartments.FormattingEnabled = True
        Me.lstDepartments.Location = New System.Drawing.Point(100, 145)
        Me.lstDepartments.Name = "lstDepartments"
        Me.lstDepartments.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstDepartments.Size = New System.Drawing.Size(178, 186)
        Me.lstDepartments.TabIndex = 33
        '
        'chkEmployeeNameExact
        '
        Me.chkEmployeeNameExact.AutoSize = True
        Me.chkEmployeeNameExact.Location = New System.Drawing.Point(284, 104)
        Me.chkEmployeeNameExact.Name = "chkEmployeeNameExact"
        Me.chkEmployeeNameExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeNameExact.TabIndex = 31
        Me.chkEmployeeNameExact.Text = "Exact"
        Me.chkEmployeeNameExact.UseVisualStyleBackColor = True
        '
        'chkEmployeeIdExact
        '
        Me.chkEmployeeIdExact.AutoSize = True
        Me.chkEmployeeIdExact.Location = New System.Drawing.Point(284, 65)
        Me.chkEmployeeIdExact.Name = "chkEmployeeIdExact"
        Me.chkEmployeeIdExact.Size = New System.Drawing.Size(53, 17)
        Me.chkEmployeeIdExact.TabIndex = 28
        Me.chkEmployeeIdExact.Text = "Exact"
        Me.chkEmployeeIdExact.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(100, 63)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeeId.TabIndex = 27
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(100, 102)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(178, 20)
        Me.txtEmployeename.TabIndex = 30
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Company"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Employee Id"
        '
        'cmbCompanies
        '
        Me.cmbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompanies.FormattingEnabled = True
        Me.cmbCompanies.Location = New System.Drawing.Point(100, 19)
        Me.cmbCompanies.Name = "cmbCompanies"
        Me.cmbCompanies.Size = New System.Drawing.Size(178, 21)
        Me.cmbCompanies.TabIndex = 25
        '
        'frmGenerateEmployeeDetails
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(348, 408)
        Me.Controls.Add(Me.lnkDeselectAll)
        Me.Controls.Add(Me.lnkSelectAll)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstDepartments)
        Me.Controls.Add(Me.chkEmployeeNameExact)
        Me.Controls.Add(Me.chkEmployeeIdExact)
        Me.Controls.Add(Me.txtEmployeeId)
        Me.Controls.Add(Me.txtEmployeename)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbCompanies)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGenerateEmployeeDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generate Employee Details Report"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lnkDeselectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSelectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstDepartments As System.Windows.Forms.ListBox
    Friend WithEvents chkEmployeeNameExact As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployeeIdExact As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCompanies As System.Windows.Forms.ComboBox

End Class
