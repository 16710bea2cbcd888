<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceWebserverSettings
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
        Me.TxtBxProxyPort = New System.Windows.Forms.TextBox()
        Me.ChBxPxy = New System.Windows.Forms.CheckBox()
        Me.ChBxEnblWeb = New System.Windows.Forms.CheckBox()
        Me.LblWebEnbl = New System.Windows.Forms.Label()
        Me.TxtBxProxyIp = New System.Windows.Forms.TextBox()
        Me.LblProxyIp = New System.Windows.Forms.Label()
        Me.TxtBxUrl = New System.Windows.Forms.TextBox()
        Me.LblProxyEnbl = New System.Windows.Forms.Label()
        Me.LblUrl = New System.Windows.Forms.Label()
        Me.lblCacheUs = New System.Windows.Forms.Label()
        Me.ChBxCacheUs = New System.Windows.Forms.CheckBox()
        Me.lblAuth = New System.Windows.Forms.Label()
        Me.CbBxAuth = New System.Windows.Forms.ComboBox()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(188, 172)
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
        'TxtBxProxyPort
        '
        Me.TxtBxProxyPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxProxyPort.Location = New System.Drawing.Point(282, 88)
        Me.TxtBxProxyPort.Name = "TxtBxProxyPort"
        Me.TxtBxProxyPort.Size = New System.Drawing.Size(50, 20)
        Me.TxtBxProxyPort.TabIndex = 5
        '
        'ChBxPxy
        '
        Me.ChBxPxy.AutoSize = True
        Me.ChBxPxy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxPxy.Location = New System.Drawing.Point(126, 65)
        Me.ChBxPxy.Name = "ChBxPxy"
        Me.ChBxPxy.Size = New System.Drawing.Size(15, 14)
        Me.ChBxPxy.TabIndex = 3
        Me.ChBxPxy.UseVisualStyleBackColor = True
        '
        'ChBxEnblWeb
        '
        Me.ChBxEnblWeb.AutoSize = True
        Me.ChBxEnblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxEnblWeb.Location = New System.Drawing.Point(126, 14)
        Me.ChBxEnblWeb.Name = "ChBxEnblWeb"
        Me.ChBxEnblWeb.Size = New System.Drawing.Size(15, 14)
        Me.ChBxEnblWeb.TabIndex = 1
        Me.ChBxEnblWeb.UseVisualStyleBackColor = True
        '
        'LblWebEnbl
        '
        Me.LblWebEnbl.AutoSize = True
        Me.LblWebEnbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblWebEnbl.Location = New System.Drawing.Point(17, 14)
        Me.LblWebEnbl.Name = "LblWebEnbl"
        Me.LblWebEnbl.Size = New System.Drawing.Size(66, 13)
        Me.LblWebEnbl.TabIndex = 59
        Me.LblWebEnbl.Text = "Enable Web"
        '
        'TxtBxProxyIp
        '
        Me.TxtBxProxyIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxProxyIp.Location = New System.Drawing.Point(126, 88)
        Me.TxtBxProxyIp.Name = "TxtBxProxyIp"
        Me.TxtBxProxyIp.Size = New System.Drawing.Size(150, 20)
        Me.TxtBxProxyIp.TabIndex = 4
        '
        'LblProxyIp
        '
        Me.LblProxyIp.AutoSize = True
        Me.LblProxyIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblProxyIp.Location = New System.Drawing.Point(17, 91)
        Me.LblProxyIp.Name = "LblProxyIp"
        Me.LblProxyIp.Size = New System.Drawing.Size(33, 13)
        Me.LblProxyIp.TabIndex = 57
        Me.LblProxyIp.Text = "Proxy"
        '
        'TxtBxUrl
        '
        Me.TxtBxUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxUrl.Location = New System.Drawing.Point(126, 35)
        Me.TxtBxUrl.Name = "TxtBxUrl"
        Me.TxtBxUrl.Size = New System.Drawing.Size(206, 20)
        Me.TxtBxUrl.TabIndex = 2
        '
        'LblProxyEnbl
        '
        Me.LblProxyEnbl.AutoSize = True
        Me.LblProxyEnbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblProxyEnbl.Location = New System.Drawing.Point(18, 64)
        Me.LblProxyEnbl.Name = "LblProxyEnbl"
        Me.LblProxyEnbl.Size = New System.Drawing.Size(69, 13)
        Me.LblProxyEnbl.TabIndex = 55
        Me.LblProxyEnbl.Text = "Enable Proxy"
        '
        'LblUrl
        '
        Me.LblUrl.AutoSize = True
        Me.LblUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblUrl.Location = New System.Drawing.Point(17, 39)
        Me.LblUrl.Name = "LblUrl"
        Me.LblUrl.Size = New System.Drawing.Size(54, 13)
        Me.LblUrl.TabIndex = 54
        Me.LblUrl.Text = "Server Url"
        '
        'lblCacheUs
        '
        Me.lblCacheUs.AutoSize = True
        Me.lblCacheUs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCacheUs.Location = New System.Drawing.Point(18, 118)
        Me.lblCacheUs.Name = "lblCacheUs"
        Me.lblCacheUs.Size = New System.Drawing.Size(68, 13)
        Me.lblCacheUs.TabIndex = 60
        Me.lblCacheUs.Text = "Cache Users"
        '
        'ChBxCacheUs
        '
        Me.ChBxCacheUs.AutoSize = True
        Me.ChBxCacheUs.Location = New System.Drawing.Point(126, 117)
        Me.ChBxCacheUs.Name = "ChBxCacheUs"
        Me.ChBxCacheUs.Size = New System.Drawing.Size(15, 14)
        Me.ChBxCacheUs.TabIndex = 61
        Me.ChBxCacheUs.UseVisualStyleBackColor = True
        '
        'lblAuth
        '
        Me.lblAuth.AutoSize = True
        Me.lblAuth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblAuth.Location = New System.Drawing.Point(17, 145)
        Me.lblAuth.Name = "lblAuth"
        Me.lblAuth.Size = New System.Drawing.Size(90, 13)
        Me.lblAuth.TabIndex = 62
        Me.lblAuth.Text = "Fp Authentication"
        '
        'CbBxAuth
        '
        Me.CbBxAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxAuth.FormattingEnabled = True
        Me.CbBxAuth.Items.AddRange(New Object() {"Local", "Web+Local", "Web"})
        Me.CbBxAuth.Location = New System.Drawing.Point(126, 141)
        Me.CbBxAuth.Name = "CbBxAuth"
        Me.CbBxAuth.Size = New System.Drawing.Size(150, 21)
        Me.CbBxAuth.TabIndex = 63
        '
        'DeviceWebserverSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(346, 213)
        Me.Controls.Add(Me.CbBxAuth)
        Me.Controls.Add(Me.lblAuth)
        Me.Controls.Add(Me.ChBxCacheUs)
        Me.Controls.Add(Me.lblCacheUs)
        Me.Controls.Add(Me.TxtBxProxyPort)
        Me.Controls.Add(Me.ChBxPxy)
        Me.Controls.Add(Me.ChBxEnblWeb)
        Me.Controls.Add(Me.LblWebEnbl)
        Me.Controls.Add(Me.TxtBxProxyIp)
        Me.Controls.Add(Me.LblProxyIp)
        Me.Controls.Add(Me.TxtBxUrl)
        Me.Controls.Add(Me.LblProxyEnbl)
        Me.Controls.Add(Me.LblUrl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceWebserverSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device's Webserver Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TxtBxProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents ChBxPxy As System.Windows.Forms.CheckBox
    Friend WithEvents ChBxEnblWeb As System.Windows.Forms.CheckBox
    Friend WithEvents LblWebEnbl As System.Windows.Forms.Label
    Friend WithEvents TxtBxProxyIp As System.Windows.Forms.TextBox
    Friend WithEvents LblProxyIp As System.Windows.Forms.Label
    Friend WithEvents TxtBxUrl As System.Windows.Forms.TextBox
    Friend WithEvents LblProxyEnbl As System.Windows.Forms.Label
    Friend WithEvents LblUrl As System.Windows.Forms.Label
    Friend WithEvents lblCacheUs As System.Windows.Forms.Label
    Friend WithEvents ChBxCacheUs As System.Windows.Forms.CheckBox
    Friend WithEvents lblAuth As System.Windows.Forms.Label
    Friend WithEvents CbBxAuth As System.Windows.Forms.ComboBox
End Class
