<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditHoliday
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditHoliday))
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.TxtBxName = New System.Windows.Forms.TextBox()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblName = New System.Windows.Forms.Label()
        Me.DTPickerHDate = New System.Windows.Forms.DateTimePicker()
        Me.cmbHolidayGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(361, 166)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(120, 28)
        Me.BtnCancel.TabIndex = 59
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(233, 166)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(120, 28)
        Me.BtnSave.TabIndex = 58
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'TxtBxName
        '
        Me.TxtBxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxName.Location = New System.Drawing.Point(233, 55)
        Me.TxtBxName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxName.Name = "TxtBxName"
        Me.TxtBxName.Size = New System.Drawing.Size(247, 23)
        Me.TxtBxName.TabIndex = 49
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDate.Location = New System.Drawing.Point(20, 21)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(89, 17)
        Me.LblDate.TabIndex = 43
        Me.LblDate.Text = "Holiday Date"
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblName.Location = New System.Drawing.Point(19, 55)
        Me.LblName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(86, 17)
        Me.LblName.TabIndex = 42
        Me.LblName.Text = "Holiday Title"
        '
        'DTPickerHDate
        '
        Me.DTPickerHDate.CustomFormat = "dd-MMMM-yyyy"
        Me.DTPickerHDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DTPickerHDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerHDate.Location = New System.Drawing.Point(233, 21)
        Me.DTPickerHDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DTPickerHDate.Name = "DTPickerHDate"
        Me.DTPickerHDate.Size = New System.Drawing.Size(247, 23)
        Me.DTPickerHDate.TabIndex = 48
        '
        'cmbHolidayGroup
        '
        Me.cmbHolidayGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHolidayGroup.FormattingEnabled = True
        Me.cmbHolidayGroup.Location = New System.Drawing.Point(233, 98)
        Me.cmbHolidayGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbHolidayGroup.Name = "cmbHolidayGroup"
        Me.cmbHolidayGroup.Size = New System.Drawing.Size(247, 24)
        Me.cmbHolidayGroup.TabIndex = 60
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(20, 102)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Holiday Group"
        '
        'FrmAddEditHoliday
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 223)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbHolidayGroup)
        Me.Controls.Add(Me.DTPickerHDate)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.TxtBxName)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.LblName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditHoliday"
        Me.ShowIcon = False
        Me.Text = "AddEdit Holiday"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TxtBxName As System.Windows.Forms.TextBox
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents DTPickerHDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbHolidayGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
