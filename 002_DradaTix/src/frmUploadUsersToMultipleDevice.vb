' Pushes a set of employees (user records plus optional fingerprints, faces and pictures) to
' several devices, or deletes those employees from them. The caller passes employee ids through
' SelectedEmployeeList before the form loads. OK collects the checked grid rows into
' m_selectedDeviceIndexList and hands control to uploadUsers or deleteUsers. Each of those first
' rebuilds its shared user, picture or id list from the employee query, then connects to each
' selected device in turn, sends, disconnects, and writes progress to the grid and a final log
' dialog. All work runs on the UI thread, and Application.DoEvents keeps the window repainting.
Imports GalneNia
Imports FentaTec
Public Class frmUploadUsersToMultipleDevice

    ''' <summary>
    ''' Employee ids that GetEmployeesForDevice is asked for. The setter stores the caller's list
    ''' object itself, so clearing it on close also empties the caller's list.
    ''' </summary>
    Private m_SelectedEmployeeList As New List(Of Integer)

    Private objDeviceManagement As New DeviceManagement
    Private objEmployeeManagement As New EmployeeManagement
    ''' <summary>
    ''' Row indexes of the checked devices in DataGridView1, rebuilt on every OK click. The indexes
    ''' stay valid only while the grid is not reloaded, which is why Filter is disabled during a
    ''' run.
    ''' </summary>
    Private m_selectedDeviceIndexList As New List(Of Integer)

    ''' <summary>
    ''' Built once per upload by prepareUserInfoList, so every selected device receives the same
    ''' users and pictures.
    ''' </summary>
    Private m_UserInfoList As New List(Of GalneNia.GalneNiaUser)
    Private m_UserPicList As New List(Of GalneNia.GalneNiaUserPicture)
    ''' <summary>
    ''' Ids for deleteUsers, rebuilt by prepareUserIdList before each delete run.
    ''' </summary>
    Private m_UserIdList As New List(Of String)
    Private objUtilities As New Utilities

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        m_selectedDeviceIndexList.Clear()
        lblStatus.Text = ""

        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells("chkSelect").Value = True Then
                m_selectedDeviceIndexList.Add(i)
            End If
        Next

        If m_selectedDeviceIndexList.Count = 0 Then
            MessageBox.Show("Please mark atleast one Device.", "Device Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both buttons are disabled because DoEvents lets clicks through during the run; a reload
        ' or a second run would change the rows the index list points at. Finally re-enables them
        ' even if the operation throws.
        OK_Button.Enabled = False
        btnFilter.Enabled = False
        Try
            If rdBtnDelete.Checked Then
                deleteUsers()
            ElseIf rdBtnUpload.Checked Then
                uploadUsers()
            End If
        Finally
            OK_Button.Enabled = True
            btnFilter.Enabled = True
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Because the property shares the caller's list, this Clear empties that list too.
    ''' </summary>
    Private Sub frmUploadUsersToMultipleDevice_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        m_SelectedEmployeeList.Clear()
    End Sub

    Private Sub frmUploadUsersToMultipleDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtDevName.Text = ""
        Me.txtDevIp.Text = ""
        Me.txtDevSlNo.Text = ""
        Me.txtDevLocation.Text = ""
        lblStatus.Text = ""

        ' uploadUsers parses this as the group id; "0" is the value used when the operator changes
        ' nothing.
        Me.txtGroup.Text = "0"
        'Load access level
        cmbAccessLevel.Items.Clear()
        ' Only the first letter, upper-cased, is sent to the device, so these give "U", "A" and
        ' "S".
        cmbAccessLevel.Items.Add("User")
        cmbAccessLevel.Items.Add("Admin")
        cmbAccessLevel.Items.Add("Supervisor")
        cmbAccessLevel.SelectedIndex = 0

        'Load auth Mode
        cmbAuthMode.Items.Clear()
        ' The chosen text is copied verbatim into each user's AuthMode.
        cmbAuthMode.Items.Add("Card/Finger/Face")
        cmbAuthMode.Items.Add("Finger/Face")
        cmbAuthMode.Items.Add("Card")
        cmbAuthMode.Items.Add("Id+Pwd")
        cmbAuthMode.Items.Add("Id+Finger")
        cmbAuthMode.Items.Add("Card+Finger")
        cmbAuthMode.SelectedIndex = 0

        ' Setting this raises rdBtnUpload_CheckedChanged, which enables the upload-only controls.
        rdBtnUpload.Checked = True
        chkbxFp.Checked = True
        chkbxPic.Checked = True
        chkFace.Checked = True
        ' The filter boxes were cleared above, so the grid is built with no filter text.
        loadDeviceList()
        lblUserCount.Text = "Selected User Count: " & m_SelectedEmployeeList.Count.ToString()
    End Sub

    Public Property SelectedEmployeeList() As List(Of Integer)
        Get
            Return m_SelectedEmployeeList
        End Get
        Set(ByVal value As List(Of Integer))
            m_SelectedEmployeeList = value
        End Set
    End Property


    ''' <summary>
    ''' Used both on load and by Filter. Quotes are stripped from each filter box and every '#' is
    ''' replaced by a fixed token before the text goes to GetDeviceList. Repeat calls rebind the
    ''' grid and reuse the extra columns instead of adding them again.
    ''' </summary>
    Public Sub loadDeviceList()

        Dim dsDeviceList As New DataSet
        Dim name, ip, loc, sl As String
        name = Me.txtDevName.Text.Replace("'", "").Replace("#", "@123456")
        ip = Me.txtDevIp.Text.Replace("'", "").Replace("#", "@123456")
        loc = Me.txtDevLocation.Text.Replace("'", "").Replace("#", "@123456")
        sl = Me.txtDevSlNo.Text.Replace("'", "").Replace("#", "@123456")

        objDeviceManagement.GetDeviceList(dsDeviceList, 0, "", "", name, ip, sl, loc)

        ' Every column named below must exist in the first returned table; a missing name makes
        ' the indexer return nothing and the property set fails.
        DataGridView1.DataSource = dsDeviceList.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        DataGridView1.Columns("DeviceId").Visible = False
        ' Hidden but still read from the row cells when connecting, so the column must stay in the
        ' bound table.
        DataGridView1.Columns("CommPassword").Visible = False
        DataGridView1.Columns("NumberOfUsers").Visible = False
        DataGridView1.Columns("NumberOfFingerprints").Visible = False
        DataGridView1.Columns("LastAccessedDate").Visible = False
        DataGridView1.Columns("TransactionTimestamp").Visible = False
        DataGridView1.Columns("Status").Visible = False
        DataGridView1.Columns("DeviceType").Visible = False
        DataGridView1.Columns("IsAttendance").Visible = False
        DataGridView1.Columns("RecordStatus").Visible = False
        DataGridView1.Columns("StatusMessage").Visible = False
        DataGridView1.Columns("PingDelay").Visible = False
        DataGridView1.Columns("UserTimestamp").Visible = False
        DataGridView1.Columns("DeleteTimestamp").Visible = False
        DataGridView1.Columns("LastPingTimestamp").Visible = False

        DataGridView1.Columns("DeviceName").HeaderText = "Device Name"
        DataGridView1.Columns("IPAddress").HeaderText = "IP Address"
        DataGridView1.Columns("SerialNumber").HeaderText = "Serial Number"
        DataGridView1.Columns("Location").HeaderText = "Location"
        DataGridView1.Columns("Direction").HeaderText = "Direction"

        ' On a reload this also makes the existing checkbox column read-only, which is why the
        ' Else branch below turns editing back on.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.ReadOnly = True
        Next

        ' An unbound column survives a change of DataSource, so it is inserted once at position 0
        ' and only re-enabled on later loads.
        If DataGridView1.Columns.Contains("chkSelect") = False Then
            ' Create an unbound DataGridViewCheckBoxColumn by its default    
            Dim ChkSelect As New DataGridViewCheckBoxColumn()

            DataGridView1.Columns.Insert(0, ChkSelect)
            ChkSelect.HeaderText = "Mark"
            ChkSelect.Name = "chkSelect"
            ChkSelect.ReadOnly = False
            ChkSelect.Width = 50
        Else
            DataGridView1.Columns("chkSelect").ReadOnly = False
        End If

        ' printMessageOnGrid writes per-device progress into this column.
        If DataGridView1.Columns.Contains("clmStatusMsg") = False Then
            DataGridView1.Columns.Add("clmStatusMsg", "Status Message")
            DataGridView1.Columns("clmStatusMsg").Width = 250
            DataGridView1.Columns("clmStatusMsg").ReadOnly = False
        End If

        ' New rows arrive unmarked, so the toggle is reset to match.
        MarkAllToolStripMenuItem.Text = "Mark All"


    End Sub

    Private Sub DataGridView1_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete

    End Sub

    ''' <summary>
    ''' A checkbox cell normally commits only when focus leaves it. Committing on the dirty event
    ''' makes a tick count at once, even if OK is clicked while the cell still has focus.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name.Equals("chkSelect") Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Shows the message in two places: in the status label prefixed with the row's device name,
    ''' and in that row's status cell. DoEvents then repaints during the long device loop. The index
    ''' must be a current grid row.
    ''' </summary>
    Private Sub printMessageOnGrid(ByVal index As Integer, ByVal msg As String)
        lblStatus.Text = DataGridView1.Rows(index).Cells("DeviceName").Value & " : " & msg
        DataGridView1.Rows(index).Cells("clmStatusMsg").Value = msg
        Application.DoEvents()
    End Sub

    Private Sub uploadUsers()

        Dim accessLevel As String
        Dim authMode As String
        Dim ind As Integer
        Dim groupId As Integer = 0
        ' Far-future default used when no expiry date is given or the text cannot be parsed.
        Dim expiryDate As Date = CDate("3000-01-01")

        ' For example, "Supervisor" becomes "S".
        accessLevel = cmbAccessLevel.Text.Substring(0, 1).ToUpper()
        authMode = cmbAuthMode.Text

        Try
            ' The picker writes the date as dd/MMM/yyyy, for example 05/Mar/2030, in invariant
            ' culture; other text is parsed with the current culture. Empty or unparsable text
            ' keeps the 3000-01-01 default.
            expiryDate = Utilities.PickedDate(txtExpDt.Text)
        Catch ex As Exception
            expiryDate = CDate("3000-01-01")
        End Try

        ' Empty or non-numeric text such as "abc" stops the run here, before any device is
        ' contacted.
        Try
            groupId = Integer.Parse(txtGroup.Text)
        Catch ex As Exception
            MessageBox.Show("Group Id must be a number.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        lblStatus.Text = "Preparing Data..."
        Application.DoEvents()

        ' Fills m_UserInfoList and m_UserPicList using the options read above.
        prepareUserInfoList(groupId, accessLevel, authMode, expiryDate)

        Dim doOP As DeviceOp
        Dim resMsg As String = ""
        Dim successOP As Boolean
        Dim ipAddress, devName As String
        doOP = New DeviceOp
        Dim errInfo As GalneNiaErrorClass = New GalneNiaErrorClass
        Dim msg As String = ""
        ind = 0
        Dim chunkSize As Integer
        ' Devices are handled one after another with a single DeviceOp. A failed connection only
        ' skips that device.
        For Each ind In m_selectedDeviceIndexList
            ipAddress = Me.DataGridView1.Rows(ind).Cells("IpAddress").Value.ToString()
            devName = Me.DataGridView1.Rows(ind).Cells("DeviceName").Value.ToString()
            printMessageOnGrid(ind, "Connecting...")
            ' msg collects the log for all devices and is shown once at the end.
            msg = msg & "Device : " & ipAddress & Environment.NewLine & Environment.NewLine
            successOP = doOP.ConnectToDevice(Me.DataGridView1.Rows(ind).Cells("IpAddress").Value.ToString(), 8000, resMsg, 15000)
            If successOP Then
                ' DBNull in the hidden column becomes an empty string through Convert.ToString.
                doOP.SetCommunicationPassword(Convert.ToString(Me.DataGridView1.Rows(ind).Cells("CommPassword").Value))

                printMessageOnGrid(ind, "Connected.")
                msg = msg & "Connected. " & Environment.NewLine
                Dim i As Integer = 0
                ' Reset for each device because the last chunk of the previous device may have
                ' shrunk it.
                chunkSize = 50
                Dim retryCount As Integer = 0
                Dim x As Integer = 0
                Console.WriteLine("User ->")
                Console.WriteLine("User start Time : " & DateTime.Now().ToString("HH:mm:ss.fff"))
                printMessageOnGrid(ind, "Uploading Users : (0 %)")
                'Upload User
                While (i < m_UserInfoList.Count)
                    If (i + chunkSize > m_UserInfoList.Count) Then
                        chunkSize = m_UserInfoList.Count - i
                    End If
                    ' If a chunk fails, this device's user upload stops, and i, the count of users
                    ' in earlier successful chunks, is logged. Pictures are still attempted
                    ' afterwards.
                    errInfo = doOP.UploadUserList(m_UserInfoList.GetRange(i, chunkSize), groupId)
                    If errInfo.errType <> GalneNiaErrorClass.ErrorType.General_Success Then
                        msg = msg & "Error : " & errInfo.msg & Environment.NewLine & Environment.NewLine
                        msg = msg & "Uploaded user count : " & i & Environment.NewLine
                        Exit While
                    End If
                    i = i + chunkSize
                    printMessageOnGrid(ind, "Uploading Users : (" & CInt((i * 100) / (m_UserInfoList.Count)) & " %)")
                End While

                Console.WriteLine("User end Time : " & DateTime.Now().ToString("HH:mm:ss.fff"))
                ' i stays below the count only when the loop exited on an error; an empty list
                ' reports finished.
                If i < m_UserInfoList.Count Then
                    msg = msg & "Upload users terminated." & Environment.NewLine & Environment.NewLine
                Else
                    msg = msg & "Upload users finished . " & Environment.NewLine & Environment.NewLine
                End If

                printMessageOnGrid(ind, "Uploading Pictures : (0 %)")
                ' Pictures go one per call and stop at the first failure. Progress uses the index
                ' before it advances, so with 4 pictures it shows 0, 25, 50 and 75 percent.
                If (chkbxPic.Checked()) Then
                    For x = 0 To m_UserPicList.Count - 1
                        errInfo = doOP.UploadUserPicture(m_UserPicList(x))
                        If errInfo.errType <> GalneNiaErrorClass.ErrorType.General_Success Then
                            msg = msg & "Picture upload Error : User Id : " & m_UserPicList(x).UserId & " " & errInfo.msg & Environment.NewLine & Environment.NewLine
                            Exit For
                        End If
                        printMessageOnGrid(ind, "Uploading Users : (" & CInt((x * 100) / m_UserPicList.Count) & " %)")
                    Next
                End If

                printMessageOnGrid(ind, "Upload Operation Finished.")
                msg = msg & "User Picture upload finished " & Environment.NewLine

                ' Disconnecting releases the shared DeviceOp before it connects to the next row.
                doOP.DisconnectFromDevice()
                msg = msg & "Device Disconnected." & Environment.NewLine & Environment.NewLine & Environment.NewLine

            Else
                printMessageOnGrid(ind, "Unable to connect")
                msg = msg & "Error: Unable to connect." & Environment.NewLine
            End If
        Next

        ' Modal dialog with the accumulated log for every device; the status label is cleared once
        ' it closes.
        Dim res As New ShowResults
        res.Text = "Logs"
        res.LabelMsg.Text = "Upload Operation Logs"
        res.RichTextBoxMsg.Text = msg
        res.StartPosition = FormStartPosition.CenterScreen
        res.ShowDialog()
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Same per-device pattern as uploadUsers, but removes the selected employees by id and needs
    ''' none of the upload options.
    ''' </summary>
    Private Sub deleteUsers()
        lblStatus.Text = "Preparing Data..."
        Application.DoEvents()

        prepareUserIdList()
        Dim ind As Integer
        Dim doOP As DeviceOp
        Dim resMsg As String = ""
        Dim successOP As Boolean
        Dim errInfo As GalneNiaErrorClass
        Dim ipAddress, devName As String

        doOP = New DeviceOp
        resMsg = ""
        ind = 0
        errInfo = New GalneNiaErrorClass
        Dim msg As String = ""
        For Each ind In m_selectedDeviceIndexList
            ipAddress = Me.DataGridView1.Rows(ind).Cells("IpAddress").Value.ToString()
            devName = Me.DataGridView1.Rows(ind).Cells("DeviceName").Value.ToString()
            printMessageOnGrid(ind, "Connecting...")
            msg = msg & "Device : " & ipAddress & Environment.NewLine & Environment.NewLine
            successOP = doOP.ConnectToDevice(Me.DataGridView1.Rows(ind).Cells("IpAddress").Value.ToString(), 8000, resMsg, 15000)
            If successOP Then
                doOP.SetCommunicationPassword(Convert.ToString(Me.DataGridView1.Rows(ind).Cells("CommPassword").Value))

                printMessageOnGrid(ind, "Connected.")
                msg = msg & "Connected. " & Environment.NewLine
                Dim i As Integer = 0
                ' One id per DeleteUser call, so i advances by one and the trimming below never
                ' changes it.
                Dim chunkSize As Integer = 1
                Dim retryCount As Integer = 0
                Dim x As Integer = 0
                Console.WriteLine("Delete ->")
                Console.WriteLine("Delete User start Time : " & DateTime.Now().ToString("HH:mm:ss.fff"))
                printMessageOnGrid(ind, "Deleting Users : (0 %)")
                While (i < m_UserIdList.Count)
                    If (i + chunkSize > m_UserIdList.Count) Then
                        chunkSize = m_UserIdList.Count - i
                    End If
                    errInfo = doOP.DeleteUser(m_UserIdList(i))
                    ' An id missing on a device is logged and skipped. Any other error logs how
                    ' many ids were handled and abandons this device.
                    If errInfo.errType = GalneNiaErrorClass.ErrorType.User_Not_Found Then
                        msg = msg & "Error : '" & m_UserIdList(i) & "' " & errInfo.msg & Environment.NewLine
                    ElseIf errInfo.errType <> GalneNiaErrorClass.ErrorType.General_Success Then
                        msg = msg & "Error : " & errInfo.msg & Environment.NewLine
                        msg = msg & "Deleted user cout : " & i & Environment.NewLine & Environment.NewLine
                        doOP.DisconnectFromDevice()
                        Exit While
                    End If
                    i = i + chunkSize
                    ' With 3 ids, progress reads 33, 67 and 100 percent.
                    printMessageOnGrid(ind, "Deleting Users : (" & CInt((i * 100) / (m_UserIdList.Count)) & " %)")

                End While
                Console.WriteLine("Delete User end Time : " & DateTime.Now().ToString("HH:mm:ss.fff"))
                ' Written whether the loop ran to the end or stopped on an error; any error line
                ' above it records the stop.
                msg = msg & "Operation finished. " & Environment.NewLine
                doOP.DisconnectFromDevice()
                msg = msg & "Device disconnected. " & Environment.NewLine & Environment.NewLine & Environment.NewLine
                printMessageOnGrid(ind, "Delete Operation Finished.")

            Else
                printMessageOnGrid(ind, "Unable to connect")
                msg = msg & "Unable to connect." & Environment.NewLine & Environment.NewLine & Environment.NewLine

            End If
        Next

        Dim res As New ShowResults
        res.Text = "Logs"
        res.LabelMsg.Text = "Delete Operation Logs"
        res.RichTextBoxMsg.Text = msg
        res.StartPosition = FormStartPosition.CenterScreen
        res.ShowDialog()
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Turns each employee row into a GalneNiaUser using the form's options, and collects pictures
    ''' in a separate list keyed by the same UserId. The checkboxes decide whether biometric and
    ''' image columns are encoded at all.
    ''' </summary>
    Private Sub prepareUserInfoList(ByVal groupId As Integer, ByVal accessLevel As String, ByVal authMode As String, ByVal expiryDate As Date)

        m_UserInfoList.Clear()
        m_UserPicList.Clear()
        Dim dsEmployeeDetails As DataSet = New DataSet
        objEmployeeManagement.GetEmployeesForDevice(m_SelectedEmployeeList, dsEmployeeDetails)
        ' With no table returned, both lists stay empty, and the upload then connects to each
        ' device and sends nothing.
        If dsEmployeeDetails.Tables.Count = 0 Then
            Exit Sub
        End If
        Dim user As GalneNiaUser
        For i As Integer = 0 To dsEmployeeDetails.Tables(0).Rows.Count - 1

            user = New GalneNiaUser
            user.UserId = dsEmployeeDetails.Tables(0).Rows(i)("EmployeeId").ToString()
            user.UserName = dsEmployeeDetails.Tables(0).Rows(i)("EmployeeName").ToString()
            user.GId = groupId
            user.Card = dsEmployeeDetails.Tables(0).Rows(i)("CardNumber").ToString()
            ' The card text is replaced only when the card and the facility code both parse as
            ' Integer and MergeCardNoAndFacilityCode returns 0. Then cardNo's value after the call
            ' becomes the card. In every other case, including an exception, the raw card text
            ' stays.
            Dim fc As Integer = 0
            Dim cardNo As Integer = 0
            Try
                If Integer.TryParse(user.Card, cardNo) = True Then
                    If Integer.TryParse(dsEmployeeDetails.Tables(0).Rows(i)("FacilityCode").ToString(), fc) = True Then
                        If objUtilities.MergeCardNoAndFacilityCode(cardNo, fc, cardNo) = 0 Then
                            user.Card = cardNo.ToString()
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try

            user.AccessLevel = accessLevel
            ' Empty access level falls back to "U".
            If String.IsNullOrEmpty(accessLevel) Then
                user.AccessLevel = "U"
            End If

            user.AuthMode = authMode
            ' An empty auth mode falls back to the employee's stored AuthenticationMode.
            If String.IsNullOrEmpty(user.AuthMode) Then
                user.AuthMode = dsEmployeeDetails.Tables(0).Rows(i)("AuthenticationMode").ToString()
            End If

            user.Password = dsEmployeeDetails.Tables(0).Rows(i)("Password").ToString()
            ' For example, 5 March 2030 is sent as "2030-03-05"; the default is sent as
            ' "3000-01-01".
            user.ExpiryDate = expiryDate.ToString("yyyy-MM-dd")
            If chkbxFp.Checked Then
                ' DBNull or a zero-length array leaves Fp untouched; stored bytes are sent
                ' Base64-encoded.
                If Not IsDBNull(dsEmployeeDetails.Tables(0).Rows(i)("Fingerprint")) Then
                    Dim fpArr() As Byte = dsEmployeeDetails.Tables(0).Rows(i)("Fingerprint")
                    If fpArr.Length > 0 Then
                        user.Fp = Convert.ToBase64String(fpArr)
                    End If
                End If
            Else
                user.Fp = ""
            End If

            If chkFace.Checked Then
                ' Same rule as the fingerprint, for the Face column.
                If Not IsDBNull(dsEmployeeDetails.Tables(0).Rows(i)("Face")) Then
                    Dim faceArr() As Byte = dsEmployeeDetails.Tables(0).Rows(i)("Face")
                    If faceArr.Length > 0 Then
                        user.Face = Convert.ToBase64String(faceArr)
                    End If
                End If
            Else
                user.Face = ""
            End If

            m_UserInfoList.Add(user)

            ' A picture entry is made only when pictures are wanted and the image has bytes, so
            ' this list can be shorter than the user list.
            If (chkbxPic.Checked AndAlso Not IsDBNull(dsEmployeeDetails.Tables(0).Rows(i)("EmployeeImage"))) Then
                Dim picArr() As Byte = dsEmployeeDetails.Tables(0).Rows(i)("EmployeeImage")
                If picArr.Length > 0 Then
                    Dim picture As New GalneNiaUserPicture
                    picture.UserId = user.UserId
                    picture.UserPicture = Convert.ToBase64String(picArr)
                    m_UserPicList.Add(picture)
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' Uses the same employee query as the upload but keeps only EmployeeId.
    ''' </summary>
    Private Sub prepareUserIdList()
        m_UserIdList.Clear()
        Dim dsEmployeeDetails As DataSet = New DataSet
        objEmployeeManagement.GetEmployeesForDevice(m_SelectedEmployeeList, dsEmployeeDetails)
        If dsEmployeeDetails.Tables.Count = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To dsEmployeeDetails.Tables(0).Rows.Count - 1
            m_UserIdList.Add(dsEmployeeDetails.Tables(0).Rows(i)("EmployeeId").ToString())
        Next
    End Sub

    ''' <summary>
    ''' These controls affect only uploads, so they follow the Upload radio's state.
    ''' </summary>
    Private Sub rdBtnUpload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnUpload.CheckedChanged
        chkbxFp.Enabled = rdBtnUpload.Checked
        chkbxPic.Enabled = rdBtnUpload.Checked
        txtGroup.Enabled = rdBtnUpload.Checked
        cmbAccessLevel.Enabled = rdBtnUpload.Checked
        cmbAuthMode.Enabled = rdBtnUpload.Checked
        btnExpDt.Enabled = rdBtnUpload.Checked
    End Sub

    ''' <summary>
    ''' Rebinding replaces the rows that a previous index list pointed at; the button is disabled
    ''' while an operation runs.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        loadDeviceList()
    End Sub

    Private Sub btnExpDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpDt.Click

        Dim objDateCtrl As FrmDateSelection = New FrmDateSelection()
        Dim result As DialogResult

        Try
            ' The current text is parsed with CDate under the current culture; anything unparsable
            ' starts the picker at today.
            objDateCtrl.currentDate = CDate(Me.txtExpDt.Text)
        Catch ex As Exception
            objDateCtrl.currentDate = DateTime.Now()
        End Try


        objDateCtrl.StartPosition = FormStartPosition.CenterScreen
        result = objDateCtrl.ShowDialog()

        ' Both OK and Yes are accepted. The invariant dd/MMM/yyyy form, for example 05/Mar/2030,
        ' is what uploadUsers reads back.
        If result = DialogResult.OK Or result = DialogResult.Yes Then
            txtExpDt.Text = objDateCtrl.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If

    End Sub


    ''' <summary>
    ''' Does nothing until loadDeviceList has created the checkbox column. Each cell is committed
    ''' straight away, so OK reads the new values.
    ''' </summary>
    Private Sub markDevices(ByVal val As Boolean)
        If DataGridView1.Columns.Contains("chkSelect") = False Then
            Exit Sub
        End If
        For ind As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(ind).Cells("chkSelect").Value = val
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Next
    End Sub

    Private Sub MarkAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkAllToolStripMenuItem.Click
        ' The menu text doubles as toggle state, and loadDeviceList resets it to "Mark All".
        If MarkAllToolStripMenuItem.Text.Equals("Mark All") = True Then
            MarkAllToolStripMenuItem.Text = "Unmark All"
            markDevices(True)
        Else
            MarkAllToolStripMenuItem.Text = "Mark All"
            markDevices(False)
        End If
    End Sub
End Class
