''' <summary>
''' A dialog that edits one user record held on a networked device. The caller sets IpAddress,
''' CommunicationPassword and UserInfo before showing it. On load, the form fills its fields from
''' the user object and fetches the device's groups for the group combo. OK copies the fields back
''' into that same object, may pack facility code and card number into one integer, and sends the
''' user to the device. On success the dialog returns OK and Card holds the "facility,card" text
''' form; a failed connection shows an error and closes the form.
''' </summary>
Public Class frmEditDeviceUser
    Private m_UserInfo As GalneNia.GalneNiaUser
    Private m_devIP As String = ""
    Private m_comPwd As String = ""

    ''' <summary>
    ''' Bound to cmbGroup; it is cleared and refilled from the device on each load.
    ''' </summary>
    Private m_groupList As New List(Of GalneNia.GalneNiaGroup)()

    Private Sub frmEditDeviceUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadUI()
    End Sub

#Region "Property"
    Public Property IpAddress As String
        Get
            Return m_devIP
        End Get
        Set(value As String)
            m_devIP = value
        End Set
    End Property


    Public Property CommunicationPassword As String
        Get
            Return m_comPwd
        End Get
        Set(value As String)
            m_comPwd = value
        End Set
    End Property

    Public Property UserInfo As GalneNia.GalneNiaUser
        Get
            Return m_UserInfo
        End Get
        Set(value As GalneNia.GalneNiaUser)
            m_UserInfo = value
        End Set
    End Property
#End Region

#Region "Private Methods"
    Private Sub LoadUI()
        txtUserId.Enabled = False

        txtUserId.Text = m_UserInfo.UserId
        txtUserName.Text = m_UserInfo.UserName
        txtPwd.Text = m_UserInfo.Password
        txtCardNo.Text = m_UserInfo.Card
        txtFacilityCode.Text = ""

        cmbAuth.Text = m_UserInfo.AuthMode
        cmbAccess.Text = m_UserInfo.AccessLevel
        Try
            ' An expiry date that is missing or will not parse shows as 1 Jan 3000 instead of
            ' failing the load.
            DTPickerExpDt.Value = DateTime.Parse(m_UserInfo.ExpiryDate)
        Catch ex As Exception
            DTPickerExpDt.Value = New DateTime(3000, 1, 1)
        End Try

        ' A card stored as "12,3456" shows facility code 12 and card number 3456; without a comma
        ' the whole value stays in the card field and the facility code is left empty.
        If m_UserInfo.Card.Contains(",") Then
            txtFacilityCode.Text = m_UserInfo.Card.Split(","c)(0)
            txtCardNo.Text = m_UserInfo.Card.Split(","c)(1)
        End If

        cmbGroup.DataSource = Nothing
        Dim devOp As New DeviceOp()
        Dim connectionError As String = ""

        If devOp.ConnectToDevice(m_devIP, 8000, connectionError, 15000) Then
            ' The password is set after connecting and before any query, since the device calls
            ' use this session.
            devOp.SetCommunicationPassword(m_comPwd)
            m_groupList.Clear()

            Dim err = devOp.GetDeviceGroupList(m_groupList)
            If err.errType = GalneNia.GalneNiaErrorClass.ErrorType.Success Then
                cmbGroup.DataSource = m_groupList
                cmbGroup.ValueMember = "GroupId"
                cmbGroup.DisplayMember = "Code"
                ' Selects the group whose GroupId equals the user's GId.
                cmbGroup.SelectedValue = m_UserInfo.GId
            Else
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            devOp.DisconnectFromDevice()
        Else
            MessageBox.Show(connectionError, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If
    End Sub

#End Region

#Region "View Events"
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        m_UserInfo.UserId = txtUserId.Text
        m_UserInfo.UserName = txtUserName.Text
        ' CInt turns a Nothing selection into 0.
        m_UserInfo.GId = CInt(cmbGroup.SelectedValue)
        m_UserInfo.Password = txtPwd.Text
        m_UserInfo.Card = txtCardNo.Text
        m_UserInfo.AccessLevel = cmbAccess.Text
        m_UserInfo.AuthMode = cmbAuth.Text
        ' Written in the same text form that LoadUI parses back.
        m_UserInfo.ExpiryDate = DTPickerExpDt.Value.ToString("yyyy-MM-dd")

        Dim cardNo, facilityCode, cardNoInt As Integer
        cardNoInt = 0

        facilityCode = 0
        cardNo = 0

        Dim cardNoStr As String = txtCardNo.Text
        Dim util As New Utilities()
        ' Both texts must parse as integers and the merge must return 0. For example, facility
        ' "12" and card "3456" send the merged integer and keep "12,3456" for display. An empty
        ' facility code sends the card text unchanged.
        If Integer.TryParse(txtCardNo.Text, cardNo) AndAlso Integer.TryParse(txtFacilityCode.Text, facilityCode) AndAlso (util.MergeCardNoAndFacilityCode(cardNo, facilityCode, cardNoInt) = 0) Then
            m_UserInfo.Card = CStr(cardNoInt)
            cardNoStr = txtFacilityCode.Text + "," + txtCardNo.Text
        End If


        Dim connectionError As String = ""
        Dim devOp As New DeviceOp()
        If devOp.ConnectToDevice(m_devIP, 8000, connectionError, 15000) Then
            devOp.SetCommunicationPassword(m_comPwd)
            Dim list As New List(Of GalneNia.GalneNiaUser)()
            list.Add(m_UserInfo)
            Dim err = devOp.EditUser(list)
            devOp.DisconnectFromDevice()
            If err.errType = GalneNia.GalneNiaErrorClass.ErrorType.Success Then
                ' Once the device has accepted the merged number, Card is restored to the readable
                ' "facility,card" form for the caller.
                m_UserInfo.Card = cardNoStr
                MessageBox.Show("Success", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DialogResult = DialogResult.OK
                Close()
            Else
                ' The dialog stays open so the user can retry.
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show(connectionError, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region


End Class
