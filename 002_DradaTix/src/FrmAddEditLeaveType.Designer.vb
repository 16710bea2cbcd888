<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditLeaveType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditLeaveType))
        Me.ChBxPL = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtBxCFLimit = New System.Windows.Forms.TextBox()
        Me.TxtBxYearLimit = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBxDesp = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.LblType = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.TxtBxType = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLeaveTypeCode = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ChBxPL
        '
        Me.ChBxPL.AutoSize = True
        Me.ChBxPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxPL.Location = New System.Drawing.Point(195, 161)
        Me.ChBxPL.Margin = New System.Windows.Forms.Padding(4)
        Me.ChBxPL.Name = "ChBxPL"
        Me.ChBxPL.Size = New System.Drawing.Size(18, 17)
        Me.ChBxPL.TabIndex = 39
        Me.ChBxPL.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(12, 160)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Paid Leave"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(12, 126)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Carry Forward Limit"
        '
        'TxtBxCFLimit
        '
        Me.TxtBxCFLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxCFLimit.Location = New System.Drawing.Point(195, 122)
        Me.TxtBxCFLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxCFLimit.Name = "TxtBxCFLimit"
        Me.TxtBxCFLimit.Size = New System.Drawing.Size(273, 23)
        Me.TxtBxCFLimit.TabIndex = 38
        '
        'TxtBxYearLimit
        '
        Me.TxtBxYearLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxYearLimit.Location = New System.Drawing.Point(195, 87)
        Me.TxtBxYearLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxYearLimit.Name = "TxtBxYearLimit"
        Me.TxtBxYearLimit.Size = New System.Drawing.Size(273, 23)
        Me.TxtBxYearLimit.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Yearly Limit"
        '
        'TxtBxDesp
        '
        Me.TxtBxDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDesp.Location = New System.Drawing.Point(195, 194)
        Me.TxtBxDesp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxDesp.Multiline = True
        Me.TxtBxDesp.Name = "TxtBxDesp"
        Me.TxtBxDesp.Size = New System.Drawing.Size(273, 74)
        Me.TxtBxDesp.TabIndex = 40
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(195, 288)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 28)
        Me.BtnSave.TabIndex = 41
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'LblType
        '
        Me.LblType.AutoSize = True
        Me.LblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblType.Location = New System.Drawing.Point(12, 22)
        Me.LblType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(83, 17)
        Me.LblType.TabIndex = 42
        Me.LblType.Text = "Leave Type"
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(336, 288)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 28)
        Me.BtnCancel.TabIndex = 42
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(12, 194)
        Me.LblDesp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(79, 17)
        Me.LblDesp.TabIndex = 43
        Me.LblDesp.Text = "Description"
        '
        'TxtBxType
        '
        Me.TxtBxType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxType.Location = New System.Drawing.Point(195, 18)
        Me.TxtBxType.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxType.Name = "TxtBxType"
        Me.TxtBxType.Size = New System.Drawing.Size(273, 23)
        Me.TxtBxType.TabIndex = 35
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(12, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 17)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Leave Type Code"
        '
        'txtLeaveTypeCode
        '
        Me.txtLeaveTypeCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtLeaveTypeCode.Location = New System.Drawing.Point(195, 53)
        Me.txtLeaveTypeCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLeaveTypeCode.Name = "txtLeaveTypeCode"
        Me.txtLeaveTypeCode.Size = New System.Drawing.Size(273, 23)
        Me.txtLeaveTypeCode.TabIndex = 36
        '
        'FrmAddEditLeaveType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 330)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLeaveTypeCode)
        Me.Controls.Add(Me.ChBxPL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtBxCFLimit)
        Me.Controls.Add(Me.TxtBxYearLimit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBxDesp)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.LblType)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.TxtBxType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditLeaveType"
        Me.ShowIcon = False
        Me.Text = "AddEdit LeaveType"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChBxPL As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtBxCFLimit As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxYearLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBxDesp As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents LblType As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents TxtBxType As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLeaveTypeCode As System.Windows.Forms.TextBox
End Class
