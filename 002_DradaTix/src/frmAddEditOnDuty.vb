' A Windows Forms dialog that adds or edits one employee on-duty record. The caller sets
' SystemUserId, EmployeeId and EmployeeOnDutyRecordId before showing it. On load, a nonzero record
' id makes the form read the stored record through EmployeeManagement and fill its controls. OK
' runs SaveEmployeeOD, which validates the range and times, checks each day against the freeze
' status from Masters, and then adds or edits. The dialog closes with OK only when that save
' returns 0.
Imports FentaTec

Public Class frmAddEditOnDuty
    Public SystemUserId As Integer
    ''' <summary>
    ''' Zero selects add mode and anything else edit mode; Load and SaveEmployeeOD both branch on
    ''' this value.
    ''' </summary>
    Public EmployeeOnDutyRecordId As Integer = 0
    Public EmployeeId As Integer = 0
    Dim objEmployeeManagement As New EmployeeManagement

    Private Sub frmAddEditOnDuty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadComboBox()
        If EmployeeOnDutyRecordId <> 0 Then
            Dim dsEmployeeOnDutyDetails As New DataSet
            objEmployeeManagement.GetEmployeeOnDutyDetails(dsEmployeeOnDutyDetails, EmployeeOnDutyRecordId)
            ' Expects the returned dataset to hold at least one table with one row, because
            ' reading Rows(0) of an empty result throws.
            DTPickerFromDate.Value = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("FromDate")
            DTToDate.Value = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("ToDate")
            DTPickerInTime.Value = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("InTime")
            DTPickerOutTime.Value = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("OutTime")
            cmbStatus.Text = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("Status")
            txtApprovedDate.Text = CDate(dsEmployeeOnDutyDetails.Tables(0).Rows(0)("Approveddate")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            txtApprovedBy.Text = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("ApprovedBy")
            txtReason.Text = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("Reason")
            txtRemark.Text = dsEmployeeOnDutyDetails.Tables(0).Rows(0)("Remark")
            ' A stored approved date of 1900-01-01 means no approval date, so the text just filled
            ' is cleared. SaveEmployeeOD writes the same value when no date is given.
            If CDate(dsEmployeeOnDutyDetails.Tables(0).Rows(0)("Approveddate")).Date = CDate("1900-01-01") Then
                txtApprovedDate.Text = ""
            End If
        End If
        
    End Sub

    Public Sub LoadComboBox()
        ' Selecting the first item keeps cmbStatus.Text from being blank in add mode; in edit mode
        ' Load then replaces it with the stored status.
        cmbStatus.SelectedIndex = 0
    End Sub

    Private Sub btnApprovedDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objFDateSelection As New FrmDateSelection

        Try
            ' If the text is empty or can't be parsed, CDate throws and the picker starts at the
            ' current date instead.
            objFDateSelection.currentDate = CDate(txtApprovedDate.Text)
        Catch ex As Exception
            objFDateSelection.currentDate = Date.Now
        End Try
        objFDateSelection.StartPosition = FormStartPosition.CenterScreen
        Dim ans As Windows.Forms.DialogResult
        ans = objFDateSelection.ShowDialog()

        ' Both OK and Yes from the picker are accepted, and the chosen date is written back in
        ' invariant dd/MMM/yyyy form.
        If ans = Windows.Forms.DialogResult.OK Or ans = Windows.Forms.DialogResult.Yes Then
            txtApprovedDate.Text = objFDateSelection.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub
    ''' <summary>
    ''' Returns 1 after any check that has already shown an error to the user, otherwise the code
    ''' set by the add or edit call, where 0 means saved.
    ''' </summary>
    Private Function SaveEmployeeOD() As Integer

        If DTPickerFromDate.Value > DTToDate.Value Then
            MessageBox.Show("From date of OD record cannot be greater than To Date.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        Dim objMaster As New Masters
        Dim IsFreezed As Integer = 0
        ''Check if freezed
        Dim loopFDate As DateTime = DTPickerFromDate.Value
        ' Checks every day from the from date to the to date inclusive, so a range of three days
        ' makes three freeze checks. The first frozen day stops the save.
        While (loopFDate <= DTToDate.Value)
            objMaster.CheckIsFreezed(loopFDate.ToString("yyyy-MM-dd"), IsFreezed)
            If IsFreezed = 1 Then
                MessageBox.Show("Can't add/edit OD record for the day " & loopFDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " as attendance is already freezed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 1
            End If
            loopFDate = loopFDate.AddDays(1)
        End While

        ' This 1900-01-01 default is kept when parsing fails, which the empty catch below allows.
        Dim ApprovedDate As Date = "1900-01-01"
        Try
            ' Single quotes are removed and # is replaced before parsing, the same way as for each
            ' free-text field sent to the save calls.
            ApprovedDate = Utilities.PickedDate(txtApprovedDate.Text.Replace("'", "").Replace("#", "@123456"))
        Catch ex As Exception
        End Try
        Dim ErrorCode As Integer = 0
        ' The picker values are subtracted as whole DateTime values, so 09:00 to 17:30 on the same
        ' day gives 510 minutes.
        Dim TimeDifference As Integer = CInt((DTPickerOutTime.Value - DTPickerInTime.Value).TotalMinutes)
        If TimeDifference <= 0 Then
            MessageBox.Show("In time must be less than Out time.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        Dim objEmployeeManagement As New EmployeeManagement
        If EmployeeOnDutyRecordId = 0 Then
            objEmployeeManagement.AddEmployeeOnDutyRecord(EmployeeId, DTPickerFromDate.Value, DTToDate.Value, DTPickerInTime.Value, DTPickerOutTime.Value, TimeDifference, txtReason.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), ApprovedDate.ToString("yyyy-MM-dd"), txtRemark.Text.Replace("'", "").Replace("#", "@123456"), EmployeeOnDutyRecordId, ErrorCode, SystemUserId)
        Else
            objEmployeeManagement.EditEmployeeOnDutyRecord(EmployeeOnDutyRecordId, EmployeeId, DTPickerFromDate.Value, DTToDate.Value, DTPickerInTime.Value, DTPickerOutTime.Value, TimeDifference, txtReason.Text.Replace("'", "").Replace("#", "@123456"), cmbStatus.Text, txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), ApprovedDate.ToString("yyyy-MM-dd"), txtRemark.Text.Replace("'", "").Replace("#", "@123456"), ErrorCode, SystemUserId)
        End If
        ' ErrorCode is set by the add or edit call, and only a zero result shows the confirmation.
        If ErrorCode = 0 Then
            MessageBox.Show("Saved.", "OnDuty Recod", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return ErrorCode
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim ErrorCode As Integer = 0
        ErrorCode = SaveEmployeeOD()
        ' A nonzero result leaves the dialog open so the user can correct the input and try again.
        If ErrorCode = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes without saving anything.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler is the one wired to the button's Click event through Handles.
    ''' </summary>
    Private Sub btnApprovedDate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApprovedDate.Click
        Dim objFDateSelection As New FrmDateSelection

        Try
            objFDateSelection.currentDate = CDate(txtApprovedDate.Text)
        Catch ex As Exception
            objFDateSelection.currentDate = Date.Now
        End Try
        objFDateSelection.StartPosition = FormStartPosition.CenterScreen
        Dim ans As Windows.Forms.DialogResult
        ans = objFDateSelection.ShowDialog()

        If ans = Windows.Forms.DialogResult.OK Or ans = Windows.Forms.DialogResult.Yes Then
            txtApprovedDate.Text = objFDateSelection.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub
End Class
