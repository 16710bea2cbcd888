' Windows Forms dialog that loads a device's webserver, proxy, user-cache and fingerprint-auth
' settings into its controls, and writes them back when OK is clicked. The caller must set
' IpAddress and CommunicationPassword before the form loads, because loading and saving both read
' them. Each load or save opens its own DeviceOp connection, sets the password, makes one get or
' set call, then disconnects. Integer flags on the device map to checkbox states.
Imports GalneNia
Public Class DeviceWebserverSettings
    Private m_devIP As String = ""
    ''' <summary>
    ''' Used unchanged unless the caller assigns CommunicationPassword before showing the form.
    ''' </summary>
    Private m_comPwd As String = "000000"

    ''' <summary>
    ''' Loading triggers the device read, so the connection properties must already be set.
    ''' </summary>
    Private Sub DeviceWebserverSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        fetchData()
    End Sub


    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property

    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property

    Private Sub fetchData()
        Dim myobj As New DeviceOp
        Dim logonip As String = ""
        ' On failure, ConnectToDevice leaves its message in logonip, which is shown below.
        If (myobj.ConnectToDevice(m_devIP, 8000, logonip, 15000) = True) Then
            myobj.SetCommunicationPassword(m_comPwd)
            Dim result As GalneNiaErrorClass
            Dim resp As New GalneNiaWebserverSettings
            result = myobj.GetWebserverSettings(resp)

            If (result.errType = GalneNiaErrorClass.ErrorType.ERROR_NO_SUCCESS) Then
                ' CBool maps any nonzero flag to checked. For example, 1 becomes True and 0
                ' becomes False.
                ChBxEnblWeb.Checked = CBool(resp.WebServerEnabled)
                TxtBxUrl.Text = resp.WebServerURL

                TxtBxProxyIp.Text = resp.ProxyIP
                TxtBxProxyPort.Text = resp.ProxyPort.ToString
                ChBxPxy.Checked = CBool(resp.ProxyEnabled)

                ChBxCacheUs.Checked = CBool(resp.CacheUsers)
                ' An index outside the combo's items throws ArgumentOutOfRangeException. The
                ' exception is swallowed, so the combo keeps its previous selection.
                Try
                    CbBxAuth.SelectedIndex = resp.FpAuthMode
                Catch ex As Exception
                End Try

            Else
                MessageBox.Show(result.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                myobj.DisconnectFromDevice()
                Me.Close()
            End If
            myobj.DisconnectFromDevice()
        Else
            'Connecting to device Failed
            MessageBox.Show(logonip, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Builds the settings from the controls and validates the port before any connection is
    ''' opened.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim myobj As New DeviceOp
        Dim resp As GalneNiaWebserverSettings
        Dim logonip As String = ""
        resp = New GalneNiaWebserverSettings

        resp.WebServerURL = TxtBxUrl.Text
        ' Convert.ToInt32 gives 1 for True and 0 for False, the reverse of the CBool mapping used
        ' on load.
        resp.WebServerEnabled = Convert.ToInt32(ChBxEnblWeb.Checked)
        resp.ProxyEnabled = Convert.ToInt32(ChBxPxy.Checked)
        resp.ProxyIP = TxtBxProxyIp.Text
        Dim result As GalneNiaErrorClass
        ' TryParse writes straight into ProxyPort. "8080" gives 8080, while "abc" fails and
        ' returns here with the form still open and nothing sent.
        If (Integer.TryParse(TxtBxProxyPort.Text, resp.ProxyPort) = False) Then
            MessageBox.Show("Proxy port must be Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        resp.CacheUsers = Convert.ToInt32(ChBxCacheUs.Checked)
        ' SelectedIndex is -1 when nothing is selected, and that value is sent unchanged.
        resp.FpAuthMode = CbBxAuth.SelectedIndex
        If (myobj.ConnectToDevice(m_devIP, 8000, logonip, 15000) = True) Then
            myobj.SetCommunicationPassword(m_comPwd)
            result = myobj.SetWebserverSettings(resp)
            If (result.errType = GalneNiaErrorClass.ErrorType.ERROR_NO_SUCCESS) Then
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The caller of ShowDialog reads this result once the form closes below.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Error -: " & result.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            myobj.DisconnectFromDevice()
        Else
            'Connecting to device Failed
            MessageBox.Show(logonip, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        ' The form closes after any connection attempt, whatever the outcome.
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
