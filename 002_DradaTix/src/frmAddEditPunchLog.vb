''' <summary>
''' Dialog that adds or edits one punch record. The caller sets UserId and SystemUserId, plus
''' DeviceLogId when editing, before showing it. Load fills the device list and then, when
''' DeviceLogId is nonzero, copies the stored log into the controls. OK saves through the employee
''' management object and closes with an OK result only when the save returns zero.
''' </summary>
Public Class frmAddEditPunchLog
    Public UserId As String = ""
    Public LogDate As Date = Date.Now
    Public SystemUserId As Integer
    Public DeviceLogId As Integer
    Dim objDeviceManagement As New FentaTec.DeviceManagement

    Private Sub frmAddEditPunchLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadComboBox()
        ' A DeviceLogId of 0 means add mode; any other value loads that record, replacing the
        ' UserId the caller set.
        If DeviceLogId <> 0 Then
            Dim ds As New DataSet
            objDeviceManagement.GetDeviceLogDetails(ds, DeviceLogId)
            ' Reads only the first row of the first table, so the query must return at least one
            ' row.
            UserId = ds.Tables(0).Rows(0).Item("UserId")
            ' The device combo was filled just above, so this SelectedValue can match one of its
            ' DeviceId values.
            cmbDevice.SelectedValue = ds.Tables(0).Rows(0).Item("DeviceId")
            DTPickerLogDate.Value = ds.Tables(0).Rows(0).Item("LogDate")
            DTPickerLogTime.Value = ds.Tables(0).Rows(0).Item("LogDate")
            txtCode.Text = ds.Tables(0).Rows(0).Item("FunctionCode")
        End If

    End Sub

    Public Sub LoadComboBox()
        Dim ds As New DataSet
        objDeviceManagement.GetDeviceList(ds, 0, "", "", "", "", "", "")
        cmbDevice.DataSource = ds.Tables(0)
        cmbDevice.DisplayMember = "DeviceName"
        cmbDevice.ValueMember = "DeviceId"
    End Sub

    Private Function SavePunchRecord() As Integer
        Dim objMaster As New FentaTec.Masters
        Dim IsFreezed As Integer = 0
        objMaster.CheckIsFreezed(DTPickerLogDate.Value.ToString("yyyy-MM-dd"), IsFreezed)
        ' A frozen day returns -1, which OK_Button_Click treats as failure, so nothing is written.
        If IsFreezed = 1 Then
            MessageBox.Show("Can't add/edit punch record for the day " & DTPickerLogDate.Value.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " as attendance is already freezed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return -1
        End If
        Dim ErrorCode As Integer = 0

        With DTPickerLogDate.Value
            ' Takes the day from the date picker and the clock time from the time picker, with
            ' milliseconds set to zero. For example, day 5 with 08:30:15 gives 08:30:15.000 on day
            ' 5.
            Dim LogDateTime As Date = New Date(.Year, DTPickerLogDate.Value.Month, DTPickerLogDate.Value.Day, DTPickerLogTime.Value.Hour, DTPickerLogTime.Value.Minute, DTPickerLogTime.Value.Second, 0)
            Dim objEmployeeManagement As New FentaTec.EmployeeManagement
            If DeviceLogId = 0 Then
                ' Single quotes are stripped from the code text and each # becomes "@123456", the
                ' same as on the edit path.
                objEmployeeManagement.AddEmployeePunchRecord(UserId, cmbDevice.SelectedValue, LogDateTime, txtCode.Text.Replace("'", "").Replace("#", "@123456"), Now, 1, DeviceLogId, ErrorCode, SystemUserId)
            Else
                objEmployeeManagement.EditEmployeePunchRecord(DeviceLogId, cmbDevice.SelectedValue, UserId, LogDateTime, txtCode.Text.Replace("'", "").Replace("#", "@123456"), ErrorCode, SystemUserId)
            End If
            If ErrorCode = 0 Then
                MessageBox.Show("Saved", "Punch Recod", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return ErrorCode
        End With
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any nonzero result, including -1, leaves the dialog open for correction.
        If SavePunchRecord() = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
