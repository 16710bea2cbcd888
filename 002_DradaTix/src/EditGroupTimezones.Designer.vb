<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditGroupTimezones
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.plnTop = New System.Windows.Forms.Panel()
        Me.pnlBtm = New System.Windows.Forms.Panel()
        Me.DGVTimezones = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AssignTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblGroupId = New System.Windows.Forms.Label()
        Me.txtGroupId = New System.Windows.Forms.TextBox()
        Me.txtGroupCode = New System.Windows.Forms.TextBox()
        Me.lblGroupCode = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.plnTop.SuspendLayout()
        Me.pnlBtm.SuspendLayout()
        CType(Me.DGVTimezones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(297, 9)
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
        Me.OK_Button.Text = "Save"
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
        'plnTop
        '
        Me.plnTop.Controls.Add(Me.txtGroupCode)
        Me.plnTop.Controls.Add(Me.lblGroupCode)
        Me.plnTop.Controls.Add(Me.txtGroupId)
        Me.plnTop.Controls.Add(Me.lblGroupId)
        Me.plnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.plnTop.Location = New System.Drawing.Point(0, 0)
        Me.plnTop.Name = "plnTop"
        Me.plnTop.Size = New System.Drawing.Size(458, 43)
        Me.plnTop.TabIndex = 1
        '
        'pnlBtm
        '
        Me.pnlBtm.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBtm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBtm.Location = New System.Drawing.Point(0, 271)
        Me.pnlBtm.Name = "pnlBtm"
        Me.pnlBtm.Size = New System.Drawing.Size(458, 44)
        Me.pnlBtm.TabIndex = 2
        '
        'DGVTimezones
        '
        Me.DGVTimezones.AllowUserToAddRows = False
        Me.DGVTimezones.AllowUserToDeleteRows = False
        Me.DGVTimezones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVTimezones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVTimezones.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DGVTimezones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVTimezones.Location = New System.Drawing.Point(0, 43)
        Me.DGVTimezones.Name = "DGVTimezones"
        Me.DGVTimezones.ReadOnly = True
        Me.DGVTimezones.Size = New System.Drawing.Size(458, 228)
        Me.DGVTimezones.TabIndex = 3
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignTimeToolStripMenuItem, Me.ClearTimeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(142, 48)
        '
        'AssignTimeToolStripMenuItem
        '
        Me.AssignTimeToolStripMenuItem.Name = "AssignTimeToolStripMenuItem"
        Me.AssignTimeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.AssignTimeToolStripMenuItem.Text = "Assign Time"
        '
        'ClearTimeToolStripMenuItem
        '
        Me.ClearTimeToolStripMenuItem.Name = "ClearTimeToolStripMenuItem"
        Me.ClearTimeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ClearTimeToolStripMenuItem.Text = "Clear Time"
        '
        'lblGroupId
        '
        Me.lblGroupId.AutoSize = True
        Me.lblGroupId.Location = New System.Drawing.Point(13, 17)
        Me.lblGroupId.Name = "lblGroupId"
        Me.lblGroupId.Size = New System.Drawing.Size(45, 13)
        Me.lblGroupId.TabIndex = 0
        Me.lblGroupId.Text = "GroupId"
        '
        'txtGroupId
        '
        Me.txtGroupId.Location = New System.Drawing.Point(65, 13)
        Me.txtGroupId.Name = "txtGroupId"
        Me.txtGroupId.ReadOnly = True
        Me.txtGroupId.Size = New System.Drawing.Size(100, 20)
        Me.txtGroupId.TabIndex = 1
        '
        'txtGroupCode
        '
        Me.txtGroupCode.Location = New System.Drawing.Point(219, 14)
        Me.txtGroupCode.Name = "txtGroupCode"
        Me.txtGroupCode.ReadOnly = True
        Me.txtGroupCode.Size = New System.Drawing.Size(100, 20)
        Me.txtGroupCode.TabIndex = 3
        '
        'lblGroupCode
        '
        Me.lblGroupCode.AutoSize = True
        Me.lblGroupCode.Location = New System.Drawing.Point(179, 18)
        Me.lblGroupCode.Name = "lblGroupCode"
        Me.lblGroupCode.Size = New System.Drawing.Size(32, 13)
        Me.lblGroupCode.TabIndex = 2
        Me.lblGroupCode.Text = "Code"
        '
        'EditGroupTimezones
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(458, 315)
        Me.Controls.Add(Me.DGVTimezones)
        Me.Controls.Add(Me.pnlBtm)
        Me.Controls.Add(Me.plnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditGroupTimezones"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Time zones"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.plnTop.ResumeLayout(False)
        Me.plnTop.PerformLayout()
        Me.pnlBtm.ResumeLayout(False)
        CType(Me.DGVTimezones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents plnTop As System.Windows.Forms.Panel
    Friend WithEvents pnlBtm As System.Windows.Forms.Panel
    Friend WithEvents DGVTimezones As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AssignTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtGroupCode As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupCode As System.Windows.Forms.Label
    Friend WithEvents txtGroupId As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupId As System.Windows.Forms.Label

End Class
