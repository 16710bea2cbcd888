' Event handlers for the employee editor's documents, payslips, leave summary, shifts, attendance
' and audit tabs, spread across partial-class files of one form. Add and edit buttons open modal
' child dialogs seeded with this form's Id and SystemUserId, then reload the matching grid when
' the dialog returns OK. Deletes and downloads go through the shared objEmployeeManagement.
' Downloads write the stored bytes to a folder the user picks. CellFormatting handlers rewrite raw
' grid values for display: sentinel dates become blank, flags become Yes/No, and minute counts
' become hours:minutes.
Imports System.IO

Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes 0 to LoadPunchRecordGrid, the same value the other loaders get when no particular
    ''' record is given.
    ''' </summary>
    Private Sub btnViewPunches_Click(sender As Object, e As EventArgs) Handles btnViewPunches.Click
        LoadPunchRecordGrid(0)
    End Sub

    ''' <summary>
    ''' EmployeeDocumentId 0 tells the dialog this is a new record. The fields are blanked before
    ''' ShowDialog so it opens empty. After OK, the id the dialog then holds is passed to
    ''' LoadDocumentsGrid.
    ''' </summary>
    Private Sub btnAddDocument_Click(sender As Object, e As EventArgs) Handles btnAddDocument.Click
        Dim frmNew As New frmAddEditDocument
        frmNew.Text = "Add Document"
        frmNew.SystemUserId = SystemUserId
        frmNew.EmployeeDocumentId = 0
        frmNew.EmployeeId = Id
        frmNew.txtFileName.Text = ""
        frmNew.txtDocumentName.Text = ""
        frmNew.txtDescription.Text = ""
        frmNew.DTDocumentDate.Text = ""
        frmNew.StartPosition = FormStartPosition.CenterParent
        Dim result As DialogResult = frmNew.ShowDialog()
        If result = DialogResult.OK Then
            LoadDocumentsGrid(frmNew.EmployeeDocumentId)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected. The document id comes from the first selected row's
    ''' EmployeeDocumentId cell.
    ''' </summary>
    Private Sub btnEditDocument_Click(sender As Object, e As EventArgs) Handles btnEditDocument.Click
        If DGVDocuments.SelectedRows.Count > 0 Then
            Dim frmEdit As New frmAddEditDocument
            frmEdit.Text = "Edit Document"
            frmEdit.SystemUserId = SystemUserId
            frmEdit.EmployeeId = Id
            ' The file box is disabled, so editing cannot swap the stored file, only the other
            ' fields the dialog shows.
            frmEdit.txtFileName.Enabled = False
            frmEdit.EmployeeDocumentId = DGVDocuments.SelectedRows(0).Cells("EmployeeDocumentId").Value
            frmEdit.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = frmEdit.ShowDialog()
            If result = DialogResult.OK Then
                LoadDocumentsGrid(frmEdit.EmployeeDocumentId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for OK/Cancel before deleting. The id is taken from the first selected row, and the
    ''' grid is reloaded with 0 afterwards. With nothing selected, an error box is shown instead.
    ''' </summary>
    Private Sub btnDeleteDocument_Click(sender As Object, e As EventArgs) Handles btnDeleteDocument.Click
        If DGVDocuments.SelectedRows.Count > 0 Then
            Dim result As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Document", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = DialogResult.Cancel Then
                Exit Sub
            End If
            Dim EmployeeDocumentId As Integer
            Dim status As Integer = 0
            ' The cell value is turned into a string and then implicitly converted back to Integer
            ' on assignment.
            EmployeeDocumentId = DGVDocuments.SelectedRows(0).Cells("EmployeeDocumentId").Value.ToString
            objEmployeeManagement.DeleteEmployeeDocument(EmployeeDocumentId, SystemUserId)
            If status = 1 Then
                MessageBox.Show("Records with this leave type exist.Unable to delete.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadDocumentsGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected leave-summary row's ids and allocated count into the dialog. It also
    ''' passes the year combo's text, so the edit applies to the year currently shown.
    ''' </summary>
    Private Sub btnEditLeaveSummary_Click(sender As Object, e As EventArgs) Handles btnEditLeaveSummary.Click
        If (DGVLeaveSummary.SelectedRows.Count = 0) Then
            Exit Sub
        End If
        Dim frmNew As New frmEditEmployeeLeaveType
        frmNew.Text = "Edit Leaves Allocated"
        frmNew.SystemUserId = SystemUserId
        frmNew.EmployeeLeaveTypeId = DGVLeaveSummary.SelectedRows(0).Cells("EmployeeLeaveTypeId").Value
        frmNew.LeaveTypeId = DGVLeaveSummary.SelectedRows(0).Cells("LeaveTypeId").Value
        frmNew.txtLeavesAllocated.Text = DGVLeaveSummary.SelectedRows(0).Cells("LeavesAllocated").Value
        frmNew.Year = cmbLeaveSummaryYear.Text
        frmNew.EmployeeId = Id
        frmNew.StartPosition = FormStartPosition.CenterParent
        Dim result As DialogResult = frmNew.ShowDialog()
        If result = DialogResult.OK Then
            LoadLeaveSummaryGrid(frmNew.EmployeeLeaveTypeId)
        End If
    End Sub

    ''' <summary>
    ''' Fetches the document row before asking for a folder. Only the first row of the first table
    ''' is read, for both the bytes and the file name.
    ''' </summary>
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        If DGVDocuments.SelectedRows.Count > 0 Then
            Dim ds As New DataSet
            objEmployeeManagement.GetEmployeeDocumentDetails(ds, DGVDocuments.SelectedRows(0).Cells("EmployeeDocumentId").Value)
            Dim data As Byte() = CType(ds.Tables(0).Rows(0)("DocumentImage"), Byte())
            Dim folderBrowse As New FolderBrowserDialog
            ' A fresh dialog starts with an empty SelectedPath. Cancelling leaves it empty, and
            ' the check below then skips the write.
            folderBrowse.ShowDialog()
            If folderBrowse.SelectedPath <> "" Then
                ' Path.GetFileName keeps only the last part of the stored name, so any directory
                ' part saved with it is dropped before joining it to the chosen folder.
                Dim fileName As String = Path.GetFileName(ds.Tables(0).Rows(0)("FileName").ToString())
                ' WriteAllBytes replaces a file of the same name already in that folder.
                File.WriteAllBytes(folderBrowse.SelectedPath & "\" & fileName, data)
                MessageBox.Show(folderBrowse.SelectedPath & "\" & fileName & " - File saved ", "Download", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value equal to "1900-01-01" is overwritten with DBNull in the cell itself. The sentinel
    ''' date then shows as blank, and because the cell is changed, the grid's data changes too, not
    ''' just its display.
    ''' </summary>
    Private Sub DGVLeaveRecords_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVLeaveRecords.CellFormatting
        If Not IsDBNull(DGVLeaveRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value) Then
            If (DGVLeaveRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value = "1900-01-01") Then
                DGVLeaveRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value = DBNull.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sentinel-date blanking as the leave records grid, applied to the on-duty grid's
    ''' ApprovedDate.
    ''' </summary>
    Private Sub DGVOnDutyRecords_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVOnDutyRecords.CellFormatting
        If Not IsDBNull(DGVOnDutyRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value) Then
            If (DGVOnDutyRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value = "1900-01-01") Then
                DGVOnDutyRecords.Rows(e.RowIndex).Cells("ApprovedDate").Value = DBNull.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same blanking for DocumentDate, so documents stored with the sentinel date show no date.
    ''' </summary>
    Private Sub DGVDocuments_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVDocuments.CellFormatting
        If Not IsDBNull(DGVDocuments.Rows(e.RowIndex).Cells("DocumentDate").Value) Then
            If (DGVDocuments.Rows(e.RowIndex).Cells("DocumentDate").Value = "1900-01-01") Then
                DGVDocuments.Rows(e.RowIndex).Cells("DocumentDate").Value = DBNull.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering the tab runs the view button's handler, so the summary reloads every time the tab
    ''' is opened.
    ''' </summary>
    Private Sub tbLeaveSummarry_Enter(sender As Object, e As EventArgs) Handles tbLeaveSummarry.Enter
        btnViewLeaveSummary_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Uses its own EmployeeManagement instance, not the shared objEmployeeManagement. The returned
    ''' table must have AuditLogDate and AuditLog columns, because the header and format lines index
    ''' them by name.
    ''' </summary>
    Public Sub LoadAuditLogs()
        Dim objEmpAuditLogs As New FentaTec.EmployeeManagement()
        Dim ds As New DataSet
        objEmpAuditLogs.GetEmployeeAuditLogs(Id, ds)

        DGAuditLogs.DataSource = ds.Tables(0)
        DGAuditLogs.RowHeadersVisible = False

        DGAuditLogs.ReadOnly = True
        DGAuditLogs.AllowUserToAddRows = False
        DGAuditLogs.AllowUserToResizeRows = False
        DGAuditLogs.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' Every column is set to Fill, so the columns share the grid's width and no horizontal
        ' scrollbar appears.
        For i As Integer = 0 To DGAuditLogs.Columns.Count - 1
            DGAuditLogs.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next

        DGAuditLogs.Columns("AuditLogDate").HeaderText = "Audit Log Date"
        DGAuditLogs.Columns("AuditLog").HeaderText = "Audit Log"
        ' This format only takes effect when the column holds DateTime values. String values are
        ' shown as they are.
        DGAuditLogs.Columns("AuditLogDate").DefaultCellStyle.Format = "dd/MMM/yyyy"

    End Sub

    ''' <summary>
    ''' Audit logs are fetched again on every entry to the tab, so they are always current.
    ''' </summary>
    Private Sub tbAudit_Enter(sender As Object, e As EventArgs) Handles tbAudit.Enter
        LoadAuditLogs()
    End Sub


    ''' <summary>
    ''' The first call adds an unbound IsPaidLeave1 column. Every formatted row then gets "Yes"
    ''' there when IsPaidLeave equals "1", otherwise "No". Any other value, including 0, gives "No".
    ''' </summary>
    Private Sub DGVLeaveSummary_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVLeaveSummary.CellFormatting

        If DGVLeaveSummary.Columns("IsPaidLeave1") Is Nothing Then
            DGVLeaveSummary.Columns.Add("IsPaidLeave1", "Is Paid Leave")
        End If
        If DGVLeaveSummary.Rows(e.RowIndex).Cells("IsPaidLeave").Value = "1" Then
            DGVLeaveSummary.Rows(e.RowIndex).Cells("IsPaidLeave1").Value = "Yes"
        Else
            DGVLeaveSummary.Rows(e.RowIndex).Cells("IsPaidLeave1").Value = "No"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for punch records: an unbound IsManual1 column is added once and filled with
    ''' Yes/No from IsManual.
    ''' </summary>
    Private Sub DGVPunchRecords_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGVPunchRecords.CellFormatting

        If DGVPunchRecords.Columns("IsManual1") Is Nothing Then
            DGVPunchRecords.Columns.Add("IsManual1", "Is Manual")
        End If
        If DGVPunchRecords.Rows(e.RowIndex).Cells("IsManual").Value = "1" Then
            DGVPunchRecords.Rows(e.RowIndex).Cells("IsManual1").Value = "Yes"
        Else
            DGVPunchRecords.Rows(e.RowIndex).Cells("IsManual1").Value = "No"
        End If
    End Sub

    Private Sub btnCancelEmpDetails1_Click(sender As Object, e As EventArgs) Handles btnCancelEmpDetails1.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' SaveEmployeePersonalDetails returning 0 closes the form with OK. Any other value keeps the
    ''' form open.
    ''' </summary>
    Private Sub btnSavePersonalDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePersonalDetails.Click
        Dim ret As Integer = SaveEmployeePersonalDetails()
        If (ret = 0) Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' isFaceChanged is set only when a face was present, so clearing an already empty face does
    ''' not mark a change. UpdateFpFaceInfo is called after the count is reset.
    ''' </summary>
    Private Sub btnDeleteFace_Click(sender As Object, e As System.EventArgs) Handles btnDeleteFace.Click
        If Not EmployeeFaceCount = 0 Then isFaceChanged = True
        EmployeeFace = Nothing
        EmployeeFaceCount = 0
        UpdateFpFaceInfo()
    End Sub

    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnFilter.Click
        LoadAttendanceLogs()
    End Sub

    ''' <summary>
    ''' Runs AssignShift with the chosen ShiftId on the cells currently selected in DGShifts, then
    ''' reloads the shift grid to show the result.
    ''' </summary>
    Private Sub AssignShiftToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AssignShiftToolStripMenuItem.Click
        Dim frmAssignShift As New frmAssignShift
        frmAssignShift.StartPosition = FormStartPosition.CenterParent
        If frmAssignShift.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            AssignShift(frmAssignShift.ShiftId)
            LoadEmployeeShifts()
        End If
    End Sub

    ''' <summary>
    ''' Only selected cells in columns after index 2 are used. Column index minus 2 gives the day of
    ''' the month, so column 3 is day 1. Days below 10 get a leading zero: column 14 gives day 12,
    ''' and column 5 gives "-03". Each list entry is the row's Id, an apostrophe, then the
    ''' year-month-day text. The month is taken from the combo as typed. All entries are sent in one
    ''' UpdateEmployeeShift call under LoggedInUserId.
    ''' </summary>
    Public Sub AssignShift(ShiftId As Integer)
        Dim days As New ArrayList
        Dim objEmpMgnt As FentaTec.EmployeeManagement
        For j As Integer = 0 To DGShifts.SelectedCells.Count - 1
            If DGShifts.SelectedCells(j).ColumnIndex > 2 Then
                Dim day As String
                If (DGShifts.SelectedCells(j).ColumnIndex - 2) < 10 Then
                    day = cmbShiftYear.Text & "-" & cmbShiftMonth.Text & "-0" & DGShifts.SelectedCells(j).ColumnIndex - 2
                Else
                    day = cmbShiftYear.Text & "-" & cmbShiftMonth.Text & "-" & DGShifts.SelectedCells(j).ColumnIndex - 2
                End If
                days.Add(DGShifts.Rows(DGShifts.SelectedCells(j).RowIndex).Cells("Id").Value & "'" & day)
            End If
        Next
        objEmpMgnt = New FentaTec.EmployeeManagement
        objEmpMgnt.UpdateEmployeeShift(ShiftId, days, LoggedInUserId)
    End Sub

    ''' <summary>
    ''' Clearing reuses AssignShift with ShiftId 0 on the selected days, after a Yes/No
    ''' confirmation.
    ''' </summary>
    Private Sub ClearDaysToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearDaysToolStripMenuItem.Click
        ' MessageBox.Show returns a DialogResult. Stored as Integer, it still compares equal to
        ' DialogResult.No.
        Dim result As Integer = MessageBox.Show("Are you sure you want to Clear days?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If
        AssignShift(0)
        LoadEmployeeShifts()
    End Sub

    ''' <summary>
    ''' Each column rule sits in its own Try with an empty Catch. A value that fails to compare or
    ''' convert, such as DBNull, leaves that cell as it was, and the later rules still run.
    ''' </summary>
    Private Sub DGAttendanceLogs_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGAttendanceLogs.CellFormatting
        Try
            ' Column 7 gets Yes/No from the LateComing cell, but only while the displayed value is
            ' still 0 or 1. A value already replaced with text fails the comparison and stays
            ' unchanged.
            If (e.ColumnIndex = 7 AndAlso (e.Value = 0 Or e.Value = 1)) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("LateComing").Value > 0) Then
                    e.Value = "Yes"
                Else
                    e.Value = "No"
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If (e.ColumnIndex = 8 AndAlso (e.Value = 0 Or e.Value = 1)) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("EarlyGoing").Value > 0) Then
                    e.Value = "Yes"
                Else
                    e.Value = "No"
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Column 13 converts a minute count from OverStay to hours:minutes unless the value
            ' already contains a colon. Integer assignment of tot_mins / 60 rounds instead of
            ' truncating. For 100 minutes, 1.67 becomes 2 hours, and 2*60+40 = 160 exceeds 100, so
            ' it steps back to 1 and shows "1:40". For 150, 2.5 rounds to 2 and shows "2:30".
            ' Minutes are not zero-padded, so 65 shows "1:5".
            If (e.ColumnIndex = 13 AndAlso Not (DGAttendanceLogs.Rows(e.RowIndex).Cells("OverStay").Value.ToString.Contains(":"))) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("OverStay").Value > 0) Then
                    Dim tot_mins As Integer = DGAttendanceLogs.Rows(e.RowIndex).Cells("OverStay").Value
                    Dim tot_hrs As Integer = tot_mins / 60
                    Dim rem_mins As Integer = tot_mins Mod 60
                    Dim tot_hrs_in_mins As Integer = tot_hrs * 60
                    tot_hrs_in_mins = tot_hrs_in_mins + rem_mins
                    If (tot_hrs_in_mins > tot_mins) Then tot_hrs = tot_hrs - 1
                    e.Value = tot_hrs & ":" & rem_mins
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Column 10 drops trailing semicolons from its text.
            If (e.ColumnIndex = 10 AndAlso Not String.IsNullOrEmpty(e.Value)) Then
                e.Value = e.Value.ToString.TrimEnd(";")
            End If
        Catch ex As Exception

        End Try
        Try
            ' Column 11 shows Yes when OnDuty is above 0 and No otherwise. It accepts any
            ' displayed value of 1 or more, not just 0 and 1.
            If (e.ColumnIndex = 11 AndAlso (e.Value = 0 Or e.Value >= 1)) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("OnDuty").Value > 0) Then
                    e.Value = "Yes"
                Else
                    e.Value = "No"
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            ' Column 12 applies the same rounding-then-correction conversion to WorkDuration. Zero
            ' or negative minutes are left as they are.
            If (e.ColumnIndex = 12 AndAlso Not (DGAttendanceLogs.Rows(e.RowIndex).Cells("WorkDuration").Value.ToString.Contains(":"))) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("WorkDuration").Value > 0) Then
                    Dim tot_mins As Integer = DGAttendanceLogs.Rows(e.RowIndex).Cells("WorkDuration").Value
                    Dim tot_hrs As Integer = tot_mins / 60
                    Dim rem_mins As Integer = tot_mins Mod 60
                    Dim tot_hrs_in_mins As Integer = tot_hrs * 60
                    tot_hrs_in_mins = tot_hrs_in_mins + rem_mins
                    If (tot_hrs_in_mins > tot_mins) Then tot_hrs = tot_hrs - 1
                    e.Value = tot_hrs & ":" & rem_mins
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            ' Column 14 applies the same conversion to BreakHrs.
            If (e.ColumnIndex = 14 AndAlso Not (DGAttendanceLogs.Rows(e.RowIndex).Cells("BreakHrs").Value.ToString.Contains(":"))) Then
                If (DGAttendanceLogs.Rows(e.RowIndex).Cells("BreakHrs").Value > 0) Then
                    Dim tot_mins As Integer = DGAttendanceLogs.Rows(e.RowIndex).Cells("BreakHrs").Value
                    Dim tot_hrs As Integer = tot_mins / 60
                    Dim rem_mins As Integer = tot_mins Mod 60
                    Dim tot_hrs_in_mins As Integer = tot_hrs * 60
                    tot_hrs_in_mins = tot_hrs_in_mins + rem_mins
                    If (tot_hrs_in_mins > tot_mins) Then tot_hrs = tot_hrs - 1
                    e.Value = tot_hrs & ":" & rem_mins
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnShiftFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnShiftFilter.Click
        LoadEmployeeShifts()
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if attached to an event with AddHandler.
    ''' </summary>
    Private Sub Cancel_PayslipButton_Click(sender As Object, e As EventArgs)
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Same flow as adding a document: EmployeePayslipId 0 marks a new payslip, and after OK the
    ''' grid reloads with the id the dialog returns.
    ''' </summary>
    Private Sub btnPayslipAdd_Click(sender As Object, e As EventArgs) Handles btnPayslipAdd.Click
        Dim frmNew As New frmAddEditEmployeePasyslip
        frmNew.Text = "Add Payslip Document"
        frmNew.SystemUserId = SystemUserId
        frmNew.EmployeePayslipId = 0
        frmNew.EmployeeId = Id
        frmNew.txtFileName.Text = ""
        frmNew.txtDocumentName.Text = ""
        frmNew.txtDescription.Text = ""
        frmNew.StartPosition = FormStartPosition.CenterParent
        Dim result As DialogResult = frmNew.ShowDialog()
        If result = DialogResult.OK Then
            LoadPayslipsGrid(frmNew.EmployeePayslipId)
        End If
    End Sub

    ''' <summary>
    ''' The file box is disabled here too, so editing a payslip keeps its stored file.
    ''' </summary>
    Private Sub btnPayslipEdit_Click(sender As Object, e As EventArgs) Handles btnPayslipEdit.Click
        If DGVPayslips.SelectedRows.Count > 0 Then
            Dim frmEdit As New frmAddEditEmployeePasyslip
            frmEdit.Text = "Edit Payslip Document"
            frmEdit.EmployeeId = Id
            frmEdit.SystemUserId = SystemUserId
            frmEdit.txtFileName.Enabled = False
            frmEdit.EmployeePayslipId = DGVPayslips.SelectedRows(0).Cells("EmployeePayslipId").Value
            frmEdit.StartPosition = FormStartPosition.CenterParent
            Dim result As DialogResult = frmEdit.ShowDialog()
            If result = DialogResult.OK Then
                LoadPayslipsGrid(frmEdit.EmployeePayslipId)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same confirm, delete and reload sequence as documents, using the payslip id and
    ''' DeleteEmployeePayslipDocument.
    ''' </summary>
    Private Sub btnPayslipDelete_Click(sender As Object, e As EventArgs) Handles btnPayslipDelete.Click
        If DGVPayslips.SelectedRows.Count > 0 Then
            Dim result As DialogResult = MessageBox.Show("Are you want to delete ?", "Delete Payslip Document", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = DialogResult.Cancel Then
                Exit Sub
            End If
            Dim EmployeePayslipId As Integer
            Dim status As Integer = 0
            EmployeePayslipId = DGVPayslips.SelectedRows(0).Cells("EmployeePayslipId").Value.ToString
            objEmployeeManagement.DeleteEmployeePayslipDocument(EmployeePayslipId, SystemUserId)
            If status = 1 Then
                MessageBox.Show("Records with this leave type exist.Unable to delete.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            LoadPayslipsGrid(0)
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Same download flow as documents. The payslip row is fetched first, the path is reduced to
    ''' its file name, and the file is written only when a folder is chosen.
    ''' </summary>
    Private Sub btnDownloadPayslip_Click(sender As Object, e As EventArgs) Handles btnDownloadPayslip.Click
        If DGVPayslips.SelectedRows.Count > 0 Then
            Dim ds As New DataSet
            objEmployeeManagement.GetEmployeePayslipDocumentDetails(ds, DGVPayslips.SelectedRows(0).Cells("EmployeePayslipId").Value)
            Dim data As Byte() = CType(ds.Tables(0).Rows(0)("DocumentImage"), Byte())
            Dim folderBrowse As New FolderBrowserDialog
            folderBrowse.ShowDialog()
            If folderBrowse.SelectedPath <> "" Then
                Dim fileName As String = Path.GetFileName(ds.Tables(0).Rows(0)("FileName").ToString())
                File.WriteAllBytes(folderBrowse.SelectedPath & "\" & fileName, data)
                MessageBox.Show(folderBrowse.SelectedPath & "\" & fileName & " - File saved ", "Download", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the year reloads the payslip grid with 0.
    ''' </summary>
    Private Sub cmbPayslipYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPayslipYear.SelectedIndexChanged
        LoadPayslipsGrid(0)
    End Sub

End Class
