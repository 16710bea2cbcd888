<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditEmployment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditEmployment))
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtBxDesp = New System.Windows.Forms.TextBox()
        Me.TxtBxEmpType = New System.Windows.Forms.TextBox()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.LblEmpType = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(188, 146)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(133, 28)
        Me.BtnSave.TabIndex = 24
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(337, 146)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 28)
        Me.BtnCancel.TabIndex = 25
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TxtBxDesp
        '
        Me.TxtBxDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDesp.Location = New System.Drawing.Point(188, 50)
        Me.TxtBxDesp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxDesp.Multiline = True
        Me.TxtBxDesp.Name = "TxtBxDesp"
        Me.TxtBxDesp.Size = New System.Drawing.Size(281, 74)
        Me.TxtBxDesp.TabIndex = 23
        '
        'TxtBxEmpType
        '
        Me.TxtBxEmpType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxEmpType.Location = New System.Drawing.Point(188, 14)
        Me.TxtBxEmpType.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxEmpType.Name = "TxtBxEmpType"
        Me.TxtBxEmpType.Size = New System.Drawing.Size(281, 23)
        Me.TxtBxEmpType.TabIndex = 22
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(9, 50)
        Me.LblDesp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(79, 17)
        Me.LblDesp.TabIndex = 21
        Me.LblDesp.Text = "Description"
        '
        'LblEmpType
        '
        Me.LblEmpType.AutoSize = True
        Me.LblEmpType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblEmpType.Location = New System.Drawing.Point(8, 17)
        Me.LblEmpType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmpType.Name = "LblEmpType"
        Me.LblEmpType.Size = New System.Drawing.Size(121, 17)
        Me.LblEmpType.TabIndex = 20
        Me.LblEmpType.Text = "Employment Type"
        '
        'FrmAddEditEmployment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 193)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TxtBxDesp)
        Me.Controls.Add(Me.TxtBxEmpType)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblEmpType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditEmployment"
        Me.ShowIcon = False
        Me.Text = "AddEdit Employment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtBxDesp As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxEmpType As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblEmpType As System.Windows.Forms.Label
End Class
