<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditPayStructure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddEditPayStructure))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnDOB = New System.Windows.Forms.Button()
        Me.DTApprovedDate = New System.Windows.Forms.TextBox()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTApplicableDate = New System.Windows.Forms.DateTimePicker()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPayables = New System.Windows.Forms.TabPage()
        Me.DGVPayableComponents = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPayableEdit = New System.Windows.Forms.Button()
        Me.TabDeductables = New System.Windows.Forms.TabPage()
        Me.DGVDeductionComponents = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnDeducatble = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPayables.SuspendLayout()
        CType(Me.DGVPayableComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabDeductables.SuspendLayout()
        CType(Me.DGVDeductionComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPayables)
        Me.TabControl1.Controls.Add(Me.TabDeductables)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(663, 426)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnDOB)
        Me.TabPage1.Controls.Add(Me.DTApprovedDate)
        Me.TabPage1.Controls.Add(Me.cmbStatus)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.DTApplicableDate)
        Me.TabPage1.Controls.Add(Me.txtremarks)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtApprovedBy)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(655, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Basic Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnDOB
        '
        Me.btnDOB.Location = New System.Drawing.Point(273, 71)
        Me.btnDOB.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDOB.Name = "btnDOB"
        Me.btnDOB.Size = New System.Drawing.Size(36, 28)
        Me.btnDOB.TabIndex = 7
        Me.btnDOB.Text = "..."
        Me.btnDOB.UseVisualStyleBackColor = True
        '
        'DTApprovedDate
        '
        Me.DTApprovedDate.Location = New System.Drawing.Point(155, 75)
        Me.DTApprovedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DTApprovedDate.Name = "DTApprovedDate"
        Me.DTApprovedDate.Size = New System.Drawing.Size(117, 22)
        Me.DTApprovedDate.TabIndex = 6
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(464, 27)
        Me.cmbStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(160, 24)
        Me.cmbStatus.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(333, 31)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Approved Status"
        '
        'DTApplicableDate
        '
        Me.DTApplicableDate.CustomFormat = "dd/MMM/yyyy"
        Me.DTApplicableDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTApplicableDate.Location = New System.Drawing.Point(155, 25)
        Me.DTApplicableDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DTApplicableDate.Name = "DTApplicableDate"
        Me.DTApplicableDate.Size = New System.Drawing.Size(153, 22)
        Me.DTApplicableDate.TabIndex = 2
        '
        'txtremarks
        '
        Me.txtremarks.Location = New System.Drawing.Point(155, 127)
        Me.txtremarks.Margin = New System.Windows.Forms.Padding(4)
        Me.txtremarks.Multiline = True
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(469, 187)
        Me.txtremarks.TabIndex = 11
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(437, 341)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 36)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 4)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 28)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 4)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 28)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Applicable Date"
        '
        'txtApprovedBy
        '
        Me.txtApprovedBy.Location = New System.Drawing.Point(464, 80)
        Me.txtApprovedBy.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApprovedBy.Name = "txtApprovedBy"
        Me.txtApprovedBy.Size = New System.Drawing.Size(160, 22)
        Me.txtApprovedBy.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 127)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Approver Remarks"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 80)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Approved Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(333, 84)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Approved By"
        '
        'TabPayables
        '
        Me.TabPayables.Controls.Add(Me.DGVPayableComponents)
        Me.TabPayables.Controls.Add(Me.Panel1)
        Me.TabPayables.Location = New System.Drawing.Point(4, 25)
        Me.TabPayables.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPayables.Name = "TabPayables"
        Me.TabPayables.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPayables.Size = New System.Drawing.Size(655, 397)
        Me.TabPayables.TabIndex = 1
        Me.TabPayables.Text = "Payable Components"
        Me.TabPayables.UseVisualStyleBackColor = True
        '
        'DGVPayableComponents
        '
        Me.DGVPayableComponents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPayableComponents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVPayableComponents.Location = New System.Drawing.Point(4, 46)
        Me.DGVPayableComponents.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVPayableComponents.Name = "DGVPayableComponents"
        Me.DGVPayableComponents.Size = New System.Drawing.Size(647, 347)
        Me.DGVPayableComponents.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnPayableEdit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(647, 42)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Payable Components"
        '
        'btnPayableEdit
        '
        Me.btnPayableEdit.Location = New System.Drawing.Point(540, 6)
        Me.btnPayableEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPayableEdit.Name = "btnPayableEdit"
        Me.btnPayableEdit.Size = New System.Drawing.Size(100, 28)
        Me.btnPayableEdit.TabIndex = 22
        Me.btnPayableEdit.Text = "Edit"
        Me.btnPayableEdit.UseVisualStyleBackColor = True
        '
        'TabDeductables
        '
        Me.TabDeductables.Controls.Add(Me.DGVDeductionComponents)
        Me.TabDeductables.Controls.Add(Me.Panel2)
        Me.TabDeductables.Location = New System.Drawing.Point(4, 25)
        Me.TabDeductables.Margin = New System.Windows.Forms.Padding(4)
        Me.TabDeductables.Name = "TabDeductables"
        Me.TabDeductables.Size = New System.Drawing.Size(655, 397)
        Me.TabDeductables.TabIndex = 2
        Me.TabDeductables.Text = "Deduction Components"
        Me.TabDeductables.UseVisualStyleBackColor = True
        '
        'DGVDeductionComponents
        '
        Me.DGVDeductionComponents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVDeductionComponents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVDeductionComponents.Location = New System.Drawing.Point(0, 42)
        Me.DGVDeductionComponents.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVDeductionComponents.Name = "DGVDeductionComponents"
        Me.DGVDeductionComponents.Size = New System.Drawing.Size(655, 355)
        Me.DGVDeductionComponents.TabIndex = 33
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.btnDeducatble)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(655, 42)
        Me.Panel2.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 17)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Deduction Components"
        '
        'btnDeducatble
        '
        Me.btnDeducatble.Location = New System.Drawing.Point(543, 6)
        Me.btnDeducatble.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeducatble.Name = "btnDeducatble"
        Me.btnDeducatble.Size = New System.Drawing.Size(100, 28)
        Me.btnDeducatble.TabIndex = 32
        Me.btnDeducatble.Text = "Edit"
        Me.btnDeducatble.UseVisualStyleBackColor = True
        '
        'frmAddEditPayStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 426)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddEditPayStructure"
        Me.ShowIcon = False
        Me.Text = "frmAddEditPayStructure"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPayables.ResumeLayout(False)
        CType(Me.DGVPayableComponents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabDeductables.ResumeLayout(False)
        CType(Me.DGVDeductionComponents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DTApplicableDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPayables As System.Windows.Forms.TabPage
    Friend WithEvents DGVPayableComponents As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabDeductables As System.Windows.Forms.TabPage
    Friend WithEvents btnPayableEdit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGVDeductionComponents As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnDeducatble As System.Windows.Forms.Button
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnDOB As System.Windows.Forms.Button
    Friend WithEvents DTApprovedDate As System.Windows.Forms.TextBox
End Class
