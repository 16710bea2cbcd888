Imports FentaTec
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnShiftFilter As System.Windows.Forms.Button
    Friend WithEvents DGShifts As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The Assign Shift and Clear Days items belong to this menu, and they act only when it is
    ''' shown on a control.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AssignShiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearDaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbPayslip As System.Windows.Forms.TabPage
    Friend WithEvents DGVPayslips As System.Windows.Forms.DataGridView
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btnDownloadPayslip As System.Windows.Forms.Button
    Friend WithEvents btnPayslipDelete As System.Windows.Forms.Button
    Friend WithEvents btnPayslipEdit As System.Windows.Forms.Button
    Friend WithEvents btnPayslipAdd As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cmbPayslipYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label

#Region "Parameterised Variables"
    'SystemUser Properties
    Public SystemUserId As Integer
    Public SystemUserPermissions As String
    ' Employee Properties
    ''' <summary>
    ''' Byte arrays are reference types. Assigning one here stores a reference to the caller's
    ''' array, and the contents are not copied, so later writes through either variable are seen by
    ''' both.
    ''' </summary>
    Public EmployeeFp As Byte()
    Public EmployeeFace As Byte()
#End Region

End Class
