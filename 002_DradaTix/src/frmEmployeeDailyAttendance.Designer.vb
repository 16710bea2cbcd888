<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeDailyAttendance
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeDailyAttendance))
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DTPickerTo_PR = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate_PR = New System.Windows.Forms.Label()
        Me.DTPickerFrom_PR = New System.Windows.Forms.DateTimePicker()
        Me.lblFromDate_PR = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbEmployeeStatus = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.txtEmployeeId = New System.Windows.Forms.TextBox()
        Me.txtEmployeename = New System.Windows.Forms.TextBox()
        Me.cmbLogType = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CompanyTree1 = New DradaTix.CompanyTree()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditEmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnlast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.txtPageSize = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnPageSize = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.DTPickerTo_PR)
        Me.Panel4.Controls.Add(Me.lblToDate_PR)
        Me.Panel4.Controls.Add(Me.DTPickerFrom_PR)
        Me.Panel4.Controls.Add(Me.lblFromDate_PR)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.cmbEmployeeStatus)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.btnFilter)
        Me.Panel4.Controls.Add(Me.txtEmployeeId)
        Me.Panel4.Controls.Add(Me.txtEmployeename)
        Me.Panel4.Controls.Add(Me.cmbLogType)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(52, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1295, 55)
        Me.Panel4.TabIndex = 1
        '
        'DTPickerTo_PR
        '
        Me.DTPickerTo_PR.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerTo_PR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerTo_PR.Location = New System.Drawing.Point(323, 17)
        Me.DTPickerTo_PR.Margin = New System.Windows.Forms.Padding(4)
        Me.DTPickerTo_PR.Name = "DTPickerTo_PR"
        Me.DTPickerTo_PR.Size = New System.Drawing.Size(137, 22)
        Me.DTPickerTo_PR.TabIndex = 44
        '
        'lblToDate_PR
        '
        Me.lblToDate_PR.AutoSize = True
        Me.lblToDate_PR.Location = New System.Drawing.Point(288, 22)
        Me.lblToDate_PR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblToDate_PR.Name = "lblToDate_PR"
        Me.lblToDate_PR.Size = New System.Drawing.Size(25, 17)
        Me.lblToDate_PR.TabIndex = 43
        Me.lblToDate_PR.Text = "To"
        '
        'DTPickerFrom_PR
        '
        Me.DTPickerFrom_PR.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerFrom_PR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerFrom_PR.Location = New System.Drawing.Point(127, 17)
        Me.DTPickerFrom_PR.Margin = New System.Windows.Forms.Padding(4)
        Me.DTPickerFrom_PR.Name = "DTPickerFrom_PR"
        Me.DTPickerFrom_PR.Size = New System.Drawing.Size(137, 22)
        Me.DTPickerFrom_PR.TabIndex = 42
        '
        'lblFromDate_PR
        '
        Me.lblFromDate_PR.AutoSize = True
        Me.lblFromDate_PR.Location = New System.Drawing.Point(77, 22)
        Me.lblFromDate_PR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFromDate_PR.Name = "lblFromDate_PR"
        Me.lblFromDate_PR.Size = New System.Drawing.Size(40, 17)
        Me.lblFromDate_PR.TabIndex = 41
        Me.lblFromDate_PR.Text = "From"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(992, 20)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 17)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Emp. Status"
        '
        'cmbEmployeeStatus
        '
        Me.cmbEmployeeStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployeeStatus.FormattingEnabled = True
        Me.cmbEmployeeStatus.Location = New System.Drawing.Point(1080, 15)
        Me.cmbEmployeeStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEmployeeStatus.Name = "cmbEmployeeStatus"
        Me.cmbEmployeeStatus.Size = New System.Drawing.Size(111, 24)
        Me.cmbEmployeeStatus.TabIndex = 52
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(805, 21)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "LogType"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(659, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 17)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(469, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Employee Id"
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(1200, 14)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(79, 28)
        Me.btnFilter.TabIndex = 53
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'txtEmployeeId
        '
        Me.txtEmployeeId.Location = New System.Drawing.Point(557, 17)
        Me.txtEmployeeId.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeeId.Name = "txtEmployeeId"
        Me.txtEmployeeId.Size = New System.Drawing.Size(96, 22)
        Me.txtEmployeeId.TabIndex = 46
        '
        'txtEmployeename
        '
        Me.txtEmployeename.Location = New System.Drawing.Point(708, 16)
        Me.txtEmployeename.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmployeename.Name = "txtEmployeename"
        Me.txtEmployeename.Size = New System.Drawing.Size(96, 22)
        Me.txtEmployeename.TabIndex = 48
        '
        'cmbLogType
        '
        Me.cmbLogType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogType.FormattingEnabled = True
        Me.cmbLogType.Location = New System.Drawing.Point(875, 15)
        Me.cmbLogType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLogType.Name = "cmbLogType"
        Me.cmbLogType.Size = New System.Drawing.Size(108, 24)
        Me.cmbLogType.TabIndex = 50
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CompanyTree1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1347, 276)
        Me.SplitContainer1.SplitterDistance = 444
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 3
        '
        'CompanyTree1
        '
        Me.CompanyTree1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CompanyTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CompanyTree1.Location = New System.Drawing.Point(0, 0)
        Me.CompanyTree1.Margin = New System.Windows.Forms.Padding(5)
        Me.CompanyTree1.Name = "CompanyTree1"
        Me.CompanyTree1.Size = New System.Drawing.Size(444, 276)
        Me.CompanyTree1.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(898, 276)
        Me.DataGridView1.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditEmployeeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(105, 28)
        '
        'EditEmployeeToolStripMenuItem
        '
        Me.EditEmployeeToolStripMenuItem.Name = "EditEmployeeToolStripMenuItem"
        Me.EditEmployeeToolStripMenuItem.Size = New System.Drawing.Size(104, 24)
        Me.EditEmployeeToolStripMenuItem.Text = "Edit"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 55)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1347, 276)
        Me.Panel2.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(267, 24)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Employee Daily Attendance"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(736, 17)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Page Size"
        '
        'btnlast
        '
        Me.btnlast.Location = New System.Drawing.Point(623, 11)
        Me.btnlast.Margin = New System.Windows.Forms.Padding(4)
        Me.btnlast.Name = "btnlast"
        Me.btnlast.Size = New System.Drawing.Size(100, 28)
        Me.btnlast.TabIndex = 57
        Me.btnlast.Text = "Last"
        Me.btnlast.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(521, 11)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(100, 28)
        Me.btnNext.TabIndex = 56
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(417, 11)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(100, 28)
        Me.btnPrev.TabIndex = 55
        Me.btnPrev.Text = "Prev"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'txtPageSize
        '
        Me.txtPageSize.Location = New System.Drawing.Point(819, 12)
        Me.txtPageSize.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPageSize.Name = "txtPageSize"
        Me.txtPageSize.Size = New System.Drawing.Size(72, 22)
        Me.txtPageSize.TabIndex = 58
        Me.txtPageSize.Text = "10000"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1347, 55)
        Me.Panel1.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 331)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1347, 49)
        Me.Panel3.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnPageSize)
        Me.Panel5.Controls.Add(Me.txtPageSize)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.btnlast)
        Me.Panel5.Controls.Add(Me.btnNext)
        Me.Panel5.Controls.Add(Me.btnPrev)
        Me.Panel5.Controls.Add(Me.btnFirst)
        Me.Panel5.Controls.Add(Me.lblPage)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(358, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(989, 49)
        Me.Panel5.TabIndex = 0
        '
        'btnPageSize
        '
        Me.btnPageSize.Location = New System.Drawing.Point(895, 10)
        Me.btnPageSize.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPageSize.Name = "btnPageSize"
        Me.btnPageSize.Size = New System.Drawing.Size(84, 28)
        Me.btnPageSize.TabIndex = 59
        Me.btnPageSize.Text = "Change"
        Me.btnPageSize.UseVisualStyleBackColor = True
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(313, 12)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(100, 28)
        Me.btnFirst.TabIndex = 54
        Me.btnFirst.Text = "First"
        Me.btnFirst.UseVisualStyleBackColor = True
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.Location = New System.Drawing.Point(5, 18)
        Me.lblPage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(281, 17)
        Me.lblPage.TabIndex = 0
        Me.lblPage.Text = "Displaying 1000 to 20000 of 40000 records"
        '
        'frmEmployeeDailyAttendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1347, 380)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmEmployeeDailyAttendance"
        Me.ShowIcon = False
        Me.Text = "frmEmployeeDailyAttendance"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CompanyTree1 As DradaTix.CompanyTree
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditEmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnlast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents txtPageSize As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnPageSize As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents DTPickerTo_PR As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate_PR As System.Windows.Forms.Label
    Friend WithEvents DTPickerFrom_PR As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFromDate_PR As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbEmployeeStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtEmployeeId As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeename As System.Windows.Forms.TextBox
    Friend WithEvents cmbLogType As System.Windows.Forms.ComboBox
End Class
