' Pushes a caller-supplied table of employees to an access-control device chosen from a list. On
' load the device combo is bound to the device list, with a "- Select -" row inserted at index 0,
' so each combo index equals a row index in objDevDataset. The group button connects to the
' selected device, loads its group list into the group combo, and disconnects. OK turns every row
' of SelectedUserTable into user records and optional pictures. It then connects once, uploads
' users in batches of 50 and then pictures one at a time, and shows progress on the wait panel.
Imports FentaTec
Imports GalneNia

Public Class frmUploadUsersToDevice

    Private Sub frmUploadUsersToDevice_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmUploadUsersToDevice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The group combo starts unbound and is filled only by btnGroup_Click; fingerprints and
        ' pictures are included by default.
        pnlWaitMessage.Visible = False
        chkbxFp.Checked = True
        chkbxPic.Checked = True
        cmbGroup.DataSource = Nothing
        LoadDevices()
    End Sub

    Private Sub LoadDevices()
        Dim objDevMngt As New DeviceManagement
        Dim drow As DataRow
        ' Clearing first keeps a repeat load from appending a second copy of the device rows.
        objDevDataset.Clear()
        objDevMngt.GetDeviceList(objDevDataset, 0, "", "", "", "", "", "")
        ' The placeholder row has DeviceId 0 and sits at position 0. btnGroup_Click rejects index
        ' 0 and uploadUsers rejects value 0, and real devices start at index 1, matching their
        ' dataset rows.
        drow = objDevDataset.Tables(0).NewRow
        drow("DeviceId") = 0
        drow("DeviceName") = "- Select -"
        objDevDataset.Tables(0).Rows.InsertAt(drow, 0)

        cmbDevice.DataSource = objDevDataset.Tables(0)
        cmbDevice.DisplayMember = "DeviceName"
        cmbDevice.ValueMember = "DeviceId"
        cmbDevice.SelectedIndex = 0
    End Sub

    Private Sub cmbDevice_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDevice.SelectedIndexChanged
        If (cmbDevice.SelectedIndex = 0) Then Exit Sub
    End Sub

    Private Sub btnGroup_Click(sender As System.Object, e As System.EventArgs) Handles btnGroup.Click
        Dim objDev As New DeviceOp
        Dim objError As GalneNiaErrorClass
        Dim errMsg As String
        Dim selectedIndex As Integer
        errMsg = ""
        selectedIndex = cmbDevice.SelectedIndex

        If selectedIndex <= 0 Then
            MessageBox.Show("Please select a Device", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Connects to the selected row's IpAddress with the fixed arguments 8000 and 15000; on
        ' failure errMsg carries the text shown below.
        If objDev.ConnectToDevice(objDevDataset.Tables(0).Rows(selectedIndex).Item("IpAddress"), 8000, errMsg, 15000) Then

            ' The communication password is applied after connecting and before any device
            ' request.
            objDev.SetCommunicationPassword(objDevDataset.Tables(0).Rows(selectedIndex).Item("CommPassword"))
            Dim grplst As New List(Of GalneNiaGroup)
            objError = objDev.GetDeviceGroupList(grplst)
            ' If the group list fails, the group combo keeps its previous binding and no message
            ' is shown; the connection is still closed.
            If objError.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                cmbGroup.DataSource = grplst
                cmbGroup.DisplayMember = "Code"
                cmbGroup.ValueMember = "GroupId"
            End If
            objDev.DisconnectFromDevice()
        Else
            MessageBox.Show(errMsg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Starts as an empty table, so OK does nothing until the caller assigns one. uploadUsers reads
    ''' the columns EmployeeId, EmployeeName, CardNumber, FacilityCode, Fingerprint and
    ''' EmployeeImage.
    ''' </summary>
    Private m_UserDatatable As New DataTable

    Public Property SelectedUserTable() As DataTable
        Get
            Return m_UserDatatable
        End Get
        Set(ByVal value As DataTable)
            m_UserDatatable = value
        End Set
    End Property

    ''' <summary>
    ''' Shared by LoadDevices, btnGroup_Click and uploadUsers, which all index its first table by
    ''' the device combo's SelectedIndex.
    ''' </summary>
    Private objDevDataset As New DataSet

    Private Sub uploadUsers()

        If cmbDevice.SelectedValue = 0 Then
            MessageBox.Show("Please select a Device", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        Dim groupId As Integer = 0
        ' If the group combo's value cannot be converted, the exception is swallowed and groupId
        ' stays 0.
        Try
            groupId = cmbGroup.SelectedValue
        Catch ex As Exception

        End Try

        ' Every uploaded user gets the same access level and authentication mode.
        Dim accessLevel As String = "U"
        Dim authMode As String = "Card/Finger/Face"


        Dim objEmpMngt As New EmployeeManagement
        Dim objUtil As New Utilities
        Dim lstUsers As New List(Of GalneNiaUser)
        Dim lstUserPics As New List(Of GalneNiaUserPicture)

        lblWaitMessage.Text = "Uploading Users to Device"
        lblPercentage.Text = "(0 %)"
        pnlWaitMessage.Visible = True
        ' DoEvents lets the wait panel paint before the long preparation loop blocks the UI
        ' thread.
        Application.DoEvents()

        For ridx As Integer = 0 To m_UserDatatable.Rows.Count - 1
            Dim objUser As New GalneNiaUser
            objUser.UserId = m_UserDatatable.Rows(ridx).Item("EmployeeId").ToString
            objUser.UserName = m_UserDatatable.Rows(ridx).Item("EmployeeName").ToString
            objUser.GId = groupId
            objUser.Card = m_UserDatatable.Rows(ridx).Item("CardNumber").ToString
            Dim facilityCode As Integer = 0
            Dim cardNo As Integer = 0
            ' The card is merged only when both the card and the facility code parse as Integer
            ' and the merge succeeds. For example, card "12345" with an empty FacilityCode fails
            ' the second TryParse, so the card stays "12345".
            Try
                If (Integer.TryParse(objUser.Card, cardNo)) Then
                    If (Integer.TryParse(m_UserDatatable.Rows(ridx).Item("FacilityCode").ToString, facilityCode)) Then
                        If (objUtil.MergeCardNoAndFacilityCode(cardNo, facilityCode, cardNo) = ReturnCode.SUCCESS) Then
                            objUser.Card = cardNo.ToString
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
            objUser.AccessLevel = accessLevel
            objUser.AuthMode = authMode
            If (String.IsNullOrEmpty(objUser.AuthMode)) Then objUser.AuthMode = authMode
            If chkbxFp.Checked Then
                ' A fingerprint is attached only when requested, not null and non-empty, and it is
                ' sent as Base64.
                If IsDBNull(m_UserDatatable.Rows(ridx).Item("Fingerprint")) = False Then
                    Dim fpb As Byte() = CType(m_UserDatatable.Rows(ridx).Item("Fingerprint"), Byte())
                    If fpb.Length > 0 Then
                        objUser.Fp = Convert.ToBase64String(fpb)
                    End If
                End If
            End If
            ' A user is added whether or not a fingerprint was found.
            lstUsers.Add(objUser)

            ' Pictures go in a separate list keyed by UserId because they are uploaded after all
            ' users.
            If chkbxPic.Checked Then
                If (IsDBNull(m_UserDatatable.Rows(ridx).Item("EmployeeImage")) = False) Then
                    Dim empPic As Byte() = CType(m_UserDatatable.Rows(ridx).Item("EmployeeImage"), Byte())
                    If empPic.Length > 0 Then
                        Dim userpic As New GalneNiaUserPicture
                        userpic.UserId = objUser.UserId
                        userpic.UserPicture = Convert.ToBase64String(empPic)
                        lstUserPics.Add(userpic)
                    End If
                End If
            End If
        Next

        Dim objDev As New DeviceOp
        Dim objError As New GalneNiaErrorClass
        Dim errMsg As String
        errMsg = ""

        Dim selectedIndex As Integer

        selectedIndex = cmbDevice.SelectedIndex
        ' The device is contacted only after every record is built, so preparation time does not
        ' hold the connection open.
        If objDev.ConnectToDevice(objDevDataset.Tables(0).Rows(selectedIndex).Item("IpAddress"), 8000, errMsg, 15000) Then

            objDev.SetCommunicationPassword(objDevDataset.Tables(0).Rows(selectedIndex).Item("CommPassword"))

            Dim statIndex As Integer = 0
            Dim batchCount As Integer = 50
            Dim batchIdx As Integer = 0
            Dim ridx As Integer = 0

            Console.WriteLine("User ->")
            Console.WriteLine("User start Time : " + Date.Now.ToString("HH:mm:ss.fff"))

            lblWaitMessage.Text = "Uploading Users to Device"
            lblPercentage.Text = "(0 %)"
            Application.DoEvents()

            Do While statIndex < lstUsers.Count

                ' This trims the last batch so GetRange stays within range. For 120 users the
                ' batches are 50, 50 and 20, and progress after the second batch is 100*100/120 =
                ' 83.3, shown as 83 %.
                If statIndex + batchCount > lstUsers.Count Then
                    batchCount = lstUsers.Count - statIndex
                End If

                objError = objDev.UploadUserList(lstUsers.GetRange(statIndex, batchCount), groupId)
                If objError.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                Else
                    ' The first failed batch stops everything. Earlier batches are already on the
                    ' device, and pictures are not attempted.
                    MessageBox.Show(objError.msg, "User Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    objDev.DisconnectFromDevice()
                    pnlWaitMessage.Visible = False
                    Exit Sub
                End If

                statIndex += batchCount

                lblPercentage.Text = "(" & (CType(statIndex * 100 / lstUsers.Count, Integer)) & " %)"
                Application.DoEvents()
            Loop
            Console.WriteLine("User end Time : " + Date.Now.ToString("HH:mm:ss.fff"))

            lblWaitMessage.Text = "Uploading Pictures to Device"
            lblPercentage.Text = "(0 %)"
            Application.DoEvents()

            If chkbxPic.Checked Then
                ' Pictures are sent one per call, and the first failure stops the remaining ones.
                For idx As Integer = 0 To lstUserPics.Count - 1
                    objError = objDev.UploadUserPicture(lstUserPics(idx))
                    If objError.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                    Else
                        MessageBox.Show(objError.msg, "User Picture Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        objDev.DisconnectFromDevice()
                        Exit For
                    End If
                    ' Progress uses idx before the upload counts, so for 4 pictures it shows 0,
                    ' 25, 50 and 75 %.
                    lblPercentage.Text = "(" & (CType(idx * 100 / lstUserPics.Count, Integer)) & " %)"
                    Application.DoEvents()
                Next
            End If

            objDev.DisconnectFromDevice()
        Else
            MessageBox.Show(errMsg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The panel is hidden after both a finished upload and a failed connection.
        pnlWaitMessage.Visible = False
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' An empty table makes OK a no-op and leaves the form open.
        If (m_UserDatatable.Rows.Count > 0) Then
            uploadUsers()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel sets the dialog result before closing, so the caller sees Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
