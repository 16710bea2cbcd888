''' <summary>
''' Lets an operator browse and manage the users stored on one access-control device over the
''' network, and copy them into the application's database. Group codes are fetched first into
''' m_groupList and the combo box. The chosen group's users are then paged off the device into
''' m_UserList and copied into fetchedDataTable, which the grid shows either directly or through a
''' filtering DataView. Context-menu actions change, edit or delete a single user on the device and
''' then patch the matching row of fetchedDataTable, so the grid stays in step without a refetch.
''' Each device operation opens a connection of its own, sets the communication password and
''' disconnects before returning. The download button turns grid rows into employee and device-user
''' records, imports them in batches of up to 100, and reports inserted and updated counts along
''' with any changed names, cards or facility codes.
''' </summary>
Public Class DeviceUsers
    Dim objUtilities As New Utilities
    ''' <summary>
    ''' Passed to the employee import as the acting user, and to the password confirmation form
    ''' before the device is cleared.
    ''' </summary>
    Public LoggedInUserId As Integer
    Public LoggedInUserPermissions As String
    Dim m_index As String = "__index"
    ''' <summary>
    ''' Copied into every DeviceUser record built by the download; the device calls themselves do
    ''' not use it.
    ''' </summary>
    Dim m_devId As Integer = 0
    ''' <summary>
    ''' Address used by every ConnectToDevice call in this form; it must be set through IpAddress
    ''' before any button is used.
    ''' </summary>
    Dim m_devIP As String = ""
    ''' <summary>
    ''' Sent with SetCommunicationPassword right after each successful connect; the initial value
    ''' stays in effect unless CommunicationPassword is set.
    ''' </summary>
    Dim m_comPwd As String = "000000"
    ''' <summary>
    ''' Accumulates every page of users returned during fetchData; it is cleared at the start of
    ''' each fetch, so it holds only the group fetched last.
    ''' </summary>
    Dim m_UserList As New List(Of GalneNia.GalneNiaUser)
    ''' <summary>
    ''' Filled by loadGroup in the same order as the CbBxGroup items, so CbBxGroup.SelectedIndex
    ''' indexes it directly to find the GroupId.
    ''' </summary>
    Dim m_groupList As New List(Of GalneNia.GalneNiaGroup)
    ''' <summary>
    ''' Backing table for the grid: rebuilt by clearDisplayData on each fetch, patched in place by
    ''' the menu actions, and wrapped in a DataView by applyFilter.
    ''' </summary>
    Private fetchedDataTable As New DataTable

    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form opens with an empty grid and a hidden wait panel; nothing is read from the device
    ''' until the group and user buttons are pressed.
    ''' </summary>
    Private Sub DeviceUsers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pnlWaitMessage.Visible = False
        DataGridView1.Rows.Clear()
        DataGridView1.Columns.Clear()
        LblStatus.Text = ""
        CheckPermission()
    End Sub

    Private Sub DeviceUsers_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    End Sub

    ''' <summary>
    ''' The connection settings below are set by the caller before the form is used; the device
    ''' calls read the backing fields directly.
    ''' </summary>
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
    Public Property DeviceId() As Integer
        Get
            Return m_devId
        End Get
        Set(ByVal value As Integer)
            m_devId = value
        End Set
    End Property

    Private Sub CheckPermission()
    End Sub

    ''' <summary>
    ''' Builds an empty table with one column per public property of GalneNiaUser, found by
    ''' reflection, and binds it so the grid generates matching columns. fetchData must call this
    ''' before setting header text, because the grid columns it names only exist after this binding.
    ''' displayData writes to these columns by name, so each name it uses has to be a property of
    ''' GalneNiaUser.
    ''' </summary>
    Private Sub clearDisplayData()
        Dim nRowIdx As Integer
        Dim u As New GalneNia.GalneNiaUser
        Dim properties() = u.GetType().GetProperties
        fetchedDataTable = New DataTable

        For nRowIdx = 0 To properties.Length - 1
            fetchedDataTable.Columns.Add(properties(nRowIdx).Name)
        Next
        DataGridView1.DataSource = fetchedDataTable
    End Sub
    ''' <summary>
    ''' Appends one row per user to the table built by clearDisplayData and rebinds the grid. The
    ''' list must hold at least one user, because its first item is read before the loop. FaceCount
    ''' is not taken from the device: it is 1 when the Face string is non-empty and 0 otherwise. The
    ''' card value is passed through Utilities.SeparateCardNoAndFacilityCode before it is stored.
    ''' </summary>
    Private Sub displayData(ByRef list As List(Of GalneNia.GalneNiaUser))
        Dim nRowIdx As Integer
        Dim properties() = list.Item(0).GetType.GetProperties
        Dim objUtilities As New Utilities
        For nRowIdx = 0 To list.Count - 1
            Dim row As DataRow = fetchedDataTable.NewRow()
            row("UserId") = list.Item(nRowIdx).UserId
            row("UserName") = list.Item(nRowIdx).UserName
            row("GId") = list.Item(nRowIdx).GId
            row("Password") = list.Item(nRowIdx).Password
            row("Card") = objUtilities.SeparateCardNoAndFacilityCode(list.Item(nRowIdx).Card)
            row("AccessLevel") = list.Item(nRowIdx).AccessLevel
            row("AuthMode") = list.Item(nRowIdx).AuthMode
            row("Fp") = list.Item(nRowIdx).Fp
            row("FpCount") = list.Item(nRowIdx).FpCount
            row("Face") = list.Item(nRowIdx).Face
            If list.Item(nRowIdx).Face <> "" Then
                row("FaceCount") = 1
            Else
                row("FaceCount") = 0
            End If
            row("ExpiryDate") = list.Item(nRowIdx).ExpiryDate
            fetchedDataTable.Rows.Add(row)
        Next

        DataGridView1.DataSource = fetchedDataTable
    End Sub
    ''' <summary>
    ''' Replaces the combo contents with the device's group codes and selects the first one. On a
    ''' connection or group-list error it shows the message and closes the form. In the list-error
    ''' case the device is still disconnected afterwards, because Close does not end this method.
    ''' </summary>
    Private Sub loadGroup()
        CbBxGroup.Items.Clear()
        Dim dev As New DeviceOp
        Dim msg As String = ""
        If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            ' Cleared before the request so the list and the combo stay index-aligned even after a
            ' repeated fetch.
            m_groupList.Clear()
            Dim retObj = dev.GetDeviceGroupList(m_groupList)
            If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                For i = 0 To m_groupList.Count - 1
                    CbBxGroup.Items.Add(m_groupList(i).Code)
                Next
                If CbBxGroup.Items.Count > 0 Then
                    CbBxGroup.SelectedIndex = 0
                End If
            Else
                MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads all users of the selected group over two connections. The first asks for the group's
    ''' user count, which is used both to stop early on an empty group and to scale the progress
    ''' label. The second pages users out by timestamp. The grid is filled only when paging ends in
    ''' NoError, or in LastUserReached after at least one user was read.
    ''' </summary>
    Private Sub fetchData()
        ' Guards the GroupId lookup below: with no groups loaded, SelectedIndex has nothing to
        ' index.
        If m_groupList.Count = 0 Then
            MessageBox.Show("Please select a group.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        lblPercentage.Text = "(0%)"
        ' The whole fetch runs on the UI thread, so DoEvents is what lets the label repaint before
        ' the blocking device calls.
        Application.DoEvents()
        clearDisplayData()
        ' These header and visibility settings name columns that exist only because
        ' clearDisplayData has just bound a fresh table. GId, Password, Fp and Face stay in the
        ' data for the edit and download actions but are hidden.
        Me.DataGridView1.Columns("UserId").HeaderText = "Id"
        Me.DataGridView1.Columns("UserName").HeaderText = "Name"
        Me.DataGridView1.Columns("GId").HeaderText = "Group"
        Me.DataGridView1.Columns("GId").Visible = False
        Me.DataGridView1.Columns("Password").HeaderText = "Password"
        Me.DataGridView1.Columns("Password").Visible = False
        Me.DataGridView1.Columns("AuthMode").HeaderText = "Auth Mode"
        Me.DataGridView1.Columns("AccessLevel").HeaderText = "Access Level"
        Me.DataGridView1.Columns("Card").HeaderText = "Card"
        Me.DataGridView1.Columns("FpCount").HeaderText = "Fp Count"
        Me.DataGridView1.Columns("Fp").HeaderText = "Id"
        Me.DataGridView1.Columns("Fp").Visible = False
        Me.DataGridView1.Columns("FaceCount").HeaderText = "Face Count"
        Me.DataGridView1.Columns("FaceCount").Visible = True
        Me.DataGridView1.Columns("Face").Visible = False
        Me.DataGridView1.Columns("ExpiryDate").HeaderText = "Expiry Date"

        LblStatus.Text = "Row count = 0"
        Dim retObj As GalneNia.GalneNiaErrorClass = Nothing
        Dim dev As New DeviceOp
        Dim msg As String = ""
        Dim usersCount = 0
        ' If this connection fails, usersCount stays 0 and the method stops at the empty-group
        ' check below with that message.
        If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            retObj = dev.GetUsersCount(usersCount, m_groupList.Item(CbBxGroup.SelectedIndex).GroupId, Nothing)
            If (retObj.errType <> GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dev.DisconnectFromDevice()
                Exit Sub
            End If
            dev.DisconnectFromDevice()
        End If
        LblStatus.Text = "Row count = 0"
        If usersCount = 0 Then
            MessageBox.Show("No User present in the group.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            m_UserList.Clear()
            ' Paging cursor: each GetAllUser call passes userTill, and after each page userTill
            ' moves to the newest TimeStamp seen, so the next call resumes from there.
            ' userTillNext is the upper bound that ends the loop once userTill reaches it.
            Dim userTill As Date = CDate("1900-01-01")
            Dim userTillNext As Date = CDate("4000-01-01")
            Dim nlistIdx As Integer = 0
            While userTill < userTillNext
                Dim userList As New List(Of GalneNia.GalneNiaUser)
                retObj = dev.GetAllUser(userList, m_groupList.Item(CbBxGroup.SelectedIndex).GroupId, userTill)
                If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                    For nlistIdx = 0 To userList.Count - 1
                        ' A TimeStamp past the upper bound stops the page early: that user and the
                        ' rest of the page are not added, and the loop ends.
                        If Date.Parse(userList.Item(nlistIdx).TimeStamp) > userTillNext Then
                            userTill = userTillNext
                            Exit For
                        Else
                            m_UserList.Add(userList.Item(nlistIdx))
                            ' Only a later TimeStamp advances the cursor, so the order of users
                            ' within a page does not change where the next request starts.
                            If Date.Parse(userList(nlistIdx).TimeStamp) > userTill Then
                                userTill = Date.Parse(userList.Item(nlistIdx).TimeStamp)
                            End If
                        End If
                    Next
                    ' Progress is a whole percentage of the count from the first connection,
                    ' rounded by CInt. For example, 250 of 1000 users gives CInt(25000 / 1000) =
                    ' 25, shown as "(25 %)", and 1 of 3 gives CInt(33.33) = 33.
                    lblPercentage.Text = "(" + CInt((m_UserList.Count * 100) / usersCount).ToString + " %)"
                    Application.DoEvents()
                ElseIf (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.LastUserReached) Then
                    If m_UserList.Count > 0 Then
                        retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError
                        retObj.msg = "Finished."
                    End If
                    Exit While
                Else
                    ' Any other error stops paging and is reported below; users gathered before it
                    ' are not shown.
                    Exit While
                End If
            End While
            If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                displayData(m_UserList)
                LblStatus.Text = "Row count = " + Me.DataGridView1.Rows.Count.ToString
            Else
                MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Read-modify-write on the device: it fetches the user's full record, changes only AccessLevel
    ''' and sends the record back through EditUser, so the other fields are written back as they
    ''' were read. It returns True only when both calls report NoError. Every outcome is reported in
    ''' a message box here, so callers only need to update their local rows.
    ''' </summary>
    Private Function changeAccessLevel(userId As String, level As String) As Boolean
        Dim dev As New DeviceOp
        Dim msg As String = ""
        changeAccessLevel = False
        If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            Dim retObj As GalneNia.GalneNiaErrorClass
            Dim u As New GalneNia.GalneNiaUser
            retObj = dev.GetUserDetails(userId, u)
            If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                u.AccessLevel = level
                Dim list As New List(Of GalneNia.GalneNiaUser)
                list.Add(u)
                retObj = dev.EditUser(list)
                If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                    changeAccessLevel = True
                    MessageBox.Show("Access level changed successfully.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function
    ''' <summary>
    ''' Same read-modify-write sequence as changeAccessLevel, but it replaces AuthMode with the
    ''' given mode string.
    ''' </summary>
    Private Function changeAuthMode(userId As String, mode As String) As Boolean
        Dim dev As New DeviceOp
        Dim msg As String = ""
        changeAuthMode = False
        If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
            dev.SetCommunicationPassword(m_comPwd)
            Dim retObj As GalneNia.GalneNiaErrorClass
            Dim u As New GalneNia.GalneNiaUser
            retObj = dev.GetUserDetails(userId, u)
            If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                u.AuthMode = mode
                Dim list As New List(Of GalneNia.GalneNiaUser)
                list.Add(u)
                retObj = dev.EditUser(list)
                If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                    changeAuthMode = True
                    MessageBox.Show("Authentication mode changed successfully.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            dev.DisconnectFromDevice()
        Else
            MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' Sets the selected user's access level to "A" on the device. On success it mirrors the change
    ''' in the grid cell and in the first fetchedDataTable row with the same UserId, so a later
    ''' filter or rebind keeps it.
    ''' </summary>
    Private Sub SetAsAdminToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetAsAdminToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAccessLevel(userId, "A") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AccessLevel").Value = "A"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AccessLevel") = "A"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as setting admin, but with access level "U", which is also the download's fallback
    ''' level.
    ''' </summary>
    Private Sub RemoveAdminToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveAdminToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAccessLevel(userId, "U") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AccessLevel").Value = "U"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AccessLevel") = "U"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each auth-mode menu handler follows this pattern: the mode is changed on the device first,
    ''' and local data is touched only on success, with the row matched by UserId string comparison.
    ''' </summary>
    Private Sub FingerprintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FingerprintToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Finger/Face") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Finger/Face"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Finger/Face"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the "Card" mode through the same device-first update.
    ''' </summary>
    Private Sub CardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CardToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Card") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Card"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Card"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the "Card+Finger" mode through the same device-first update.
    ''' </summary>
    Private Sub CardToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CardToolStripMenuItem1.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Card+Finger") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Card+Finger"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Card+Finger"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the "Id+Finger" mode through the same device-first update.
    ''' </summary>
    Private Sub IdFingerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IdFingerToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Id+Finger") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Id+Finger"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Id+Finger"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into a user object and hands it to frmEditDeviceUser along with the
    ''' device address and password. The result is applied to fetchedDataTable only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub EditUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditUserToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            Dim u As New GalneNia.GalneNiaUser

            u.UserId = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            u.UserName = Me.DataGridView1.SelectedRows(0).Cells("UserName").Value.ToString
            ' Convert.ToInt32 throws if the GId cell is empty or not numeric.
            u.GId = Convert.ToInt32(Me.DataGridView1.SelectedRows(0).Cells("GId").Value.ToString)
            u.Password = Me.DataGridView1.SelectedRows(0).Cells("Password").Value.ToString
            u.AuthMode = Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value.ToString
            u.AccessLevel = Me.DataGridView1.SelectedRows(0).Cells("AccessLevel").Value.ToString
            u.ExpiryDate = Me.DataGridView1.SelectedRows(0).Cells("ExpiryDate").Value.ToString
            Dim Facility As String = ""
            Dim card As String = Me.DataGridView1.SelectedRows(0).Cells("Card").Value.ToString
            u.Card = card
            ' Group before editing; it is compared with the edited group to decide whether the row
            ' still belongs in this group's list.
            Dim grpId = u.GId
            frmEditDeviceUser.UserInfo = u
            frmEditDeviceUser.IpAddress = m_devIP
            frmEditDeviceUser.CommunicationPassword = m_comPwd

            If (frmEditDeviceUser.ShowDialog()) = Windows.Forms.DialogResult.OK Then
                u = frmEditDeviceUser.UserInfo
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = u.UserId Then
                        ' A changed group means the user no longer belongs to the listed group, so
                        ' the row is removed instead of updated.
                        If grpId = u.GId Then
                            Me.fetchedDataTable.Rows(nIdx).Item("UserName") = u.UserName
                            Me.fetchedDataTable.Rows(nIdx).Item("GId") = u.GId.ToString
                            Me.fetchedDataTable.Rows(nIdx).Item("Password") = u.Password
                            Me.fetchedDataTable.Rows(nIdx).Item("Card") = u.Card
                            Me.fetchedDataTable.Rows(nIdx).Item("AccessLevel") = u.AccessLevel
                            Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = u.AuthMode
                            Me.fetchedDataTable.Rows(nIdx).Item("ExpiryDate") = u.ExpiryDate
                        Else
                            Me.fetchedDataTable.Rows.RemoveAt(nIdx)
                        End If
                        ' Rebinds the grid through the current filter so the edited or removed row
                        ' and the row count are shown.
                        applyFilter()
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation and deletes the user on the device. Only after that succeeds does it
    ''' remove the matching row from fetchedDataTable and reapply the filter.
    ''' </summary>
    Private Sub DeleteUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteUserToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If MessageBox.Show("Are you want to delete the user ?", "Delete User", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim dev As New DeviceOp
            Dim msg As String = ""
            If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
                dev.SetCommunicationPassword(m_comPwd)
                Dim retObj As GalneNia.GalneNiaErrorClass = dev.DeleteUser(userId)
                If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                    MessageBox.Show("User successfully deleted.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Dim nIdx As Integer
                    For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                        If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                            Me.fetchedDataTable.Rows.RemoveAt(nIdx)
                            applyFilter()
                            Exit For
                        End If
                    Next
                Else
                    MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                dev.DisconnectFromDevice()
            Else
                MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btnFetchGroup_Click(sender As Object, e As EventArgs) Handles btnFetchGroup.Click
        ' The context menu is disabled while the synchronous device call runs, so row actions
        ' cannot start in the middle of a load.
        ContextMenuStrip1.Enabled = False
        Application.DoEvents()
        loadGroup()
        ContextMenuStrip1.Enabled = True
    End Sub

    Private Sub btnFetchUsers_Click(sender As Object, e As EventArgs) Handles btnFetchUsers.Click
        ' The wait panel and the disabled menu are restored only after fetchData returns,
        ' including on its early exits.
        lblWaitMessage.Text = "Loading Users from Device"
        pnlWaitMessage.Visible = True
        ContextMenuStrip1.Enabled = False
        Application.DoEvents()
        fetchData()
        pnlWaitMessage.Visible = False
        ContextMenuStrip1.Enabled = True
    End Sub

    ''' <summary>
    ''' Converts every grid row, in batches of up to 100, into an Employee and a DeviceUser record
    ''' and passes each batch to ImportEmployees and ImportDeviceUsers. Rows are read from the grid,
    ''' so an active filter limits what is downloaded. Name, card, fingerprint and face are copied
    ''' only when their check box is ticked.
    ''' </summary>
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Dim task As New FentaTec.EmployeeManagement
        Dim deviceTask As New FentaTec.DeviceManagement
        Dim rowIdx As Integer = 0
        Dim insertedRecords As Integer = 0
        Dim updatedRecords As Integer = 0
        Dim startTime As DateTime = DateTime.Now
        Dim dayUtils As New Utilities
        lblWaitMessage.Text = "Downloading to Database"
        pnlWaitMessage.Visible = True
        Dim changedResults As String = ""
        While rowIdx < DataGridView1.Rows.Count
            ' Progress is computed before each batch. For example, with 250 rows the batches start
            ' at 0, 100 and 200, giving 0 %, 40 % and 80 %.
            lblPercentage.Text = "(" + (CInt((rowIdx * 100) / DataGridView1.Rows.Count)).ToString + " %)"
            Application.DoEvents()

            Dim n As Integer = 0
            Dim empList As New List(Of FentaTec.Employee)
            Dim userList As New List(Of FentaTec.DeviceUser)
            ' Builds one batch: n counts the rows in it, and rowIdx carries over from one batch to
            ' the next.
            While (n < 100 AndAlso rowIdx < DataGridView1.Rows.Count)
                Dim emp As New FentaTec.Employee
                Try
                    emp.EmployeeId = DataGridView1.Rows(rowIdx).Cells("UserId").Value.ToString
                    ' Single quotes are dropped and each "#" becomes "@123456". The change report
                    ' turns that marker back into "#" when comparing names. If the cell cannot be
                    ' read, the field keeps its default.
                    emp.EmployeeId = emp.EmployeeId.Trim().Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception

                End Try
                If ChkName.Checked Then
                    Try
                        emp.EmployeeName = DataGridView1.Rows(rowIdx).Cells("UserName").Value.ToString
                        emp.EmployeeName = emp.EmployeeName.Trim().Replace("'", "").Replace("#", "@123456")
                    Catch ex As Exception

                    End Try
                End If

                If ChkCard.Checked Then
                    Try
                        emp.CardNumber = DataGridView1.Rows(rowIdx).Cells("Card").Value.ToString
                        emp.CardNumber = emp.CardNumber.Trim().Replace("'", "").Replace("#", "@123456")
                        ' A comma separates facility code from card number. For example, "12,3456"
                        ' gives FacilityCode "12" and CardNumber "3456"; without a comma the
                        ' facility code is empty.
                        If emp.CardNumber.Contains(",") Then
                            emp.FacilityCode = emp.CardNumber.Split(","c)(0)
                            emp.CardNumber = emp.CardNumber.Split(","c)(1)
                        Else
                            emp.FacilityCode = ""
                        End If

                    Catch ex As Exception

                    End Try
                End If

                If ChkFp.Checked Then
                    Try
                        ' An empty Fp cell decodes to a zero-length array, which is stored as
                        ' Nothing with count 0. If only the count fails to parse, the decoded
                        ' fingerprint already assigned is kept; the face branch below clears both
                        ' on any exception.
                        emp.Fingerprint = Convert.FromBase64String(DataGridView1.Rows(rowIdx).Cells("Fp").Value.ToString)
                        emp.NumberOfFingerprint = CInt(DataGridView1.Rows(rowIdx).Cells("FpCount").Value.ToString)
                        If (Not emp.Fingerprint Is Nothing AndAlso emp.Fingerprint.Length = 0) Then
                            emp.Fingerprint = Nothing
                            emp.NumberOfFingerprint = 0
                        End If
                    Catch ex As Exception

                    End Try
                End If

                If chkFace.Checked Then
                    Try
                        emp.Face = Convert.FromBase64String(DataGridView1.Rows(rowIdx).Cells("Face").Value.ToString)
                        emp.FaceCount = CInt(DataGridView1.Rows(rowIdx).Cells("FaceCount").Value.ToString)
                        If (Not emp.Face Is Nothing AndAlso emp.Face.Length = 0) Then
                            emp.Face = Nothing
                            emp.FaceCount = 0
                        End If
                    Catch ex As Exception
                        emp.Face = Nothing
                        emp.FaceCount = 0
                    End Try
                End If

                emp.Password = DataGridView1.Rows(rowIdx).Cells("Password").Value.ToString
                empList.Add(emp)

                Dim user As New FentaTec.DeviceUser
                user.DeviceId = DeviceId
                user.UserId = emp.EmployeeId
                Try
                    ' Fallbacks when a cell cannot be read or converted: group 0, auth mode
                    ' "Card/Finger/Face" and access level "U". An unparsable expiry date leaves
                    ' ExpiryDate unset.
                    user.GroupId = CInt(DataGridView1.Rows(rowIdx).Cells("GId").Value.ToString)
                Catch ex As Exception
                    user.GroupId = 0
                End Try
                Try
                    user.AuthenticationMode = DataGridView1.Rows(rowIdx).Cells("AuthMode").Value.ToString.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    user.AuthenticationMode = "Card/Finger/Face"
                End Try

                Try
                    user.AccessLevel = DataGridView1.Rows(rowIdx).Cells("AccessLevel").Value.ToString.Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception
                    user.AccessLevel = "U"
                End Try

                Try
                    user.ExpiryDate = DateTime.Parse(DataGridView1.Rows(rowIdx).Cells("ExpiryDate").Value.ToString)
                Catch ex As Exception

                End Try

                userList.Add(user)
                rowIdx = rowIdx + 1
                n = n + 1
            End While

            Dim insertedNames As New List(Of String)
            Dim insertedCards As New List(Of String)
            Dim insertedFacilityCodes As New List(Of String)
            Dim recStatuses As New List(Of Integer)

            ' The call fills insertedNames, insertedFacilityCodes, insertedCards and recStatuses
            ' for this batch, and the loop below reads them.
            task.ImportEmployees(empList, 0, LoggedInUserId, insertedNames, insertedFacilityCodes, insertedCards, recStatuses, True, False)
            deviceTask.ImportDeviceUsers(userList)

            Dim nIdx As Integer = 0
            Dim empIndex As Integer = 0

            ' Status 1 counts as inserted and status 2 as updated. empIndex advances for every
            ' status, so recStatuses is read as one entry per employee in empList order. nIdx
            ' advances only on status 2, so the old-value lists are read as one entry per updated
            ' record.
            For Each nStatus As Integer In recStatuses
                If nStatus = 1 Then
                    insertedRecords = insertedRecords + 1
                ElseIf nStatus = 2 Then
                    updatedRecords = updatedRecords + 1
                    Dim oldName As String = insertedNames(nIdx)
                    Dim oldUserCard As String = insertedCards(nIdx)
                    Dim oldFacilityCode As String = insertedFacilityCodes(nIdx)
                    ' Restores "#" from the marker before comparing with the stored name. An empty
                    ' new value is never reported as a change, so unticked fields produce no
                    ' lines.
                    Dim newName As String = empList(empIndex).EmployeeName.Replace("@123456", "#")

                    If Not String.IsNullOrEmpty(newName) AndAlso Not oldName.Equals(newName) Then
                        changedResults &= "EmployeeId : " & empList(empIndex).EmployeeId & " Name changed from " & """" & oldName & """" & " to " & """" & newName & """" & Environment.NewLine
                    End If
                    If Not String.IsNullOrEmpty(empList(empIndex).CardNumber) AndAlso Not oldUserCard.Equals(empList(empIndex).CardNumber) Then
                        changedResults &= "EmployeeId : " & empList(empIndex).EmployeeId & " Card Number changed from " & """" & oldUserCard & """" & " to " & """" & empList(empIndex).CardNumber & """" & Environment.NewLine
                    End If
                    If Not String.IsNullOrEmpty(empList(empIndex).FacilityCode) AndAlso Not oldFacilityCode.Equals(empList(empIndex).FacilityCode) Then
                        changedResults &= "EmployeeId : " & empList(empIndex).EmployeeId & " Facility Code changed from " & """" & oldFacilityCode & """" & " to " & """" & empList(empIndex).FacilityCode & """" & Environment.NewLine
                    End If
                    nIdx = nIdx + 1
                End If
                empIndex = empIndex + 1
            Next
        End While
        ' Start and end times go to the console only, not to the results window.
        Dim endTime As DateTime = DateTime.Now
        System.Console.WriteLine("Download Start : " & startTime.ToString("HH:mm:ss"))
        System.Console.WriteLine("Download End : " & endTime.ToString("HH:mm:ss"))

        ' The summary is shown even when no rows were downloaded; its text box lists the changes
        ' collected across all batches.
        Dim opWin As New ShowResults
        opWin.Text = "Success"
        opWin.LabelMsg.Text = "Records Inserted: " & insertedRecords & "  and Records Updated: " & updatedRecords & "."
        opWin.RichTextBoxMsg.Text = changedResults
        opWin.StartPosition = FormStartPosition.CenterScreen
        opWin.ShowDialog()

        pnlWaitMessage.Visible = False
    End Sub

    ''' <summary>
    ''' The password confirmation dialog must return OK before all users on the device are cleared.
    ''' The grid and fetchedDataTable are left as they are.
    ''' </summary>
    Private Sub clearUsersButton_Click(sender As Object, e As EventArgs) Handles clearUsersButton.Click
        frmPasswordAuthentication.LoggedInUserId = LoggedInUserId
        If (frmPasswordAuthentication.ShowDialog()) = Windows.Forms.DialogResult.OK Then
            Dim dev As New DeviceOp
            Dim msg As String = ""
            Dim isPassed As Boolean = False
            If dev.ConnectToDevice(m_devIP, 8000, msg, 15000) Then
                dev.SetCommunicationPassword(m_comPwd)
                Dim retObj As GalneNia.GalneNiaErrorClass
                Dim u As New GalneNia.GalneNiaUser
                retObj = dev.ClearUsers()
                If (retObj.errType = GalneNia.GalneNiaErrorClass.ErrorType.NoError) Then
                    MessageBox.Show("Users cleared Successfully.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(retObj.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                dev.DisconnectFromDevice()
            Else
                MessageBox.Show(msg, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escapes text for a DataView LIKE filter. A single quote is doubled so it stays inside the
    ''' quoted literal, and [, ], % and * are each wrapped in brackets so they match literally
    ''' instead of acting as wildcards or brackets. For example, 50% becomes 50[%].
    ''' </summary>
    Private Function escapeFilterValue(value As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In value
            Select Case ch
                Case "'"c
                    sb.Append("''")
                Case "["c, "]"c, "%"c, "*"c
                    sb.Append("[").Append(ch).Append("]")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString
    End Function

    Private Sub applyFilter()
        ' Before the first fetch builds the table's columns there is nothing to filter, and a
        ' RowFilter naming UserId would fail.
        If fetchedDataTable.Columns.Count = 0 Then Exit Sub
        Dim data As New DataView(fetchedDataTable)
        If Not String.IsNullOrEmpty(txtBxUserId.Text) Then
            ' Both filters are substring matches. When both boxes are filled they are joined with
            ' AND; for example, "12" and "Ann" give UserId Like '%12%' AND UserName Like '%Ann%'.
            data.RowFilter = "UserId Like '%" & escapeFilterValue(txtBxUserId.Text) & "%' "
        End If
        If Not String.IsNullOrEmpty(txtBxName.Text) Then
            If Not String.IsNullOrEmpty(txtBxUserId.Text) Then
                data.RowFilter &= " AND UserName Like '%" & escapeFilterValue(txtBxName.Text) & "%' "
            Else
                data.RowFilter = "UserName Like '%" & escapeFilterValue(txtBxName.Text) & "%' "
            End If
        End If
        ' A new DataView is bound each time, replacing any earlier filter; with both boxes empty
        ' its RowFilter is empty and all rows show.
        DataGridView1.DataSource = data
        LblStatus.Text = "Row count = " + DataGridView1.Rows.Count.ToString
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        applyFilter()
    End Sub

    ''' <summary>
    ''' Applies the "Card/Finger/Face" mode, the same value the download falls back to, through the
    ''' device-first update.
    ''' </summary>
    Private Sub FingerCardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FingerCardToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Card/Finger/Face") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Card/Finger/Face"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Card/Finger/Face"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the "Id+Pwd" mode through the same device-first update.
    ''' </summary>
    Private Sub IdPwdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IdPwdToolStripMenuItem.Click
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Dim userId As String = Me.DataGridView1.SelectedRows(0).Cells("UserId").Value.ToString
            If changeAuthMode(userId, "Id+Pwd") = True Then
                Me.DataGridView1.SelectedRows(0).Cells("AuthMode").Value = "Id+Pwd"
                Dim nIdx As Integer
                For nIdx = 0 To Me.fetchedDataTable.Rows.Count - 1
                    If Me.fetchedDataTable.Rows(nIdx).Item("UserId").ToString = userId Then
                        Me.fetchedDataTable.Rows(nIdx).Item("AuthMode") = "Id+Pwd"
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

End Class
