<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddEditFunction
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
        Me.ChBxDft = New System.Windows.Forms.CheckBox()
        Me.LblDft = New System.Windows.Forms.Label()
        Me.TxtBxCode = New System.Windows.Forms.TextBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtBxDesp = New System.Windows.Forms.TextBox()
        Me.TxtBxFunId = New System.Windows.Forms.TextBox()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.LblFunId = New System.Windows.Forms.Label()
        Me.lblGId = New System.Windows.Forms.Label()
        Me.cmbGId = New System.Windows.Forms.ComboBox()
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
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(166, 202)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'ChBxDft
        '
        Me.ChBxDft.AutoSize = True
        Me.ChBxDft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxDft.Location = New System.Drawing.Point(97, 140)
        Me.ChBxDft.Name = "ChBxDft"
        Me.ChBxDft.Size = New System.Drawing.Size(15, 14)
        Me.ChBxDft.TabIndex = 8
        Me.ChBxDft.UseVisualStyleBackColor = True
        '
        'LblDft
        '
        Me.LblDft.AutoSize = True
        Me.LblDft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDft.Location = New System.Drawing.Point(15, 139)
        Me.LblDft.Name = "LblDft"
        Me.LblDft.Size = New System.Drawing.Size(52, 13)
        Me.LblDft.TabIndex = 7
        Me.LblDft.Text = "Is Default"
        '
        'TxtBxCode
        '
        Me.TxtBxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxCode.Location = New System.Drawing.Point(97, 40)
        Me.TxtBxCode.Name = "TxtBxCode"
        Me.TxtBxCode.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxCode.TabIndex = 4
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblCode.Location = New System.Drawing.Point(14, 44)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(32, 13)
        Me.LblCode.TabIndex = 3
        Me.LblCode.Text = "Code"
        '
        'TxtBxDesp
        '
        Me.TxtBxDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDesp.Location = New System.Drawing.Point(97, 70)
        Me.TxtBxDesp.Multiline = True
        Me.TxtBxDesp.Name = "TxtBxDesp"
        Me.TxtBxDesp.Size = New System.Drawing.Size(212, 61)
        Me.TxtBxDesp.TabIndex = 6
        '
        'TxtBxFunId
        '
        Me.TxtBxFunId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxFunId.Location = New System.Drawing.Point(97, 12)
        Me.TxtBxFunId.Name = "TxtBxFunId"
        Me.TxtBxFunId.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxFunId.TabIndex = 2
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(15, 70)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(60, 13)
        Me.LblDesp.TabIndex = 5
        Me.LblDesp.Text = "Description"
        '
        'LblFunId
        '
        Me.LblFunId.AutoSize = True
        Me.LblFunId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblFunId.Location = New System.Drawing.Point(14, 16)
        Me.LblFunId.Name = "LblFunId"
        Me.LblFunId.Size = New System.Drawing.Size(60, 13)
        Me.LblFunId.TabIndex = 1
        Me.LblFunId.Text = "Function Id"
        '
        'lblGId
        '
        Me.lblGId.AutoSize = True
        Me.lblGId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblGId.Location = New System.Drawing.Point(15, 164)
        Me.lblGId.Name = "lblGId"
        Me.lblGId.Size = New System.Drawing.Size(48, 13)
        Me.lblGId.TabIndex = 11
        Me.lblGId.Text = "Group Id"
        '
        'cmbGId
        '
        Me.cmbGId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGId.FormattingEnabled = True
        Me.cmbGId.Location = New System.Drawing.Point(97, 162)
        Me.cmbGId.Name = "cmbGId"
        Me.cmbGId.Size = New System.Drawing.Size(212, 21)
        Me.cmbGId.TabIndex = 9
        '
        'AddEditFunction
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(324, 243)
        Me.Controls.Add(Me.cmbGId)
        Me.Controls.Add(Me.lblGId)
        Me.Controls.Add(Me.ChBxDft)
        Me.Controls.Add(Me.LblDft)
        Me.Controls.Add(Me.TxtBxCode)
        Me.Controls.Add(Me.LblCode)
        Me.Controls.Add(Me.TxtBxDesp)
        Me.Controls.Add(Me.TxtBxFunId)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblFunId)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddEditFunction"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AddEditFunction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ChBxDft As System.Windows.Forms.CheckBox
    Friend WithEvents LblDft As System.Windows.Forms.Label
    Friend WithEvents TxtBxCode As System.Windows.Forms.TextBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents TxtBxDesp As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxFunId As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblFunId As System.Windows.Forms.Label
    Friend WithEvents lblGId As System.Windows.Forms.Label
    Friend WithEvents cmbGId As System.Windows.Forms.ComboBox

End Class
