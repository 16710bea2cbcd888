<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddEditGroup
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
        Me.TxtBxCode = New System.Windows.Forms.TextBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtBxDesp = New System.Windows.Forms.TextBox()
        Me.TxtBxGpId = New System.Windows.Forms.TextBox()
        Me.LblDesp = New System.Windows.Forms.Label()
        Me.LblGpId = New System.Windows.Forms.Label()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(174, 161)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'TxtBxCode
        '
        Me.TxtBxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxCode.Location = New System.Drawing.Point(108, 53)
        Me.TxtBxCode.Name = "TxtBxCode"
        Me.TxtBxCode.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxCode.TabIndex = 18
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblCode.Location = New System.Drawing.Point(15, 57)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(32, 13)
        Me.LblCode.TabIndex = 22
        Me.LblCode.Text = "Code"
        '
        'TxtBxDesp
        '
        Me.TxtBxDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDesp.Location = New System.Drawing.Point(108, 83)
        Me.TxtBxDesp.Multiline = True
        Me.TxtBxDesp.Name = "TxtBxDesp"
        Me.TxtBxDesp.Size = New System.Drawing.Size(212, 61)
        Me.TxtBxDesp.TabIndex = 19
        '
        'TxtBxGpId
        '
        Me.TxtBxGpId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxGpId.Location = New System.Drawing.Point(108, 23)
        Me.TxtBxGpId.Name = "TxtBxGpId"
        Me.TxtBxGpId.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxGpId.TabIndex = 17
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(16, 83)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(60, 13)
        Me.LblDesp.TabIndex = 21
        Me.LblDesp.Text = "Description"
        '
        'LblGpId
        '
        Me.LblGpId.AutoSize = True
        Me.LblGpId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblGpId.Location = New System.Drawing.Point(15, 27)
        Me.LblGpId.Name = "LblGpId"
        Me.LblGpId.Size = New System.Drawing.Size(48, 13)
        Me.LblGpId.TabIndex = 20
        Me.LblGpId.Text = "Group Id"
        '
        'AddEditGroup
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(339, 213)
        Me.Controls.Add(Me.TxtBxCode)
        Me.Controls.Add(Me.LblCode)
        Me.Controls.Add(Me.TxtBxDesp)
        Me.Controls.Add(Me.TxtBxGpId)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblGpId)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddEditGroup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Edit Group"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TxtBxCode As System.Windows.Forms.TextBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents TxtBxDesp As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxGpId As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblGpId As System.Windows.Forms.Label

End Class
