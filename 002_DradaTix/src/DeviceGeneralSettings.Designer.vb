<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceGeneralSettings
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
        Me.CbBxWgIp = New System.Windows.Forms.ComboBox()
        Me.CbBxWdOp = New System.Windows.Forms.ComboBox()
        Me.CbBxRedLED = New System.Windows.Forms.ComboBox()
        Me.LblWgIp = New System.Windows.Forms.Label()
        Me.LblWgOp = New System.Windows.Forms.Label()
        Me.LblRedLED = New System.Windows.Forms.Label()
        Me.CbBxAudio = New System.Windows.Forms.ComboBox()
        Me.LblShutTime = New System.Windows.Forms.Label()
        Me.TxtBxLCDoff = New System.Windows.Forms.TextBox()
        Me.ChBxEnblGprs = New System.Windows.Forms.CheckBox()
        Me.TxtBxScrSvrTime = New System.Windows.Forms.TextBox()
        Me.LblScrSvrTime = New System.Windows.Forms.Label()
        Me.TxtBxShutdown = New System.Windows.Forms.TextBox()
        Me.LblLCDOff = New System.Windows.Forms.Label()
        Me.LblAudio = New System.Windows.Forms.Label()
        Me.CbBxWdFormat = New System.Windows.Forms.ComboBox()
        Me.LblWdFormat = New System.Windows.Forms.Label()
        Me.TxtBxDoorOpen = New System.Windows.Forms.TextBox()
        Me.LblDoorOpen = New System.Windows.Forms.Label()
        Me.TxtBxPunchIntervals = New System.Windows.Forms.TextBox()
        Me.lblPunchIntervals = New System.Windows.Forms.Label()
        Me.TxtBxFpMatchTh = New System.Windows.Forms.TextBox()
        Me.lblFpMatchTh = New System.Windows.Forms.Label()
        Me.TxtBxDeviceId = New System.Windows.Forms.TextBox()
        Me.lblDeviceId = New System.Windows.Forms.Label()
        Me.ChBxAntiPassBack = New System.Windows.Forms.CheckBox()
        Me.cbBxCardReaderType = New System.Windows.Forms.ComboBox()
        Me.lblCardReaderType = New System.Windows.Forms.Label()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(519, 200)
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
        'CbBxWgIp
        '
        Me.CbBxWgIp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxWgIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CbBxWgIp.FormattingEnabled = True
        Me.CbBxWgIp.Items.AddRange(New Object() {"Disable", "Card", "UserId"})
        Me.CbBxWgIp.Location = New System.Drawing.Point(400, 46)
        Me.CbBxWgIp.Name = "CbBxWgIp"
        Me.CbBxWgIp.Size = New System.Drawing.Size(100, 21)
        Me.CbBxWgIp.TabIndex = 21
        '
        'CbBxWdOp
        '
        Me.CbBxWdOp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxWdOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CbBxWdOp.FormattingEnabled = True
        Me.CbBxWdOp.Items.AddRange(New Object() {"Disable", "Card", "UserId"})
        Me.CbBxWdOp.Location = New System.Drawing.Point(400, 77)
        Me.CbBxWdOp.Name = "CbBxWdOp"
        Me.CbBxWdOp.Size = New System.Drawing.Size(100, 21)
        Me.CbBxWdOp.TabIndex = 22
        '
        'CbBxRedLED
        '
        Me.CbBxRedLED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxRedLED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CbBxRedLED.FormattingEnabled = True
        Me.CbBxRedLED.Items.AddRange(New Object() {"On Power", "On Reject", "Always Off"})
        Me.CbBxRedLED.Location = New System.Drawing.Point(400, 16)
        Me.CbBxRedLED.Name = "CbBxRedLED"
        Me.CbBxRedLED.Size = New System.Drawing.Size(100, 21)
        Me.CbBxRedLED.TabIndex = 19
        '
        'LblWgIp
        '
        Me.LblWgIp.AutoSize = True
        Me.LblWgIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblWgIp.Location = New System.Drawing.Point(305, 50)
        Me.LblWgIp.Name = "LblWgIp"
        Me.LblWgIp.Size = New System.Drawing.Size(77, 13)
        Me.LblWgIp.TabIndex = 85
        Me.LblWgIp.Text = "Weigand Input"
        '
        'LblWgOp
        '
        Me.LblWgOp.AutoSize = True
        Me.LblWgOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblWgOp.Location = New System.Drawing.Point(305, 81)
        Me.LblWgOp.Name = "LblWgOp"
        Me.LblWgOp.Size = New System.Drawing.Size(85, 13)
        Me.LblWgOp.TabIndex = 84
        Me.LblWgOp.Text = "Weigand Output"
        '
        'LblRedLED
        '
        Me.LblRedLED.AutoSize = True
        Me.LblRedLED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblRedLED.Location = New System.Drawing.Point(305, 18)
        Me.LblRedLED.Name = "LblRedLED"
        Me.LblRedLED.Size = New System.Drawing.Size(51, 13)
        Me.LblRedLED.TabIndex = 83
        Me.LblRedLED.Text = "Red LED"
        '
        'CbBxAudio
        '
        Me.CbBxAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CbBxAudio.FormattingEnabled = True
        Me.CbBxAudio.Items.AddRange(New Object() {"Mute", "Low", "Medium", "High"})
        Me.CbBxAudio.Location = New System.Drawing.Point(178, 14)
        Me.CbBxAudio.Name = "CbBxAudio"
        Me.CbBxAudio.Size = New System.Drawing.Size(100, 21)
        Me.CbBxAudio.TabIndex = 1
        '
        'LblShutTime
        '
        Me.LblShutTime.AutoSize = True
        Me.LblShutTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblShutTime.Location = New System.Drawing.Point(13, 113)
        Me.LblShutTime.Name = "LblShutTime"
        Me.LblShutTime.Size = New System.Drawing.Size(106, 13)
        Me.LblShutTime.TabIndex = 81
        Me.LblShutTime.Text = "Shutdown Time (min)"
        '
        'TxtBxLCDoff
        '
        Me.TxtBxLCDoff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxLCDoff.Location = New System.Drawing.Point(178, 77)
        Me.TxtBxLCDoff.Name = "TxtBxLCDoff"
        Me.TxtBxLCDoff.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxLCDoff.TabIndex = 3
        '
        'ChBxEnblGprs
        '
        Me.ChBxEnblGprs.AutoSize = True
        Me.ChBxEnblGprs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxEnblGprs.Location = New System.Drawing.Point(545, 16)
        Me.ChBxEnblGprs.Name = "ChBxEnblGprs"
        Me.ChBxEnblGprs.Size = New System.Drawing.Size(84, 17)
        Me.ChBxEnblGprs.TabIndex = 31
        Me.ChBxEnblGprs.Text = "Enable Gprs"
        Me.ChBxEnblGprs.UseVisualStyleBackColor = True
        '
        'TxtBxScrSvrTime
        '
        Me.TxtBxScrSvrTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxScrSvrTime.Location = New System.Drawing.Point(178, 46)
        Me.TxtBxScrSvrTime.Name = "TxtBxScrSvrTime"
        Me.TxtBxScrSvrTime.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxScrSvrTime.TabIndex = 2
        '
        'LblScrSvrTime
        '
        Me.LblScrSvrTime.AutoSize = True
        Me.LblScrSvrTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblScrSvrTime.Location = New System.Drawing.Point(12, 50)
        Me.LblScrSvrTime.Name = "LblScrSvrTime"
        Me.LblScrSvrTime.Size = New System.Drawing.Size(118, 13)
        Me.LblScrSvrTime.TabIndex = 76
        Me.LblScrSvrTime.Text = "Screensaver Time (min)"
        '
        'TxtBxShutdown
        '
        Me.TxtBxShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxShutdown.Location = New System.Drawing.Point(178, 109)
        Me.TxtBxShutdown.Name = "TxtBxShutdown"
        Me.TxtBxShutdown.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxShutdown.TabIndex = 4
        '
        'LblLCDOff
        '
        Me.LblLCDOff.AutoSize = True
        Me.LblLCDOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblLCDOff.Location = New System.Drawing.Point(13, 81)
        Me.LblLCDOff.Name = "LblLCDOff"
        Me.LblLCDOff.Size = New System.Drawing.Size(96, 13)
        Me.LblLCDOff.TabIndex = 74
        Me.LblLCDOff.Text = "LCD Off Time (min)"
        '
        'LblAudio
        '
        Me.LblAudio.AutoSize = True
        Me.LblAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblAudio.Location = New System.Drawing.Point(12, 18)
        Me.LblAudio.Name = "LblAudio"
        Me.LblAudio.Size = New System.Drawing.Size(63, 13)
        Me.LblAudio.TabIndex = 73
        Me.LblAudio.Text = "Audio Level"
        '
        'CbBxWdFormat
        '
        Me.CbBxWdFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBxWdFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CbBxWdFormat.FormattingEnabled = True
        Me.CbBxWdFormat.Items.AddRange(New Object() {"26", "32", "34"})
        Me.CbBxWdFormat.Location = New System.Drawing.Point(400, 109)
        Me.CbBxWdFormat.Name = "CbBxWdFormat"
        Me.CbBxWdFormat.Size = New System.Drawing.Size(100, 21)
        Me.CbBxWdFormat.TabIndex = 23
        '
        'LblWdFormat
        '
        Me.LblWdFormat.AutoSize = True
        Me.LblWdFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblWdFormat.Location = New System.Drawing.Point(305, 113)
        Me.LblWdFormat.Name = "LblWdFormat"
        Me.LblWdFormat.Size = New System.Drawing.Size(85, 13)
        Me.LblWdFormat.TabIndex = 93
        Me.LblWdFormat.Text = "Weigand Format"
        '
        'TxtBxDoorOpen
        '
        Me.TxtBxDoorOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDoorOpen.Location = New System.Drawing.Point(177, 140)
        Me.TxtBxDoorOpen.Name = "TxtBxDoorOpen"
        Me.TxtBxDoorOpen.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxDoorOpen.TabIndex = 5
        '
        'LblDoorOpen
        '
        Me.LblDoorOpen.AutoSize = True
        Me.LblDoorOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblDoorOpen.Location = New System.Drawing.Point(12, 144)
        Me.LblDoorOpen.Name = "LblDoorOpen"
        Me.LblDoorOpen.Size = New System.Drawing.Size(132, 13)
        Me.LblDoorOpen.TabIndex = 95
        Me.LblDoorOpen.Text = "Door lock open Time (sec)"
        '
        'TxtBxPunchIntervals
        '
        Me.TxtBxPunchIntervals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxPunchIntervals.Location = New System.Drawing.Point(177, 171)
        Me.TxtBxPunchIntervals.Name = "TxtBxPunchIntervals"
        Me.TxtBxPunchIntervals.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxPunchIntervals.TabIndex = 6
        '
        'lblPunchIntervals
        '
        Me.lblPunchIntervals.AutoSize = True
        Me.lblPunchIntervals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblPunchIntervals.Location = New System.Drawing.Point(12, 175)
        Me.lblPunchIntervals.Name = "lblPunchIntervals"
        Me.lblPunchIntervals.Size = New System.Drawing.Size(153, 13)
        Me.lblPunchIntervals.TabIndex = 97
        Me.lblPunchIntervals.Text = "Minimum Punch Intervals (Sec)"
        '
        'TxtBxFpMatchTh
        '
        Me.TxtBxFpMatchTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxFpMatchTh.Location = New System.Drawing.Point(177, 202)
        Me.TxtBxFpMatchTh.Name = "TxtBxFpMatchTh"
        Me.TxtBxFpMatchTh.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxFpMatchTh.TabIndex = 8
        '
        'lblFpMatchTh
        '
        Me.lblFpMatchTh.AutoSize = True
        Me.lblFpMatchTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblFpMatchTh.Location = New System.Drawing.Point(12, 206)
        Me.lblFpMatchTh.Name = "lblFpMatchTh"
        Me.lblFpMatchTh.Size = New System.Drawing.Size(139, 13)
        Me.lblFpMatchTh.TabIndex = 99
        Me.lblFpMatchTh.Text = "Fingerprint Match Threshold"
        '
        'TxtBxDeviceId
        '
        Me.TxtBxDeviceId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TxtBxDeviceId.Location = New System.Drawing.Point(400, 140)
        Me.TxtBxDeviceId.Name = "TxtBxDeviceId"
        Me.TxtBxDeviceId.Size = New System.Drawing.Size(100, 20)
        Me.TxtBxDeviceId.TabIndex = 27
        '
        'lblDeviceId
        '
        Me.lblDeviceId.AutoSize = True
        Me.lblDeviceId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDeviceId.Location = New System.Drawing.Point(305, 144)
        Me.lblDeviceId.Name = "lblDeviceId"
        Me.lblDeviceId.Size = New System.Drawing.Size(53, 13)
        Me.lblDeviceId.TabIndex = 101
        Me.lblDeviceId.Text = "Device Id"
        '
        'ChBxAntiPassBack
        '
        Me.ChBxAntiPassBack.AutoSize = True
        Me.ChBxAntiPassBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChBxAntiPassBack.Location = New System.Drawing.Point(545, 48)
        Me.ChBxAntiPassBack.Name = "ChBxAntiPassBack"
        Me.ChBxAntiPassBack.Size = New System.Drawing.Size(98, 17)
        Me.ChBxAntiPassBack.TabIndex = 32
        Me.ChBxAntiPassBack.Text = "Anti Pass Back"
        Me.ChBxAntiPassBack.UseVisualStyleBackColor = True
        '
        'cbBxCardReaderType
        '
        Me.cbBxCardReaderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBxCardReaderType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbBxCardReaderType.FormattingEnabled = True
        Me.cbBxCardReaderType.Location = New System.Drawing.Point(400, 170)
        Me.cbBxCardReaderType.Name = "cbBxCardReaderType"
        Me.cbBxCardReaderType.Size = New System.Drawing.Size(100, 21)
        Me.cbBxCardReaderType.TabIndex = 102
        '
        'lblCardReaderType
        '
        Me.lblCardReaderType.AutoSize = True
        Me.lblCardReaderType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCardReaderType.Location = New System.Drawing.Point(305, 174)
        Me.lblCardReaderType.Name = "lblCardReaderType"
        Me.lblCardReaderType.Size = New System.Drawing.Size(94, 13)
        Me.lblCardReaderType.TabIndex = 103
        Me.lblCardReaderType.Text = "Card Reader Type"
        '
        'DeviceGeneralSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(677, 241)
        Me.Controls.Add(Me.cbBxCardReaderType)
        Me.Controls.Add(Me.lblCardReaderType)
        Me.Controls.Add(Me.ChBxAntiPassBack)
        Me.Controls.Add(Me.TxtBxDeviceId)
        Me.Controls.Add(Me.lblDeviceId)
        Me.Controls.Add(Me.TxtBxFpMatchTh)
        Me.Controls.Add(Me.lblFpMatchTh)
        Me.Controls.Add(Me.TxtBxPunchIntervals)
        Me.Controls.Add(Me.lblPunchIntervals)
        Me.Controls.Add(Me.TxtBxDoorOpen)
        Me.Controls.Add(Me.LblDoorOpen)
        Me.Controls.Add(Me.CbBxWdFormat)
        Me.Controls.Add(Me.LblWdFormat)
        Me.Controls.Add(Me.CbBxWgIp)
        Me.Controls.Add(Me.CbBxWdOp)
        Me.Controls.Add(Me.CbBxRedLED)
        Me.Controls.Add(Me.LblWgIp)
        Me.Controls.Add(Me.LblWgOp)
        Me.Controls.Add(Me.LblRedLED)
        Me.Controls.Add(Me.CbBxAudio)
        Me.Controls.Add(Me.LblShutTime)
        Me.Controls.Add(Me.TxtBxLCDoff)
        Me.Controls.Add(Me.ChBxEnblGprs)
        Me.Controls.Add(Me.TxtBxScrSvrTime)
        Me.Controls.Add(Me.LblScrSvrTime)
        Me.Controls.Add(Me.TxtBxShutdown)
        Me.Controls.Add(Me.LblLCDOff)
        Me.Controls.Add(Me.LblAudio)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceGeneralSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device's Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents CbBxWgIp As System.Windows.Forms.ComboBox
    Friend WithEvents CbBxWdOp As System.Windows.Forms.ComboBox
    Friend WithEvents CbBxRedLED As System.Windows.Forms.ComboBox
    Friend WithEvents LblWgIp As System.Windows.Forms.Label
    Friend WithEvents LblWgOp As System.Windows.Forms.Label
    Friend WithEvents LblRedLED As System.Windows.Forms.Label
    Friend WithEvents CbBxAudio As System.Windows.Forms.ComboBox
    Friend WithEvents LblShutTime As System.Windows.Forms.Label
    Friend WithEvents TxtBxLCDoff As System.Windows.Forms.TextBox
    Friend WithEvents ChBxEnblGprs As System.Windows.Forms.CheckBox
    Friend WithEvents TxtBxScrSvrTime As System.Windows.Forms.TextBox
    Friend WithEvents LblScrSvrTime As System.Windows.Forms.Label
    Friend WithEvents TxtBxShutdown As System.Windows.Forms.TextBox
    Friend WithEvents LblLCDOff As System.Windows.Forms.Label
    Friend WithEvents LblAudio As System.Windows.Forms.Label
    Friend WithEvents CbBxWdFormat As System.Windows.Forms.ComboBox
    Friend WithEvents LblWdFormat As System.Windows.Forms.Label
    Friend WithEvents TxtBxDoorOpen As System.Windows.Forms.TextBox
    Friend WithEvents LblDoorOpen As System.Windows.Forms.Label
    Friend WithEvents TxtBxPunchIntervals As System.Windows.Forms.TextBox
    Friend WithEvents lblPunchIntervals As System.Windows.Forms.Label
    Friend WithEvents TxtBxFpMatchTh As System.Windows.Forms.TextBox
    Friend WithEvents lblFpMatchTh As System.Windows.Forms.Label
    Friend WithEvents TxtBxDeviceId As System.Windows.Forms.TextBox
    Friend WithEvents lblDeviceId As System.Windows.Forms.Label
    Friend WithEvents ChBxAntiPassBack As System.Windows.Forms.CheckBox
    Friend WithEvents cbBxCardReaderType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCardReaderType As System.Windows.Forms.Label
End Class
