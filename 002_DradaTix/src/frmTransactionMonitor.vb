''' <summary>
''' Monitors a set of networked devices, downloads their users and transaction logs into the
''' database, and shows both a device status list and a log grid with details of the employee in the
''' first log row. LoadDevices fills objDevDataset table 0 and inserts a select-all row at index 0,
''' so data row i always matches list view item i; every handler that turns a list index into a
''' DeviceId relies on this. Start launches worker threads that run FetchData over the checked
''' devices until the shared isStop flag turns True, while Timer2 pulls stamps and status messages
''' back into the list and Timer1 reloads the grid. Stop sets isStop, aborts the registered threads
''' and rebuilds the list. Database writes from the workers are grouped under SyncLock Me, so only
''' one thread runs a write group at a time.
''' </summary>
Public Class frmTransactionMonitor
    Dim objUtilities As New Utilities
    ''' <summary>
    ''' Table 0 holds one row per device plus the select-all row at index 0, and is the data source
    ''' of both the device filter combo and the list view.
    ''' </summary>
    Dim objDevDataset As New DataSet
    Public refreshTime As Integer = 5
    Dim updatePending As Boolean = False
    Dim mutexRefresh As New System.Threading.Mutex()
    Dim mutexStatus As New System.Threading.Mutex()
    ''' <summary>
    ''' Starts True and is set False only by startFetching; worker threads poll it between steps, so
    ''' setting it True ends their loops at the next check.
    ''' </summary>
    Dim isStop As Boolean = True
    ''' <summary>
    ''' Set only when closing is cancelled because worker threads are still registered.
    ''' </summary>
    Dim fromClose As Boolean = False
    ''' <summary>
    ''' Copied from the checkbox when fetching starts; worker threads read this copy, so changing
    ''' the checkbox has no effect until the next Start.
    ''' </summary>
    Dim isAutoDateUpdate As Boolean = False
    Private objEmployeeManagement As New FentaTec.EmployeeManagement()
    Dim objDeviceManagement As New FentaTec.DeviceManagement()
    ''' <summary>
    ''' Holds every worker started by the last Start; cleared on Start and Stop, and any entry left
    ''' here makes FormClosing cancel the close.
    ''' </summary>
    Dim threadInfo As New List(Of System.Threading.Thread)

    ''' <summary>
    ''' LoadDevices must run before LoadTransactionGrid, because the grid query uses
    ''' CbFltDev.SelectedValue, which LoadDevices binds.
    ''' </summary>
    Private Sub frmTransactionMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SplitContainerV.SplitterDistance = 575
        ListViewDevList.Columns.Clear()
        ListViewDevList.Items.Clear()
        ' Status messages are cleared in storage before LoadDevices reads them into the message
        ' column.
        ClearDeviceMessages()
        LoadDevices()

        LoadTransactionGrid()

        Me.Icon = New Drawing.Icon(Me.Icon, Me.Icon.Size)
        BtnStart.Enabled = True

        BtnStop.Enabled = False
        ContextMenuStripDev.Enabled = True
        fromClose = False
        CheckPermission()
    End Sub
    ''' <summary>
    ''' isStop is set first so running workers leave their loops. Each device's checked state is
    ''' then saved for the logged-in user, and the close is cancelled while threads are still
    ''' registered.
    ''' </summary>
    Private Sub frmTransactionMonitor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        isStop = True
        Dim dt As DataTable = objDevDataset.Tables(0)
        ' Starts at 1 to skip the select-all item; item i and data row i refer to the same device.
        For i = 1 To ListViewDevList.Items.Count - 1
            objDeviceManagement.UpdateDeviceSelection(LoggedInUserId, dt.Rows(i).Item("DeviceId"), ListViewDevList.Items(i).Checked)
        Next

        If threadInfo.Count > 0 Then
            e.Cancel = True : fromClose = True
        Else
            Me.Cursor = Cursors.Default
            ListViewDevList.Clear()
        End If
    End Sub

    ''' <summary>
    ''' A MainAdmin user returns at once and keeps the menu items as the designer set them. For any
    ''' other user the add, edit and delete items are shown when the permission string contains the
    ''' device-manager key, and hidden when it does not.
    ''' </summary>
    Private Sub CheckPermission()
        If LoggedInUserPermissions = "MainAdmin" Then Exit Sub
        EditDeviceToolStripMenuItem.Text = "Edit Device"
        If LoggedInUserPermissions = "MainAdmin" Then
            AddDeviceToolStripMenuItem.Visible = True : EditDeviceToolStripMenuItem.Visible = True : DeleteDeviceToolStripMenuItem.Visible = True
        ElseIf LoggedInUserPermissions.Contains("chkDeviceManager") Then
            AddDeviceToolStripMenuItem.Visible = True : EditDeviceToolStripMenuItem.Visible = True : DeleteDeviceToolStripMenuItem.Visible = True
        Else
            AddDeviceToolStripMenuItem.Visible = False : EditDeviceToolStripMenuItem.Visible = False : DeleteDeviceToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub ClearDeviceMessages()
        objDeviceManagement.ClearDeviceStatusMessage()
    End Sub

    ''' <summary>
    ''' Rebuilds the combo and the list view from fresh device rows. Devices stay checked when they
    ''' were checked before the rebuild or when they are in the user's stored selection.
    ''' </summary>
    Private Sub LoadDevices()
        Dim rowDev As DataRow
        Dim dtSelected As DataTable
        Dim dtDevList As DataTable
        Dim i As Integer
        Dim selDs As New DataSet
        ' Collects ids as quoted, comma-ended tokens; for example, devices 3 and 7 give
        ' "'3','7',".
        Dim selDevList As String = ""

        ' Must run before objDevDataset.Clear below, because it reads the old rows by list index;
        ' index 0, the select-all item, is skipped.
        For i = 1 To ListViewDevList.Items.Count - 1
            If ListViewDevList.Items(i).Checked Then
                selDevList = selDevList & "'" & CInt(objDevDataset.Tables(0).Rows(i).Item("DeviceId")) & "',"
            End If
        Next

        ' The stored selection is appended to the current checks, so the result is their union,
        ' and an id may appear twice without harm.
        objDeviceManagement.GetDeviceSelectionList(LoggedInUserId, selDs)
        dtSelected = selDs.Tables(0)
        For i = 0 To dtSelected.Rows.Count - 1
            selDevList = selDevList & "'" & dtSelected.Rows(i).Item("DeviceId") & "',"
        Next

        objDevDataset.Clear()
        objDeviceManagement.GetDeviceList(objDevDataset, 0, "", "", "", "", "", "")
        rowDev = objDevDataset.Tables(0).NewRow
        rowDev("DeviceName") = "--Select All--"
        rowDev("DeviceId") = 0
        dtDevList = objDevDataset.Tables(0)
        ' Inserting at 0 keeps data row i aligned with list item i, and gives the combo an entry
        ' with value 0 that LoadTransactionGrid passes as the device filter.
        dtDevList.Rows.InsertAt(rowDev, 0)
        ' The combo and the list share this table, so the select-all row appears in both.
        CbFltDev.DataSource = dtDevList
        CbFltDev.DisplayMember = "DeviceName"
        CbFltDev.ValueMember = "DeviceId"

        ListViewDevList.Columns.Clear()

        ListViewDevList.Columns.Add("Device List", 80, HorizontalAlignment.Left)
        ListViewDevList.Columns.Add("Ip Address", 90, HorizontalAlignment.Left)
        ListViewDevList.Columns.Add("Transaction Stamp", 125, HorizontalAlignment.Left)
        ListViewDevList.Columns.Add("User Stamp", 125, HorizontalAlignment.Left)
        ListViewDevList.Columns.Add("Message", 200, HorizontalAlignment.Left)
        ListViewDevList.Items.Clear()
        ListViewDevList.View = View.Details
        ListViewDevList.CheckBoxes = True
        ListViewDevList.FullRowSelect = True
        dtDevList = objDevDataset.Tables(0)
        For i = 0 To dtDevList.Rows.Count - 1
            Dim listItem As New ListViewItem(dtDevList.Rows(i).Item("DeviceName").ToString)
            listItem.SubItems.Add(dtDevList.Rows(i).Item("IPAddress").ToString)
            ' 1900 works as a "no stamp" marker: when the column is DBNull or cannot be converted,
            ' the Try leaves this value and the cell is shown blank.
            Dim transactionTimeStamp As Date = "1900-01-01 00:00:00"
            Dim userTimeStamp As Date = "1900-01-01 00:00:00"
            Try
                transactionTimeStamp = CDate(dtDevList.Rows(i).Item("TransactionTimestamp"))
            Catch ex As Exception
            End Try
            Try
                userTimeStamp = CDate(dtDevList.Rows(i).Item("UserTimestamp"))
            Catch ex As Exception
            End Try
            If transactionTimeStamp.Year = 1900 Then
                listItem.SubItems.Add("")
            Else
                ' No culture is passed here, so the month abbreviation follows the current
                ' culture, unlike UpdateDevices, which uses the invariant culture.
                listItem.SubItems.Add(transactionTimeStamp.ToString("dd/MMM/yyyy HH:mm:ss"))
            End If
            If userTimeStamp.Year = 1900 Then
                listItem.SubItems.Add("")
            Else
                listItem.SubItems.Add(userTimeStamp.ToString("dd/MMM/yyyy HH:mm:ss"))
            End If
            listItem.SubItems.Add(dtDevList.Rows(i).Item("StatusMessage").ToString)
            Try
                ' The quotes stop partial matches; device 1 looks for "'1'", which is not found
                ' inside "'12',".
                If selDevList.Contains("'" & dtDevList.Rows(i).Item("DeviceId") & "'") Then
                    listItem.Checked = True
                Else
                    listItem.Checked = False
                End If
            Catch ex As Exception

            End Try
            ListViewDevList.Items.Add(listItem)
        Next

    End Sub


    ''' <summary>
    ''' Refreshes stamps and status messages in place for rows 1 onward, writing both to the dataset
    ''' row and to sub-items 2, 3 and 4 of the matching list item. Check states are kept because the
    ''' list is not rebuilt. It assumes the list has as many items as the table has rows, which
    ''' holds after LoadDevices.
    ''' </summary>
    Private Sub UpdateDevices()
        Dim dtDevList As DataTable = objDevDataset.Tables(0)
        Dim i As Integer = 0
        For i = 1 To dtDevList.Rows.Count - 1
            Dim devid As Integer = CInt(dtDevList.Rows(i).Item("DeviceId"))
            Dim ds As New DataSet
            objDeviceManagement.GetDeviceDetails(devid, ds)
            ' Keeping the dataset copy current lets the reset dialogs start from the latest stored
            ' stamp.
            objDevDataset.Tables(0).Rows(i).Item("TransactionTimestamp") = ds.Tables(0).Rows(0)("TransactionTimestamp")
            objDevDataset.Tables(0).Rows(i).Item("UserTimestamp") = ds.Tables(0).Rows(0)("UserTimestamp")
            'update listview

            Dim transactionTimeStamp As Date = "1900-01-01 00:00:00"
            Try
                transactionTimeStamp = CDate(ds.Tables(0).Rows(0)("TransactionTimestamp"))
            Catch ex As Exception

            End Try
            If transactionTimeStamp.Year = 1900 Then
                ListViewDevList.Items.Item(i).SubItems.Item(2).Text = ""

            Else
                ' The invariant culture gives English month abbreviations; day 5 of March at
                ' 14:07:09 shows as "05/Mar/" followed by the four-digit year and the time.
                ListViewDevList.Items.Item(i).SubItems.Item(2).Text = transactionTimeStamp.ToString("dd/MMM/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

            End If

            'user date
            Dim userTimeStamp As Date = "1900-01-01 00:00:00"
            Try
                ' ToString turns DBNull into a string that CDate cannot convert, so the Catch
                ' keeps the 1900 marker and the cell is cleared.
                userTimeStamp = CDate(ds.Tables(0).Rows(0)("UserTimestamp").ToString)
            Catch ex As Exception

            End Try
            If userTimeStamp.Year = 1900 Then
                ListViewDevList.Items.Item(i).SubItems.Item(3).Text = ""

            Else
                ListViewDevList.Items.Item(i).SubItems.Item(3).Text = userTimeStamp.ToString("dd/MMM/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

            End If
            objDevDataset.Tables(0).Rows(i).Item("StatusMessage") = ds.Tables(0).Rows(0)("StatusMessage").ToString
            ' Every message written by SetDeviceStatusMessage in the workers reaches the screen
            ' through this line on the next Timer2 tick.
            ListViewDevList.Items.Item(i).SubItems.Item(4).Text = ds.Tables(0).Rows(0)("StatusMessage").ToString


        Next
        ListViewDevList.Update()
        ListViewDevList.Refresh()
    End Sub

    ''' <summary>
    ''' Loads up to rowcount logs, filtered by the combo's device (0 for all), the employee id text
    ''' and the exact-match flag, and binds them to the grid. It clears the employee panel and
    ''' refills it from the first row's user id, using the employee record and the master tables.
    ''' </summary>
    Private Sub LoadTransactionGrid(Optional ByVal rowtobeselectedId As Integer = 0, Optional ByVal scrollbarIndex As Integer = 0)

        Dim ds As New DataSet
        Dim rowcount As Integer = 100

        ' Text that is not a number, such as "abc", resets the count to 100 and writes 100 back
        ' into the box.
        If Not Integer.TryParse(txtRowCount.Text, rowcount) Then
            rowcount = 100
            txtRowCount.Text = rowcount.ToString
        End If

        objDeviceManagement.GetDeviceLogList(ds, CbFltDev.SelectedValue, txtEmployeeId.Text, rowcount, chkExact.Checked, "")
        DataGridViewLogs.DataSource = ds.Tables(0)
        DataGridViewLogs.ReadOnly = True
        DataGridViewLogs.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridViewLogs.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewLogs.AllowUserToAddRows = False
        DataGridViewLogs.RowHeadersVisible = False
        DataGridViewLogs.MultiSelect = False
        DataGridViewLogs.Columns("DownloadDate").HeaderText = "Download Date"
        DataGridViewLogs.Columns("DeviceName").HeaderText = "Device"
        DataGridViewLogs.Columns("LogDate").HeaderText = "Log Date"
        DataGridViewLogs.Columns("UserId").HeaderText = "User Id"
        DataGridViewLogs.Columns("DeviceLogId").Visible = False
        DataGridViewLogs.Columns("DownloadDate").DefaultCellStyle.Format = "dd/MMM/yyy HH:mm:ss"
        DataGridViewLogs.Columns("LogDate").DefaultCellStyle.Format = "dd/MMM/yyy HH:mm:ss"
        PB_EmpImg.Image = Nothing
        txtId.Text = ""
        txtName.Text = ""
        txtEmployeeStatus.Text = "" : txtDOJ.Text = "" : txtBloodGroup.Text = "" : rdlMale.Checked = False : rdlFemale.Checked = False
        txtDesignation.Text = "" : txtEmployeeType.Text = "" : txtShift.Text = "" : txtAttendanceRule.Text = "" : txtCompany.Text = "" : txtDepartment.Text = "" : txtHolidayGroup.Text = ""
        ' Only the first grid row drives the employee panel, and that row is selected to show it.
        If DataGridViewLogs.Rows.Count > 0 Then
            DataGridViewLogs.Rows(0).Selected = True
            Dim userid As String = DataGridViewLogs.Rows(0).Cells("UserId").Value.ToString
            Dim dsEmp As New Data.DataSet
            Dim errNum As Integer = 0

            Dim objEmployeeManagement As New FentaTec.EmployeeManagement()
            objEmployeeManagement.GetEmployee(userid, dsEmp, errNum)
            ' A nonzero errNum leaves every panel field blank as cleared above.
            If errNum = 0 Then
                txtId.Text = userid
                txtName.Text = dsEmp.Tables(0).Rows(0)("EmployeeName").ToString
                Dim AttendanceRuleId As Integer
                Dim CompanyId As Integer = dsEmp.Tables(0).Rows(0)("CompanyId").ToString
                Dim DepartmentId As Integer = dsEmp.Tables(0).Rows(0)("DepartmentId").ToString
                Dim DesignationId As Integer = dsEmp.Tables(0).Rows(0)("DesignationId").ToString
                Dim EmploymentTypeId As Integer = dsEmp.Tables(0).Rows(0)("EmploymentTypeId").ToString
                txtEmployeeStatus.Text = dsEmp.Tables(0).Rows(0)("EmployeeStatus")
                Dim HolidayGroupId As Integer
                Dim ShiftId As Integer = 0
                ' Shift, holiday group and attendance rule default to 0 when the column is missing
                ' or cannot be converted, and 0 is then passed to the lookups.
                Try
                    ShiftId = dsEmp.Tables(0).Rows(0)("ShiftId").ToString
                Catch ex As Exception

                End Try

                HolidayGroupId = 0
                Try
                    HolidayGroupId = dsEmp.Tables(0).Rows(0)("HolidayGroupId").ToString
                Catch ex As Exception

                End Try
                AttendanceRuleId = 0
                Try
                    AttendanceRuleId = dsEmp.Tables(0).Rows(0)("AttendanceRuleId").ToString
                Catch ex As Exception

                End Try
                Try
                    txtDOJ.Text = CDate(dsEmp.Tables(0).Rows(0)("DOJ")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                    ' After invariant formatting, the 1900-01-01 marker reads "01/Jan/1900", so
                    ' this comparison blanks it.
                    If txtDOJ.Text = "01/Jan/1900" Then txtDOJ.Text = ""
                Catch ex As Exception
                    txtDOJ.Text = ""
                End Try

                ' DBNull, an empty array or bytes that fail to decode all leave the picture empty;
                ' the Catch swallows decode errors.
                If Not IsDBNull(dsEmp.Tables(0).Rows(0)("EmployeeImage")) Then
                    Dim buffer As Byte()
                    buffer = dsEmp.Tables(0).Rows(0)("EmployeeImage")
                    If buffer.Length = 0 Then
                        PB_EmpImg.Image = Nothing
                    Else
                        Try
                            Dim memorystream As New IO.MemoryStream(buffer, 0, buffer.Length)
                            memorystream.Write(buffer, 0, buffer.Length)
                            ' The stream stays open, which Image.FromStream needs for as long as
                            ' the image is in use.
                            PB_EmpImg.Image = Drawing.Image.FromStream(memorystream, False)
                        Catch ex As Exception

                        End Try

                    End If


                Else
                    PB_EmpImg.Image = Nothing

                End If

                txtBloodGroup.Text = dsEmp.Tables(0).Rows(0)("BloodGroup").ToString
                ' Only the codes "M" and "F" pick a button; any other value clears both.
                If dsEmp.Tables(0).Rows(0)("EmployeeSex").ToString = "M" Then
                    rdlMale.Checked = True

                ElseIf dsEmp.Tables(0).Rows(0)("EmployeeSex").ToString = "F" Then
                    rdlFemale.Checked = True

                Else
                    rdlMale.Checked = False : rdlFemale.Checked = False

                End If

                ' Each lookup below fills its text box only when it returns a row; otherwise the
                ' box stays blank from the reset above.
                Dim objMaster As New FentaTec.Masters

                Dim dsDesig As New DataSet
                objMaster.GetDesignationDetails(DesignationId, dsDesig)
                If dsDesig.Tables(0).Rows.Count > 0 Then
                    txtDesignation.Text = dsDesig.Tables(0).Rows(0)("Designation").ToString
                End If



                Dim dsEmploymentType As New DataSet
                objMaster.GetEmploymentTypeDetails(EmploymentTypeId, dsEmploymentType)
                If dsEmploymentType.Tables(0).Rows.Count > 0 Then
                    txtEmployeeType.Text = dsEmploymentType.Tables(0).Rows(0)("EmploymentType").ToString
                End If


                Dim dsShift As New DataSet
                objMaster.GetShiftDetails(ShiftId, dsShift)
                If dsShift.Tables(0).Rows.Count > 0 Then
                    txtShift.Text = dsShift.Tables(0).Rows(0)("Shift")
                End If


                Dim dsAttendanceRule As New DataSet
                objMaster.GetAttendanceRules(AttendanceRuleId, dsAttendanceRule)
                If dsAttendanceRule.Tables(0).Rows.Count > 0 Then
                    txtAttendanceRule.Text = dsAttendanceRule.Tables(0).Rows(0)("AttendanceRule")
                End If


                Dim dsCompany As New DataSet
                objMaster.GetCompanyDetails(CompanyId, dsCompany)
                If (dsCompany.Tables(0).Rows.Count > 0) Then
                    txtCompany.Text = dsCompany.Tables(0).Rows(0)("CompanyName")
                End If


                Dim dsDepartment As New DataSet
                objMaster.GetDepartmentDetails(DepartmentId, dsDepartment)
                If (dsDepartment.Tables(0).Rows.Count > 0) Then
                    txtDepartment.Text = dsDepartment.Tables(0).Rows(0)("DepartmentName")
                End If

                Dim utility As New Utilities
                Dim dtisHoliday As New DataTable
                utility.GetHolidayGroupList(dtisHoliday)
                If dtisHoliday.Rows.Count > 0 Then
                    ' The filter is built from an integer, so no quoting is needed; for example,
                    ' group 5 gives "GroupId = 5".
                    Dim rowholiday() As DataRow = dtisHoliday.Select("GroupId = " & HolidayGroupId)
                    If rowholiday.Length > 0 Then
                        txtHolidayGroup.Text = rowholiday(0)("GroupName")

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Timer2 starts refreshing device status; checking Auto Refresh raises its CheckedChanged
    ''' event, which starts Timer1 for the grid.
    ''' </summary>
    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        Timer2.Start()
        startFetching()

        chkAutoRefresh.Checked = True

    End Sub
    ''' <summary>
    ''' stopFetchingData sets isStop before the threads are aborted, so workers that are between
    ''' steps end their loops on their own. The list is then refreshed, rebuilt and marked
    ''' Disconnected.
    ''' </summary>
    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        Timer2.Stop()
        stopFetchingData()
        Try
            ' Walks the list from the end; with three threads, threadCount runs 3, 2, 1 and reads
            ' items 2, 1, 0.
            For threadCount As Integer = threadInfo.Count To 1 Step -1

                Try
                    Dim thread As Threading.Thread = threadInfo.Item(threadCount - 1)
                    thread.Abort()
                    thread = Nothing
                Catch ex As Exception

                End Try
            Next

            threadInfo.Clear()
            ' Lets pending window messages run after the aborts, before the list is rebuilt.
            Application.DoEvents()
        Catch ex As Exception

        End Try

        ' UpdateDevices runs while list items still match data rows; LoadDevices then rebuilds
        ' both from fresh data.
        UpdateDevices()
        LoadDevices()
        ' The select-all item is recognised by its text, and every other item gets "Disconnected"
        ' in the message column.
        For index As Integer = ListViewDevList.Items.Count To 1 Step -1
            If Not ListViewDevList.Items.Item(index - 1).Text.ToLower.Contains("--select") Then
                ListViewDevList.Items.Item(index - 1).SubItems.Item(4).Text = "Disconnected"
            End If
        Next

        ListViewDevList.Update()
        ListViewDevList.Refresh()
        chkAutoRefresh.Checked = False
    End Sub
    ''' <summary>
    ''' Switches the buttons and locks the list, then hands the ids of checked devices (skipping
    ''' item 0) to FetchData on new threads, each registered in threadInfo. The controls are
    ''' switched and isStop is cleared before the no-selection check.
    ''' </summary>
    Private Sub startFetching()

        isStop = False

        BtnStart.Enabled = False
        BtnStop.Enabled = True
        ListViewDevList.Enabled = False

        threadInfo.Clear()

        isAutoDateUpdate = chkAutoDateUpdate.Checked
        Dim devList As New List(Of Integer)
        Dim dtDevList As DataTable = objDevDataset.Tables(0)

        For i = 1 To ListViewDevList.Items.Count - 1
            If ListViewDevList.Items(i).Checked Then
                devList.Add(CInt(dtDevList.Rows(i).Item("DeviceId")))
            End If
        Next

        If devList.Count = 0 Then MessageBox.Show("Please select a device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ' For this database type one thread serves every checked device in turn; otherwise each
        ' device gets its own thread and its own one-item list. The list is passed as the Object
        ' argument of FetchData.
        If FentaTec.DatabaseOp.GetDatabaseType.Equals("MS Access") Then
            Dim devListThread As New System.Threading.Thread(AddressOf FetchData)
            threadInfo.Add(devListThread)
            devListThread.Start(devList)
        Else
            Dim deviceIdList As String = ""
            For devCount As Integer = 0 To devList.Count - 1

                Dim devListThread As New System.Threading.Thread(AddressOf FetchData)
                Dim deviceList As New List(Of Integer)
                threadInfo.Add(devListThread)
                deviceList.Add(devList(devCount))
                devListThread.Start(deviceList)
                deviceIdList &= "Thread Started for Device Id: " & devList(devCount) & vbNewLine
            Next

        End If

    End Sub

    ''' <summary>
    ''' Workers read isStop, so this only asks them to stop; BtnStop_Click aborts them.
    ''' </summary>
    Private Sub stopFetchingData()

        isStop = True
        BtnStop.Enabled = False
        ListViewDevList.Enabled = True
        BtnStart.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Until isStop turns True it takes each device in its list, reads
    ''' fresh details, connects, sets the communication password and marks it Connected. It can set
    ''' the device clock, then downloads users, downloads transactions and syncs deletions, with
    ''' one-second pauses, before disconnecting. A failed connection marks the device Not Connected
    ''' and moves on. Any exception is caught per device, so one device's failure does not stop the
    ''' others.
    ''' </summary>
    Private Sub FetchData(ByVal idList As Object)

        Try


            Dim devList As System.Collections.Generic.List(Of Integer) = idList
            Dim deviceOpObject As DeviceOp = Nothing
            While (Not isStop)
                For Each devId As Integer In devList
                    Try

                        If isStop Then Exit For
                        Dim dsDevice As New DataSet
                        objDeviceManagement.GetDeviceDetails(devId, dsDevice)

                        Dim OpStr As String = ""
                        ' A new DeviceOp is made whenever the previous one was set to Nothing,
                        ' which happens after every disconnect, so each device gets a fresh
                        ' object.
                        If (deviceOpObject Is Nothing) Then
                            deviceOpObject = New DeviceOp()
                        End If

                        If (deviceOpObject.ConnectToDevice((dsDevice.Tables(0).Rows(0)("IPAddress").ToString), 8000, OpStr, 15000)) Then

                            deviceOpObject.SetCommunicationPassword(dsDevice.Tables(0).Rows(0)("CommPassword").ToString)
                            objDeviceManagement.SetDeviceStatusMessage(devId, "Connected", True)

                        Else
                            deviceOpObject = Nothing
                            objDeviceManagement.SetDeviceStatusMessage(devId, "Not Connected", True)

                            Continue For

                        End If

                        Dim result As GalneNia.GalneNiaErrorClass = New GalneNia.GalneNiaErrorClass()
                        ' When the date fails, result already holds the failure and the object is
                        ' Nothing. The check below then skips the disconnect and overwrites
                        ' "Unable to set date time" with "Not Connected.", so a failure at either
                        ' step ends with that message.
                        If isAutoDateUpdate Then

                            result = deviceOpObject.SetDeviceDate(Date.Now.ToString("yyyy-MM-dd"))
                            If result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS Then
                                objDeviceManagement.SetDeviceStatusMessage(devId, "Unable to set date time", True)
                                deviceOpObject.DisconnectFromDevice()
                                deviceOpObject = Nothing
                            Else
                                result = deviceOpObject.SetDeviceTime(Date.Now.ToString("HH:mm:ss"))
                                If result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS Then
                                    objDeviceManagement.SetDeviceStatusMessage(devId, "Unable to set date time", True)
                                    deviceOpObject.DisconnectFromDevice()
                                    deviceOpObject = Nothing
                                End If

                            End If
                            If (result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
                                If deviceOpObject IsNot Nothing Then deviceOpObject.DisconnectFromDevice()
                                deviceOpObject = Nothing
                                objDeviceManagement.SetDeviceStatusMessage(devId, "Not Connected.", True)
                                Continue For
                            End If

                        End If

                        ' dsDevice was read at the start of this device's pass, so all three steps
                        ' compare against the stamps stored before these downloads ran. FetchData
                        ' does not check their Boolean results.
                        DownloadUsers(dsDevice, deviceOpObject)
                        System.Threading.Thread.Sleep(1000)
                        DownloadTransactions(dsDevice, deviceOpObject)
                        System.Threading.Thread.Sleep(1000)
                        SyncUsers(dsDevice, deviceOpObject)
                        System.Threading.Thread.Sleep(1000)
                        deviceOpObject.DisconnectFromDevice()
                        deviceOpObject = Nothing
                    Catch ex As Exception

                    End Try
                Next devId
            End While

            ' Reached only after isStop turns True; each device this thread served is marked
            ' Disconnected.
            For Each devId As Integer In devList
                objDeviceManagement.SetDeviceStatusMessage(devId, "Disconnected", True)

            Next
            If deviceOpObject IsNot Nothing Then
                deviceOpObject.DisconnectFromDevice()
                deviceOpObject = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Downloads users changed since the device's stored UserTimestamp, or since 1900 when none is
    ''' stored, in batches from GetAllUser. Each imported user moves startDate to its own TimeStamp
    ''' and stores it, so a stop or failure resumes after the last saved user. Returns False on stop
    ''' or device error, and True otherwise.
    ''' </summary>
    Private Function DownloadUsers(ByVal dsDevice As DataSet, ByVal devObj As DeviceOp) As Boolean
        Dim deviceId, authMode As Integer
        authMode = 0

        Dim result As GalneNia.GalneNiaErrorClass = New GalneNia.GalneNiaErrorClass()
        Dim startDate As Date
        Dim userCount As Integer
        Dim usersList As New List(Of GalneNia.GalneNiaUser)

        If (dsDevice.Tables(0).Rows.Count = 0) Then Return False
        deviceId = CInt(dsDevice.Tables(0).Rows(0)("deviceId"))

        Dim lastDate As Date
        Try
            lastDate = Date.Parse(dsDevice.Tables(0).Rows(0)("UserTimestamp").ToString)

        Catch ex As Exception
            lastDate = New DateTime(1900, 1, 1, 0, 0, 0, 0)
        End Try
        startDate = lastDate
        ' The count is only used to decide whether to page and to show progress; paging stops when
        ' startDate reaches now or isStop is set.
        result = devObj.GetUsersCount(userCount, -1, startDate)
        If isStop Then
            Return False
        End If
        If (result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
            Return False
        End If

        If userCount > 0 Then
            While (startDate < Date.Now) AndAlso (Not isStop)
                usersList.Clear()
                result = devObj.GetAllUser(usersList, -1, startDate)
                If isStop Then
                    Return False
                End If
                If (result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
                    Return False
                End If
                If (usersList.Count > 0) Then
                    ' The number shown is the remaining count, lowered once per user; with 250
                    ' users and a batch of 100, the next batch shows 150.
                    objDeviceManagement.SetDeviceStatusMessage(deviceId, "Downloading Users " & userCount, True)
                End If

                For count As Integer = 0 To usersList.Count - 1
                    Dim card As String
                    card = usersList(count).Card
                    Dim facilityCode As String = ""
                    ' Fingerprint and face data arrive as Base64 text; invalid text throws here
                    ' and ends this device's pass through FetchData's Catch.
                    Dim fpData As Byte() = Convert.FromBase64String(usersList(count).Fp)
                    Dim faceData As Byte() = Convert.FromBase64String(usersList(count).Face)


                    Dim cardNum As Integer = 0
                    Dim facilityNum As Integer = 0
                    Dim cardtemp As Integer = 0

                    ' A numeric card is split by the utility into card number and facility code,
                    ' and a return of 0 means the split succeeded. Otherwise the card text is kept
                    ' and the facility code stays blank.
                    If Integer.TryParse(card, cardtemp) = True Then
                        If objUtilities.SeparateCardNoAndFacilityCode(cardtemp, cardNum, facilityNum) = 0 Then
                            card = cardNum.ToString
                            facilityCode = facilityNum.ToString

                        End If

                    End If
                    Dim emp As New FentaTec.Employee
                    emp.EmployeeId = usersList(count).UserId
                    emp.EmployeeName = usersList(count).UserName
                    emp.FacilityCode = facilityCode
                    emp.CardNumber = card
                    emp.Fingerprint = fpData
                    emp.NumberOfFingerprint = usersList(count).FpCount
                    emp.Face = faceData
                    emp.FaceCount = usersList(count).FaceCount
                    ' Expiry defaults to year 3000 when the device value does not convert. A valid
                    ' value is cut to its date part by the yyyy-MM-dd round trip.
                    Dim expiryDate As New DateTime(3000, 1, 1, 0, 0, 0, 0)
                    Try
                        Dim tempDate As Date = CDate(usersList(count).ExpiryDate)
                        expiryDate = CDate(tempDate.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture))
                    Catch ex As Exception

                    End Try
                    userCount = userCount - 1
                    startDate = Date.Parse(usersList(count).TimeStamp)
                    ' Serialises these writes with the other workers, which lock the same form.
                    ' ImportEmployee returns the index that ImportDeviceUser needs, so the two
                    ' calls must stay in this order, and the stamp is stored only after both.
                    SyncLock Me
                        Dim index As Integer
                        objEmployeeManagement.ImportEmployee(emp, 0, index, LoggedInUserId, "", "", "", False)
                        objDeviceManagement.ImportDeviceUser(deviceId, usersList(count).UserId, usersList(count).GId, usersList(count).AuthMode, usersList(count).AccessLevel, expiryDate, index)
                        objDeviceManagement.SetUserTimeStamp(deviceId, startDate)

                    End SyncLock
                Next count
                If isStop Then
                    Return False
                End If
            End While
        End If

        Return True
    End Function

    ''' <summary>
    ''' Downloads logs from the stored TransactionTimestamp, or from 1900 when none is stored, up to
    ''' now, in batches. Each batch is saved in one AddDeviceLogs call, then the stamp moves to the
    ''' last log's date. IsAttendance stays 0 when the column does not parse.
    ''' </summary>
    Private Function DownloadTransactions(ByVal dsDevice As DataSet, ByVal devObj As DeviceOp) As Boolean
        Dim deviceId, isAttendance As Integer
        isAttendance = 0
        Dim result As GalneNia.GalneNiaErrorClass
        Dim startDate As Date
        Dim logCount As Integer

        Dim logsList As New List(Of GalneNia.GalneNiaTransaction)

        result = New GalneNia.GalneNiaErrorClass()
        If (dsDevice.Tables(0).Rows.Count = 0) Then Return False
        deviceId = CInt(dsDevice.Tables(0).Rows(0)("deviceId"))
        Integer.TryParse(dsDevice.Tables(0).Rows(0)("IsAttendance").ToString, isAttendance)
        Dim lastDate As Date
        Try
            lastDate = Date.Parse(dsDevice.Tables(0).Rows(0)("TransactionTimestamp").ToString)

        Catch ex As Exception
            lastDate = New DateTime(1900, 1, 1, 0, 0, 0, 0)
        End Try
        startDate = lastDate

        result = devObj.GetTransactionCount(logCount, startDate, Date.Now)
        If isStop Then
            Return False
        End If
        If (result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
            Return False
        End If
        If (logCount > 0) Then
            While (startDate < Date.Now) AndAlso (Not isStop)
                logsList.Clear()
                result = devObj.GetTransactionLogs(startDate, Date.Now, logsList)
                If isStop Then
                    Return False
                End If
                If (result.errType <> GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
                    Return False
                End If
                If (logsList.Count > 0) Then

                    objDeviceManagement.SetDeviceStatusMessage(deviceId, "Downloading logs " & logCount, True)
                End If

                Dim devLogsList As New List(Of FentaTec.DeviceLog)
                For count As Integer = 0 To logsList.Count - 1
                    Dim devLog As New FentaTec.DeviceLog
                    devLog.UserId = logsList(count).UserId
                    ' Both LogDate and the advancing startDate come from TDate through Date.Parse,
                    ' so the device text must parse in the current culture.
                    devLog.LogDate = Date.Parse(logsList(count).TDate)
                    devLog.DownloadDate = Date.Now
                    devLog.FunctionCode = logsList(count).FunCode
                    devLog.DeviceId = deviceId
                    devLog.IsManual = False
                    devLog.IsAttendance = isAttendance
                    devLog.AuthMode = logsList(count).Value
                    devLogsList.Add(devLog)
                    logCount = logCount - 1
                    startDate = Date.Parse(logsList(count).TDate)
                Next count
                ' The stamp is written after the logs under the same lock; if AddDeviceLogs
                ' throws, the stamp is not moved and that batch is fetched again on the next pass.
                SyncLock Me
                    objDeviceManagement.AddDeviceLogs(devLogsList)
                    objDeviceManagement.SetTransactionTimeStamp(deviceId, startDate)
                End SyncLock

                If isStop Then
                    Return False
                End If

            End While
        End If

        Return True

    End Function
    ''' <summary>
    ''' Reads the device's last-deleted-user time and compares it with the stored
    ''' TransactionTimestamp. When it is later, the device's user id list is passed to SynscUsers,
    ''' and a msg of 0 stores the delete time through SetDeleteTimeStamp. Only a not-supported error
    ''' returns False; other errors return True.
    ''' </summary>
    Private Function SyncUsers(ByVal dsDevice As DataSet, ByVal devObj As DeviceOp) As Boolean
        Dim result As GalneNia.GalneNiaErrorClass = New GalneNia.GalneNiaErrorClass()

        If (dsDevice.Tables(0).Rows.Count = 0) Then Return False
        Dim deviceid As Integer = CInt(dsDevice.Tables(0).Rows(0)("deviceId"))

        Dim lastDate As Date
        Try
            lastDate = Date.Parse(dsDevice.Tables(0).Rows(0)("TransactionTimestamp").ToString)

        Catch ex As Exception
            lastDate = New DateTime(1900, 1, 1, 0, 0, 0, 0)
        End Try
        Dim strLastDeleteTransactionTime As Date

        result = devObj.GetLastDeletedUserTime(strLastDeleteTransactionTime)
        If result.errType = GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS Then
            If (strLastDeleteTransactionTime > lastDate) Then
                Dim _userList As New List(Of String)

                result = devObj.GetUserIdList(_userList)
                If (result.errType = GalneNia.GalneNiaErrorClass.ErrorType.ERR_SUCCESS) Then
                    Dim msg As Integer
                    objDeviceManagement.SynscUsers(deviceid, _userList, LoggedInUserId, msg)
                    If msg = 0 Then
                        lastDate = strLastDeleteTransactionTime
                        objDeviceManagement.SetDeleteTimeStamp(deviceid, lastDate)
                    End If

                End If
            End If
        ElseIf result.errType = GalneNia.GalneNiaErrorClass.ErrorType.ERR_NOT_SUPPORTED Then
            Return False
        End If

        Return True
    End Function

    Private Sub AddDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDeviceToolStripMenuItem.Click
        Dim objfrmAddDevice As New frmAddDevice
        objfrmAddDevice.StartPosition = FormStartPosition.CenterParent
        Dim dialogResult As DialogResult = objfrmAddDevice.ShowDialog
        If dialogResult = Windows.Forms.DialogResult.OK Then
            LoadDevices()

        End If
    End Sub
    ''' <summary>
    ''' Item 0 is the select-all entry and is ignored; any other focused index is also the data row
    ''' of the device to edit.
    ''' </summary>
    Private Sub EditDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDeviceToolStripMenuItem.Click
        If Me.ListViewDevList.FocusedItem Is Nothing Then Exit Sub
        If Me.ListViewDevList.FocusedItem.Index = 0 Then Exit Sub
        Dim objfrmEditDevice As New frmEditDevice
        objfrmEditDevice.LoggedInUserId = LoggedInUserId : objfrmEditDevice.LoggedInUserPermissions = LoggedInUserPermissions
        Dim dt As DataTable = objDevDataset.Tables(0)

        objfrmEditDevice.DeviceId = CInt(dt.Rows(Me.ListViewDevList.FocusedItem.Index).Item("DeviceId"))
        objfrmEditDevice.StartPosition = FormStartPosition.CenterParent
        Dim dialogResult As DialogResult = objfrmEditDevice.ShowDialog
        If dialogResult = Windows.Forms.DialogResult.OK Then
            LoadDevices()

        End If
        ' The grid reloads whatever the dialog returns.
        LoadTransactionGrid()
    End Sub

    ''' <summary>
    ''' Needs a focused item other than select-all and an OK confirmation; the list is then rebuilt
    ''' so rows and items stay aligned.
    ''' </summary>
    Private Sub DeleteDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteDeviceToolStripMenuItem.Click
        If Me.ListViewDevList.FocusedItem Is Nothing Then Exit Sub
        If Me.ListViewDevList.FocusedItem.Index = 0 Then Exit Sub
        If MessageBox.Show("Are you want to delete the device ?", "Delete Device", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim dev As New FentaTec.DeviceManagement
        dev.DeleteDevice(CInt(objDevDataset.Tables(0).Rows(Me.ListViewDevList.FocusedItem.Index).Item("DeviceId")))
        LoadDevices()
    End Sub

    ''' <summary>
    ''' Checking or unchecking item 0 copies its state to every other item. Those changes raise this
    ''' event again, but for indexes other than 0, so nothing repeats.
    ''' </summary>
    Private Sub ListViewDevList_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListViewDevList.ItemChecked
        If e.Item.Index = 0 Then
            For i = 1 To ListViewDevList.Items.Count - 1
                ListViewDevList.Items(i).Checked = ListViewDevList.Items(0).Checked
            Next
        End If

    End Sub

    ''' <summary>
    ''' Exceptions are swallowed so a failed reload does not stop the timer ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            LoadTransactionGrid()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a new transaction stamp for the focused device. The next download for
    ''' that device starts from it, so an earlier value downloads older logs again.
    ''' </summary>
    Private Sub ResetTransactionTimeStampToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetTransactionTimeStampToolStripMenuItem.Click
        If Me.ListViewDevList.FocusedItem Is Nothing Then Exit Sub
        If Me.ListViewDevList.FocusedItem.Index = 0 Then Exit Sub

        Dim objfrmDateTimeSelection As New FrmDateTimeSelection
        Dim selectedRow As Integer = ListViewDevList.FocusedItem.Index
        Dim dsdtBio As New DataSet

        ' The dialog starts at the stamp stored in the dataset, when there is one. On OK the new
        ' value is saved, and UpdateDevices reloads every row's stamps.
        If Not IsDBNull(objDevDataset.Tables(0).Rows(selectedRow).Item("TransactionTimestamp")) Then objfrmDateTimeSelection.SelectDateTime = CDate(objDevDataset.Tables(0).Rows(selectedRow).Item("TransactionTimestamp"))
        If objfrmDateTimeSelection.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim objDeviceManagement As New FentaTec.DeviceManagement
            objDeviceManagement.SetTransactionTimeStamp(CInt(objDevDataset.Tables(0).Rows(Me.ListViewDevList.FocusedItem.Index).Item("DeviceId")), objfrmDateTimeSelection.SelectDateTime)
            UpdateDevices()
        End If
    End Sub

    ''' <summary>
    ''' Same as the transaction reset but for UserTimestamp, which DownloadUsers starts from.
    ''' </summary>
    Private Sub ResetUserTimeStampToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetUserTimeStampToolStripMenuItem.Click
        If Me.ListViewDevList.FocusedItem Is Nothing Then Exit Sub
        If Me.ListViewDevList.FocusedItem.Index = 0 Then Exit Sub

        Dim objfrmDateTimeSelection As New FrmDateTimeSelection
        Dim selectedRow As Integer = ListViewDevList.FocusedItem.Index

        If Not IsDBNull(objDevDataset.Tables(0).Rows(selectedRow).Item("UserTimestamp")) Then objfrmDateTimeSelection.SelectDateTime = CDate(objDevDataset.Tables(0).Rows(selectedRow).Item("UserTimestamp"))
        If objfrmDateTimeSelection.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim objDeviceManagement As New FentaTec.DeviceManagement
            objDeviceManagement.SetUserTimeStamp(CInt(objDevDataset.Tables(0).Rows(Me.ListViewDevList.FocusedItem.Index).Item("DeviceId")), objfrmDateTimeSelection.SelectDateTime)
            UpdateDevices()
        End If
    End Sub

    ''' <summary>
    ''' Timer1 drives only the grid reload; device status uses Timer2.
    ''' </summary>
    Private Sub chkAutoRefresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoRefresh.CheckedChanged
        If chkAutoRefresh.Checked Then
            Timer1.Start()
        Else
            Timer1.Stop()
        End If
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        LoadTransactionGrid()
    End Sub

    Private Sub btnGo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo1.Click
        LoadTransactionGrid()
    End Sub

    ''' <summary>
    ''' If the refresh throws, every device item except select-all shows "DB Error" in its message
    ''' column until a later tick succeeds.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            UpdateDevices()
        Catch ex As Exception
            For index As Integer = ListViewDevList.Items.Count To 1 Step -1
                If Not ListViewDevList.Items.Item(index - 1).Text.ToLower.Contains("--select") Then
                    ListViewDevList.Items.Item(index - 1).SubItems.Item(4).Text = "DB Error"
                End If
            Next

        End Try

    End Sub

    ''' <summary>
    ''' Opens the user list for the focused device; the select-all item is ignored.
    ''' </summary>
    Private Sub ViewUsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewUsersToolStripMenuItem.Click
        If Me.ListViewDevList.FocusedItem Is Nothing Then Exit Sub
        If Me.ListViewDevList.FocusedItem.Index = 0 Then Exit Sub

        Dim objfrmDeviceUserList As New frmDeviceUserList

        objfrmDeviceUserList.DeviceId = CInt(objDevDataset.Tables(0).Rows(Me.ListViewDevList.FocusedItem.Index).Item("DeviceId"))
        objfrmDeviceUserList.StartPosition = FormStartPosition.CenterParent
        objfrmDeviceUserList.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both dialogs must return OK, and an empty selection shows an error before the upload dialog
    ''' opens.
    ''' </summary>
    Private Sub UploadUsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadUsersToolStripMenuItem.Click
        Dim objfrmSelectEmployees As New frmSelectEmployees
        objfrmSelectEmployees.StartPosition = FormStartPosition.CenterScreen
        If objfrmSelectEmployees.ShowDialog = DialogResult.OK Then
            If objfrmSelectEmployees.SelectedEmployeeList.Count = 0 Then MessageBox.Show("Please select at least one User.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            Dim objfrmUploadUsersToMultipleDevice As New frmUploadUsersToMultipleDevice
            objfrmUploadUsersToMultipleDevice.SelectedEmployeeList = objfrmSelectEmployees.SelectedEmployeeList
            objfrmUploadUsersToMultipleDevice.StartPosition = FormStartPosition.CenterScreen
            If objfrmUploadUsersToMultipleDevice.ShowDialog = DialogResult.OK Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Splitter settings are applied again once the form is on screen, along with the 400-pixel
    ''' minimum for panel 1.
    ''' </summary>
    Private Sub frmTransactionMonitor_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        SplitContainerV.FixedPanel = FixedPanel.None
        SplitContainerV.IsSplitterFixed = False
        SplitContainerV.AutoScaleMode = AutoScaleMode.None
        SplitContainerV.Panel1MinSize = 400
        SplitContainerV.SplitterDistance = 575
    End Sub
    Private Sub ContextMenuStripDev_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripDev.Opening

    End Sub

End Class
