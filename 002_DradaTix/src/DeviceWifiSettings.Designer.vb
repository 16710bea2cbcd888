<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceWifiSettings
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RichTextBoxStatus = New System.Windows.Forms.RichTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtWifiSecurity = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWiFiStatus = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDisableWifi = New System.Windows.Forms.Button()
        Me.btnEnableWifi = New System.Windows.Forms.Button()
        Me.btnSetWifi = New System.Windows.Forms.Button()
        Me.btnGetWifi = New System.Windows.Forms.Button()
        Me.txtWifiPassword = New System.Windows.Forms.TextBox()
        Me.txtWifiSSID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RichTextBoxStatus)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(879, 540)
        Me.Panel1.TabIndex = 0
        '
        'RichTextBoxStatus
        '
        Me.RichTextBoxStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxStatus.Location = New System.Drawing.Point(700, 0)
        Me.RichTextBoxStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RichTextBoxStatus.Name = "RichTextBoxStatus"
        Me.RichTextBoxStatus.Size = New System.Drawing.Size(179, 540)
        Me.RichTextBoxStatus.TabIndex = 36
        Me.RichTextBoxStatus.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataGridView)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 540)
        Me.Panel2.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 244)
        Me.DataGridView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.Size = New System.Drawing.Size(700, 296)
        Me.DataGridView.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtWifiSecurity)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtWiFiStatus)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnDisableWifi)
        Me.Panel3.Controls.Add(Me.btnEnableWifi)
        Me.Panel3.Controls.Add(Me.btnSetWifi)
        Me.Panel3.Controls.Add(Me.btnGetWifi)
        Me.Panel3.Controls.Add(Me.txtWifiPassword)
        Me.Panel3.Controls.Add(Me.txtWifiSSID)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 244)
        Me.Panel3.TabIndex = 0
        '
        'txtWifiSecurity
        '
        Me.txtWifiSecurity.Enabled = False
        Me.txtWifiSecurity.Location = New System.Drawing.Point(148, 145)
        Me.txtWifiSecurity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWifiSecurity.Name = "txtWifiSecurity"
        Me.txtWifiSecurity.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiSecurity.TabIndex = 46
        Me.txtWifiSecurity.Text = "WPA2PSK"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 17)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Security"
        '
        'txtWiFiStatus
        '
        Me.txtWiFiStatus.Enabled = False
        Me.txtWiFiStatus.Location = New System.Drawing.Point(148, 110)
        Me.txtWiFiStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWiFiStatus.Name = "txtWiFiStatus"
        Me.txtWiFiStatus.Size = New System.Drawing.Size(220, 22)
        Me.txtWiFiStatus.TabIndex = 44
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 114)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Status"
        '
        'btnDisableWifi
        '
        Me.btnDisableWifi.Location = New System.Drawing.Point(424, 139)
        Me.btnDisableWifi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDisableWifi.Name = "btnDisableWifi"
        Me.btnDisableWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnDisableWifi.TabIndex = 42
        Me.btnDisableWifi.Text = "Disable Wifi"
        Me.btnDisableWifi.UseVisualStyleBackColor = True
        '
        'btnEnableWifi
        '
        Me.btnEnableWifi.Location = New System.Drawing.Point(424, 103)
        Me.btnEnableWifi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnEnableWifi.Name = "btnEnableWifi"
        Me.btnEnableWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnEnableWifi.TabIndex = 41
        Me.btnEnableWifi.Text = "Enable Wifi"
        Me.btnEnableWifi.UseVisualStyleBackColor = True
        '
        'btnSetWifi
        '
        Me.btnSetWifi.Location = New System.Drawing.Point(424, 65)
        Me.btnSetWifi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSetWifi.Name = "btnSetWifi"
        Me.btnSetWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnSetWifi.TabIndex = 40
        Me.btnSetWifi.Text = "Set Wifi Settings"
        Me.btnSetWifi.UseVisualStyleBackColor = True
        '
        'btnGetWifi
        '
        Me.btnGetWifi.Location = New System.Drawing.Point(424, 30)
        Me.btnGetWifi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGetWifi.Name = "btnGetWifi"
        Me.btnGetWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnGetWifi.TabIndex = 39
        Me.btnGetWifi.Text = "Get Wifi Settings"
        Me.btnGetWifi.UseVisualStyleBackColor = True
        '
        'txtWifiPassword
        '
        Me.txtWifiPassword.Location = New System.Drawing.Point(148, 71)
        Me.txtWifiPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWifiPassword.Name = "txtWifiPassword"
        Me.txtWifiPassword.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiPassword.TabIndex = 38
        '
        'txtWifiSSID
        '
        Me.txtWifiSSID.Location = New System.Drawing.Point(148, 34)
        Me.txtWifiSSID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWifiSSID.Name = "txtWifiSSID"
        Me.txtWifiSSID.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiSSID.TabIndex = 37
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(49, 76)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 17)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(47, 41)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 17)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "SSID"
        '
        'DeviceWifiSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 540)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DeviceWifiSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device's Wifi Settings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBoxStatus As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSetWifi As System.Windows.Forms.Button
    Friend WithEvents btnGetWifi As System.Windows.Forms.Button
    Friend WithEvents txtWifiPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtWifiSSID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents txtWifiSecurity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtWiFiStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDisableWifi As System.Windows.Forms.Button
    Friend WithEvents btnEnableWifi As System.Windows.Forms.Button
End Class
