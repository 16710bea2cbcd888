<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddEditDesignation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddEditDesignation))
        Me.txtGrade = New System.Windows.Forms.TextBox()
        Me.LblRank = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtBxDegnDesp = New System.Windows.Forms.TextBox()
        Me.TxtBxDegn = New System.Windows.Forms.TextBox()
        Me.LblDegnDesp = New System.Windows.Forms.Label()
        Me.LblDegn = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtGrade
        '
        Me.txtGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtGrade.Location = New System.Drawing.Point(399, 16)
        Me.txtGrade.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Size = New System.Drawing.Size(84, 23)
        Me.txtGrade.TabIndex = 13
        '
        'LblRank
        '
        Me.LblRank.AutoSize = True
        Me.LblRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblRank.Location = New System.Drawing.Point(328, 20)
        Me.LblRank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(48, 17)
        Me.LblRank.TabIndex = 18
        Me.LblRank.Text = "Grade"
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnSave.Location = New System.Drawing.Point(284, 194)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(96, 28)
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.BtnCancel.Location = New System.Drawing.Point(388, 194)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(96, 28)
        Me.BtnCancel.TabIndex = 16
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TxtBxDegnDesp
        '
        Me.TxtBxDegnDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDegnDesp.Location = New System.Drawing.Point(129, 66)
        Me.TxtBxDegnDesp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxDegnDesp.Multiline = True
        Me.TxtBxDegnDesp.Name = "TxtBxDegnDesp"
        Me.TxtBxDegnDesp.Size = New System.Drawing.Size(353, 99)
        Me.TxtBxDegnDesp.TabIndex = 14
        '
        'TxtBxDegn
        '
        Me.TxtBxDegn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDegn.Location = New System.Drawing.Point(129, 16)
        Me.TxtBxDegn.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBxDegn.Name = "TxtBxDegn"
        Me.TxtBxDegn.Size = New System.Drawing.Size(185, 23)
        Me.TxtBxDegn.TabIndex = 12
        '
        'LblDegnDesp
        '
        Me.LblDegnDesp.AutoSize = True
        Me.LblDegnDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDegnDesp.Location = New System.Drawing.Point(11, 66)
        Me.LblDegnDesp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDegnDesp.Name = "LblDegnDesp"
        Me.LblDegnDesp.Size = New System.Drawing.Size(79, 17)
        Me.LblDegnDesp.TabIndex = 11
        Me.LblDegnDesp.Text = "Description"
        '
        'LblDegn
        '
        Me.LblDegn.AutoSize = True
        Me.LblDegn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDegn.Location = New System.Drawing.Point(11, 20)
        Me.LblDegn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDegn.Name = "LblDegn"
        Me.LblDegn.Size = New System.Drawing.Size(83, 17)
        Me.LblDegn.TabIndex = 10
        Me.LblDegn.Text = "Designation"
        '
        'FrmAddEditDesignation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 249)
        Me.Controls.Add(Me.txtGrade)
        Me.Controls.Add(Me.LblRank)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TxtBxDegnDesp)
        Me.Controls.Add(Me.TxtBxDegn)
        Me.Controls.Add(Me.LblDegnDesp)
        Me.Controls.Add(Me.LblDegn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddEditDesignation"
        Me.ShowIcon = False
        Me.Text = "AddEdit Designation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGrade As System.Windows.Forms.TextBox
    Friend WithEvents LblRank As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtBxDegnDesp As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxDegn As System.Windows.Forms.TextBox
    Friend WithEvents LblDegnDesp As System.Windows.Forms.Label
    Friend WithEvents LblDegn As System.Windows.Forms.Label
End Class
