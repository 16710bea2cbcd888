<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditOnDuty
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
        Me.lblInTime = New System.Windows.Forms.Label()
        Me.DTPickerInTime = New System.Windows.Forms.DateTimePicker()
        Me.lblOutTime = New System.Windows.Forms.Label()
        Me.DTPickerOutTime = New System.Windows.Forms.DateTimePicker()
        Me.DTToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.btnApprovedDate = New System.Windows.Forms.Button()
        Me.txtApprovedDate = New System.Windows.Forms.TextBox()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.DTPickerFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblStatusApprovedDate = New System.Windows.Forms.Label()
        Me.lblStatusApprovedBy = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblReason = New System.Windows.Forms.Label()
        Me.lblLeaveDate = New System.Windows.Forms.Label()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(297, 316)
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
        'lblInTime
        '
        Me.lblInTime.AutoSize = True
        Me.lblInTime.Location = New System.Drawing.Point(14, 55)
        Me.lblInTime.Name = "lblInTime"
        Me.lblInTime.Size = New System.Drawing.Size(42, 13)
        Me.lblInTime.TabIndex = 5
        Me.lblInTime.Text = "In Time"
        '
        'DTPickerInTime
        '
        Me.DTPickerInTime.CustomFormat = "HH:mm:ss"
        Me.DTPickerInTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTPickerInTime.Location = New System.Drawing.Point(85, 51)
        Me.DTPickerInTime.Name = "DTPickerInTime"
        Me.DTPickerInTime.ShowUpDown = True
        Me.DTPickerInTime.Size = New System.Drawing.Size(126, 20)
        Me.DTPickerInTime.TabIndex = 6
        '
        'lblOutTime
        '
        Me.lblOutTime.AutoSize = True
        Me.lblOutTime.Location = New System.Drawing.Point(220, 52)
        Me.lblOutTime.Name = "lblOutTime"
        Me.lblOutTime.Size = New System.Drawing.Size(50, 13)
        Me.lblOutTime.TabIndex = 7
        Me.lblOutTime.Text = "Out Time"
        '
        'DTPickerOutTime
        '
        Me.DTPickerOutTime.CustomFormat = "HH:mm:ss"
        Me.DTPickerOutTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DTPickerOutTime.Location = New System.Drawing.Point(301, 48)
        Me.DTPickerOutTime.Name = "DTPickerOutTime"
        Me.DTPickerOutTime.ShowUpDown = True
        Me.DTPickerOutTime.Size = New System.Drawing.Size(121, 20)
        Me.DTPickerOutTime.TabIndex = 8
        '
        'DTToDate
        '
        Me.DTToDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTToDate.Location = New System.Drawing.Point(301, 16)
        Me.DTToDate.Name = "DTToDate"
        Me.DTToDate.Size = New System.Drawing.Size(121, 20)
        Me.DTToDate.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(220, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "To Date"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(85, 222)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(341, 62)
        Me.txtRemark.TabIndex = 19
        '
        'lblRemark
        '
        Me.lblRemark.AutoSize = True
        Me.lblRemark.Location = New System.Drawing.Point(14, 226)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(44, 13)
        Me.lblRemark.TabIndex = 18
        Me.lblRemark.Text = "Remark"
        '
        'btnApprovedDate
        '
        Me.btnApprovedDate.Location = New System.Drawing.Point(400, 83)
        Me.btnApprovedDate.Name = "btnApprovedDate"
        Me.btnApprovedDate.Size = New System.Drawing.Size(25, 23)
        Me.btnApprovedDate.TabIndex = 13
        Me.btnApprovedDate.Text = "..."
        Me.btnApprovedDate.UseVisualStyleBackColor = True
        '
        'txtApprovedDate
        '
        Me.txtApprovedDate.Location = New System.Drawing.Point(301, 84)
        Me.txtApprovedDate.Name = "txtApprovedDate"
        Me.txtApprovedDate.Size = New System.Drawing.Size(100, 20)
        Me.txtApprovedDate.TabIndex = 12
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.Location = New System.Drawing.Point(85, 118)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.Size = New System.Drawing.Size(340, 20)
        Me.txtApprovedBy.TabIndex = 15
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"Applied", "Approved", "Rejected"})
        Me.cmbStatus.Location = New System.Drawing.Point(85, 84)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(125, 21)
        Me.cmbStatus.TabIndex = 10
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(86, 150)
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(341, 62)
        Me.txtReason.TabIndex = 17
        '
        'DTPickerFromDate
        '
        Me.DTPickerFromDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTPickerFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPickerFromDate.Location = New System.Drawing.Point(85, 16)
        Me.DTPickerFromDate.Name = "DTPickerFromDate"
        Me.DTPickerFromDate.Size = New System.Drawing.Size(126, 20)
        Me.DTPickerFromDate.TabIndex = 2
        '
        'lblStatusApprovedDate
        '
        Me.lblStatusApprovedDate.AutoSize = True
        Me.lblStatusApprovedDate.Location = New System.Drawing.Point(220, 88)
        Me.lblStatusApprovedDate.Name = "lblStatusApprovedDate"
        Me.lblStatusApprovedDate.Size = New System.Drawing.Size(79, 13)
        Me.lblStatusApprovedDate.TabIndex = 11
        Me.lblStatusApprovedDate.Text = "Approved Date"
        '
        'lblStatusApprovedBy
        '
        Me.lblStatusApprovedBy.AutoSize = True
        Me.lblStatusApprovedBy.Location = New System.Drawing.Point(14, 122)
        Me.lblStatusApprovedBy.Name = "lblStatusApprovedBy"
        Me.lblStatusApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.lblStatusApprovedBy.TabIndex = 14
        Me.lblStatusApprovedBy.Text = "Approved By"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(14, 88)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Status"
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Location = New System.Drawing.Point(14, 154)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(44, 13)
        Me.lblReason.TabIndex = 16
        Me.lblReason.Text = "Reason"
        '
        'lblLeaveDate
        '
        Me.lblLeaveDate.AutoSize = True
        Me.lblLeaveDate.Location = New System.Drawing.Point(14, 20)
        Me.lblLeaveDate.Name = "lblLeaveDate"
        Me.lblLeaveDate.Size = New System.Drawing.Size(56, 13)
        Me.lblLeaveDate.TabIndex = 1
        Me.lblLeaveDate.Text = "From Date"
        '
        'frmAddEditOnDuty
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(455, 357)
        Me.Controls.Add(Me.DTToDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.lblRemark)
        Me.Controls.Add(Me.btnApprovedDate)
        Me.Controls.Add(Me.txtApprovedDate)
        Me.Controls.Add(Me.txtApprovedBy)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.DTPickerFromDate)
        Me.Controls.Add(Me.lblStatusApprovedDate)
        Me.Controls.Add(Me.lblStatusApprovedBy)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.lblLeaveDate)
        Me.Controls.Add(Me.DTPickerOutTime)
        Me.Controls.Add(Me.lblOutTime)
        Me.Controls.Add(Me.DTPickerInTime)
        Me.Controls.Add(Me.lblInTime)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddEditOnDuty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAddEditOnDuty"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblInTime As System.Windows.Forms.Label
    Friend WithEvents DTPickerInTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOutTime As System.Windows.Forms.Label
    Friend WithEvents DTPickerOutTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents btnApprovedDate As System.Windows.Forms.Button
    Friend WithEvents txtApprovedDate As System.Windows.Forms.TextBox
    Friend WithEvents txtApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents DTPickerFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblStatusApprovedDate As System.Windows.Forms.Label
    Friend WithEvents lblStatusApprovedBy As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblLeaveDate As System.Windows.Forms.Label
End Class
