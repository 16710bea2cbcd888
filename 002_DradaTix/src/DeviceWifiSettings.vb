' A Windows form for reading and changing a device's Wi-Fi settings over TCP. Load wires the punch
' callback and then runs fetchData. fetchData first checks the device with a short-lived DeviceOp
' connection that reads its network settings. Only if that read succeeds does it open the
' long-lived Client connection. Every button handler then sends its request through Client and
' passes the result to checkError. The caller must set IpAddress and CommunicationPassword before
' the form loads, because fetchData reads both.
Imports System.Reflection
Imports GalneNia
Public Class DeviceWifiSettings
    ''' <summary>
    ''' Client is one connection shared by every button handler, and it is opened only by fetchData,
    ''' so button clicks depend on that call having succeeded.
    ''' </summary>
    Dim Client As New GalneNiaTcpClient
    Private m_devIP As String = ""
    ''' <summary>
    ''' The password defaults to "000000" unless the caller sets CommunicationPassword before the
    ''' form loads.
    ''' </summary>
    Private m_comPwd As String = "000000"
    Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property
    Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property
    ''' <summary>
    ''' Connects a temporary DeviceOp to port 8000 and reads its network settings as a check. On
    ''' success, it connects Client to the same IP and port with the same password. On any failure
    ''' it shows the error and closes the form.
    ''' </summary>
    Private Sub fetchData()
        Dim objDeviceOp As New DeviceOp
        Dim errmsg As String = ""
        If (objDeviceOp.ConnectToDevice(m_devIP, 8000, errmsg, 15000)) Then
            ' The password is set before the first request so that GetNetworkSettings is sent with
            ' it.
            objDeviceOp.SetCommunicationPassword(m_comPwd)
            Dim errClass As GalneNia.GalneNiaErrorClass
            Dim devSetting As New GalneNiaNetworkSettings
            errClass = objDeviceOp.GetNetworkSettings(devSetting)

            If (errClass.errType = GalneNiaErrorClass.ErrorType.Done) Then

                ' Same order as for DeviceOp: set the password first, then connect.
                Client.SetCommunicationPassword(m_comPwd)
                errClass = Client.ConnectToHost(m_devIP, 8000)
                ' When the connection succeeds, checkError shows a "Done" dialog too, not only on
                ' errors.
                checkError(errClass)
            Else
                MessageBox.Show(errClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                objDeviceOp.DisconnectFromDevice()
                Me.Close()
            End If
            objDeviceOp.DisconnectFromDevice()
        Else
            MessageBox.Show(errmsg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Sub btnGetWifi_Click(sender As System.Object, e As System.EventArgs) Handles btnGetWifi.Click
        Dim errClass As GalneNiaErrorClass
        ' loadTable takes a list, so the single settings object is wrapped in a one-item list and
        ' cleared after display.
        Dim list As New List(Of GalneNiaWifiSettings)
        Dim s As New GalneNiaWifiSettings
        printTime("GetWifiSettings Start")
        errClass = Client.getWifiSettings(s)
        printTime("GetWifiSettings Receive")
        ' If the read fails, the grid and text boxes keep whatever they showed before.
        If (errClass.errType = GalneNiaErrorClass.ErrorType.Done) Then
            list.Add(s)
            loadTable(list)
            loadWifiSettings(s)
            list.Clear()
        End If
        printTime("GetWifiSettings End")
        checkError(errClass)
        printMessage("")
    End Sub
    Private Sub loadWifiSettings(ByVal settings As GalneNiaWifiSettings)
        txtWifiSSID.Text = settings.WifiSSID
        txtWifiPassword.Text = settings.WifiPasswd
    End Sub
    Private Sub printMessage(ByVal message As String)
        ' Calls from other threads (such as punch messages) are queued onto the UI thread
        ' before the status box is touched.
        If RichTextBoxStatus.InvokeRequired Then
            RichTextBoxStatus.BeginInvoke(New Action(Of String)(AddressOf printMessage), message)
            Return
        End If
        RichTextBoxStatus.AppendText(message & Environment.NewLine)
    End Sub
    ''' <summary>
    ''' This method doesn't marshal to the UI thread, and it is called only from click handlers,
    ''' which already run there.
    ''' </summary>
    Private Sub printTime(ByVal str As String)
        RichTextBoxStatus.AppendText(str & " -: " & Now.ToString("HH:mm:ss") & Environment.NewLine)
    End Sub
    Private Sub DeviceWifiSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The delegate is wired before fetchData connects Client, so punch messages that arrive
        ' right after connecting are not lost.
        Client.objPunchDelegate = New GalneNia.GalneNiaTcpClient.PunchDelegate(AddressOf PunchTriggerMethod)
        fetchData()
    End Sub
    Public Sub PunchTriggerMethod(sender As Object, message As String)
        printMessage("server Message: UserId -: " & message)
    End Sub

    ''' <summary>
    ''' Builds one grid column per public property of the first item, then one row per item, reading
    ''' each value by reflection. An empty list fails at Item(0).
    ''' </summary>
    Private Sub loadTable(Of T)(ByRef list As List(Of T))
        Dim props As PropertyInfo() = list.Item(0).GetType().GetProperties()
        DataGridView.Columns.Clear()
        For i As Integer = 0 To props.Length - 1
            DataGridView.Columns.Add(props(i).Name, props(i).Name)
        Next
        For r As Integer = 0 To list.Count - 1
            Dim rowArray(props.Length) As Object
            For i As Integer = 0 To props.Length - 1
                rowArray(i) = list(r).GetType().GetProperty(props(i).Name).GetValue(list(r), Nothing)
            Next
            DataGridView.Rows.Add(rowArray)
        Next
        printMessage("Row count = " & DataGridView.Rows.Count.ToString())
    End Sub
    ''' <summary>
    ''' ConnectionError gets a fixed message. Any other non-Done type shows the message carried in
    ''' err.
    ''' </summary>
    Private Sub checkError(ByVal err As GalneNiaErrorClass)
        Dim msg As String = ""
        Select Case err.errType
            Case GalneNiaErrorClass.ErrorType.Done
                msg = err.msg
                MessageBox.Show(msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case GalneNiaErrorClass.ErrorType.ConnectionError
                printMessage("Error : Connection error.")
                MessageBox.Show("Connection Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case Else
                printMessage("Error : " & err.msg)
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

    Private Sub btnSetWifi_Click(sender As System.Object, e As System.EventArgs) Handles btnSetWifi.Click
        Dim errClass As GalneNiaErrorClass
        Dim settings As New GalneNiaWifiSettings
        ' Both the SSID and the password must be non-empty. The security field is sent exactly as
        ' typed, even when it is empty.
        If (txtWifiSSID.TextLength > 0 And txtWifiPassword.TextLength > 0) Then
            settings.WifiSSID = txtWifiSSID.Text
            settings.WifiPasswd = txtWifiPassword.Text
            settings.WifiSecurity = txtWifiSecurity.Text
            printTime("SetWifiSettings Start")
            errClass = Client.setWifiSettings(settings)
            printTime("SetWifiSettings End")
            checkError(errClass)
            printMessage("")
        Else
            MessageBox.Show("Enter SSID and Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnEnableWifi_Click(sender As System.Object, e As System.EventArgs) Handles btnEnableWifi.Click
        Dim errClass As GalneNia.GalneNiaErrorClass
        ' The device takes the flag as a string: "1" enables Wi-Fi and "0" disables it.
        errClass = Client.EnableDisableWifi("1")
        checkError(errClass)
    End Sub

    Private Sub btnDisableWifi_Click(sender As System.Object, e As System.EventArgs) Handles btnDisableWifi.Click
        Dim errClass As GalneNia.GalneNiaErrorClass
        errClass = Client.EnableDisableWifi("0")
        checkError(errClass)
    End Sub
End Class
