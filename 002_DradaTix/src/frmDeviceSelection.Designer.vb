<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceSelection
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
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.txtDevLocation = New System.Windows.Forms.TextBox()
        Me.lblDevLocation = New System.Windows.Forms.Label()
        Me.txtDevSlNo = New System.Windows.Forms.TextBox()
        Me.lblDevSlNo = New System.Windows.Forms.Label()
        Me.txtDevIp = New System.Windows.Forms.TextBox()
        Me.lblDevIp = New System.Windows.Forms.Label()
        Me.txtDevName = New System.Windows.Forms.TextBox()
        Me.lblDevName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(780, 7)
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
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.btnFilter)
        Me.PanelTop.Controls.Add(Me.txtDevLocation)
        Me.PanelTop.Controls.Add(Me.lblDevLocation)
        Me.PanelTop.Controls.Add(Me.txtDevSlNo)
        Me.PanelTop.Controls.Add(Me.lblDevSlNo)
        Me.PanelTop.Controls.Add(Me.txtDevIp)
        Me.PanelTop.Controls.Add(Me.lblDevIp)
        Me.PanelTop.Controls.Add(Me.txtDevName)
        Me.PanelTop.Controls.Add(Me.lblDevName)
        Me.PanelTop.Controls.Add(Me.Label1)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(939, 54)
        Me.PanelTop.TabIndex = 1
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(856, 14)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnFilter.TabIndex = 10
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'txtDevLocation
        '
        Me.txtDevLocation.Location = New System.Drawing.Point(748, 16)
        Me.txtDevLocation.Name = "txtDevLocation"
        Me.txtDevLocation.Size = New System.Drawing.Size(100, 20)
        Me.txtDevLocation.TabIndex = 9
        '
        'lblDevLocation
        '
        Me.lblDevLocation.AutoSize = True
        Me.lblDevLocation.ForeColor = System.Drawing.Color.White
        Me.lblDevLocation.Location = New System.Drawing.Point(688, 20)
        Me.lblDevLocation.Name = "lblDevLocation"
        Me.lblDevLocation.Size = New System.Drawing.Size(48, 13)
        Me.lblDevLocation.TabIndex = 8
        Me.lblDevLocation.Text = "Location"
        '
        'txtDevSlNo
        '
        Me.txtDevSlNo.Location = New System.Drawing.Point(582, 16)
        Me.txtDevSlNo.Name = "txtDevSlNo"
        Me.txtDevSlNo.Size = New System.Drawing.Size(100, 20)
        Me.txtDevSlNo.TabIndex = 7
        '
        'lblDevSlNo
        '
        Me.lblDevSlNo.AutoSize = True
        Me.lblDevSlNo.ForeColor = System.Drawing.Color.White
        Me.lblDevSlNo.Location = New System.Drawing.Point(503, 20)
        Me.lblDevSlNo.Name = "lblDevSlNo"
        Me.lblDevSlNo.Size = New System.Drawing.Size(73, 13)
        Me.lblDevSlNo.TabIndex = 6
        Me.lblDevSlNo.Text = "Serial Number"
        '
        'txtDevIp
        '
        Me.txtDevIp.Location = New System.Drawing.Point(393, 16)
        Me.txtDevIp.Name = "txtDevIp"
        Me.txtDevIp.Size = New System.Drawing.Size(100, 20)
        Me.txtDevIp.TabIndex = 5
        '
        'lblDevIp
        '
        Me.lblDevIp.AutoSize = True
        Me.lblDevIp.ForeColor = System.Drawing.Color.White
        Me.lblDevIp.Location = New System.Drawing.Point(331, 20)
        Me.lblDevIp.Name = "lblDevIp"
        Me.lblDevIp.Size = New System.Drawing.Size(57, 13)
        Me.lblDevIp.TabIndex = 4
        Me.lblDevIp.Text = "Ip Address"
        '
        'txtDevName
        '
        Me.txtDevName.Location = New System.Drawing.Point(225, 16)
        Me.txtDevName.Name = "txtDevName"
        Me.txtDevName.Size = New System.Drawing.Size(100, 20)
        Me.txtDevName.TabIndex = 3
        '
        'lblDevName
        '
        Me.lblDevName.AutoSize = True
        Me.lblDevName.ForeColor = System.Drawing.Color.White
        Me.lblDevName.Location = New System.Drawing.Point(179, 20)
        Me.lblDevName.Name = "lblDevName"
        Me.lblDevName.Size = New System.Drawing.Size(35, 13)
        Me.lblDevName.TabIndex = 2
        Me.lblDevName.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(11, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Devices Selection"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 369)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(939, 43)
        Me.PanelBottom.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 54)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(939, 315)
        Me.DataGridView1.TabIndex = 7
        '
        'frmDeviceSelection
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(939, 412)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeviceSelection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device Selection"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtDevIp As System.Windows.Forms.TextBox
    Friend WithEvents lblDevIp As System.Windows.Forms.Label
    Friend WithEvents txtDevName As System.Windows.Forms.TextBox
    Friend WithEvents lblDevName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtDevLocation As System.Windows.Forms.TextBox
    Friend WithEvents lblDevLocation As System.Windows.Forms.Label
    Friend WithEvents txtDevSlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDevSlNo As System.Windows.Forms.Label

End Class
