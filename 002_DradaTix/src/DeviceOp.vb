Imports GalneNia
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Thin wrapper over GalneNiaTcpClient. Each instance owns one client and one connection, so
''' operations on a device go through the instance that connected. Most methods pass their arguments
''' straight to the SDK and return its error object; callers must check errType, because no
''' exception is raised on failure.
''' </summary>
Public Class DeviceOp

    Private Shared Clients As New Dictionary(Of String, GalneNiaTcpClient)
    Private Client As New GalneNiaTcpClient
    Private serialNo As String
    ''' <summary>
    ''' Tracks only connects and disconnects made through this wrapper.
    ''' </summary>
    Private isCnnt As Boolean = False

    ''' <summary>
    ''' Connect to a remote Device
    ''' </summary>
    ''' <param name="ipAddress">IP Address of a FenreNorStar Device</param>
    ''' <param name="port">Port number (8000)</param>
    ''' <param name="errMessage">Error message string will be copied here on failure</param>
    ''' <returns>True on success &amp; False on failure</returns>
    Public Function ConnectToDevice(ByVal ipAddress As String, Optional ByVal port As Integer = 8000, Optional ByRef errMessage As String = Nothing, Optional ByVal Timeout As Integer = 15000) As Boolean
        ' The timeout is set before ConnectToHost, so it is already in place for the first
        ' exchange. The value is passed through unchanged.
        Client.ResponseTimeOut = Timeout
        Dim res As GalneNiaErrorClass = Client.ConnectToHost(ipAddress, port)
        ' errMessage is overwritten on every call, including on success. Use the return value, not
        ' the message, to detect failure.
        errMessage = res.msg
        If res.errType = GalneNiaErrorClass.ErrorType.SDK_Success Then
            ' A failed connect leaves the flag as it was.
            isCnnt = True
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Disconnect the active connection
    ''' </summary>
    ''' <returns>True on success &amp; False on failure</returns>
    Public Function DisconnectFromDevice() As Boolean
        ' If Disconnect fails, isCnnt stays True and IsConnected keeps reporting a connection.
        Dim res As GalneNiaErrorClass = Client.Disconnect
        If res.errType = GalneNiaErrorClass.ErrorType.SDK_Success Then
            isCnnt = False
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the wrapper's flag. It does not check the socket, so a connection dropped by the
    ''' device still reads as connected.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Return isCnnt
    End Function


    ''' <summary>
    ''' Call this after ConnectToDevice and before any request that needs the password. The SDK's
    ''' Boolean result is returned without interpretation.
    ''' </summary>
    Public Function SetCommunicationPassword(ByVal password As String) As Boolean
        Return Client.SetCommunicationPassword(password)
    End Function

    ''' <summary>
    ''' Gets Users Count
    ''' </summary>
    ''' <param name="userCount">Users count will be copied here</param>
    Public Function GetUsersCount(ByRef userCount As Integer, Optional ByVal groupId As Integer = -1, Optional ByVal fromDate As Date = Nothing) As GalneNiaErrorClass
        ' The defaults are passed on as they are. A Date left as Nothing in Visual Basic is
        ' DateTime.MinValue, 0001-01-01 00:00:00.
        Return Client.getUsersCount(userCount, groupId, fromDate)
    End Function

    ''' <summary>
    ''' Gets the user list
    ''' </summary>
    ''' <param name="userList">User list will be copied here on success</param>
    ''' <returns>GalneNiaErrorClass</returns>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetAllUser(ByRef userList As List(Of GalneNiaUser), Optional ByVal groupId As Integer = -1, Optional ByVal fromDate As Date = Nothing) As GalneNiaErrorClass
        ' Same defaults as GetUsersCount. userList is ByRef, so the SDK may replace the caller's
        ' list instance.
        Return Client.getUsersList(userList, groupId, fromDate)
    End Function


    ''' <summary>
    ''' Get the  User IDs list
    ''' </summary>
    ''' <param name="userIdList">User List will be copied here on success</param>
    Public Function GetUserIdList(ByRef userIdList As List(Of String)) As GalneNiaErrorClass
        Return Client.getUserIdList(userIdList)
    End Function

    ''' <summary>
    ''' Get details of a single user
    ''' </summary>
    ''' <param name="userId">User Id of the user to be enquired</param>
    ''' <param name="info">User info will be copied here</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetUserDetails(ByVal userId As String, ByRef info As GalneNiaUser) As GalneNiaErrorClass
        Return Client.getUserDetails(userId, info)
    End Function

    ''' <summary>
    ''' Update user details with fingerprint/card data to device
    ''' </summary>
    ''' <param name="userList">User List to be sent</param>
    Public Function EditUser(ByVal userList As List(Of GalneNia.GalneNiaUser)) As GalneNiaErrorClass
        ' Same SDK call as UploadUserList, but always with group -1 and the list passed ByVal.
        Return Client.uploadUserList(userList, -1)
    End Function

    ''' <summary>
    '''  Delete a user by userid
    ''' </summary>
    ''' <param name="userId">Userid of the user to be deleted</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function DeleteUser(ByVal userId As String) As GalneNiaErrorClass
        Return Client.deleteUser(userId)
    End Function


    ''' <summary>
    ''' Upload Picture details
    ''' </summary>
    ''' <param name="info">User picture info</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function UploadUserPicture(ByVal info As GalneNiaUserPicture) As GalneNiaErrorClass
        Return Client.updateUserPicture(info)
    End Function

    ''' <summary>
    ''' Get latest user deletion updated timestamp
    ''' </summary>
    ''' <param name="timeStamp">Last Time stamp copied here on success</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetLastDeletedUserTime(ByRef timeStamp As Date) As GalneNiaErrorClass
        Return Client.getLastDeletedUserTime(timeStamp)
    End Function

    ''' <summary>
    ''' Upload/Get the user list
    ''' </summary>
    ''' <param name="userList">User list</param>
    ''' <param name="groupId">Group Id to be uploaded</param>
    Public Function UploadUserList(ByRef userList As List(Of GalneNia.GalneNiaUser), ByVal groupId As Integer) As GalneNiaErrorClass
        ' ByRef, so the list the caller holds may be replaced by the SDK.
        Return Client.uploadUserList(userList, groupId)
    End Function

    ''' <summary>
    ''' Get the Access Groups
    ''' </summary>
    ''' <param name="groupList">Copy the group list here</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetDeviceGroupList(ByRef groupList As List(Of GalneNiaGroup)) As GalneNiaErrorClass
        Return Client.getGroupList(groupList)
    End Function

    ''' <summary>
    ''' Add a new Access group
    ''' </summary>
    ''' <param name="info">Group info</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function AddDeviceGroup(ByVal info As GalneNiaGroup) As GalneNiaErrorClass
        Return Client.addGroup(info)
    End Function

    Public Function EditDeviceGroup(ByVal info As GalneNiaGroup) As GalneNiaErrorClass
        Return Client.updateGroup(info)
    End Function

    Public Function DeleteDeviceGroup(ByVal groupid As Integer) As GalneNiaErrorClass
        Return Client.deleteGroup(groupid)
    End Function

    ''' <summary>
    ''' Get Group timezones
    ''' </summary>
    ''' <param name="groupId">Group Id</param>
    ''' <param name="groupTimeZoneList">Group timezone list</param>
    ''' <returns>Returns GalneNiaErrorClass object</returns>
    Public Function GetGroupTimezones(ByVal groupId As Integer, ByRef groupTimeZoneList As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        Return Client.getGroupTimezones(groupId, groupTimeZoneList)
    End Function

    ''' <summary>
    ''' Update Group Timezones
    ''' </summary>
    ''' <param name="groupTimeZoneList">Group Timezones</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function UpdateGroupTimezones(ByVal groupTimeZoneList As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        Return Client.updateGroupTimezones(groupTimeZoneList)
    End Function

    ''' <summary>
    ''' Get the Device Functions List
    ''' </summary>
    ''' <param name="funList">Copy the function list here</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetDeviceFunctionList(ByRef funList As List(Of GalneNiaFunction)) As GalneNiaErrorClass
        Return Client.getFunctionList(funList)
    End Function

    ''' <summary>
    ''' Add a new Device function
    ''' </summary>
    ''' <param name="info">Function info</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function AddDeviceFunction(ByVal info As GalneNiaFunction) As GalneNiaErrorClass
        Return Client.addFunction(info)
    End Function

    Public Function EditDeviceFunction(ByVal info As GalneNiaFunction) As GalneNiaErrorClass
        Return Client.updateFunction(info)
    End Function

    Public Function DeleteDeviceFunction(ByVal funid As Integer) As GalneNiaErrorClass
        Return Client.deleteFunction(funid)
    End Function

    ''' <summary>
    ''' Get device's workcode settings (Not supported in FenreNorLITE)
    ''' </summary>
    Public Function GetDeviceSettings(ByRef info As GalneNiaDeviceSettings) As GalneNiaErrorClass
        ' Workcode settings only. The summary marks this as unsupported on FenreNorLITE.
        Return Client.getDeviceSettings(info)
    End Function

    ''' <summary>
    ''' Set workcode settings to device (Not supported in FenreNorLITE)
    ''' </summary>
    ''' <param name="info">Device Settings</param>
    Public Function SetDeviceSettings(ByVal info As GalneNiaDeviceSettings) As GalneNiaErrorClass
        Return Client.setDeviceSettings(info)
    End Function

    ''' <summary>
    ''' Get Network settings
    ''' </summary>
    ''' <param name="info">Network Settings copied here on success</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetNetworkSettings(ByRef info As GalneNiaNetworkSettings) As GalneNiaErrorClass
        Return Client.getNetworkSettings(info)
    End Function

    ''' <summary>
    ''' Set Network settings to device
    ''' </summary>
    ''' <param name="info">Network Settings</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function SetNetworkSettings(ByVal info As GalneNiaNetworkSettings) As GalneNiaErrorClass
        ' The client stays connected on the address it opened with. Any change to the address is
        ' not reflected in this connection.
        Return Client.setNetworkSettings(info)
    End Function

    Public Function GetWebserverSettings(ByRef info As GalneNiaWebserverSettings) As GalneNiaErrorClass
        Return Client.getWebserverSettings(info)
    End Function

    Public Function SetWebserverSettings(ByVal info As GalneNiaWebserverSettings) As GalneNiaErrorClass
        Return Client.setWebserverSettings(info)
    End Function


    ''' <summary>
    ''' Get device date (yyyy-MM-dd)
    ''' </summary>
    ''' <param name="currentDate">Copy device date here</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetDeviceDate(ByRef currentDate As String) As GalneNiaErrorClass
        Return Client.getDeviceDate(currentDate)
    End Function

    ''' <summary>
    ''' Set device date (yyyy-MM-dd)
    ''' </summary>
    ''' <param name="currentDate">Device date in string</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function SetDeviceDate(ByVal currentDate As String) As GalneNiaErrorClass
        Return Client.setDeviceDate(currentDate)
    End Function

    ''' <summary>
    ''' Get device time (hh.mm.ss)
    ''' </summary>
    ''' <param name="currentTime">Copy device time here</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function GetDeviceTime(ByRef currentTime As String) As GalneNiaErrorClass
        Return Client.getDeviceTime(currentTime)
    End Function

    ''' <summary>
    ''' Set device time (hh.mm.ss)
    ''' </summary>
    ''' <param name="currentTime">Device time in string</param>
    ''' <remarks>Use the error.errType to find out whether the call was success or failure.</remarks>
    Public Function SetDeviceTime(ByVal currentTime As String) As GalneNiaErrorClass
        Return Client.setDeviceTime(currentTime)
    End Function

    ''' <summary>
    ''' Get Device Date Time (yyyy-MM-dd HH:mm:ss)
    ''' </summary>
    ''' <param name="currentDateTime">Copy current date time here</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetDeviceDateTime(ByRef currentDateTime As String) As GalneNiaErrorClass

        ' The date and time come from two separate requests and are joined here.
        Dim currentDate As String = ""
        Dim currentTime As String = ""
        ' This value stays in place unless both requests succeed. Callers should check the
        ' returned error rather than parse this string.
        currentDateTime = "1900-01-01 00:00:00.000"

        Dim res As GalneNiaErrorClass = Client.getDeviceDate(currentDate)
        If (res.errType = GalneNiaErrorClass.ErrorType.SDK_Success) Then

            res = Client.getDeviceTime(currentTime)
            If (res.errType = GalneNiaErrorClass.ErrorType.SDK_Success) Then
                ' Joined with a single space. Each part keeps the format the device returned:
                ' "date" and "time" give "date time".
                currentDateTime = currentDate + " " + currentTime
            End If

        End If

        ' This is the error from the last request made: the date request if it failed, otherwise
        ' the time request.
        Return res

    End Function

    ''' <summary>
    ''' Get System Information
    ''' </summary>
    ''' <param name="info">Information</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetSystemInformation(ByRef info As String) As GalneNiaErrorClass
        Return Client.getSystemInfo(info)
    End Function

    ''' <summary>
    ''' Get Serial Number
    ''' </summary>
    ''' <param name="serialNumber">Serial Number</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetDeviceSerialNumber(ByRef serialNumber As String) As GalneNiaErrorClass
        Return Client.getDeviceSerialNumber(serialNumber)
    End Function

    ''' <summary>
    ''' Get Transactions count
    ''' </summary>
    ''' <param name="fromDate">From Date</param>
    ''' <param name="toDate">To Date</param>
    ''' <param name="count">[Output]</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetTransactionCount(ByRef count As Integer, ByVal fromDate As Date, ByVal toDate As Date) As GalneNiaErrorClass
        Return Client.getTransactionsCount(count, fromDate, toDate)
    End Function


    ''' <summary>
    ''' Update Firmware
    ''' </summary>
    ''' <param name="firmware">Firmware</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function UpdateFirmware(ByVal firmware() As Byte) As GalneNiaErrorClass
        ' The firmware bytes are passed to the SDK unchanged.
        Return Client.updateFirmware(firmware)
    End Function

    ''' <summary>
    ''' Restart device
    ''' </summary>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function RestartDevice() As GalneNiaErrorClass
        Return Client.restartDevice()
    End Function


    ''' <summary>
    ''' Get Logs
    ''' </summary>
    ''' <param name="fromDate">From Date</param>
    ''' <param name="toDate">To Date</param>
    ''' <param name="logList">Log List</param>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function GetTransactionLogs(ByVal fromDate As Date, ByVal toDate As Date, ByRef logList As List(Of GalneNiaTransaction)) As GalneNiaErrorClass
        Return Client.getTransactionLogs(fromDate, toDate, logList)
    End Function

    ''' <summary>
    ''' Clear all users in device
    ''' </summary>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function ClearUsers() As GalneNiaErrorClass
        Return Client.clearUsers()
    End Function

    ''' <summary>
    ''' Clear Transaction Logs
    ''' </summary>
    ''' <returns>GalneNiaErrorClass object</returns>
    Public Function ClearTransactionLogs() As GalneNiaErrorClass
        Return Client.clearTransactions()
    End Function

    ''' <summary>
    ''' The SDK calls captureFpDelegate with capture results. End the capture with StopCapture on
    ''' the same instance.
    ''' </summary>
    Public Function StartCapture(ByVal captureFpDelegate As GalneNiaTcpClient.CaptureFpResponse) As GalneNiaErrorClass
        Return Client.StartCapture(captureFpDelegate)
    End Function

    Public Function StopCapture() As GalneNiaErrorClass
        Return Client.StopCapture
    End Function

    ''' <summary>
    ''' The value is passed to the SDK unchanged.
    ''' </summary>
    Public Function UnlockDoor(ByVal unlockTimeInSec As Integer) As GalneNiaErrorClass
        Return Client.unlockDoor(unlockTimeInSec)
    End Function

    Public Function LockDoor(ByVal lockTimeInSec As Integer) As GalneNiaErrorClass
        Return Client.lockDoor(lockTimeInSec)
    End Function

End Class
