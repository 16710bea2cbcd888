<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupRestoreLogs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupRestoreLogs))
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdbRestore = New System.Windows.Forms.RadioButton()
        Me.rdbBackup = New System.Windows.Forms.RadioButton()
        Me.chkClear = New System.Windows.Forms.CheckBox()
        Me.tr_DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.tr_DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.tr_LabelToDateTime = New System.Windows.Forms.Label()
        Me.tr_LabelFromDateTime = New System.Windows.Forms.Label()
        Me.pnlWaitMessage = New System.Windows.Forms.Panel()
        Me.lblPercentage = New System.Windows.Forms.Label()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMain.SuspendLayout()
        Me.pnlWaitMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlWaitMessage)
        Me.pnlMain.Controls.Add(Me.btnClose)
        Me.pnlMain.Controls.Add(Me.btnStart)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.rdbRestore)
        Me.pnlMain.Controls.Add(Me.rdbBackup)
        Me.pnlMain.Controls.Add(Me.chkClear)
        Me.pnlMain.Controls.Add(Me.tr_DateTimePickerTo)
        Me.pnlMain.Controls.Add(Me.tr_DateTimePickerFrom)
        Me.pnlMain.Controls.Add(Me.tr_LabelToDateTime)
        Me.pnlMain.Controls.Add(Me.tr_LabelFromDateTime)
        Me.pnlMain.Location = New System.Drawing.Point(2, 6)
        Me.pnlMain.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(325, 221)
        Me.pnlMain.TabIndex = 22
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(206, 159)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 28)
        Me.btnClose.TabIndex = 31
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(111, 159)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(2)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(80, 28)
        Me.btnStart.TabIndex = 30
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Select option"
        '
        'rdbRestore
        '
        Me.rdbRestore.AutoSize = True
        Me.rdbRestore.Location = New System.Drawing.Point(188, 15)
        Me.rdbRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbRestore.Name = "rdbRestore"
        Me.rdbRestore.Size = New System.Drawing.Size(62, 17)
        Me.rdbRestore.TabIndex = 28
        Me.rdbRestore.TabStop = True
        Me.rdbRestore.Text = "Restore"
        Me.rdbRestore.UseVisualStyleBackColor = True
        '
        'rdbBackup
        '
        Me.rdbBackup.AutoSize = True
        Me.rdbBackup.Checked = True
        Me.rdbBackup.Location = New System.Drawing.Point(111, 15)
        Me.rdbBackup.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbBackup.Name = "rdbBackup"
        Me.rdbBackup.Size = New System.Drawing.Size(65, 17)
        Me.rdbBackup.TabIndex = 27
        Me.rdbBackup.TabStop = True
        Me.rdbBackup.Text = "Back up"
        Me.rdbBackup.UseVisualStyleBackColor = True
        '
        'chkClear
        '
        Me.chkClear.AutoSize = True
        Me.chkClear.Location = New System.Drawing.Point(111, 114)
        Me.chkClear.Margin = New System.Windows.Forms.Padding(2)
        Me.chkClear.Name = "chkClear"
        Me.chkClear.Size = New System.Drawing.Size(138, 17)
        Me.chkClear.TabIndex = 26
        Me.chkClear.Text = "Clear logs after back up"
        Me.chkClear.UseVisualStyleBackColor = True
        '
        'tr_DateTimePickerTo
        '
        Me.tr_DateTimePickerTo.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.tr_DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tr_DateTimePickerTo.Location = New System.Drawing.Point(111, 76)
        Me.tr_DateTimePickerTo.Name = "tr_DateTimePickerTo"
        Me.tr_DateTimePickerTo.ShowUpDown = True
        Me.tr_DateTimePickerTo.Size = New System.Drawing.Size(200, 20)
        Me.tr_DateTimePickerTo.TabIndex = 25
        '
        'tr_DateTimePickerFrom
        '
        Me.tr_DateTimePickerFrom.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.tr_DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tr_DateTimePickerFrom.Location = New System.Drawing.Point(111, 49)
        Me.tr_DateTimePickerFrom.Name = "tr_DateTimePickerFrom"
        Me.tr_DateTimePickerFrom.ShowUpDown = True
        Me.tr_DateTimePickerFrom.Size = New System.Drawing.Size(200, 20)
        Me.tr_DateTimePickerFrom.TabIndex = 24
        '
        'tr_LabelToDateTime
        '
        Me.tr_LabelToDateTime.AutoSize = True
        Me.tr_LabelToDateTime.Location = New System.Drawing.Point(15, 80)
        Me.tr_LabelToDateTime.Name = "tr_LabelToDateTime"
        Me.tr_LabelToDateTime.Size = New System.Drawing.Size(69, 13)
        Me.tr_LabelToDateTime.TabIndex = 23
        Me.tr_LabelToDateTime.Text = "To DateTime"
        '
        'tr_LabelFromDateTime
        '
        Me.tr_LabelFromDateTime.AutoSize = True
        Me.tr_LabelFromDateTime.Location = New System.Drawing.Point(15, 53)
        Me.tr_LabelFromDateTime.Name = "tr_LabelFromDateTime"
        Me.tr_LabelFromDateTime.Size = New System.Drawing.Size(79, 13)
        Me.tr_LabelFromDateTime.TabIndex = 22
        Me.tr_LabelFromDateTime.Text = "From DateTime"
        '
        'pnlWaitMessage
        '
        Me.pnlWaitMessage.BackColor = System.Drawing.Color.White
        Me.pnlWaitMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWaitMessage.Controls.Add(Me.lblPercentage)
        Me.pnlWaitMessage.Controls.Add(Me.lblWaitMessage)
        Me.pnlWaitMessage.Controls.Add(Me.PictureBox1)
        Me.pnlWaitMessage.Location = New System.Drawing.Point(58, 3)
        Me.pnlWaitMessage.Name = "pnlWaitMessage"
        Me.pnlWaitMessage.Size = New System.Drawing.Size(206, 214)
        Me.pnlWaitMessage.TabIndex = 23
        '
        'lblPercentage
        '
        Me.lblPercentage.AutoSize = True
        Me.lblPercentage.Location = New System.Drawing.Point(151, 181)
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(30, 13)
        Me.lblPercentage.TabIndex = 12
        Me.lblPercentage.Text = " (0%)"
        '
        'lblWaitMessage
        '
        Me.lblWaitMessage.AutoSize = True
        Me.lblWaitMessage.Location = New System.Drawing.Point(24, 181)
        Me.lblWaitMessage.Name = "lblWaitMessage"
        Me.lblWaitMessage.Size = New System.Drawing.Size(123, 13)
        Me.lblWaitMessage.TabIndex = 11
        Me.lblWaitMessage.Text = "Back up/Restoring Logs"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(27, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 152)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'frmBackupRestoreLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 228)
        Me.Controls.Add(Me.pnlMain)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupRestoreLogs"
        Me.Text = "Backup Restore Logs"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnlWaitMessage.ResumeLayout(False)
        Me.pnlWaitMessage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbRestore As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBackup As System.Windows.Forms.RadioButton
    Friend WithEvents chkClear As System.Windows.Forms.CheckBox
    Friend WithEvents tr_DateTimePickerTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents tr_DateTimePickerFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents tr_LabelToDateTime As System.Windows.Forms.Label
    Friend WithEvents tr_LabelFromDateTime As System.Windows.Forms.Label
    Friend WithEvents pnlWaitMessage As System.Windows.Forms.Panel
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents lblWaitMessage As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
