''' <summary>
''' Stores and queries the data for networked devices that record user logs: the device registry,
''' each system user's device selection, the device logs with their backup copies, queued device
''' operations, device-to-employee assignments and two raw dump tables. Each Sub that reaches the
''' database creates its own DatabaseOp, opens it with SDKLockPassword, runs SQL built by string
''' concatenation, reads rows from objDataSet right after the query, and closes the connection. No
''' state is kept between calls beyond that password field. Text values pass through SqlText and
''' sort names through SqlName before they are joined into the SQL. Devices are soft-deleted by
''' setting RecordStatus to 0; the list queries, serial-number lookups and duplicate checks skip
''' such rows, while lookups by DeviceId do not. Results come back through ByRef DataSet, id and
''' ErrorCode parameters, with ErrorCode 0 meaning the write went ahead.
''' </summary>
Public Class DeviceManagement

    ''' <summary>
    ''' Passed unchanged to every OpenConnection call in this class, so all methods connect with the
    ''' same value.
    ''' </summary>
    Dim SDKLockPassword As String = "<SDK_LOCK_PASSWORD>"

    ''' <summary>
    ''' Prepares a value to sit between single quotes in the SQL built here: each quote is doubled,
    ''' and Nothing becomes an empty string, so a missing value is stored as '' rather than failing
    ''' the concatenation.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        ' For example O'Brien becomes O''Brien, which the SQL text then reads back as O'Brien.
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Filters a column name or sort direction that is put into ORDER BY without quotes. Characters
    ''' outside the allowed set are dropped rather than rejected, so the result can be shorter than
    ''' the input, and Nothing gives "".
    ''' </summary>
    Private Shared Function SqlName(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Dim varResult As New System.Text.StringBuilder
        For Each ch As Char In value
            ' Letters, digits, underscore, dot, comma, space and square brackets are kept, so
            ' "Devices.DeviceName, DeviceId" and "[Location] DESC" pass whole, while "Device-Name"
            ' becomes "DeviceName". Char.IsLetterOrDigit also accepts non-Latin letters.
            If Char.IsLetterOrDigit(ch) Or ch = "_"c Or ch = "."c Or ch = ","c Or ch = " "c Or ch = "["c Or ch = "]"c Then
                varResult.Append(ch)
            End If
        Next
        Return varResult.ToString
    End Function

    ''' <summary>
    ''' Returns the DeviceId rows selected for one system user. The integer parameter is joined
    ''' straight into the SQL, so no quoting is needed.
    ''' </summary>
    Sub GetDeviceSelectionList(ByVal SystemUserId As Integer, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select DeviceId from DeviceSelection where SystemUserId = " & SystemUserId, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Sets or clears one device in a system user's selection. The pair is always deleted first, so
    ''' calling with Status True twice still leaves a single row, and Status False just removes it.
    ''' </summary>
    Sub UpdateDeviceSelection(ByVal SystemUserId As String, ByVal DeviceId As String, ByVal Status As Boolean)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' Val reads the leading number from each string, so "12" gives 12 and "" gives 0; the
        ' delete therefore matches numerically even though the parameters are strings.
        varDatabaseOp.ExecuteQuery(" delete from DeviceSelection where DeviceId =" & Val(DeviceId) & " and SystemUserId = " & Val(SystemUserId), , True)
        If Status = True Then
            ' The insert uses the original strings inside quotes, not the Val results, so the
            ' stored values are whatever text the caller passed.
            varDatabaseOp.ExecuteQuery("Insert into DeviceSelection (DeviceId,SystemUserId) values('" & SqlText(DeviceId) & "','" & SqlText(SystemUserId) & "' )", , True)
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns the live devices, optionally filtered by substring matches and limited to RowCount
    ''' rows. SortBy and Sort pick the ORDER BY column and direction, defaulting to
    ''' LastPingTimestamp Desc so that the most recently pinged devices come first.
    ''' </summary>
    Sub GetDeviceList(ByRef varDataSet As DataSet, ByVal RowCount As Integer, Optional ByVal SortBy As String = "", Optional ByVal Sort As String = "", Optional ByVal deviceName As String = "", Optional ByVal deviceIp As String = "", Optional ByVal serialNumber As String = "", Optional ByVal location As String = "")
        ' The where clause starts with the RecordStatus test so each optional filter can simply
        ' append " AND ...". It also hides devices removed by DeleteDevice.
        Dim varQuery1 As String = "Where RecordStatus <> 0"
        ' In Visual Basic, a String that is Nothing compares equal to "", so a Nothing filter is
        ' skipped like an empty one. Each filter wraps the text in % on both sides: "10.0" matches
        ' any IP address containing that text.
        If deviceName <> "" Then
            varQuery1 &= " AND DeviceName Like '%" & SqlText(deviceName) & "%' "
        End If
        If deviceIp <> "" Then
            varQuery1 &= " AND IPAddress Like '%" & SqlText(deviceIp) & "%' "
        End If
        If serialNumber <> "" Then
            varQuery1 &= " AND SerialNumber Like '%" & SqlText(serialNumber) & "%' "
        End If
        If location <> "" Then
            varQuery1 &= " AND Location Like '%" & SqlText(location) & "%' "
        End If
        Dim varTopRecord As String = ""
        ' RowCount 0 or below means no limit. RowCount 20 puts " TOP 20 " after select, so the 20
        ' rows that come first in the chosen order are returned.
        If RowCount > 0 Then
            varTopRecord = " TOP " & RowCount.ToString & " "
        End If
        ' New devices get LastPingTimestamp 1900-01-01 from AddDevice, so under this default
        ' descending order they sort last until SetLastPingTime records a ping.
        Dim varSortquery As String = "LastPingTimestamp"
        Dim varSortquery1 As String = "Desc"
        If SortBy <> "" Then
            varSortquery = SqlName(SortBy)
        End If
        If Sort <> "" Then
            varSortquery1 = SqlName(Sort)
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from Devices " & varQuery1, , True)
        ' The filtered devices are wrapped as derived table a, and the sort and TOP apply to that
        ' table. varDataSet receives this query's result.
        varDatabaseOp.ExecuteQuery("select " + varTopRecord + " *  from ( select * from Devices " + varQuery1 + ") as a  ORDER BY " + varSortquery + " " + varSortquery1 + " ", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns one page of live devices ordered by DeviceName then DeviceId, and the total count of
    ''' matching devices through TotalRecords. PageNumber counts from 1. The page is cut by taking
    ''' the first PageNumber*PageSize rows, then the last NumberOfRows of those, then restoring
    ''' ascending order.
    ''' </summary>
    Sub GetDeviceListWithPaging(ByRef varDataSet As DataSet, ByVal DeviceName As String, ByVal Location As String, ByVal PageSize As Integer, ByVal PageNumber As Integer, ByRef TotalRecords As Integer)
        Dim varQuery1 As String = "Where RecordStatus <> 0"
        If DeviceName <> "" Then
            varQuery1 = varQuery1 & " AND DeviceName Like '%" & SqlText(DeviceName) & "%' "
        End If
        If Location <> "" Then
            varQuery1 = varQuery1 & " AND Location Like '%" & SqlText(Location) & "%' "
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' Counts the rows of the same filtered set that the page query uses, so TotalRecords and
        ' the pages agree. Rows(0).Item(0) is the single count value.
        varDatabaseOp.ExecuteQuery("select count(1) from ( select * from Devices " + varQuery1 + ")  a", , True)
        varDataSet = varDatabaseOp.objDataSet
        TotalRecords = varDataSet.Tables(0).Rows(0).Item(0)
        Dim NumberOfRows As Integer = PageSize
        ' Only the last page can be short. With PageSize 10, PageNumber 3 and 25 matches: 30 > 25,
        ' so NumberOfRows = 10 - (30 - 25) = 5, which is rows 21 to 25.
        If PageNumber * PageSize > TotalRecords Then
            NumberOfRows = PageSize - ((PageNumber * PageSize) - TotalRecords)
        End If
        ' A page past the end gives zero or less here. With PageNumber 4 and 25 matches, 10 - (40
        ' - 25) = -5 becomes 10, so the last 10 rows (16 to 25) come back instead of an empty
        ' page.
        If NumberOfRows < 1 Then
            NumberOfRows = PageSize
        End If
        ' DeviceId follows DeviceName in the sort so that devices with the same name always fall
        ' in the same order and page boundaries stay stable. PageNumber 0 gives TOP 0 and so an
        ' empty page.
        Dim varPageSortQuery As String = "select Top " & (PageNumber * PageSize).ToString & " * FROM ( select * from Devices " + varQuery1 + ")  a ORDER BY DeviceName,DeviceId "
        ' The reverse order takes the last NumberOfRows rows of the first PageNumber*PageSize
        ' rows, and the outer query in the next line puts them back in ascending order.
        Dim varPageReverseSortQuery As String = "SELECT TOP " & NumberOfRows & " * FROM ( " + varPageSortQuery & " )  b ORDER BY DeviceName DESC,DeviceId DESC "
        Dim varSortQuery As String = " SELECT *  FROM (" & varPageReverseSortQuery & ")  c   ORDER BY DeviceName,DeviceId"
        varDatabaseOp.ExecuteQuery(varSortQuery, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Looks up a device by its key with no RecordStatus test, so soft-deleted devices are returned
    ''' as well.
    ''' </summary>
    Sub GetDeviceDetails(ByVal DeviceId As Integer, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from Devices where DeviceId = " & DeviceId.ToString, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Unlike the DeviceId overload, this one returns only live devices, so a serial number freed
    ''' by DeleteDevice finds nothing here.
    ''' </summary>
    Sub GetDeviceDetails(ByVal serialNumber As String, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from Devices where SerialNumber = '" & SqlText(serialNumber) & "' and RecordStatus <> 0", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Registers a new device unless another live device already has the same serial number. On
    ''' success DeviceId receives the new row's key and ErrorCode 0; on a clash ErrorCode is 1,
    ''' nothing is written and DeviceId keeps the caller's value.
    ''' </summary>
    Sub AddDevice(ByVal DeviceName As String,
                  ByVal IPAddress As String,
                  ByVal CommPassword As String,
                  ByVal Location As String,
                  ByVal SerialNumber As String,
                  ByVal Direction As String,
                  ByVal IsAttendance As Integer,
                  ByVal transactionTimestamp As DateTime,
                  ByVal userTimestamp As DateTime,
                  ByVal deleteTimestamp As DateTime,
                  ByVal pingDelay As Integer,
                  ByVal timeZoneDiffMins As Integer,
                  ByRef DeviceId As Integer,
                  ByRef ErrorCode As Integer)

        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        Dim SerialNumberExists As Boolean = False
        ' A null or empty serial skips the check, so any number of devices may be added without a
        ' serial.
        If Not String.IsNullOrEmpty(SerialNumber) Then
            varDatabaseOp.ExecuteQuery(" select 1 from Devices where SerialNumber ='" + SqlText(SerialNumber) + "' and RecordStatus <> 0", , True)
            If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                SerialNumberExists = True
            End If
        End If
        If SerialNumberExists = False Then
            ' Counters start at 0, Status at 0 and StatusMessage empty. RecordStatus 1 marks the
            ' device live. LastAccessedDate and LastPingTimestamp are set to 1900-01-01 as
            ' placeholders. The transaction timestamp is stored to the second, while the user and
            ' delete timestamps keep milliseconds.
            varDatabaseOp.ExecuteQuery("Insert into Devices (DeviceName,IpAddress,CommPassword,Location,SerialNumber,NumberOfUsers,NumberOfFingerprints,LastAccessedDate,TransactionTimestamp,Status,Direction,IsAttendance,StatusMessage,RecordStatus,PingDelay, UserTimestamp, DeleteTimestamp, LastPingTimestamp, TimeZoneDiffMins) values('" + SqlText(DeviceName) + "','" + SqlText(IPAddress) + "','" + SqlText(CommPassword) + "','" + SqlText(Location) + "','" + SqlText(SerialNumber) + "', 0, 0, '1900-01-01 00:00:00','" & transactionTimestamp.ToString("yyyy-MM-dd HH:mm:ss") & "',0,'" + SqlText(Direction) + "'," & IsAttendance.ToString & ",'',1," & pingDelay.ToString & ",'" & userTimestamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "','" & deleteTimestamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "','1900-01-01', " & timeZoneDiffMins & " )", , True)
            ' The new key is read as the largest DeviceId in the table after the insert.
            varDatabaseOp.ExecuteQuery("Select Top 1 DeviceId from Devices order by DeviceId desc", , True)
            DeviceId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DeviceId")
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Updates a device's identity and direction fields, refusing a serial number held by another
    ''' live device with ErrorCode 1. Ping delay, time zone and the sync timestamps are left
    ''' unchanged; EditDeviceForWeb writes those as well.
    ''' </summary>
    Sub EditDevice(ByVal DeviceId As Integer, ByVal DeviceName As String, ByVal IPAddress As String, ByVal CommPassword As String, ByVal Location As String, ByVal SerialNumber As String, ByVal Direction As String, ByVal IsAttendance As Integer, ByRef ErrorCode As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        Dim SerialNumberExists As Boolean = False
        If Not String.IsNullOrEmpty(SerialNumber) Then
            ' The DeviceId <> test keeps a device from clashing with its own serial, so saving a
            ' device with its serial unchanged still succeeds.
            varDatabaseOp.ExecuteQuery(" select 1 from Devices where SerialNumber ='" & SqlText(SerialNumber) & "' and DeviceId <> " & DeviceId.ToString & " and RecordStatus <> 0", , True)
            If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                SerialNumberExists = True
            End If
        End If

        If SerialNumberExists = False Then
            ' Every listed column is overwritten, so callers must pass the current values for any
            ' field they do not mean to change. A DeviceId that matches no row updates nothing and
            ' still returns ErrorCode 0.
            varDatabaseOp.ExecuteQuery("Update Devices set DeviceName = '" + SqlText(DeviceName) + "',IpAddress = '" + SqlText(IPAddress) + "',CommPassword = '" + SqlText(CommPassword) + "',Location = '" + SqlText(Location) + "',SerialNumber = '" + SqlText(SerialNumber) + "',Direction = '" + SqlText(Direction) + "',IsAttendance = " & IsAttendance & " where DeviceId = " + DeviceId.ToString, , True)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Does the same duplicate-serial check as EditDevice, then also writes ping delay, time zone
    ''' offset and the three sync timestamps. It uses the same timestamp precision as AddDevice.
    ''' </summary>
    Sub EditDeviceForWeb(ByVal DeviceId As Integer,
                         ByVal DeviceName As String,
                         ByVal IPAddress As String,
                         ByVal CommPassword As String,
                         ByVal Location As String,
                         ByVal SerialNumber As String,
                         ByVal Direction As String,
                         ByVal IsAttendance As Integer,
                         ByVal transactionTimestamp As DateTime,
                         ByVal userTimestamp As DateTime,
                         ByVal deleteTimestamp As DateTime,
                         ByVal pingDelay As Integer,
                         ByVal timeZoneDiffMins As Integer,
                         ByRef ErrorCode As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        Dim SerialNumberExists As Boolean = False
        If Not String.IsNullOrEmpty(SerialNumber) Then
            varDatabaseOp.ExecuteQuery(" select 1 from Devices where SerialNumber ='" & SqlText(SerialNumber) & "' and DeviceId <> " & DeviceId.ToString & " and RecordStatus <> 0", , True)
            If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                SerialNumberExists = True
            End If
        End If

        If SerialNumberExists = False Then
            ' The timestamp formats match AddDevice: seconds for TransactionTimestamp,
            ' milliseconds for UserTimestamp and DeleteTimestamp.
            varDatabaseOp.ExecuteQuery("Update Devices set DeviceName = '" + SqlText(DeviceName) + "',IpAddress = '" + SqlText(IPAddress) + "',CommPassword = '" + SqlText(CommPassword) + "',Location = '" + SqlText(Location) + "',SerialNumber = '" + SqlText(SerialNumber) + "',Direction = '" + SqlText(Direction) + "',IsAttendance = " & IsAttendance & ",PingDelay = " & pingDelay & ",TransactionTimestamp = '" & transactionTimestamp.ToString("yyyy-MM-dd HH:mm:ss") & "',UserTimestamp = '" & userTimestamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "',DeleteTimestamp = '" & deleteTimestamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "', TimeZoneDiffMins = " & timeZoneDiffMins & " where DeviceId = " + DeviceId.ToString, , True)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Soft-deletes the device and removes its user assignments outright. Its logs and operations
    ''' are kept, and its serial number becomes free for AddDevice, because the duplicate checks
    ''' look only at live rows.
    ''' </summary>
    Sub DeleteDevice(ByVal DeviceId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        varDatabaseOp.ExecuteQuery("Update Devices set RecordStatus = 0 where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.ExecuteQuery("delete from DeviceUsers where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Compares the device's assigned users with UserList, which holds employee codes as text.
    ''' Assignments whose code is not in the list are deleted. Each matched code is removed from the
    ''' caller's list, so afterwards UserList holds only the codes that have no assignment yet.
    ''' ErrorCode is always 0.
    ''' </summary>
    Sub SynscUsers(ByVal DeviceId As Integer, ByVal UserList As List(Of String), ByVal systemUserId As Integer, ByRef ErrorCode As Integer)
        Dim varDatabaseOp As New DatabaseOp
        Dim UserIds As New List(Of Integer)
        ErrorCode = 0
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' Two ids are in play: the UserId alias is the employee code from Employees.EmployeeId,
        ' compared with UserList, while DeviceUsers.EmployeeId is the Employees.Id key used for
        ' the delete.
        varDatabaseOp.ExecuteQuery("select DeviceUsers.*,Employees.EmployeeId as UserId from (Employees INNER JOIN DeviceUsers ON Employees.Id = DeviceUsers.EmployeeId) where DeviceUsers.DeviceId = " & DeviceId.ToString, , True)
        Dim varDataset As DataSet = varDatabaseOp.objDataSet
        For Each row As DataRow In varDataset.Tables(0).Rows
            Dim varDeviceUserId As String = row("UserId").ToString
            ' Example: the device holds codes A and B, and UserList is {B, C}. B is removed from
            ' the list, A's Employees.Id is queued for deletion, and the list ends as {C}. Remove
            ' takes out one occurrence, so a repeated code stays in the list once.
            If UserList.Contains(varDeviceUserId) Then
                UserList.Remove(varDeviceUserId)
            Else
                UserIds.Add(row("EmployeeId"))
            End If
        Next
        For Each UserId As Integer In UserIds
            ' Deletes happen after the loop over the rows, one statement per employee key
            ' collected above.
            varDatabaseOp.ExecuteQuery("delete from DeviceUsers where deviceId = '" & DeviceId & "' and EmployeeId = " & UserId.ToString, , True)
        Next
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Records the sync point for transactions of one device, stored to the second. The value is
    ''' written between # signs, the same form the LogDate filters in this class use.
    ''' </summary>
    Sub SetTransactionTimeStamp(ByVal DeviceId As Integer, ByVal TimeStamp As DateTime)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set TransactionTimestamp = #" & TimeStamp.ToString("yyyy-MM-dd HH:mm:ss") & "#  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Stores the user sync point of one device with milliseconds, in quotes, matching the format
    ''' used by AddDevice.
    ''' </summary>
    Sub SetUserTimeStamp(ByVal DeviceId As Integer, ByVal TimeStamp As DateTime)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set UserTimestamp = '" & TimeStamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "'  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Matches on serial number without a RecordStatus test, so every row with that serial is
    ''' updated, soft-deleted ones included.
    ''' </summary>
    Sub SetTransactionTimeStampBySNo(ByVal SerialNumber As String, ByVal TimeStamp As DateTime)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set TransactionTimestamp = #" & TimeStamp.ToString("yyyy-MM-dd HH:mm:ss") & "#  where SerialNumber = '" & SqlText(SerialNumber) & "'", , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Stamps the device with the local clock at the time of the call. GetDeviceList sorts on this
    ''' column by default.
    ''' </summary>
    Sub SetLastPingTime(ByVal DeviceId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set LastPingTimestamp = '" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Like SetUserTimeStamp but keyed on serial number, so every row with that serial,
    ''' soft-deleted ones included, is updated.
    ''' </summary>
    Sub SetUserTimeStampBySNo(ByVal SerialNumber As String, ByVal TimeStamp As DateTime)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set UserTimestamp = '" & TimeStamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "'  where SerialNumber = '" & SqlText(SerialNumber) & "'", , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Stores the delete sync point with milliseconds, in the same format as the user timestamp.
    ''' </summary>
    Sub SetDeleteTimeStamp(ByVal DeviceId As Integer, ByVal TimeStamp As DateTime)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set DeleteTimestamp = '" & TimeStamp.ToString("yyyy-MM-dd HH:mm:ss.fff") & "'  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' The status value is an integer written as is; AddDevice starts every device at 0.
    ''' </summary>
    Sub SetDeviceStatus(ByVal DeviceId As Integer, ByVal status As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set Status = " & status.ToString & "  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' The DeviceType value is written as is; AddDevice leaves this column out of its insert.
    ''' </summary>
    Sub SetDeviceType(ByVal DeviceId As Integer, ByVal DeviceType As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set DeviceType = " & DeviceType.ToString & "  where DeviceId = " & DeviceId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Only this method passes the caller's choice as ExecuteQuery's third argument; the other
    ''' queries in this class pass True.
    ''' </summary>
    Sub SetDeviceStatusMessage(ByVal DeviceId As Integer, ByVal message As String, Optional ByVal ShowError As Boolean = True)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set StatusMessage = '" & SqlText(message) & "'  where DeviceId = " & DeviceId.ToString, , ShowError)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Blanks the message on live devices only; soft-deleted devices keep their last message.
    ''' </summary>
    Sub ClearDeviceStatusMessage()
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("update Devices set StatusMessage = '' Where RecordStatus <> 0", , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns each distinct location once, sorted, taken from all devices including soft-deleted
    ''' ones. The rows are read from objDataSet after CloseConnection has been called.
    ''' </summary>
    Sub GetLocation(ByRef objDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp()
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("SELECT DISTINCT LOCATION FROM DEVICES  ORDER BY LOCATION", , True)
        varDatabaseOp.CloseConnection()
        objDataSet = varDatabaseOp.objDataSet
    End Sub

    ''' <summary>
    ''' Fetches one log row by its key; an unknown id gives an empty table rather than an error.
    ''' </summary>
    Sub GetDeviceLogDetails(ByRef varDataSet As DataSet, ByVal DeviceLogId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from DeviceLogs where DeviceLogId=" & DeviceLogId, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns logs whose LogDate falls between FromDate and ToDate, both ends included to the
    ''' second, with employee, department and device names attached. DeviceId 0 means all devices.
    ''' Empty id or name filters are skipped, the Exact flags switch from substring to equality, and
    ''' RowCount 0 means no limit.
    ''' </summary>
    Sub GetDeviceLogList(ByRef varDataSet As DataSet,
                         ByVal FromDate As Date,
                         ByVal ToDate As Date,
                         ByVal DeviceId As Integer,
                         Optional ByVal EmployeeId As String = "",
                         Optional ByVal IsExactEmployeeId As Boolean = False,
                         Optional ByVal EmployeeName As String = "",
                         Optional ByVal IsExactName As Boolean = False,
                         Optional ByVal RowCount As Integer = 0,
                         Optional ByVal orderBy As String = "DownloadDate",
                         Optional ByVal isAscending As Boolean = False)
        ' Both bounds keep the time of day, so a caller wanting whole days must pass 00:00:00 and
        ' 23:59:59 itself.
        Dim varQuery1 As String = "  where LogDate >= #" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") & "# And LogDate <=#" & ToDate.ToString("yyyy-MM-dd HH:mm:ss") & "#"
        ' Log columns are qualified with DeviceLogs because the join brings in same-named columns
        ' from Devices and Employees.
        If DeviceId <> 0 Then
            varQuery1 = varQuery1 & " And DeviceLogs.DeviceId = " & DeviceId.ToString
        End If
        If EmployeeId <> "" Then
            If IsExactEmployeeId Then
                varQuery1 = varQuery1 & " And DeviceLogs.UserId = '" & SqlText(EmployeeId) & "' "
            Else
                varQuery1 = varQuery1 & " And DeviceLogs.UserId like '%" & SqlText(EmployeeId) & "%' "
            End If
        End If
        If EmployeeName <> "" Then
            If IsExactName Then
                varQuery1 = varQuery1 & " And Employees.EmployeeName = '" & SqlText(EmployeeName) & "' "
            Else
                varQuery1 = varQuery1 & " And Employees.EmployeeName like '%" & SqlText(EmployeeName) & "%' "
            End If
        End If
        ' orderBy is reused to hold the whole clause. An empty orderBy leaves the rows in no set
        ' order; otherwise the default gives DownloadDate DESC. The column is named without a
        ' table prefix because it is resolved against derived table a.
        If orderBy <> "" Then
            orderBy = " ORDER BY " + SqlName(orderBy)
            If isAscending = True Then
                orderBy += "  ASC "
            Else
                orderBy += " DESC "
            End If
        End If
        Dim varTopRecord As String = ""
        If RowCount > 0 Then
            varTopRecord = " TOP " & RowCount.ToString & " "
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' All three joins are inner joins, so a log whose UserId has no Employees row, or whose
        ' employee has no matching department, is left out of the result. GetDeviceLogsForXML
        ' keeps such logs through a left join.
        varDatabaseOp.ExecuteQuery("select " + varTopRecord + " * from (select Employees.EmployeeName, Departments.DepartmentName, DeviceLogs.*, Devices.DeviceName,Devices.SerialNumber FROM ((DeviceLogs INNER JOIN Employees ON DeviceLogs.UserId = Employees.EmployeeId) INNER JOIN Devices ON DeviceLogs.DeviceId = Devices.DeviceId) INNER JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId " + varQuery1 + " ) as a  " + orderBy, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' A lighter log listing with only the device name joined, newest download first and then
    ''' newest log time. Employees are not joined, so logs from unknown users are included.
    ''' </summary>
    Sub GetDeviceLogList(ByRef varDataSet As DataSet, ByVal DeviceId As Integer, ByVal EmployeeId As String, ByVal RowCount As Integer, Optional IsExactEmployeeId As Boolean = False, Optional ByVal location As String = "")

        Dim varQuery1 As String = ""
        ' The DeviceId <> 0 test is an always-true anchor that lets each filter start with " and
        ' ".
        varQuery1 = " where Devices.DeviceId <> 0 "
        If DeviceId <> 0 Then
            varQuery1 = varQuery1 & " and Devices.DeviceId = " & DeviceId.ToString
        End If
        If EmployeeId <> "" Then
            If IsExactEmployeeId <> True Then
                varQuery1 = varQuery1 & " and UserId like '%" & SqlText(EmployeeId) & "%'"
            Else
                ' The exact branch still uses LIKE, only without the % signs, so % or _ inside
                ' EmployeeId still act as wildcards.
                varQuery1 = varQuery1 & " and UserId like '" & SqlText(EmployeeId) & "'"
            End If
        End If
        If Not location.Trim = "" Then
            varQuery1 = varQuery1 & " and Devices.Location like '%" & SqlText(location) & "%' "
        End If
        Dim varTopRecord As String = ""
        If RowCount > 0 Then
            varTopRecord = " TOP " & RowCount.ToString & " "
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' Ties on DownloadDate are broken by LogDate, newest first; TOP then keeps the newest
        ' RowCount rows.
        varDatabaseOp.ExecuteQuery("select  " + varTopRecord + "    DeviceLogs.DeviceLogId, DeviceLogs.DownloadDate, Devices.DeviceName, DeviceLogs.LogDate, DeviceLogs.FunctionCode, DeviceLogs.Direction, DeviceLogs.UserId,DeviceLogs.AuthenticationMode FROM DeviceLogs INNER JOIN Devices ON DeviceLogs.DeviceId = Devices.DeviceId  " + varQuery1 + "  ORDER BY DownloadDate DESC, LogDate DESC", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Writes a batch of downloaded logs. Each log's Direction is set from the device, any existing
    ''' copy is replaced, and an employee is created under Unknown company, department, designation
    ''' and employment type when its UserId is new. The Direction change is made on the caller's
    ''' DeviceLog objects, so the caller sees it.
    ''' </summary>
    Sub AddDeviceLogs(ByVal logList As List(Of DeviceLog))

        ' An empty list returns before any connection is opened.
        If logList.Count <= 0 Then
            Exit Sub
        End If

        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        ' The direction is read once, for the first log's device, and used for every log in the
        ' list, so a batch is expected to hold logs of one device. That device row must exist,
        ' because Rows(0) is read without a check.
        varDatabaseOp.ExecuteQuery(" select Direction from Devices where DeviceId = " & logList(0).DeviceId, , True)
        Dim DeviceDirection As String = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)

        Dim lastIndex As Integer = logList.Count - 1
        ' Any error ends the whole loop and, once the connection is closed, reaches the caller.
        ' Logs before the failing one stay written, the rest are not.
        Try
            For i As Integer = 0 To lastIndex
                ' The test is a case-insensitive substring match: a device direction of "Out"
                ' gives OUT for every log. When neither substring is present the log's own
                ' FunctionCode is kept as it stands, without the upper-casing AddDeviceLog
                ' applies.
                If Not (DeviceDirection.ToLower.Contains("in") Or DeviceDirection.ToLower.Contains("out")) Then
                    logList(i).Direction = logList(i).FunctionCode
                Else
                    logList(i).Direction = DeviceDirection.ToUpper
                End If

                ' Deleting the row with the same device, second and user before inserting makes a
                ' re-download replace the earlier copy instead of adding a duplicate. The delete
                ' matches to the second because LogDate is formatted without fractions.
                varDatabaseOp.ExecuteQuery(" delete from DeviceLogs where DeviceId= " & logList(i).DeviceId & " And LogDate = #" & logList(i).LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "# And UserId = '" & SqlText(logList(i).UserId) & "'", , True)
                varDatabaseOp.ExecuteQuery("Insert into DeviceLogs (DeviceId,LogDate,UserId,FunctionCode,DownloadDate,IsManual,Direction,IsAttendance,AuthenticationMode) values(" + logList(i).DeviceId.ToString + ",'" + logList(i).LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "','" + SqlText(logList(i).UserId) + "','" + SqlText(logList(i).FunctionCode) + "','" + logList(i).DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") + "', " + Convert.ToInt32(logList(i).IsManual).ToString + ",'" + SqlText(logList(i).Direction) + "'," & Convert.ToInt32(logList(i).IsAttendance) & ",'" & SqlText(logList(i).AuthMode) & "')", , True)
                'Add employee
                varDatabaseOp.ExecuteQuery(" select 1 from Employees where EmployeeId ='" + SqlText(logList(i).UserId) + "'", , True)
                ' The employee check runs after the log insert and on every log, so the second log
                ' of a new user already finds the employee created for the first.
                If varDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
                    'Get Companyid
                    Dim varCompanyId As Integer
                    ' Each Unknown lookup creates its row on first need; the new key is then read
                    ' back as the largest key in that table.
                    varDatabaseOp.ExecuteQuery("select CompanyId from Companies where CompanyName='Unknown'", , True)
                    If varDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
                        varCompanyId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        varDatabaseOp.ExecuteQuery("Insert into Companies (CompanyName, Description) values('Unknown','Unknown')", , True)
                        varDatabaseOp.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc", , True)
                        varCompanyId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("CompanyId")
                    End If
                    'GET DepartmentId
                    Dim varDepartmentId As Integer
                    ' Departments are looked up within the Unknown company, while designations and
                    ' employment types below are looked up across the whole table.
                    varDatabaseOp.ExecuteQuery("select DepartmentId from Departments where DepartmentName='Unknown' and CompanyId = " & varCompanyId, , True)
                    If varDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
                        varDepartmentId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        varDatabaseOp.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('Unknown',0,'Unknown','Unknown'," + varCompanyId.ToString + ")", , True)
                        varDatabaseOp.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc", , True)
                        varDepartmentId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DepartmentId")
                    End If
                    'GET DesignationId
                    Dim varDesignationId As Integer
                    varDatabaseOp.ExecuteQuery("select DesignationId from Designations where Designation='Unknown'", , True)
                    If varDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
                        varDesignationId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        varDatabaseOp.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('Unknown','','0')", , True)
                        varDatabaseOp.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc", , True)
                        varDesignationId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DesignationId")
                    End If
                    'GET EmploymentTypeId
                    Dim varEmploymentTypeId As Integer
                    varDatabaseOp.ExecuteQuery("select EmploymentTypeId from EmploymentTypes where EmploymentType='Unknown'", , True)
                    If varDatabaseOp.objDataSet.Tables(0).Rows.Count <> 0 Then
                        varEmploymentTypeId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
                    Else
                        varDatabaseOp.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('Unknown','')", , True)
                        varDatabaseOp.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc", , True)
                        varEmploymentTypeId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("EmploymentTypeId")
                    End If
                    'Add Employee
                    Dim varEmployee As New Employee
                    ' Only name, code, the four ids and the child counts are set; every other
                    ' column takes the value a new Employee object holds.
                    varEmployee.EmployeeName = logList(i).UserName
                    varEmployee.EmployeeId = logList(i).UserId
                    varEmployee.DepartmentId = varDepartmentId
                    varEmployee.DesignationId = varDesignationId
                    varEmployee.EmploymentTypeId = varEmploymentTypeId
                    varEmployee.NumberOfMaleChildren = 0
                    varEmployee.NumberOfFemaleChildren = 0
                    ' A failed employee insert is swallowed so the remaining logs are still
                    ' written; the log row itself has already been inserted.
                    Try
                        varDatabaseOp.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId,  DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, SpouseName, HealthInsurance, DrivingLicense, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, ContactNumber, AlternateContactNumber, EMail, PersonalEMail, PermanentAddress, PresentAddress, NationalID, EmergencyContact, BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole,FaceCount) " & _
                                                 "values('" + SqlText(varEmployee.EmployeeId) + "','" + SqlText(varEmployee.EmployeeName) + "','" + varEmployee.EmployeeStatus + "','" + varEmployee.EmployeeIdstr + "'," & varEmployee.EmployeeIdint & "," & varEmployee.DepartmentId & ", " & varEmployee.DesignationId & ", " & varEmployee.EmploymentTypeId & ", " & varEmployee.ShiftId & ", " & varEmployee.AttendanceRuleId & ",  '" + varEmployee.DOJ + "','" + varEmployee.DOC + "','" + varEmployee.DOR + "','" + varEmployee.DOB + "','" + varEmployee.FacilityCode + "','" + varEmployee.CardNumber + "','" + varEmployee.Password + "','" + varEmployee.AuthenticationMode + "'," & varEmployee.NumberOfFingerprint & "," & varEmployee.RecordStatus & ",'" + varEmployee.BloodGroup + "','" + varEmployee.SpouseName + "','" + varEmployee.HealthInsurance + "','" + varEmployee.DrivingLicense + "','" + varEmployee.FatherName + "','" + varEmployee.MotherName + "', " & varEmployee.NumberOfMaleChildren & ", " & varEmployee.NumberOfFemaleChildren & " ,'" + varEmployee.EmployeeSex + "','" + varEmployee.ContactNumber + "', '" + varEmployee.AlternateContactNumber + "','" + varEmployee.EMail + "', '" + varEmployee.PersonalEMail + "' ,'" + varEmployee.PermanentAddress + "','" + varEmployee.PresentAddress + "','" + varEmployee.NationalID + "','" + varEmployee.EmergencyContact + "','" + varEmployee.BankAccount + "','" + varEmployee.IncomeTax + "', '" + varEmployee.PassportDetails + "','" + varEmployee.ModeOfTransport + "','" + varEmployee.FoodPreference + "','" + varEmployee.Hobbies + "','" + varEmployee.ESSLogin + "','" + varEmployee.ESSPassword + "','" + varEmployee.ESSRole + "'," & varEmployee.FaceCount & " )", , True)
                    Catch ex As Exception

                    End Try
                End If

                'End of adding employee
            Next

        Finally
            ' The connection is closed whether the loop finishes or fails.
            varDatabaseOp.CloseConnection()
        End Try

    End Sub


    ''' <summary>
    ''' Writes or refreshes a single log and returns its DeviceLogId through Id. ErrorCode is 0 in
    ''' both branches. The device row must exist, because its Direction is read from Rows(0) without
    ''' a check.
    ''' </summary>
    Sub AddDeviceLog(ByVal UserId As String, ByVal DeviceId As Integer, ByVal LogDate As DateTime, ByVal FunctionCode As String, ByVal DownloadDate As DateTime, ByVal ManualEntry As Integer, ByVal IsAttendance As Integer, ByRef Id As Integer, ByRef ErrorCode As Integer, ByVal AuthMode As String)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        varDatabaseOp.ExecuteQuery(" select Direction from Devices where DeviceId = " & DeviceId, , True)
        Dim LogDirection As String = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)

        ' Same rule as AddDeviceLogs, except the result is upper-cased in both cases, so a
        ' FunctionCode of "in" is stored as IN here.
        If Not (LogDirection.ToLower.Contains("in") Or LogDirection.ToLower.Contains("out")) Then
            LogDirection = FunctionCode
        End If
        LogDirection = LogDirection.ToUpper

        ' The duplicate test matches only LogDate to the second and UserId, not DeviceId, so the
        ' same punch reported by a second device updates the first row rather than adding another.
        varDatabaseOp.ExecuteQuery(" select DeviceLogId from DeviceLogs where LogDate = #" & LogDate.ToString("yyyy-MM-dd HH:mm:ss") & "# And UserId = '" & SqlText(UserId) & "'", , True)
        If varDatabaseOp.objDataSet.Tables(0).Rows.Count = 0 Then
            varDatabaseOp.ExecuteQuery("Insert into DeviceLogs (DeviceId,LogDate,UserId,FunctionCode,DownloadDate,IsManual,Direction,IsAttendance,AuthenticationMode) values(" + DeviceId.ToString + ",'" + LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "','" + SqlText(UserId) + "','" + SqlText(FunctionCode) + "','" + DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") + "', " + ManualEntry.ToString + ",'" + SqlText(LogDirection) + "'," & IsAttendance & ",'" & SqlText(AuthMode) & "')", , True)
            ' The new id is read as the largest DeviceLogId after the insert.
            varDatabaseOp.ExecuteQuery("Select Top 1 DeviceLogId from DeviceLogs order by DeviceLogId desc", , True)
            Id = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("DeviceLogId")
            ErrorCode = 0
        Else
            ' The existing row keeps its FunctionCode, IsManual and AuthenticationMode; only
            ' device, download date and direction are overwritten. When several rows match, the
            ' first returned is used.
            Id = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item(0)
            varDatabaseOp.ExecuteQuery("Update  DeviceLogs set DeviceId='" & DeviceId & "', DownloadDate= '" & DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") & "', Direction = '" & SqlText(LogDirection) & "' where DeviceLogId = " & Id, , True)
            ErrorCode = 0
        End If

        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Lists queued operations with the device's name, serial and location, newest first,
    ''' optionally for one device or a location substring. RowCount 0 means no limit.
    ''' </summary>
    Sub GetDeviceOperationList(ByRef varDataSet As DataSet, ByVal DeviceId As Integer, ByVal RowCount As Integer, Optional ByVal location As String = "")
        ' OpId > 0 serves as the anchor that the optional filters append to with " and ".
        Dim varQuery1 As String = " where DeviceOperations.OpId > 0 "
        If DeviceId <> 0 Then
            varQuery1 = varQuery1 & " and Devices.DeviceId = " & DeviceId.ToString
        End If
        If Not location.Trim = "" Then
            varQuery1 = varQuery1 & " and Devices.Location like '%" & SqlText(location) & "%' "
        End If
        Dim varTopRecord As String = ""
        If RowCount > 0 Then
            varTopRecord = " TOP " & RowCount.ToString & " "
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select " + varTopRecord + " *  from ( select DeviceOperations.*,Devices.DeviceName,Devices.SerialNumber,Devices.Location from DeviceOperations INNER JOIN Devices On DeviceOperations.DeviceId = Devices.DeviceId  " + varQuery1 + " ) as a  ORDER BY CreatedDate desc ", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub


    Sub GetDeviceOperationDetails(ByVal OpId As Integer, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from DeviceOperations where OpId = " & OpId.ToString, , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Returns at most five pending operations of a device, oldest first by OpId, so a device works
    ''' through its queue in creation order. The status must be exactly 'Pending', the value
    ''' AddDeviceOperation writes.
    ''' </summary>
    Sub GetPendingDeviceOperation(ByVal DeviceId As Integer, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select top 5 * from DeviceOperations where DeviceId = " & DeviceId.ToString & " AND OpStatus = 'Pending' Order by OpId ", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub


    ''' <summary>
    ''' Queues an operation as Pending and returns its new OpId, read as the largest OpId after the
    ''' insert. ErrorCode is always 0.
    ''' </summary>
    Sub AddDeviceOperation(ByVal OperationName As String, ByVal DeviceId As Integer, ByVal Value As String, ByRef OperationId As Integer, ByRef ErrorCode As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' The same local-time string goes into CreatedDate and LastUpdatedDate, so the two match
        ' until the operation is edited.
        Dim varCurrentDate As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        varDatabaseOp.ExecuteQuery("Insert into DeviceOperations (OpName, DeviceId, OpValue, OpStatus, CreatedDate, LastUpdatedDate) values('" + SqlText(OperationName) + "', " + DeviceId.ToString + ", '" + SqlText(Value) + "', 'Pending', '" + varCurrentDate + "', '" + varCurrentDate + "' )", , True)
        varDatabaseOp.ExecuteQuery("Select Top 1 OpId from DeviceOperations order by OpId desc", , True)
        OperationId = varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("OpId")
        ErrorCode = 0
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Rewrites every field of an operation and refreshes LastUpdatedDate. An unknown OperationId
    ''' gives ErrorCode 1 and no write.
    ''' </summary>
    Sub EditDeviceOperation(ByVal OperationId As Integer, ByVal OperationName As String, ByVal DeviceId As Integer, ByVal Value As String, ByVal OperationStatus As String, ByRef ErrorCode As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)

        varDatabaseOp.ExecuteQuery(" select 1 from DeviceOperations where OpId =" & OperationId.ToString, , True)
        If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            varDatabaseOp.ExecuteQuery("Update DeviceOperations set OpName = '" + SqlText(OperationName) + "', DeviceId = " + DeviceId.ToString + ", OpValue = '" + SqlText(Value) + "', OpStatus = '" + SqlText(OperationStatus) + "', LastUpdatedDate = '" + Date.Now.ToString("yyyy-MM-dd HH:mm:ss") + "' where OpId = " + OperationId.ToString, , True)
            ErrorCode = 0
        Else
            ErrorCode = 1
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    Sub DeleteDeviceOperation(ByVal OperationId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery(" delete from DeviceOperations where OpId =" & OperationId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    Sub UpdateDeviceOperationStatus(ByVal OperationId As Integer, ByVal OperationStatus As String)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' Only the status changes here; LastUpdatedDate is left as it was, unlike
        ' EditDeviceOperation. This is the one query in the class run through
        ' ExecuteQueryWithException instead of ExecuteQuery.
        varDatabaseOp.ExecuteQueryWithException("Update DeviceOperations set OpStatus = '" + SqlText(OperationStatus) + "' where OpId = " + OperationId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Lists employees assigned to a device, or to all devices when deviceId is 0, sorted by the
    ''' text then numeric parts of the employee id.
    ''' </summary>
    Sub GetDeviceUserList(ByVal deviceId As Integer, ByRef varDataset As DataSet)
        Dim varQuery As String = ""
        If deviceId <> 0 Then
            varQuery = " where DeviceId = " + deviceId.ToString
        End If
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' The inner join drops assignments whose employee row is gone, while the left joins keep
        ' employees that lack a department, designation or employment type, with nulls in those
        ' columns.
        varDatabaseOp.ExecuteQuery("select  DeviceUsers.Id, Employees.EmployeeId, Employees.EmployeeName, Employees.EmployeeIdstr , Employees.EmployeeIdint, Employees.NumberOfFingerprint, Employees.FaceCount,Departments.DepartmentName, Designations.Designation, EmploymentTypes.EmploymentType,  DeviceUsers.GroupId, DeviceUsers.AuthenticationMode, DeviceUsers.AccessLevel, DeviceUsers.ExpiryDate FROM (((DeviceUsers INNER JOIN Employees ON DeviceUsers.EmployeeId = Employees.Id) LEFT JOIN Departments ON Employees.DepartmentId = Departments.DepartmentId) LEFT JOIN Designations ON Employees.DesignationId = Designations.DesignationId) LEFT JOIN EmploymentTypes ON Employees.EmploymentTypeId = EmploymentTypes.EmploymentTypeId  " & varQuery & " ORDER BY EmployeeIdstr, EmployeeIdint", , True)
        varDataset = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Upserts device assignments for a list of users inside one transaction. Users whose code has
    ''' no Employees row are skipped without notice, and an existing device and employee pair is
    ''' updated rather than duplicated.
    ''' </summary>
    Sub ImportDeviceUsers(ByVal userList As List(Of DeviceUser))
        Dim DeviceUserId As Integer = 0
        Dim EmpId As Integer = 0
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' BeginTransaction is paired with EndTransaction after the loop, so the rows are written
        ' as a single unit.
        varDatabaseOp.BeginTransaction()

        For i As Integer = 0 To userList.Count - 1

            varDatabaseOp.ExecuteQuery(" select * from Employees where EmployeeId ='" & SqlText(userList(i).UserId) & "'", , True)
            ' Integer.TryParse writes 0 when Id does not parse, and EmpId is set again on each
            ' pass, so no value carries over from the previous user.
            If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                Integer.TryParse(varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString, EmpId)
                varDatabaseOp.ExecuteQuery(" select * from DeviceUsers where EmployeeId =" + EmpId.ToString + " and DeviceId =" + userList(i).DeviceId.ToString, , True)

                If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                    Integer.TryParse(varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString, DeviceUserId)
                    varDatabaseOp.ExecuteQuery("update DeviceUsers set DeviceId = " + userList(i).DeviceId.ToString + ", EmployeeId = " + EmpId.ToString + ", GroupId =" + userList(i).GroupId.ToString + ", AuthenticationMode='" + SqlText(userList(i).AuthenticationMode) + "', AccessLevel='" + SqlText(userList(i).AccessLevel) + "', ExpiryDate='" + userList(i).ExpiryDate.ToString("yyyy-MM-dd") + "' where Id = " + DeviceUserId.ToString, , True)
                Else
                    varDatabaseOp.ExecuteQuery(" insert into DeviceUsers (DeviceId, EmployeeId, GroupId, AuthenticationMode, AccessLevel, ExpiryDate) values(" + userList(i).DeviceId.ToString + ", " & EmpId.ToString & ", " + userList(i).GroupId.ToString + ", '" + SqlText(userList(i).AuthenticationMode) + "', '" + SqlText(userList(i).AccessLevel) + "', '" + userList(i).ExpiryDate.ToString("yyyy-MM-dd") + "')", , True)
                End If
            End If
        Next
        ' Reached only when every statement in the loop completed.
        varDatabaseOp.EndTransaction()
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Single-user form of ImportDeviceUsers without a transaction. errorCode: 0 written, 1
    ''' deviceId is 0, 2 userId is empty, 3 no employee has that code. The first two return before
    ''' any connection is opened.
    ''' </summary>
    Sub ImportDeviceUser(ByVal deviceId As Integer, ByVal userId As String, ByVal groupId As Integer, ByVal authMode As String, ByVal accessLevel As String, ByVal expiryDate As DateTime, ByRef errorCode As Integer)
        errorCode = 0
        If deviceId = 0 Then
            errorCode = 1
            Exit Sub
        End If
        ' A userId of Nothing also equals "" in Visual Basic, so it gives errorCode 2 instead of
        ' failing later.
        If userId = "" Then
            errorCode = 2
            Exit Sub
        End If
        Dim DeviceUserId As Integer = 0
        Dim EmpId As Integer = 0
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery(" select * from Employees where EmployeeId ='" & SqlText(userId) & "'", , True)
        If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
            Integer.TryParse(varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString, EmpId)
            varDatabaseOp.ExecuteQuery(" select * from DeviceUsers where EmployeeId =" + EmpId.ToString + " and DeviceId =" + deviceId.ToString, , True)

            If varDatabaseOp.objDataSet.Tables(0).Rows.Count > 0 Then
                Integer.TryParse(varDatabaseOp.objDataSet.Tables(0).Rows(0).Item("Id").ToString, DeviceUserId)
                varDatabaseOp.ExecuteQuery("update DeviceUsers set DeviceId = " + deviceId.ToString + ", EmployeeId = " + EmpId.ToString + ", GroupId =" + groupId.ToString + ", AuthenticationMode='" + SqlText(authMode) + "', AccessLevel='" + SqlText(accessLevel) + "', ExpiryDate='" + expiryDate.ToString("yyyy-MM-dd") + "' where Id = " + DeviceUserId.ToString, , True)
            Else
                varDatabaseOp.ExecuteQuery(" insert into DeviceUsers (DeviceId, EmployeeId, GroupId, AuthenticationMode, AccessLevel, ExpiryDate) values(" + deviceId.ToString + ", " & EmpId.ToString & ", " + groupId.ToString + ", '" + SqlText(authMode) + "', '" + SqlText(accessLevel) + "', '" + expiryDate.ToString("yyyy-MM-dd") + "')", , True)
            End If
        Else
            ' The connection is closed here because Exit Sub skips the close at the end.
            errorCode = 3
            varDatabaseOp.CloseConnection()
            Exit Sub
        End If
        varDatabaseOp.CloseConnection()
    End Sub

    Sub GetDeviceLogsForXML(ByRef varDataSet As DataSet, ByVal TDate As DateTime)
        ' Only the date part of TDate is used. The window runs from 00:00:00 to 23:59:00 of
        ' that day, both ends inclusive.
        Dim varQuery1 As String = "  where LogDate >= #" & TDate.ToString("yyyy-MM-dd") & " 00:00:00# And LogDate <=#" & TDate.ToString("yyyy-MM-dd") & " 23:59:00#"

        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        ' The left join keeps logs from users with no Employees row, with EmployeeName null.
        ' Sorting by UserId then LogDate puts each user's punches together in time order.
        varDatabaseOp.ExecuteQuery("select  DeviceId,DeviceName,UserId,EmployeeName,LogDate from (select DeviceLogs.*,Employees.EmployeeName,Devices.DeviceName FROM (DeviceLogs Inner Join Devices On DeviceLogs.DeviceId=Devices.DeviceId) Left Outer Join  Employees ON DeviceLogs.UserId = Employees.EmployeeId " + varQuery1 + ") as a Order By UserId,LogDate", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Keeps a raw copy of a device transaction with the local time it was received.
    ''' GetDeviceTransactionDump returns such rows and DeleteTransaction removes them one by one.
    ''' </summary>
    Sub AddTransactionToDB(ByVal DeviceTransactionName As String, ByVal strData As String)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("Insert into TransactionsDump (DeviceTransactionName,DeviceTransactionData,CreatedDate) values('" + SqlText(DeviceTransactionName) + "','" + SqlText(strData) + "','" + Now.ToString("yyyy-MM-dd HH:mm:ss") + "' )", , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns the whole dump table with no filter or set order.
    ''' </summary>
    Sub GetDeviceTransactionDump(ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from TransactionsDump", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Removes one dump row by its key; an unknown key deletes nothing.
    ''' </summary>
    Sub DeleteTransaction(ByVal DeviceTransactionId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("delete from TransactionsDump where DeviceTransactionId = " & DeviceTransactionId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' User-data counterpart of AddTransactionToDB, writing to UsersDump with the local receive
    ''' time.
    ''' </summary>
    Sub AddUsersToDB(ByVal DeviceUserName As String, ByVal strData As String)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("Insert into UsersDump(DeviceUserName,DeviceUserData,CreatedDate) values('" + SqlText(DeviceUserName) + "','" + SqlText(strData) + "','" + Now.ToString("yyyy-MM-dd HH:mm:ss") + "' )", , True)
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Returns every UsersDump row with no filter or set order.
    ''' </summary>
    Sub GetDeviceUserDump(ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from UsersDump", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub
    ''' <summary>
    ''' Deletes from UsersDump only; device assignments and employees are untouched.
    ''' </summary>
    Sub DeleteUser(ByVal DeviceUserId As Integer)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("delete from UsersDump where DeviceUserId = " & DeviceUserId.ToString, , True)
        varDatabaseOp.CloseConnection()
    End Sub
#Region "Backup Logs"
    ''' <summary>
    ''' Returns raw log rows with LogDate between the two bounds, both included to the second,
    ''' without joins, as the input for moving logs into BackupLogs.
    ''' </summary>
    Sub GetDeviceLogs(ByVal FromDate As Date, ByVal ToDate As Date, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from DeviceLogs where LogDate>=#" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") & "# and LogDate<=#" & ToDate.ToString("yyyy-MM-dd HH:mm:ss") & "#", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Copies one log into BackupLogs and, when booDeleteLog is True, removes the matching
    ''' DeviceLogs row. The match is on DeviceId, UserId and LogDate to the second. A failed copy
    ''' keeps the DeviceLogs row. Every error, including a failed connection, is swallowed, and
    ''' the caller gets no result.
    ''' </summary>
    Sub AddDeviceLogsToBackupLogs(ByVal objLog As DeviceLog, ByVal booDeleteLog As Boolean)
        Try

            Dim varDatabaseOp As New DatabaseOp
            varDatabaseOp.OpenConnection(SDKLockPassword)
            Try
                varDatabaseOp.ExecuteQuery("Insert into BackupLogs (DeviceId,LogDate,UserId,FunctionCode,DownloadDate,IsManual,Direction,IsAttendance,AuthenticationMode) values(" + objLog.DeviceId.ToString + ",'" + objLog.LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "','" + SqlText(objLog.UserId) + "','" + SqlText(objLog.FunctionCode) + "','" + objLog.DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") + "', " + Convert.ToInt32(objLog.IsManual).ToString + ",'" + SqlText(objLog.Direction) + "'," & Convert.ToInt32(objLog.IsAttendance) & ",'" & SqlText(objLog.AuthMode) & "')", , True)
            Catch ex As Exception
                ' Clearing the flag here keeps the source row when the copy failed; the parameter
                ' is ByVal, so the caller's value is not changed.
                booDeleteLog = False
            End Try
            If booDeleteLog = True Then
                ' Every DeviceLogs row with the same device, user and second is removed, so
                ' duplicate copies of a log go together.
                varDatabaseOp.ExecuteQuery("delete from DeviceLogs where DeviceId = " + objLog.DeviceId.ToString + " and UserId='" + SqlText(objLog.UserId) + "' and LogDate =#" + objLog.LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "#", , True)
            End If
            varDatabaseOp.CloseConnection()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same range rule as GetDeviceLogs, read from BackupLogs; used to pick logs for
    ''' AddBackupLogsToDeviceLogs.
    ''' </summary>
    Sub GetBackupLogs(ByVal FromDate As Date, ByVal ToDate As Date, ByRef varDataSet As DataSet)
        Dim varDatabaseOp As New DatabaseOp
        varDatabaseOp.OpenConnection(SDKLockPassword)
        varDatabaseOp.ExecuteQuery("select * from BackupLogs where LogDate>=#" & FromDate.ToString("yyyy-MM-dd HH:mm:ss") & "# and LogDate<=#" & ToDate.ToString("yyyy-MM-dd HH:mm:ss") & "#", , True)
        varDataSet = varDatabaseOp.objDataSet
        varDatabaseOp.CloseConnection()
    End Sub

    ''' <summary>
    ''' Moves one log back from BackupLogs into DeviceLogs, mirroring AddDeviceLogsToBackupLogs: the
    ''' backup row is removed only when booDeleteLog is True and the insert succeeded. All errors
    ''' are swallowed. Unlike AddDeviceLog, the insert does not check for an existing copy first.
    ''' </summary>
    Sub AddBackupLogsToDeviceLogs(ByVal objLog As DeviceLog, ByVal booDeleteLog As Boolean)
        Try

            Dim varDatabaseOp As New DatabaseOp
            varDatabaseOp.OpenConnection(SDKLockPassword)
            Try
                ' The columns and formats match the DeviceLogs insert in AddDeviceLogs, with
                ' LogDate stored to the second.
                varDatabaseOp.ExecuteQuery("Insert into DeviceLogs (DeviceId,LogDate,UserId,FunctionCode,DownloadDate,IsManual,Direction,IsAttendance,AuthenticationMode) values(" + objLog.DeviceId.ToString + ",'" + objLog.LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "','" + SqlText(objLog.UserId) + "','" + SqlText(objLog.FunctionCode) + "','" + objLog.DownloadDate.ToString("yyyy-MM-dd HH:mm:ss") + "', " + Convert.ToInt32(objLog.IsManual).ToString + ",'" + SqlText(objLog.Direction) + "'," & Convert.ToInt32(objLog.IsAttendance) & ",'" & SqlText(objLog.AuthMode) & "')", , True)
            Catch ex As Exception
                ' A failed insert keeps the backup row so that the log is not lost from both
                ' tables.
                booDeleteLog = False
            End Try
            If booDeleteLog = True Then
                ' The match on device, user and LogDate to the second removes every backup copy of
                ' that log at once.
                varDatabaseOp.ExecuteQuery("delete from BackupLogs where DeviceId = " + objLog.DeviceId.ToString + " and UserId='" + SqlText(objLog.UserId) + "' and LogDate =#" + objLog.LogDate.ToString("yyyy-MM-dd HH:mm:ss") + "#", , True)
            End If
            varDatabaseOp.CloseConnection()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
