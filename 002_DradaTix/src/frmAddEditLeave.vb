' Edits or creates one employee leave record in a dialog. On load, LoadComboBox fills the status,
' value and leave-type lists; when EmployeeLeaveId is nonzero, the saved record's fields are then
' copied into the controls. OK runs SaveEmployeeLeave, which checks the dates, the attendance
' freeze and the approved date, then adds or edits the record and recalculates the employee's
' leaves for the year. The dialog closes with OK only when saving returns 0.
Imports FentaTec
Public Class frmAddEditLeave
    Public SystemUserId As Integer
    ''' <summary>
    ''' Zero means a new record is added; any other value loads and edits that record.
    ''' </summary>
    Public EmployeeLeaveId As Integer = 0
    Public EmployeeId As Integer = 0
    ''' <summary>
    ''' Preselects this leave type when greater than zero; a loaded record's own type overrides it.
    ''' </summary>
    Public LeaveTypeId As Integer = 0

    Dim objEmployeeManagement As New EmployeeManagement

    Private Sub frmAddEditLeave_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs first so the leave-type list has its data source before SelectedValue is set from
        ' the record below.
        LoadComboBox()
        If EmployeeLeaveId <> 0 Then
            Dim ds As New DataSet
            objEmployeeManagement.GetEmployeeLeaveDetails(ds, EmployeeLeaveId)
            ' Only the first returned row is used, so a missing record throws here.
            DTPickerFromDate.Value = ds.Tables(0).Rows(0).Item("FromDate")
            DTToDate.Value = ds.Tables(0).Rows(0).Item("ToDate")
            cmbLeaveType.SelectedValue = ds.Tables(0).Rows(0).Item("LeaveTypeId")
            cmbStatus.Text = ds.Tables(0).Rows(0).Item("Status").ToString
            cmbValue.Text = ds.Tables(0).Rows(0).Item("LeaveValue").ToString
            txtApprovedDate.Text = CType(ds.Tables(0).Rows(0).Item("Approveddate"), Date).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            txtApprovedBy.Text = ds.Tables(0).Rows(0).Item("ApprovedBy").ToString
            txtReason.Text = ds.Tables(0).Rows(0).Item("Reason").ToString
            txtRemark.Text = ds.Tables(0).Rows(0).Item("Remark").ToString

            ' The 1900-01-01 date stands for "not approved", so it is shown as a blank box.
            If CType(ds.Tables(0).Rows(0).Item("Approveddate"), Date).Date = CType("1900-01-01", Date) Then
                txtApprovedDate.Text = ""
            End If
        End If

    End Sub

    Sub LoadComboBox()
        cmbStatus.Items.Clear()
        cmbStatus.Items.Add("Applied")
        cmbStatus.Items.Add("Approved")
        cmbStatus.Items.Add("Rejected")
        cmbStatus.SelectedIndex = 0

        ' The value list's items are not added here, so index 0 is whatever the form already
        ' holds.
        cmbValue.SelectedIndex = 0

        Dim ds As DataSet
        Dim objMasters As New Masters
        ds = New DataSet
        objMasters.GetLeaveTypes(ds)

        cmbLeaveType.DataSource = ds.Tables(0)
        cmbLeaveType.DisplayMember = "LeaveTypeCode"
        cmbLeaveType.ValueMember = "LeaveTypeId"
        If LeaveTypeId > 0 Then
            cmbLeaveType.SelectedValue = LeaveTypeId
        End If
    End Sub

    Private Sub btnApprovedDate_Click(sender As Object, e As EventArgs) Handles btnApprovedDate.Click
        Dim frm As New FrmDateSelection
        Dim result As DialogResult
        Try
            ' A blank or unparsable box throws, so the picker opens on today's date instead.
            frm.currentDate = CType(txtApprovedDate.Text, Date)
        Catch ex As Exception
            frm.currentDate = DateTime.Now
        End Try

        frm.StartPosition = FormStartPosition.CenterScreen
        result = frm.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Or result = Windows.Forms.DialogResult.Yes Then
            txtApprovedDate.Text = frm.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub
    ''' <summary>
    ''' Returns 1 when a check fails and nothing is saved; otherwise returns result, which starts at
    ''' 0 and is passed to the add or edit call.
    ''' </summary>
    Private Function SaveEmployeeLeave() As Integer
        Dim value As Double
        Dim result As Integer = 0

        ' The recalculation at the end uses only the From date's year, so both dates must share a
        ' year.
        If DTPickerFromDate.Value.Year <> DTToDate.Value.Year Then
            MessageBox.Show("Leaves cannot be applied across year. Please select dates between same year.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        If DTPickerFromDate.Value > DTToDate.Value Then
            MessageBox.Show("From date of Leave cannot be greater than To Date.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        Dim objMasters As New Masters
        Dim AttendanceFreezeYear As Integer = 0
        Dim d As Date = DTPickerFromDate.Value
        ' Checks each day from From date through To date, inclusive, and stops at the first frozen
        ' day.
        Do While d <= DTToDate.Value
            objMasters.CheckIsFreezed(d.ToString("yyyy-MM-dd"), AttendanceFreezeYear)
            If AttendanceFreezeYear = 1 Then
                MessageBox.Show("Can't add/edit Leave record for the day " & d.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " as attendance is already freezed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If
            d = d.AddDays(1)
        Loop

        'Setting Approved Date to blank
        Dim ApprovedDate As Date = CType("1900-01-01", Date)
        Try
            If txtApprovedDate.Text.Trim() <> "" Then
                ApprovedDate = Utilities.PickedDate(txtApprovedDate.Text.Replace("'", "").Replace("#", "@123456"))
            End If
        Catch ex As Exception
            MessageBox.Show("Approved date is not a valid date.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End Try


        ' Any text that matches no case below keeps the full-day value of 1.
        value = 1
        Select Case cmbValue.Text
            Case "Full Day"
                value = 1
            Case "1/2 Day"
                value = 0.5
            Case "1/4 Day"
                value = 0.25
            Case "3/4 day"
                value = 0.75
        End Select

        ' Inclusive day count, e.g. From 3 Mar to 5 Mar gives a DateDiff of 2, plus 1, which is 3
        ' days.
        Dim TotalDays As Integer = DateDiff(DateInterval.Day, DTPickerFromDate.Value, DTToDate.Value) + 1

        ' A new record also passes EmployeeLeaveId and the employee; an edit identifies the record
        ' by EmployeeLeaveId alone.
        If EmployeeLeaveId = 0 Then
            objEmployeeManagement.AddEmployeeLeaveRecord(EmployeeId, DTPickerFromDate.Value, DTToDate.Value, TotalDays, cmbLeaveType.SelectedValue, _
                cmbValue.Text, txtReason.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), ApprovedDate.ToString("yyyy-MM-dd"), txtRemark.Text.Replace("'", "").Replace("#", "@123456"), value, EmployeeLeaveId, result, SystemUserId)
        Else
            objEmployeeManagement.EditEmployeeLeaveRecord(EmployeeLeaveId, DTPickerFromDate.Value, DTToDate.Value, TotalDays, cmbLeaveType.SelectedValue, _
                cmbValue.Text, txtReason.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), ApprovedDate.ToString("yyyy-MM-dd"), txtRemark.Text.Replace("'", "").Replace("#", "@123456"), value, result, SystemUserId)
        End If
        ' Runs after both add and edit, and the save message follows whatever result holds.
        objEmployeeManagement.RecalculateLeaves(DTPickerFromDate.Value.Year, EmployeeId)
        MessageBox.Show("Saved", "Leave Recod", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return result
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A nonzero return, including the 1 from a failed check, keeps the dialog open so the user
        ' can correct the entry.
        If SaveEmployeeLeave() = 0 Then

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes with Cancel and saves nothing.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
