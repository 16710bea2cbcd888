<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadUsersToDevice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadUsersToDevice))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblDev = New System.Windows.Forms.Label()
        Me.cmbDevice = New System.Windows.Forms.ComboBox()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.chkbxFp = New System.Windows.Forms.CheckBox()
        Me.chkbxPic = New System.Windows.Forms.CheckBox()
        Me.btnGroup = New System.Windows.Forms.Button()
        Me.pnlWaitMessage = New System.Windows.Forms.Panel()
        Me.lblPercentage = New System.Windows.Forms.Label()
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlWaitMessage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(137, 178)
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
        Me.OK_Button.Text = "Upload"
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
        'lblDev
        '
        Me.lblDev.AutoSize = True
        Me.lblDev.Location = New System.Drawing.Point(19, 30)
        Me.lblDev.Name = "lblDev"
        Me.lblDev.Size = New System.Drawing.Size(74, 13)
        Me.lblDev.TabIndex = 1
        Me.lblDev.Text = "Select Device"
        '
        'cmbDevice
        '
        Me.cmbDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDevice.FormattingEnabled = True
        Me.cmbDevice.Location = New System.Drawing.Point(110, 26)
        Me.cmbDevice.Name = "cmbDevice"
        Me.cmbDevice.Size = New System.Drawing.Size(112, 21)
        Me.cmbDevice.TabIndex = 2
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(110, 65)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(112, 21)
        Me.cmbGroup.TabIndex = 4
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Location = New System.Drawing.Point(19, 70)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(69, 13)
        Me.lblGroup.TabIndex = 3
        Me.lblGroup.Text = "Select Group"
        '
        'chkbxFp
        '
        Me.chkbxFp.AutoSize = True
        Me.chkbxFp.Location = New System.Drawing.Point(110, 107)
        Me.chkbxFp.Name = "chkbxFp"
        Me.chkbxFp.Size = New System.Drawing.Size(112, 17)
        Me.chkbxFp.TabIndex = 6
        Me.chkbxFp.Text = "Upload Fingerprint"
        Me.chkbxFp.UseVisualStyleBackColor = True
        '
        'chkbxPic
        '
        Me.chkbxPic.AutoSize = True
        Me.chkbxPic.Location = New System.Drawing.Point(110, 142)
        Me.chkbxPic.Name = "chkbxPic"
        Me.chkbxPic.Size = New System.Drawing.Size(96, 17)
        Me.chkbxPic.TabIndex = 8
        Me.chkbxPic.Text = "Upload Picture"
        Me.chkbxPic.UseVisualStyleBackColor = True
        Me.chkbxPic.Visible = False
        '
        'btnGroup
        '
        Me.btnGroup.Location = New System.Drawing.Point(228, 65)
        Me.btnGroup.Name = "btnGroup"
        Me.btnGroup.Size = New System.Drawing.Size(50, 23)
        Me.btnGroup.TabIndex = 5
        Me.btnGroup.Text = "Fetch"
        Me.btnGroup.UseVisualStyleBackColor = True
        '
        'pnlWaitMessage
        '
        Me.pnlWaitMessage.BackColor = System.Drawing.Color.White
        Me.pnlWaitMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWaitMessage.Controls.Add(Me.lblPercentage)
        Me.pnlWaitMessage.Controls.Add(Me.lblWaitMessage)
        Me.pnlWaitMessage.Controls.Add(Me.PictureBox1)
        Me.pnlWaitMessage.Location = New System.Drawing.Point(55, 12)
        Me.pnlWaitMessage.Name = "pnlWaitMessage"
        Me.pnlWaitMessage.Size = New System.Drawing.Size(186, 186)
        Me.pnlWaitMessage.TabIndex = 13
        '
        'lblPercentage
        '
        Me.lblPercentage.AutoSize = True
        Me.lblPercentage.Location = New System.Drawing.Point(149, 161)
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(30, 13)
        Me.lblPercentage.TabIndex = 12
        Me.lblPercentage.Text = " (0%)"
        '
        'lblWaitMessage
        '
        Me.lblWaitMessage.AutoSize = True
        Me.lblWaitMessage.Location = New System.Drawing.Point(9, 161)
        Me.lblWaitMessage.Name = "lblWaitMessage"
        Me.lblWaitMessage.Size = New System.Drawing.Size(134, 13)
        Me.lblWaitMessage.TabIndex = 11
        Me.lblWaitMessage.Text = "Uploading Users to Device"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 152)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'frmUploadUsersToDevice
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(295, 219)
        Me.Controls.Add(Me.pnlWaitMessage)
        Me.Controls.Add(Me.btnGroup)
        Me.Controls.Add(Me.chkbxPic)
        Me.Controls.Add(Me.chkbxFp)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.cmbDevice)
        Me.Controls.Add(Me.lblDev)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUploadUsersToDevice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload Users To Device"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlWaitMessage.ResumeLayout(False)
        Me.pnlWaitMessage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblDev As System.Windows.Forms.Label
    Friend WithEvents cmbDevice As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents chkbxFp As System.Windows.Forms.CheckBox
    Friend WithEvents chkbxPic As System.Windows.Forms.CheckBox
    Friend WithEvents btnGroup As System.Windows.Forms.Button
    Friend WithEvents pnlWaitMessage As System.Windows.Forms.Panel
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents lblWaitMessage As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
