' A Windows Forms dialog that reads a device's general settings over the network, shows them in
' its controls, and writes edited values back. The caller must set IpAddress and optionally
' CommunicationPassword before the form loads, because Load fills the card-reader list and then
' connects at once. The OK handler validates the text boxes, builds a fresh settings object, opens
' a new connection, pushes the settings and closes with OK or Cancel. Each read or write opens and
' closes its own connection, so none stays open between them.
Imports GalneNia
Public Class DeviceGeneralSettings
    ''' <summary>
    ''' Address used by both the load and save connections; empty until the caller assigns
    ''' IpAddress.
    ''' </summary>
    Private m_devIP As String = ""
    ''' <summary>
    ''' Password sent after each connect when the caller never sets CommunicationPassword.
    ''' </summary>
    Private m_comPwd As String = "000000"

    Private Sub DeviceGeneralSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lst As New List(Of ComboBoxValue)
        ' The blank first entry gives an unknown or missing reader type something to select, and
        ' sends an empty string back on save.
        Dim ct As New ComboBoxValue With {.Name = "", .Value = ""}
        lst.Add(ct)
        ct = New ComboBoxValue With {.Name = "EM", .Value = "Proxy"}
        lst.Add(ct)
        ct = New ComboBoxValue With {.Name = "Mifare", .Value = "MifarePlain"}
        lst.Add(ct)
        ct = New ComboBoxValue With {.Name = "Digant Mifare", .Value = "MifareDigant"}
        lst.Add(ct)
        ct = New ComboBoxValue With {.Name = "HID Multi Class", .Value = "HIDiClassSE"}
        lst.Add(ct)
        ct = New ComboBoxValue With {.Name = "QR Reader", .Value = "QrMotorola"}
        lst.Add(ct)

        ' Binding must happen before fetchData, so that assigning SelectedValue later can find an
        ' item whose Value matches the device string.
        cbBxCardReaderType.DataSource = lst
        cbBxCardReaderType.DisplayMember = "Name"
        cbBxCardReaderType.ValueMember = "Value"

        ' On a connection or read failure fetchData calls Me.Close while the form is still
        ' loading.
        fetchData()
    End Sub

    ''' <summary>
    ''' The property names here must match the DisplayMember and ValueMember strings set in Load, or
    ''' binding shows and returns the wrong data.
    ''' </summary>
    Public Class ComboBoxValue
        Private mName As String = ""
        Private mValue As String = ""
        Public Property Name As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = value
            End Set
        End Property
        Public Property Value As String
            Get
                Return mValue
            End Get
            Set(value As String)
                mValue = value
            End Set
        End Property
    End Class
    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(value As String)
            m_devIP = value
        End Set
    End Property

    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(value As String)
            m_comPwd = value
        End Set
    End Property


    Private Sub fetchData()
        Dim fp As New DeviceOp
        Dim msg As String = ""
        Dim errClass As GalneNiaErrorClass
        ' Port 8000 and timeout 15000 are the same as in the OK handler. On failure
        ' ConnectToDevice fills msg, which is shown to the user.
        If fp.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            ' The password is set after connecting and before any settings request.
            fp.SetCommunicationPassword(m_comPwd)
            Dim ds As New GalneNiaDeviceSettings
            errClass = fp.GetDeviceSettings(ds)
            If errClass.errType = GalneNiaErrorClass.ErrorType.ErrSuccess Then
                ChBxEnblGprs.Checked = ds.GprsEnabled
                CbBxAudio.Text = ds.AudioLevel.ToString
                TxtBxScrSvrTime.Text = ds.ScreensaverWaitTime.ToString
                TxtBxLCDoff.Text = ds.LCDoffWaitTime.ToString
                TxtBxShutdown.Text = ds.ShutDownWaitTime.ToString
                TxtBxDoorOpen.Text = ds.DoorLockOpenInterval.ToString
                TxtBxPunchIntervals.Text = ds.MinPunchInterval
                TxtBxFpMatchTh.Text = ds.MatchThreshold
                ' Assigning SelectedIndex outside the item range throws
                ' ArgumentOutOfRangeException, and the empty catch leaves the combo's existing
                ' selection.
                Try
                    CbBxRedLED.SelectedIndex = ds.RedLEDStatus
                Catch ex As Exception
                End Try
                Try
                    CbBxWdOp.SelectedIndex = ds.WeigandOutput
                Catch ex As Exception
                End Try
                ' Setting Text rather than an index shows the number even when it is not one of
                ' the list items.
                CbBxWdFormat.Text = ds.WeigandFormatLength.ToString
                Try
                    CbBxWgIp.SelectedIndex = ds.ExitCardReaderOption
                Catch ex As Exception
                End Try
                Try
                    ' If no item's Value equals the device string, SelectedIndex becomes -1.
                    ' Resetting to "" then selects the blank first entry, so an unrecognised
                    ' reader type shows as blank.
                    cbBxCardReaderType.SelectedValue = ds.CardReaderType
                    If cbBxCardReaderType.SelectedIndex = -1 Then cbBxCardReaderType.SelectedValue = ""
                Catch ex As Exception
                    cbBxCardReaderType.SelectedValue = ""
                End Try
                TxtBxDeviceId.Text = ds.DeviceId
                ChBxAntiPassBack.Checked = ds.AntiPassback
            Else
                MessageBox.Show(errClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                fp.DisconnectFromDevice()
                Me.Close()
            End If
            ' After a successful read the form stays open with the loaded values.
            fp.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim fp As New DeviceOp
        Dim msg As String = ""
        Dim errClass As GalneNiaErrorClass
        Dim sett As New GalneNiaDeviceSettings
        ' Convert.ToInt32 turns the checked state into 1 or 0.
        sett.GprsEnabled = Convert.ToInt32(ChBxEnblGprs.Checked)
        ' The index is saved as the level, so the combo's item order must line up with the numeric
        ' levels.
        sett.AudioLevel = CbBxAudio.SelectedIndex

        ' Each TryParse writes straight into the settings field. The first box that fails shows
        ' its message and returns without connecting, leaving the dialog open; for example, "15s"
        ' stops at this check.
        If Not Integer.TryParse(TxtBxScrSvrTime.Text, sett.ScreensaverWaitTime) Then
            MessageBox.Show("Screensaver time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not Integer.TryParse(TxtBxLCDoff.Text, sett.LCDoffWaitTime) Then
            MessageBox.Show("LCD off time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not Integer.TryParse(TxtBxShutdown.Text, sett.ShutDownWaitTime) Then
            MessageBox.Show("Shutdown time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not Integer.TryParse(TxtBxDoorOpen.Text, sett.DoorLockOpenInterval) Then
            MessageBox.Show("Door lock open Time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not Integer.TryParse(TxtBxPunchIntervals.Text, sett.MinPunchInterval) Then
            MessageBox.Show("Punch interval Time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If Not Integer.TryParse(TxtBxFpMatchTh.Text, sett.MatchThreshold) Then
            MessageBox.Show("Fingerprint Threshold Time must be an Integer", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        sett.DeviceId = TxtBxDeviceId.Text
        sett.AntiPassback = Convert.ToInt32(ChBxAntiPassBack.Checked)
        sett.RedLEDStatus = CbBxRedLED.SelectedIndex
        sett.WeigandOutput = CbBxWdOp.SelectedIndex
        ' TryParse's result is ignored, and text that does not parse is stored as 0.
        Integer.TryParse(CbBxWdFormat.Text, sett.WeigandFormatLength)
        sett.ExitCardReaderOption = CbBxWgIp.SelectedIndex
        ' This is the bound item's Value string; the blank entry sends "".
        sett.CardReaderType = cbBxCardReaderType.SelectedValue
        ' This opens a new connection, separate from the one used during load.
        If fp.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            fp.SetCommunicationPassword(m_comPwd)
            errClass = fp.SetDeviceSettings(sett)
            If errClass.errType = GalneNiaErrorClass.ErrorType.ErrSuccess Then
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The caller sees OK only when the device accepted the settings.
                DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Error -: " + errClass.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
            fp.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        ' Close runs after every device attempt, whatever its outcome, whereas validation failures
        ' have already returned.
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes without contacting the device.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
