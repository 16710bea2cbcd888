<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceNetworkSettings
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
        Me.TxtBxPwd = New System.Windows.Forms.TextBox()
        Me.TxtBxGateway = New System.Windows.Forms.TextBox()
        Me.LblDft = New System.Windows.Forms.Label()
        Me.TxtBxMask = New System.Windows.Forms.TextBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.TxtBxIp = New System.Windows.Forms.TextBox()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(181, 163)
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
        Me.OK_Button.Text = "Set"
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
        'TxtBxPwd
        '
        Me.TxtBxPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxPwd.Location = New System.Drawing.Point(112, 109)
        Me.TxtBxPwd.Name = "TxtBxPwd"
        Me.TxtBxPwd.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxPwd.TabIndex = 46
        '
        'TxtBxGateway
        '
        Me.TxtBxGateway.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxGateway.Location = New System.Drawing.Point(112, 81)
        Me.TxtBxGateway.Name = "TxtBxGateway"
        Me.TxtBxGateway.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxGateway.TabIndex = 45
        '
        'LblDft
        '
        Me.LblDft.AutoSize = True
        Me.LblDft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDft.Location = New System.Drawing.Point(13, 115)
        Me.LblDft.Name = "LblDft"
        Me.LblDft.Size = New System.Drawing.Size(60, 13)
        Me.LblDft.TabIndex = 44
        Me.LblDft.Text = "Comm Pwd"
        '
        'TxtBxMask
        '
        Me.TxtBxMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxMask.Location = New System.Drawing.Point(112, 51)
        Me.TxtBxMask.Name = "TxtBxMask"
        Me.TxtBxMask.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxMask.TabIndex = 43
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblCode.Location = New System.Drawing.Point(13, 55)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(66, 13)
        Me.LblCode.TabIndex = 42
        Me.LblCode.Text = "Subnetmask"
        '
        'TxtBxIp
        '
        Me.TxtBxIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxIp.Location = New System.Drawing.Point(112, 23)
        Me.TxtBxIp.Name = "TxtBxIp"
        Me.TxtBxIp.Size = New System.Drawing.Size(212, 20)
        Me.TxtBxIp.TabIndex = 41
        '
        'LblDesp
        '
        Me.LblDesp.AutoSize = True
        Me.LblDesp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDesp.Location = New System.Drawing.Point(14, 81)
        Me.LblDesp.Name = "LblDesp"
        Me.LblDesp.Size = New System.Drawing.Size(49, 13)
        Me.LblDesp.TabIndex = 40
        Me.LblDesp.Text = "Gateway"
        '
        'LblGpId
        '
        Me.LblGpId.AutoSize = True
        Me.LblGpId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblGpId.Location = New System.Drawing.Point(13, 27)
        Me.LblGpId.Name = "LblGpId"
        Me.LblGpId.Size = New System.Drawing.Size(57, 13)
        Me.LblGpId.TabIndex = 39
        Me.LblGpId.Text = "Ip Address"
        '
        'DeviceNetworkSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(339, 204)
        Me.Controls.Add(Me.TxtBxPwd)
        Me.Controls.Add(Me.TxtBxGateway)
        Me.Controls.Add(Me.LblDft)
        Me.Controls.Add(Me.TxtBxMask)
        Me.Controls.Add(Me.LblCode)
        Me.Controls.Add(Me.TxtBxIp)
        Me.Controls.Add(Me.LblDesp)
        Me.Controls.Add(Me.LblGpId)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceNetworkSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device's Network Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TxtBxPwd As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxGateway As System.Windows.Forms.TextBox
    Friend WithEvents LblDft As System.Windows.Forms.Label
    Friend WithEvents TxtBxMask As System.Windows.Forms.TextBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents TxtBxIp As System.Windows.Forms.TextBox
    Friend WithEvents LblDesp As System.Windows.Forms.Label
    Friend WithEvents LblGpId As System.Windows.Forms.Label

End Class
