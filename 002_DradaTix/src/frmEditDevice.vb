''' <summary>
''' Edits one device (DeviceId) and opens the device's own screens with its IP address and
''' communication password as shown in the boxes.
''' </summary>
Public Class frmEditDevice
    ''' <summary>
    ''' These are set by the caller before ShowDialog. Login details pass only to the users screen,
    ''' and DeviceId picks the record to load and save.
    ''' </summary>
    Public LoggedInUserId As Integer
    Public LoggedInUserPermissions As String
    Public DeviceId As Integer = 0
    ''' <summary>
    ''' A single instance serves loading, saving and the location list.
    ''' </summary>
    Private objDeviceManagement As New FentaTec.DeviceManagement
    Private Sub frmEditDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsLocation As New DataSet
        objDeviceManagement.GetLocation(dsLocation)
        ' Location is both the display and the value, so the text shown is what save sends.
        cbLocation.ValueMember = "LOCATION"
        cbLocation.DisplayMember = "LOCATION"
        cbLocation.DataSource = dsLocation.Tables(0).DefaultView
        Me.cmbDir.Items.Clear()
        Me.cmbDir.Items.Add("In")
        Me.cmbDir.Items.Add("Out")
        Me.cmbDir.Items.Add("In/Out")
        ' The list is filled before the record is read, so IndexOf can find the stored direction.
        ' A value that is not among these four gives -1 and leaves no selection.
        Me.cmbDir.Items.Add("Function Code")

        Dim dsDevice As New DataSet
        objDeviceManagement.GetDeviceDetails(DeviceId, dsDevice)
        ' If no row exists for DeviceId, the boxes stay empty.
        If dsDevice.Tables(0).Rows.Count > 0 Then
            Dim dr As DataRow = dsDevice.Tables(0).Rows(0)
            txtDeviceName.Text = dr.Item("DeviceName").ToString
            txtIpAddress.Text = dr.Item("IPAddress").ToString
            txtCommPassword.Text = dr.Item("CommPassword").ToString
            txtSerialNumber.Text = dr.Item("SerialNumber").ToString
            cbLocation.Text = dr.Item("Location").ToString
            Me.cmbDir.SelectedIndex = Me.cmbDir.Items.IndexOf(dr.Item("Direction").ToString)
            ' Only the text "1" checks the box.
            Me.chkAttendanceDev.Checked = (dr.Item("IsAttendance").ToString = "1")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A name of only spaces passes this check.
        If String.IsNullOrEmpty(Me.txtDeviceName.Text) Then
            MessageBox.Show("Device name cannot be blank.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim Result As Integer = 0
        ' The IP address and direction are sent as typed. The other text fields lose single quotes
        ' and have '#' replaced. The checkbox becomes 1 or 0, and EditDevice fills Result.
        objDeviceManagement.EditDevice(DeviceId, Me.txtDeviceName.Text.Replace("'", "").Replace("#", "@123456"), Me.txtIpAddress.Text, Me.txtCommPassword.Text.Replace("'", "").Replace("#", "@123456"), Me.cbLocation.Text.Replace("'", "").Replace("#", "@123456"), Me.txtSerialNumber.Text.Replace("'", "").Replace("#", "@123456"), Me.cmbDir.Text, Convert.ToInt32(Me.chkAttendanceDev.Checked), Result)

        ' Any nonzero Result is reported as a duplicate serial number, and the dialog stays open
        ' for changes.
        If Result = 0 Then
            MessageBox.Show("Device Updated Successfully.", "Edit Device Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Duplicate Device Serial Number.", "Edit Device Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsers.Click
        Dim frm As New DeviceUsers
        ' The child screens take the IP address and password from the text boxes, not from the
        ' saved record, so unsaved edits reach the device screens. The users screen also gets
        ' DeviceId and the login details.
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text : frm.DeviceId = DeviceId
        frm.LoggedInUserId = LoggedInUserId : frm.LoggedInUserPermissions = LoggedInUserPermissions
        frm.ShowDialog()
    End Sub

    Private Sub btnGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroups.Click
        Dim frm As New DeviceGroups
        ' The groups screen, like the other settings screens below, gets only the address and
        ' password.
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnFunctions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunctions.Click
        Dim frm As New DeviceFunctions
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnGeneralSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneralSettings.Click
        Dim frm As New DeviceGeneralSettings
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnNetworkSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkSettings.Click
        Dim frm As New DeviceNetworkSettings
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnWifiSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWifiSettings.Click
        Dim frm As New DeviceWifiSettings
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnGPRSSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPRSSettings.Click
        Dim frm As New DeviceGPRSSettings
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnWebserverSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebserverSettings.Click
        Dim frm As New DeviceWebserverSettings
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateTime.Click
        Dim frm As New DeviceDateTime
        frm.IpAddress = txtIpAddress.Text : frm.CommunicationPassword = txtCommPassword.Text
        frm.ShowDialog()
    End Sub

    Private Sub btnLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogs.Click
        Dim frm As New Device_Logs
        ' The log screen gets only DeviceId, without the address or password.
        frm.DeviceId = DeviceId
        frm.ShowDialog()
    End Sub
End Class
