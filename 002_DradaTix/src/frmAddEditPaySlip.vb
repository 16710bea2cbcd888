' A dialog for reviewing and saving one employee payslip. Before it is shown, the caller sets
' EmployeePayslipId and Status, because the Load handler reads both. Load fills the status choices
' and binds the payable and deductible component grids through EmployeeManagement. The edit
' buttons open frmAddEditPayslipComponent for the selected row and reload that grid when it
' returns OK. Save sends the approval date, status, approver and remarks back through
' EditEmployeePayslip.
Imports FentaTec
Public Class frmAddEditPaySlip
    ''' <summary>
    ''' Identifies the payslip whose components are loaded and which is saved. With the default of
    ''' 0, both loads and the save run against id 0.
    ''' </summary>
    Public EmployeePayslipId As Integer = 0
    Public Status As String
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddEditPaySlip_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("Proposed")
        cmbStatus.Items.Add("Approved")
        cmbStatus.Items.Add("UnApproved")
        ' Status is applied after the three choices are added, so a matching value shows as a
        ' listed item.
        cmbStatus.Text = Status
        LoadPayRollPayableComponents()
        LoadPayRollDeductableComponents()


    End Sub

    ''' <summary>
    ''' Binds the "Payable" components of the current payslip as a read-only, full-row grid. A
    ''' nonzero selectedId highlights the row with that EmployeePayslipComponentId, so the row just
    ''' edited stays selected after a reload.
    ''' </summary>
    Sub LoadPayRollPayableComponents(Optional ByVal selectedId As Integer = 0)
        Dim i As Integer
        Dim empManagement As New EmployeeManagement
        Dim ds As New DataSet
        empManagement.GetEmployeePayslipComponents(ds, EmployeePayslipId, "Payable")
        ' Only the first table of the returned DataSet is used, so the query must produce at least
        ' one table.
        DGVPayableComponents.DataSource = ds.Tables(0)
        DGVPayableComponents.RowHeadersVisible = False
        DGVPayableComponents.ReadOnly = True
        DGVPayableComponents.AllowUserToAddRows = False
        DGVPayableComponents.AllowUserToResizeRows = False
        DGVPayableComponents.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Fill mode shares the grid width among the columns instead of sizing each to its content.
        For i = 0 To DGVPayableComponents.Columns.Count - 1
            DGVPayableComponents.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        i = 0
        ' The scan clears selection on rows before the match and stops at it. For example, if the
        ' match is row 2, rows 0 and 1 are deselected, row 2 is selected, and later rows are not
        ' touched.
        If selectedId <> 0 Then
            While i < DGVPayableComponents.Rows.Count
                If DGVPayableComponents.Rows(i).Cells("EmployeePayslipComponentId").Value = selectedId Then
                    DGVPayableComponents.Rows(i).Selected = True
                    Exit While
                Else
                    DGVPayableComponents.Rows(i).Selected = False
                End If
                i = i + 1
            End While
        End If
        ' These columns are hidden by name, so the returned table must contain every one of them.
        ' A missing name yields Nothing and the Visible assignment throws. The hidden id columns
        ' stay readable by the edit handlers.
        DGVPayableComponents.Columns("PayRollComponentId").Visible = False
        DGVPayableComponents.Columns("PayRollComponentType").Visible = False
        DGVPayableComponents.Columns("Description").Visible = False
        DGVPayableComponents.Columns("SortOrder").Visible = False
        DGVPayableComponents.Columns("EmployeePayslipId").Visible = False
        DGVPayableComponents.Columns("EmployeePayslipComponentId").Visible = False


    End Sub

    ''' <summary>
    ''' Deductible counterpart of LoadPayRollPayableComponents. It queries "Deductable" instead of
    ''' "Payable", binds DGVDeductionComponents, and follows the same selection and column rules.
    ''' </summary>
    Sub LoadPayRollDeductableComponents(Optional ByVal selectedId As Integer = 0)
        Dim i As Integer
        Dim empManagement As New EmployeeManagement
        Dim ds As New DataSet
        empManagement.GetEmployeePayslipComponents(ds, EmployeePayslipId, "Deductable")
        DGVDeductionComponents.DataSource = ds.Tables(0)
        DGVDeductionComponents.RowHeadersVisible = False
        DGVDeductionComponents.ReadOnly = True
        DGVDeductionComponents.AllowUserToAddRows = False
        DGVDeductionComponents.AllowUserToResizeRows = False
        DGVDeductionComponents.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        For i = 0 To DGVDeductionComponents.Columns.Count - 1
            DGVDeductionComponents.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        i = 0
        If selectedId <> 0 Then
            While i < DGVDeductionComponents.Rows.Count
                If DGVDeductionComponents.Rows(i).Cells("EmployeePayslipComponentId").Value = selectedId Then
                    DGVDeductionComponents.Rows(i).Selected = True
                    Exit While
                Else
                    DGVDeductionComponents.Rows(i).Selected = False
                End If
                i = i + 1
            End While
        End If
        DGVDeductionComponents.Columns("PayRollComponentId").Visible = False
        DGVDeductionComponents.Columns("PayRollComponentType").Visible = False
        DGVDeductionComponents.Columns("Description").Visible = False
        DGVDeductionComponents.Columns("SortOrder").Visible = False
        DGVDeductionComponents.Columns("EmployeePayslipId").Visible = False
        DGVDeductionComponents.Columns("EmployeePayslipComponentId").Visible = False


    End Sub

    ''' <summary>
    ''' Opens the component editor for the first selected deduction row. It passes that row's ids,
    ''' the logged-in user and the current amount. On OK it reloads the deductions and reselects the
    ''' edited component. With nothing selected, nothing happens.
    ''' </summary>
    Private Sub btnDeducatble_Click(sender As System.Object, e As System.EventArgs) Handles btnDeducatble.Click
        If DGVDeductionComponents.SelectedRows.Count = 0 Then Exit Sub
        Dim f As New frmAddEditPayslipComponent
        f.EmployeePaySlipComponentId = CInt(DGVDeductionComponents.SelectedRows(0).Cells("EmployeePaySlipComponentId").Value)
        f.SystemUserId = LoggedInUserId
        f.EmployeePaySlipId = CInt(DGVDeductionComponents.SelectedRows(0).Cells("EmployeePayslipId").Value)
        f.PayrollComponentId = CInt(DGVDeductionComponents.SelectedRows(0).Cells("PayRollComponentId").Value)
        f.txtAmount.Text = CStr(DGVDeductionComponents.SelectedRows(0).Cells("Amount").Value)
        f.StartPosition = FormStartPosition.CenterParent

        If f.ShowDialog() = DialogResult.OK Then
            LoadPayRollDeductableComponents(f.EmployeePaySlipComponentId)
        End If
    End Sub

    ''' <summary>
    ''' Payable counterpart of the deduction edit handler. It copies the same fields from the
    ''' selected payable row and reloads the payable grid on OK.
    ''' </summary>
    Private Sub btnPayableEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnPayableEdit.Click
        If DGVPayableComponents.SelectedRows.Count = 0 Then Exit Sub
        Dim f As New frmAddEditPayslipComponent
        f.EmployeePaySlipComponentId = CInt(DGVPayableComponents.SelectedRows(0).Cells("EmployeePaySlipComponentId").Value)
        f.SystemUserId = LoggedInUserId
        f.txtAmount.Text = CStr(DGVPayableComponents.SelectedRows(0).Cells("Amount").Value)
        f.EmployeePaySlipId = CInt(DGVPayableComponents.SelectedRows(0).Cells("EmployeePayslipId").Value)
        f.PayrollComponentId = CInt(DGVPayableComponents.SelectedRows(0).Cells("PayRollComponentId").Value)

        f.StartPosition = FormStartPosition.CenterParent

        If f.ShowDialog() = DialogResult.OK Then
            LoadPayRollPayableComponents(f.EmployeePaySlipComponentId)
        End If
    End Sub


    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSavePayslip_Click(sender As System.Object, e As System.EventArgs) Handles btnSavePayslip.Click
        ' If the approved-date text does not convert under the current culture, the exception is
        ' swallowed and this fallback date is saved.
        Dim approvedate As Date = "1900-01-01"
        Try
            approvedate = CType(DTApprovedDate.Text, Date)
        Catch ex As Exception

        End Try
        Dim employeemanagement As New EmployeeManagement

        ' Apostrophes are removed from the approver and remarks text, and each "#" is replaced
        ' with a fixed token before they are passed on. The last argument is always 0.
        employeemanagement.EditEmployeePayslip(approvedate, cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), _
                                               txtremarks.Text.Replace("'", "").Replace("#", "@123456"), EmployeePayslipId, 0)
        ' Setting DialogResult closes a form shown with ShowDialog and reports OK to the caller.
        ' No Close call is made here.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Lets the user pick the approved date in FrmDateSelection. The picker starts from the current
    ''' text, or from now when that text does not convert.
    ''' </summary>
    Private Sub btnDOB_Click(sender As System.Object, e As System.EventArgs) Handles btnDOB.Click
        Dim f As New FrmDateSelection
        Try
            f.currentDate = CType(DTApprovedDate.Text, Date)
        Catch ex As Exception
            f.currentDate = DateTime.Now
        End Try
        f.StartPosition = FormStartPosition.CenterScreen
        Dim dsgRslt As DialogResult = f.ShowDialog
        ' Both OK and Yes are accepted as confirmation from the picker.
        If dsgRslt = DialogResult.OK Or dsgRslt = Windows.Forms.DialogResult.Yes Then
            ' The date is written as day, abbreviated month and year using invariant culture. The
            ' save handler later converts this text back under the current culture.
            DTApprovedDate.Text = f.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

End Class
