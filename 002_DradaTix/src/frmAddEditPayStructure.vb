' Lets a user add or edit one employee pay structure: its status, applicable and approved dates,
' approver and remarks. The caller sets the public fields before showing the form. An existing
' structure, with a nonzero id, also gets two tabs listing its payable and deductable components,
' loaded through EmployeeManagement. Each component row opens a child dialog for editing, then its
' list reloads with the edited row reselected. OK saves the header through EmployeeManagement and
' closes with DialogResult.OK.
Imports FentaTec
Public Class frmAddEditPayStructure

    Public SystemUserId As Integer
    ''' <summary>
    ''' Zero means a new structure: Load then hides the component tabs, and OK passes zero to the
    ''' manager's save call.
    ''' </summary>
    Public EmployeePayStructureId As Integer
    Public EmployeeId As Integer
    ''' <summary>
    ''' Copied into the status combo on Load. A value outside the three listed items is still shown
    ''' as typed text.
    ''' </summary>
    Public Status As String

    Private Sub frmAddEditPayStructure_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("Proposed")
        cmbStatus.Items.Add("Approved")
        cmbStatus.Items.Add("UnApproved")

        cmbStatus.Text = Status


        ' Both tabs are removed first so that they come back only for a saved structure, since
        ' components belong to an existing structure id.
        Me.TabControl1.TabPages.Remove(TabPayables)
        Me.TabControl1.TabPages.Remove(TabDeductables)

        If EmployeePayStructureId <> 0 Then


            Me.TabControl1.TabPages.Add(TabPayables)
            Me.TabControl1.TabPages.Add(TabDeductables)

            LoadPayRollPayableComponents()

            LoadPayRollDeductableComponents()

        End If

    End Sub



    ''' <summary>
    ''' Fetches the "Payable" components of the current structure into a fresh DataSet and binds its
    ''' first table as a read-only, full-row-select grid. When selectedId is nonzero, it walks the
    ''' rows with a parallel index until a row's EmployeePayStructureComponentId matches, selects it
    ''' and stops, deselecting each earlier row. The columns hidden at the end must exist in the
    ''' returned table.
    ''' </summary>
    Sub LoadPayRollPayableComponents(Optional ByVal selectedId As Integer = 0)
        Dim mgr As New EmployeeManagement

        Dim ds As New DataSet

        mgr.GetEmployeePayStructureComponents(ds, EmployeePayStructureId, "Payable")

        DGVPayableComponents.DataSource = ds.Tables(0)


        DGVPayableComponents.RowHeadersVisible = False
        DGVPayableComponents.ReadOnly = True
        DGVPayableComponents.AllowUserToAddRows = False
        DGVPayableComponents.AllowUserToResizeRows = False
        DGVPayableComponents.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        For i As Integer = 0 To DGVPayableComponents.Columns.Count - 1
            DGVPayableComponents.Columns.Item(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next


        ' Tracks the same row as the For Each, because the body looks rows up by index rather than
        ' using the loop variable.
        Dim index As Integer = 0
        If selectedId <> 0 Then
            For Each row As DataGridViewRow In DGVPayableComponents.Rows

                If DGVPayableComponents.Rows(index).Cells("EmployeePayStructureComponentId").Value = selectedId Then

                    DGVPayableComponents.Rows(index).Selected = True

                    Exit For
                Else
                    DGVPayableComponents.Rows(index).Selected = False


                End If

                index += 1

            Next
        End If

        DGVPayableComponents.Columns("PayRollComponentId").Visible = False
        DGVPayableComponents.Columns("PayRollComponentType").Visible = False
        DGVPayableComponents.Columns("EmployeePayStructureId").Visible = False
        DGVPayableComponents.Columns("EmployeePayStructureComponentId").Visible = False
        DGVPayableComponents.Columns("SortOrder").Visible = False
        DGVPayableComponents.Columns("Description").Visible = False
    End Sub
    ''' <summary>
    ''' Same as the payable loader, but it asks for "Deductable" components and fills
    ''' DGVDeductionComponents.
    ''' </summary>
    Sub LoadPayRollDeductableComponents(Optional ByVal selectedId As Integer = 0)
        Dim mgr As New EmployeeManagement

        Dim ds As New DataSet

        mgr.GetEmployeePayStructureComponents(ds, EmployeePayStructureId, "Deductable")

        DGVDeductionComponents.DataSource = ds.Tables(0)


        DGVDeductionComponents.RowHeadersVisible = False
        DGVDeductionComponents.ReadOnly = True
        DGVDeductionComponents.AllowUserToAddRows = False
        DGVDeductionComponents.AllowUserToResizeRows = False
        DGVDeductionComponents.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        For i As Integer = 0 To DGVDeductionComponents.Columns.Count - 1
            DGVDeductionComponents.Columns.Item(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next


        Dim index As Integer = 0
        If selectedId <> 0 Then
            For Each row As DataGridViewRow In DGVDeductionComponents.Rows

                If DGVDeductionComponents.Rows(index).Cells("EmployeePayStructureComponentId").Value = selectedId Then

                    DGVDeductionComponents.Rows(index).Selected = True

                    Exit For
                Else
                    DGVDeductionComponents.Rows(index).Selected = False


                End If

                index += 1

            Next
        End If

        DGVDeductionComponents.Columns("PayRollComponentId").Visible = False
        DGVDeductionComponents.Columns("PayRollComponentType").Visible = False
        DGVDeductionComponents.Columns("EmployeePayStructureId").Visible = False
        DGVDeductionComponents.Columns("EmployeePayStructureComponentId").Visible = False
        DGVDeductionComponents.Columns("SortOrder").Visible = False
        DGVDeductionComponents.Columns("Description").Visible = False
    End Sub
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim Mgr As New EmployeeManagement

        ' Used when the approved-date text cannot be converted to a Date, for example when it is
        ' empty; the conversion throws and the catch keeps this value.
        Dim ApprovedDate As Date = "1900-01-01"
        Try
            ApprovedDate = DTApprovedDate.Text
        Catch ex As Exception

        End Try

        ' Apostrophes are removed and each "#" becomes "@123456" in the approver and remarks text,
        ' so "O'Neil #1" is sent as "ONeil @1234561".
        Mgr.AddEditEmployeePayStructure(EmployeeId, DTApplicableDate.Value, ApprovedDate, cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), txtremarks.Text.Replace("'", "").Replace("#", "@123456"), EmployeePayStructureId, 0, SystemUserId)

        ' Setting DialogResult closes the modal form and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Needs a selected row. It copies that row's component id, structure id, payroll component id
    ''' and amount into the child dialog. Only if the child returns OK does it reload the grid,
    ''' reselecting the component by the id the child holds afterwards.
    ''' </summary>
    Private Sub btnPayableEdit_Click(sender As Object, e As EventArgs) Handles btnPayableEdit.Click
        If DGVPayableComponents.SelectedRows.Count > 0 Then
            Dim frm As New frmAddEditEmployeePayStructureComponent
            frm.EmployeePayStructureComponentId = DGVPayableComponents.SelectedRows(0).Cells("EmployeePayStructureComponentId").Value
            frm.SystemUserId = SystemUserId

            ' The amount is prefilled from the row only when the component id cell is not empty;
            ' otherwise the child starts at "0".
            If DGVPayableComponents.SelectedRows(0).Cells("EmployeePayStructureComponentId").Value <> "" Then
                frm.txtAmount.Text = DGVPayableComponents.SelectedRows(0).Cells("Amount").Value
            Else
                frm.txtAmount.Text = "0"
            End If

            frm.EmployeePayStructureId = DGVPayableComponents.SelectedRows(0).Cells("EmployeePayStructureId").Value
            frm.PayRollComponentId = DGVPayableComponents.SelectedRows(0).Cells("PayRollComponentId").Value
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                LoadPayRollPayableComponents(frm.EmployeePayStructureComponentId)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Deduction counterpart of the payable edit handler, reading from DGVDeductionComponents and
    ''' reloading that grid.
    ''' </summary>
    Private Sub btnDeducatble_Click(sender As Object, e As EventArgs) Handles btnDeducatble.Click
        If DGVDeductionComponents.SelectedRows.Count > 0 Then
            Dim frm As New frmAddEditEmployeePayStructureComponent
            frm.EmployeePayStructureComponentId = DGVDeductionComponents.SelectedRows(0).Cells("EmployeePayStructureComponentId").Value
            frm.SystemUserId = SystemUserId

            If DGVDeductionComponents.SelectedRows(0).Cells("EmployeePayStructureComponentId").Value <> "" Then
                frm.txtAmount.Text = DGVDeductionComponents.SelectedRows(0).Cells("Amount").Value
            Else
                frm.txtAmount.Text = "0"
            End If

            frm.EmployeePayStructureId = DGVDeductionComponents.SelectedRows(0).Cells("EmployeePayStructureId").Value

            frm.PayRollComponentId = DGVDeductionComponents.SelectedRows(0).Cells("PayRollComponentId").Value
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                LoadPayRollDeductableComponents(frm.EmployeePayStructureComponentId)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the date picker on the current approved date, or on today when that text does not
    ''' convert to a Date. Both OK and Yes count as accepting the chosen date.
    ''' </summary>
    Private Sub btnDOB_Click(sender As Object, e As EventArgs) Handles btnDOB.Click
        Dim frm As New FrmDateSelection

        Try
            frm.currentDate = DTApprovedDate.Text
        Catch ex As Exception
            frm.currentDate = Date.Now

        End Try

        frm.StartPosition = FormStartPosition.CenterScreen

        Dim result As DialogResult = frm.ShowDialog

        If result = Windows.Forms.DialogResult.OK Or result = Windows.Forms.DialogResult.Yes Then
            ' Writes the date with invariant culture as day/abbreviated month/year, such as
            ' "05/Mar/" followed by a four-digit year. OK_Button later converts this text back
            ' into ApprovedDate.
            DTApprovedDate.Text = frm.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    Private Sub txtDOB_TextChanged(sender As Object, e As EventArgs) Handles DTApprovedDate.TextChanged

    End Sub
End Class
