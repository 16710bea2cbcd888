' A dialog that reads a device's IP, mask, gateway and communication password when it loads, lets
' the user edit them, and writes them back when OK is clicked. Callers set IpAddress and
' CommunicationPassword before showing it, because both the load and the OK handler connect to
' that address on port 8000 with a 15000 ms timeout. Each handler opens its own DeviceOp
' connection. Errors appear in a message box, and the dialog then closes.
Imports System.Windows.Forms
Imports GalneNia

Public Class DeviceNetworkSettings
    Private m_devIP As String = ""
    ''' <summary>
    ''' Used as the session password when the caller never sets CommunicationPassword.
    ''' </summary>
    Private m_comPwd As String = "000000"

    Private Sub DeviceNetworkSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        fetchData()
    End Sub

    ''' <summary>
    ''' Device Ip Address
    ''' </summary>
    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property

    ''' <summary>
    ''' Device Communication Password
    ''' </summary>
    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property

    Private Sub fetchData()
        ' The boxes are cleared first, so a failed read leaves them empty rather than showing old
        ' values.
        TxtBxIp.Text = ""
        TxtBxMask.Text = ""
        TxtBxGateway.Text = ""
        TxtBxPwd.Text = ""
        Dim DevClient As New DeviceOp
        Dim Err As String = ""
        If (DevClient.ConnectToDevice(m_devIP, 8000, Err, 15000)) Then
            ' The session authenticates with m_comPwd, not TxtBxPwd, so editing the password box
            ' changes what is written to the device but not how this dialog connects.
            DevClient.SetCommunicationPassword(m_comPwd)
            Dim Info As New GalneNiaNetworkSettings
            Dim errNet As GalneNiaErrorClass = DevClient.GetNetworkSettings(Info)
            If (errNet.errType = GalneNiaErrorClass.ErrorType.SDK_Success) Then
                TxtBxIp.Text = Info.IP
                TxtBxMask.Text = Info.Mask
                TxtBxGateway.Text = Info.Gateway
                TxtBxPwd.Text = Info.ComPwd
            Else
                MessageBox.Show(errNet.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DevClient.DisconnectFromDevice()
                Me.Close()
            End If
            DevClient.DisconnectFromDevice()
        Else
            MessageBox.Show(Err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim DevClient As New DeviceOp
        Dim Err As String = ""
        Dim Info As New GalneNiaNetworkSettings
        ' The boxes are sent as typed, and any rejection comes back only through errCode.
        Info.IP = TxtBxIp.Text
        Info.Mask = TxtBxMask.Text
        Info.Gateway = TxtBxGateway.Text
        Info.ComPwd = TxtBxPwd.Text
        If (DevClient.ConnectToDevice(m_devIP, 8000, Err, 15000)) Then
            DevClient.SetCommunicationPassword(m_comPwd)
            Dim errCode As GalneNiaErrorClass = DevClient.SetNetworkSettings(Info)
            'Judge whether the returned value is success.
            If (errCode.errType = GalneNiaErrorClass.ErrorType.SDK_Success) Then
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The caller gets OK only when SetNetworkSettings reports SDK_Success; every other
                ' path ends with Cancel.
                Me.DialogResult = DialogResult.OK
            Else
                MessageBox.Show("Error -: " + errCode.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            DevClient.DisconnectFromDevice()
        Else
            MessageBox.Show(Err, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
