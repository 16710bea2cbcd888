''' <summary>
''' Collects a group's id, code and description and saves that group to a device over a connection
''' opened just for the save. Whoever opens the form sets Group, IpAddress and CommunicationPassword
''' first. On load, a group with a non-empty Code switches the form into edit mode and fills the
''' fields. Otherwise it opens empty in add mode. The OK handler connects, validates, calls either
''' the edit or the add operation, reports the result through DialogResult, then disconnects and
''' closes.
''' </summary>
Public Class AddEditGroup

    ''' <summary>
    '''     Member variables
    ''' </summary>
    Private m_GpInfo As GalneNia.GalneNiaGroup = New GalneNia.GalneNiaGroup()
    ''' <summary>
    ''' Set only during Load and read on save to choose between EditDeviceGroup and AddDeviceGroup.
    ''' </summary>
    Private isEdit As Boolean = False
    Private m_devIP As String = ""
    Private m_comPwd As String = "000000"

    Private Sub AddEditGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Clearing first means add mode starts with empty boxes, and edit mode overwrites them
        ' afterwards.
        ClearUi()
        ' The Group property must be assigned before Load runs; a group with a null or empty Code
        ' opens in add mode.
        If Not String.IsNullOrEmpty(m_GpInfo.Code) Then
            isEdit = True
            ' Locking the id box in edit mode keeps the saved group on the id it was loaded with.
            TxtBxGpId.Enabled = False
            Me.Text = "Edit Group"
            setDetails()
        Else
            isEdit = False
            Me.Text = "Add Group"
            TxtBxGpId.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Getter Setter member variables.
    ''' </summary>
    Public Property IpAddress As String
        Get
            Return m_devIP
        End Get
        Set(ByVal value As String)
            m_devIP = value
        End Set
    End Property
    ''' <summary>
    ''' Getter Setter member variables.
    ''' </summary>
    Public Property CommunicationPassword As String
        Get
            Return m_comPwd
        End Get
        Set(ByVal value As String)
            m_comPwd = value
        End Set
    End Property

    ''' <summary>
    ''' Getter Setter member variables.
    ''' </summary>
    Public Property Group As GalneNia.GalneNiaGroup
        Get
            Return m_GpInfo
        End Get
        Set(ByVal value As GalneNia.GalneNiaGroup)
            m_GpInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Clear UI controls
    ''' </summary>
    Private Sub ClearUi()
        TxtBxGpId.Text = ""
        TxtBxCode.Text = ""
        TxtBxDesp.Text = ""
    End Sub

    Private Sub setDetails()
        TxtBxGpId.Text = CStr(m_GpInfo.GroupId)
        TxtBxCode.Text = m_GpInfo.Code
        TxtBxDesp.Text = m_GpInfo.Description
    End Sub

    ''' <summary>
    ''' This function is called whenever the user presses Save button.
    ''' This also connects to device
    ''' save operation is performed and then disconnects the device.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim devOp As DeviceOp = New DeviceOp
        Dim ErrsStr As String = ""
        ' The connection is opened before validation, so each validation failure disconnects
        ' before Exit Sub. Exit Sub also skips Close, which leaves the dialog open so the entry
        ' can be corrected.
        If devOp.ConnectToDevice(m_devIP, 8000, ErrsStr, 15000) Then

            devOp.SetCommunicationPassword(m_comPwd)
            Dim iCount As Integer = 0

            'Group id must be an integer
            If Not Integer.TryParse(TxtBxGpId.Text, iCount) Then
                MessageBox.Show("Group Id must be integer.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                devOp.DisconnectFromDevice()
                Exit Sub
            End If

            'Validate code
            If TxtBxCode.Text.Length > 6 Then
                MessageBox.Show("Group Code must be less than equal to 6.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                devOp.DisconnectFromDevice()
                Exit Sub
            End If

            Dim editGroup As GalneNia.GalneNiaGroup = New GalneNia.GalneNiaGroup()
            editGroup.GroupId = CInt(TxtBxGpId.Text)
            ' Single quotes are removed, so "A'B" is stored as "AB" and the saved code can be
            ' shorter than the text that was checked.
            editGroup.Code = TxtBxCode.Text.Replace("'", "")
            editGroup.Description = TxtBxDesp.Text.Replace("'", "")

            Dim err As New GalneNia.GalneNiaErrorClass
            'If this was already added as a group, then edit else add
            If isEdit Then
                err = devOp.EditDeviceGroup(editGroup)
            Else
                err = devOp.AddDeviceGroup(editGroup)
            End If

            ' Success sets OK and any other error type sets Cancel; both paths then disconnect and
            ' close the form.
            If err.errType = GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS Then
                MessageBox.Show("Success.", "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Error -: " & err.msg, "Result", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If

            devOp.DisconnectFromDevice()
        Else
            MessageBox.Show(ErrsStr, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes the form without opening any device connection.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
