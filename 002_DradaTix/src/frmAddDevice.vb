''' <summary>
''' Dialog that collects a new device's details, submits them through a FentaTec.DeviceManagement
''' object and reports the outcome. Load fills the location list from that object's data and the
''' direction list with four fixed entries. Save checks the name, sends the fields and maps the
''' returned status code to a message, closing with OK only on success. Cancel clears the public
''' DeviceId and DeviceName fields and closes with Cancel, so callers should check DialogResult
''' before reading them.
''' </summary>
Public Class frmAddDevice
    Public DeviceName As String = ""
    Public DeviceId As Integer = 0
    Private objDeviceManagement As New FentaTec.DeviceManagement
    Private Sub frmAddDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDeviceName.Text = ""
        txtCommPassword.Text = ""
        txtSerialNumber.Text = ""

        Dim dsLocation As New DataSet
        objDeviceManagement.GetLocation(dsLocation)
        cbLocation.ValueMember = "LOCATION"
        cbLocation.DisplayMember = "LOCATION"
        ' The LOCATION column is both the shown text and the value, and only the first table of
        ' the returned set is used.
        cbLocation.DataSource = dsLocation.Tables(0).DefaultView
        Me.cmbDir.Items.Clear()
        Me.cmbDir.Items.Add("In")
        Me.cmbDir.Items.Add("Out")
        Me.cmbDir.Items.Add("In/Out")
        ' No entry is preselected, so cmbDir.Text is empty at save time unless the user picks one.
        Me.cmbDir.Items.Add("Function Code")
        Me.chkAttendanceDev.Checked = True
    End Sub
    Private Sub frmAddDevice_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' A name of only spaces passes this check.
        If String.IsNullOrEmpty(Me.txtDeviceName.Text) Then
            MessageBox.Show("Device name cannot be blank.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim Result As Integer = 0
        ' Quotes are stripped and "#" becomes "@123456" in name, password, location and serial, so
        ' "Gate#1" is sent as "Gate@1234561". IP and direction go unchanged, and the checkbox
        ' becomes 1 or 0.
        objDeviceManagement.AddDevice(Me.txtDeviceName.Text.Replace("'", "").Replace("#", "@123456"), Me.txtIpAddress.Text, Me.txtCommPassword.Text.Replace("'", "").Replace("#", "@123456"), Me.cbLocation.Text.Replace("'", "").Replace("#", "@123456"), Me.txtSerialNumber.Text.Replace("'", "").Replace("#", "@123456"), Me.cmbDir.Text, Convert.ToInt32(Me.chkAttendanceDev.Checked), "1900-01-01", "1900-01-01", "1900-01-01", 10000, 0, DeviceId, Result)

        ' The status in Result is read after the call: 0 is success, 1 is a duplicate serial, 2 is
        ' an IP in use, and any other value is a generic failure that keeps the dialog open.
        If Result = 0 Then
            MessageBox.Show("Device Added Successfully.", "Add Device Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        ElseIf Result = 1 Then
            MessageBox.Show("Duplicate Device Serial Number.", "Add Device Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Result = 2 Then
            MessageBox.Show("Ip Address is already in use. Please give some other Ip Address.", "Add Device Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Unable to add.", "Add Device Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DeviceId = 0
        Me.DeviceName = ""
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
