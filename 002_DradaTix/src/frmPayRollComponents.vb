' Lists payroll components in a grid and lets the user add, edit or delete them. LoadDataGrid is
' the one path that refreshes the grid from objMasters. Each action either runs a modal
' frmAddEditPayRollComponent or makes a delete call, and then calls LoadDataGrid again with the id
' to reselect, or 0 for none. The edit and delete handlers read values straight from the first
' selected grid row, so they rely on the column names LoadDataGrid binds, including the hidden
' ones.
Imports FentaTec
Public Class frmPayRollComponents
    Dim objMasters As New Masters
    Dim objUtilities As New Utilities

    Public LoggedInUserId As Integer
    Public LoggedInUserPermissions As String

    Private Sub frmPayRollComponents_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The grid is filled before CheckPermission runs, and 0 skips the reselection loop.
        LoadDataGrid(0)
        CheckPermission()
    End Sub
    Private Sub CheckPermission()

    End Sub
    ''' <summary>
    ''' Fills a new DataSet through objMasters.GetPayRollComponents and binds the first table's
    ''' default view. A nonzero selectedId marks the first row whose PayRollComponentId equals it;
    ''' for example, 7 selects the row holding id 7 and stops the loop. With 0, or an id that is not
    ''' found, no row is marked here.
    ''' </summary>
    Sub LoadDataGrid(ByVal selectedId As Integer)
        Dim dsPayRollComponents As New DataSet
        objMasters.GetPayRollComponents(dsPayRollComponents)
        DataGridView.DataSource = dsPayRollComponents.Tables(0).DefaultView
        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView.Rows.Count - 1
                If DataGridView.Rows(i).Cells("PayRollComponentId").Value = selectedId Then
                    DataGridView.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End If

        ' Hidden columns stay in the bound rows, so btnEdit_Click can still read
        ' PayRollComponentId and Description from the selected row's cells.
        DataGridView.Columns("PayRollComponentId").Visible = False
        DataGridView.Columns("Description").Visible = False

    End Sub

    ''' <summary>
    ''' Opens the editor in add mode by giving it an id of 0 and blank fields before the dialog is
    ''' shown.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Dim objfrmAddEditPayrollComponent As New frmAddEditPayRollComponent
        objfrmAddEditPayrollComponent.StartPosition = FormStartPosition.CenterParent
        objfrmAddEditPayrollComponent.WindowState = FormWindowState.Normal

        'Clearing all fields
        objfrmAddEditPayrollComponent.PayRollComponentId = 0
        objfrmAddEditPayrollComponent.txtPayrollComponent.Text = ""
        objfrmAddEditPayrollComponent.txtDescription.Text = ""
        objfrmAddEditPayrollComponent.txtSortOrder.Text = "0"
        objfrmAddEditPayrollComponent.rdlPayable.Checked = True
        objfrmAddEditPayrollComponent.rdlDeductable.Checked = True
        Dim result As DialogResult
        result = objfrmAddEditPayrollComponent.ShowDialog()
        ' Either OK or Yes counts as a saved result. The grid then reloads and reselects whatever
        ' PayRollComponentId the dialog holds on return, so a dialog that leaves it at 0 gets no
        ' reselection.
        If result = System.Windows.Forms.DialogResult.OK Or result = System.Windows.Forms.DialogResult.Yes Then
            LoadDataGrid(objfrmAddEditPayrollComponent.PayRollComponentId)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected. Otherwise it copies the first selected row into the
    ''' editor, so the dialog starts with that row's nonzero id.
    ''' </summary>
    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        If DataGridView.SelectedRows.Count > 0 Then
            Dim objfrmAddEditPayrollComponent As New frmAddEditPayRollComponent
            objfrmAddEditPayrollComponent.PayRollComponentId = DataGridView.SelectedRows(0).Cells("PayRollComponentId").Value
            objfrmAddEditPayrollComponent.txtPayrollComponent.Text = DataGridView.SelectedRows(0).Cells("PayRollComponent").Value
            objfrmAddEditPayrollComponent.txtDescription.Text = DataGridView.SelectedRows(0).Cells("Description").Value
            objfrmAddEditPayrollComponent.txtSortOrder.Text = DataGridView.SelectedRows(0).Cells("SortOrder").Value

            ' Any type value other than exactly "Payable" is shown with the deductable option
            ' checked.
            If DataGridView.SelectedRows(0).Cells("PayRollComponentType").Value = "Payable" Then
                objfrmAddEditPayrollComponent.rdlPayable.Checked = True
            Else
                objfrmAddEditPayrollComponent.rdlDeductable.Checked = True
            End If

            objfrmAddEditPayrollComponent.StartPosition = FormStartPosition.CenterParent
            objfrmAddEditPayrollComponent.WindowState = FormWindowState.Normal
            Dim result As DialogResult
            result = objfrmAddEditPayrollComponent.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Or result = System.Windows.Forms.DialogResult.Yes Then
                LoadDataGrid(objfrmAddEditPayrollComponent.PayRollComponentId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the first selected row by id. Without a selection it
    ''' only shows an error message.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim iRetValue As Integer
        Dim iPayRollComponentId As Integer

        If DataGridView.SelectedRows.Count > 0 Then
            Dim iResult As Integer = MessageBox.Show("Are you want to delete ?", "Delete PayRoll Component", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If iResult = DialogResult.Cancel Then
                Exit Sub
            Else
                ' DeletePayRollComponent reports its outcome through iRetValue. A value of 1 means
                ' dependent records blocked the delete, and any other value is reported as
                ' success.
                iRetValue = 0
                ' The cell value goes through ToString and is converted back to Integer when
                ' assigned.
                iPayRollComponentId = (DataGridView.SelectedRows(0).Cells("PayRollComponentId").Value.ToString)
                objMasters.DeletePayRollComponent(iPayRollComponentId, iRetValue)
                If iRetValue = 1 Then
                    'Dependant Records exist.cannot delete
                    MessageBox.Show("Records with this PayRoll Component exist.Unable to delete.", "Delete PayRoll Component", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Successfully deleted.", "Delete PayRoll Component", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' Reloads after either outcome, without reselection, because the selected row may
                ' no longer exist.
                LoadDataGrid(0)
            End If
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
