Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Web.Script.Serialization

' The stand-in terminal (stubs/GalneNiaTerminal) uses the command codes and the framing below.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("GalneNiaTerminal")>

''' <summary>
''' Client of a GalneNia attendance terminal over TCP (port 8000). Every call returns a
''' GalneNiaErrorClass and never throws; a call on a closed client returns CONNECTION_ERROR. One
''' request is outstanding at a time; a reader thread per connection takes the replies and hands
''' the frames the terminal sends by itself (punches, fingerprint captures) to the delegates.
''' </summary>
Public Class GalneNiaTcpClient
    Public Delegate Sub PunchDelegate(ByVal sender As Object, ByVal message As String)
    Public Delegate Sub CaptureFpResponse(ByVal sender As Object, ByVal err As GalneNiaErrorClass, ByVal fp As GalneNiaCaptureFp)

    ''' <summary>
    ''' Called with the UserId of each punch the terminal pushes, on the reader thread.
    ''' </summary>
    Public objPunchDelegate As PunchDelegate

    ''' <summary>
    ''' Milliseconds to wait for the connection and for each reply.
    ''' </summary>
    Public Property ResponseTimeOut As Integer = 15000

    ''' <summary>
    ''' Matches the format of a user's TimeStamp, so fromDate keeps millisecond precision when a
    ''' TimeStamp is sent back as the next cursor.
    ''' </summary>
    Private Const TimeFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    ''' <summary>
    ''' Guards mTcp and mReplies and serializes requests: Exchange holds it from sending a request
    ''' until its reply is taken, so replies pair with requests in order. ConnectToHost and
    ''' Disconnect take it too; SyncLock is reentrant, so their nested calls on the same thread do
    ''' not deadlock.
    ''' </summary>
    Private ReadOnly mLock As New Object
    Private mTcp As TcpClient
    ''' <summary>
    ''' Replies as (code, payload), queued by the current connection's reader thread; a new
    ''' collection per connection keeps a late reply from an old connection out of the new one.
    ''' </summary>
    Private mReplies As BlockingCollection(Of KeyValuePair(Of Short, String))
    ''' <summary>
    ''' Nothing until SetCommunicationPassword is first called; from then on it is resent after
    ''' every connect.
    ''' </summary>
    Private mPassword As String
    ''' <summary>
    ''' Read by the reader thread without the lock; StartCapture and StopCapture swap it.
    ''' </summary>
    Private mCapture As CaptureFpResponse

    ''' <summary>
    ''' Tears down any previous connection first, so calling this again on a connected client is a
    ''' reconnect.
    ''' </summary>
    Public Function ConnectToHost(ByVal ip As String, ByVal port As Integer) As GalneNiaErrorClass
        SyncLock mLock
            Disconnect()
            Dim tcp As New TcpClient
            Try
                ' Wait returns False on timeout, while a refused or failed connect surfaces as an
                ' AggregateException, hence GetBaseException below to reach the socket's own
                ' message.
                If Not tcp.ConnectAsync(ip, port).Wait(ResponseTimeOut) Then
                    tcp.Close()
                    Return Result(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, "No answer from " & ip & ":" & port & ".")
                End If
            Catch ex As Exception
                tcp.Close()
                Return Result(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, "Unable to connect to " & ip & ":" & port & ": " & ex.GetBaseException.Message)
            End Try
            mTcp = tcp
            mReplies = New BlockingCollection(Of KeyValuePair(Of Short, String))
            ' The reader receives its own client and queue instead of reading the fields, so after
            ' a reconnect an old reader that ends closes and completes only its own objects.
            Dim reader As New Thread(AddressOf ReadLoop)
            ' Background, so a reader blocked on a read does not keep the application running at
            ' exit.
            reader.IsBackground = True
            reader.Start(New Object() {tcp, mReplies})
        End SyncLock
        ' A wrong password does not fail the connect: the caller may set the right one next, and
        ' until then the terminal refuses every request.
        If mPassword IsNot Nothing Then SetCommunicationPassword(mPassword)
        Return Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Connected to " & ip & ":" & port & ".")
    End Function

    ''' <summary>
    ''' Only closes the socket; the reader thread's blocking read then fails, and it closes and
    ''' completes its own queue. Calling this on a closed client does nothing more and still reports
    ''' SUCCESS.
    ''' </summary>
    Public Function Disconnect() As GalneNiaErrorClass
        SyncLock mLock
            If mTcp IsNot Nothing Then mTcp.Close()
            mTcp = Nothing
        End SyncLock
        Return Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Disconnected.")
    End Function

    ''' <summary>
    ''' Keeps the password for later connections and, when connected, authenticates with it.
    ''' </summary>
    Public Function SetCommunicationPassword(ByVal password As String) As Boolean
        ' Stored even when not connected; the exchange then returns CONNECTION_ERROR and this
        ' returns False, but ConnectToHost uses the stored password on the next connect.
        mPassword = password
        ' Authentication goes through Exchange like any request, so it waits for
        ' RSP_AUTHENTICATE_OK under the same lock and timeout.
        Return Exchange(GalneNiaCommand.CMD_AUTHENTICATE, GalneNiaCommand.RSP_AUTHENTICATE_OK, password).errType = GalneNiaErrorClass.ErrorType.SUCCESS
    End Function

    Public Function getUsersCount(ByRef userCount As Integer, ByVal groupId As Integer, ByVal fromDate As Date) As GalneNiaErrorClass
        ' The request's JSON keys come from the anonymous type's property names, so GroupId and
        ' FromTime are the names sent to the terminal.
        Return Fetch(GalneNiaCommand.CMD_GETUSERSCOUNT, GalneNiaCommand.RSP_GETUSERSCOUNT_OK, New With {.GroupId = groupId, .FromTime = fromDate.ToString(TimeFormat, CultureInfo.InvariantCulture)}, userCount)
    End Function

    ''' <summary>
    ''' One page of users (with fingerprints and face) changed after fromDate, oldest first;
    ''' NORECODRFOUND when there is none.
    ''' </summary>
    Public Function getUsersList(ByRef userList As List(Of GalneNiaUser), ByVal groupId As Integer, ByVal fromDate As Date) As GalneNiaErrorClass
        ' Each call returns at most GETUSERLISTWITHFPLIMIT users; to read everything, call again
        ' with the last user's TimeStamp as fromDate until NORECODRFOUND.
        Return Fetch(GalneNiaCommand.CMD_GETALLUSERWITHFP, GalneNiaCommand.RSP_GETALLUSERWITHFP_OK, New With {.GroupId = groupId, .FromTime = fromDate.ToString(TimeFormat, CultureInfo.InvariantCulture), .Max = GalneNiaCommand.GETUSERLISTWITHFPLIMIT}, userList)
    End Function

    ''' <summary>
    ''' Every user id on the terminal, read in pages.
    ''' </summary>
    Public Function getUserIdList(ByRef userIdList As List(Of String)) As GalneNiaErrorClass
        Dim ids As New List(Of String)
        Dim page As List(Of String) = Nothing
        Dim err As GalneNiaErrorClass
        Do
            ' Keyset paging: the first request sends an empty After, each later one the last id
            ' received so far. Example with a limit of 100 and 250 ids: pages of 100, 100 and 50,
            ' and the short page ends the loop.
            err = Fetch(GalneNiaCommand.CMD_GETUSERIDS, GalneNiaCommand.RSP_GETUSERIDS_OK, New With {.After = If(ids.Count = 0, "", ids(ids.Count - 1)), .Max = GalneNiaCommand.GETUSERLISTLIMIT}, page)
            ' A failure on any page discards the ids read so far and leaves userIdList unchanged.
            If err.errType <> GalneNiaErrorClass.ErrorType.SUCCESS Then Return err
            ids.AddRange(page)
        Loop While page.Count = GalneNiaCommand.GETUSERLISTLIMIT
        userIdList = ids
        Return err
    End Function

    Public Function getUserDetails(ByVal userId As String, ByRef info As GalneNiaUser) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETUSERDETAILS, GalneNiaCommand.RSP_GETUSERDETAILS_OK, userId, info)
    End Function

    ''' <summary>
    ''' Adds or updates the users, in chunks. A blank Fp or Face keeps what the terminal holds.
    ''' groupId -1 keeps each user's GId.
    ''' </summary>
    Public Function uploadUserList(ByRef userList As List(Of GalneNiaUser), ByVal groupId As Integer) As GalneNiaErrorClass
        ' Overwrites GId on the caller's own objects, so the list shows the new group afterwards;
        ' any negative groupId keeps each user's GId.
        If groupId >= 0 Then
            For Each u As GalneNiaUser In userList
                u.GId = groupId
            Next
        End If
        Dim err As GalneNiaErrorClass = Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Success.")
        ' Example with a limit of 50 and 120 users: i is 0, 50 and 100, and the last GetRange
        ' takes Math.Min(50, 20) = 20 users. An empty list sends nothing and returns SUCCESS.
        For i As Integer = 0 To userList.Count - 1 Step GalneNiaCommand.BULKADD_USER_LIMIT
            err = Exchange(GalneNiaCommand.CMD_BULKADDUSERWITHFP, GalneNiaCommand.RSP_BULKADDUSERWITHFP_OK, userList.GetRange(i, Math.Min(GalneNiaCommand.BULKADD_USER_LIMIT, userList.Count - i)))
            ' Chunks already sent stay on the terminal; the returned error is that of the first
            ' failed chunk.
            If err.errType <> GalneNiaErrorClass.ErrorType.SUCCESS Then Exit For
        Next
        Return err
    End Function

    Public Function deleteUser(ByVal userId As String) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_DELETEUSER, GalneNiaCommand.RSP_DELETEUSER_OK, userId)
    End Function

    Public Function updateUserPicture(ByVal info As GalneNiaUserPicture) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_UPDATEUSERPIC, GalneNiaCommand.RSP_UPDATEUSERPIC_OK, info)
    End Function

    Public Function getLastDeletedUserTime(ByRef timeStamp As Date) As GalneNiaErrorClass
        Dim text As String = Nothing
        Dim err As GalneNiaErrorClass = Fetch(GalneNiaCommand.CMD_GETDELETETIMESTAMP, GalneNiaCommand.RSP_GETDELETETIMESTAMP_OK, Nothing, text)
        ' Parsed with the invariant culture, like the times this client sends. When TryParse fails
        ' it has already set timeStamp to Date.MinValue; on a failed Fetch timeStamp is untouched.
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS AndAlso Not Date.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, timeStamp) Then
            Return Result(GalneNiaErrorClass.ErrorType.UNKNOWNEROR, "Unreadable time stamp '" & text & "'.")
        End If
        Return err
    End Function

    Public Function getGroupList(ByRef groupList As List(Of GalneNiaGroup)) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETALLGROUPS, GalneNiaCommand.RSP_GETALLGROUPS_OK, Nothing, groupList)
    End Function

    Public Function addGroup(ByVal info As GalneNiaGroup) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_ADDGROUP, GalneNiaCommand.RSP_ADDGROUP_OK, info)
    End Function

    Public Function updateGroup(ByVal info As GalneNiaGroup) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_UPDATEGROUP, GalneNiaCommand.RSP_UPDATEGROUP_OK, info)
    End Function

    Public Function deleteGroup(ByVal groupId As Integer) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_DELETEGROUP, GalneNiaCommand.RSP_DELETEGROUP_OK, groupId)
    End Function

    Public Function getGroupTimezones(ByVal groupId As Integer, ByRef list As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETTIMEZONES, GalneNiaCommand.RSP_GETTIMEZONES_OK, groupId, list)
    End Function

    Public Function updateGroupTimezones(ByVal list As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETTIMEZONES, GalneNiaCommand.RSP_SETTIMEZONES_OK, list)
    End Function

    Public Function getFunctionList(ByRef funList As List(Of GalneNiaFunction)) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETALLFUNCTIONS, GalneNiaCommand.RSP_GETALLFUNCTIONS_OK, Nothing, funList)
    End Function

    Public Function addFunction(ByVal info As GalneNiaFunction) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_ADDFUNCTION, GalneNiaCommand.RSP_ADDFUNCTION_OK, info)
    End Function

    Public Function updateFunction(ByVal info As GalneNiaFunction) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_UPDATEFUNCTION, GalneNiaCommand.RSP_UPDATEFUNCTION_OK, info)
    End Function

    Public Function deleteFunction(ByVal funId As Integer) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_DELETEFUNCTION, GalneNiaCommand.RSP_DELETEFUNCTION_OK, funId)
    End Function

    Public Function getDeviceSettings(ByRef info As GalneNiaDeviceSettings) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETDEVICESETTINGS, GalneNiaCommand.RSP_GETDEVICESETTINGS_OK, Nothing, info)
    End Function

    Public Function setDeviceSettings(ByVal info As GalneNiaDeviceSettings) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETDEVICESETTINGS, GalneNiaCommand.RSP_SETDEVICESETTINGS_OK, info)
    End Function

    Public Function getNetworkSettings(ByRef info As GalneNiaNetworkSettings) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETNETWORKSETTINGS, GalneNiaCommand.RSP_GETNETWORKSETTINGS_OK, Nothing, info)
    End Function

    Public Function setNetworkSettings(ByVal info As GalneNiaNetworkSettings) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETNETWORKSETTINGS, GalneNiaCommand.RSP_SETNETWORKSETTINGS_OK, info)
    End Function

    Public Function getWebserverSettings(ByRef info As GalneNiaWebserverSettings) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETWEBSERVERSETTINGS, GalneNiaCommand.RSP_GETWEBSERVERSETTINGS_OK, Nothing, info)
    End Function

    Public Function setWebserverSettings(ByVal info As GalneNiaWebserverSettings) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETWEBSERVERSETTINGS, GalneNiaCommand.RSP_SETWEBSERVERSETTINGS_OK, info)
    End Function

    Public Function getWifiSettings(ByRef info As GalneNiaWifiSettings) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETWIFISETTINGS, GalneNiaCommand.RSP_GETWIFISETTINGS_OK, Nothing, info)
    End Function

    Public Function setWifiSettings(ByVal info As GalneNiaWifiSettings) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETWIFISETTINGS, GalneNiaCommand.RSP_SETWIFISETTINGS_OK, info)
    End Function

    ''' <summary>
    ''' flag "1" turns Wi-Fi on, "0" off.
    ''' </summary>
    Public Function EnableDisableWifi(ByVal flag As String) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_ENABLEWIFI, GalneNiaCommand.RSP_ENABLEWIFI_OK, flag)
    End Function

    Public Function getGPRSSettings(ByRef info As GalneNiaGPRSSettings) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETGPRSSETTINGS, GalneNiaCommand.RSP_GETGPRSSETTINGS_OK, Nothing, info)
    End Function

    Public Function setGPRSSettings(ByVal info As GalneNiaGPRSSettings) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETGPRSSETTINGS, GalneNiaCommand.RSP_SETGPRSSETTINGS_OK, info)
    End Function

    ''' <summary>
    ''' "yyyy-MM-dd"
    ''' </summary>
    Public Function getDeviceDate(ByRef currentDate As String) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETDEVICEDATE, GalneNiaCommand.RSP_GETDEVICEDATE_OK, Nothing, currentDate)
    End Function

    Public Function setDeviceDate(ByVal currentDate As String) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETDEVICEDATE, GalneNiaCommand.RSP_SETDEVICEDATE_OK, currentDate)
    End Function

    ''' <summary>
    ''' "HH:mm:ss"
    ''' </summary>
    Public Function getDeviceTime(ByRef currentTime As String) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETDEVICETIME, GalneNiaCommand.RSP_GETDEVICETIME_OK, Nothing, currentTime)
    End Function

    Public Function setDeviceTime(ByVal currentTime As String) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SETDEVICETIME, GalneNiaCommand.RSP_SETDEVICETIME_OK, currentTime)
    End Function

    Public Function getSystemInfo(ByRef info As String) As GalneNiaErrorClass
        Return Fetch(GalneNiaCommand.CMD_GETSYSTEMINFO, GalneNiaCommand.RSP_GETSYSTEMINFO_OK, Nothing, info)
    End Function

    Public Function getDeviceSerialNumber(ByRef serialNumber As String) As GalneNiaErrorClass
        Dim details As GalneNiaDeviceDetails = Nothing
        ' Only SerialNumber is taken from the system parameters reply.
        Dim err As GalneNiaErrorClass = Fetch(GalneNiaCommand.CMD_GETSYSTEMPARAMETERS, GalneNiaCommand.RSP_GETSYSTEMPARAMETERS_OK, Nothing, details)
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then serialNumber = details.SerialNumber
        Return err
    End Function

    ''' <summary>
    ''' Number of punches after fromDate up to toDate.
    ''' </summary>
    Public Function getTransactionsCount(ByRef count As Integer, ByVal fromDate As Date, ByVal toDate As Date) As GalneNiaErrorClass
        ' Both bounds are sent with milliseconds in the invariant format.
        Return Fetch(GalneNiaCommand.CMD_GETTRANSACTIONCOUNT, GalneNiaCommand.RSP_GETTRANSACTIONCOUNT_OK, New With {.FromTime = fromDate.ToString(TimeFormat, CultureInfo.InvariantCulture), .ToTime = toDate.ToString(TimeFormat, CultureInfo.InvariantCulture)}, count)
    End Function

    ''' <summary>
    ''' One page of punches after fromDate up to toDate, oldest first; NORECODRFOUND when there is
    ''' none. A page never ends inside a second.
    ''' </summary>
    Public Function getTransactionLogs(ByVal fromDate As Date, ByVal toDate As Date, ByRef logList As List(Of GalneNiaTransaction)) As GalneNiaErrorClass
        ' Each call returns at most GETTRANSACTIONLIMIT punches; the bounds use the same
        ' millisecond format as getTransactionsCount.
        Return Fetch(GalneNiaCommand.CMD_GETTRANSACTIONLOGS, GalneNiaCommand.RSP_GETTRANSACTIONLOGS_OK, New With {.FromTime = fromDate.ToString(TimeFormat, CultureInfo.InvariantCulture), .ToTime = toDate.ToString(TimeFormat, CultureInfo.InvariantCulture), .Max = GalneNiaCommand.GETTRANSACTIONLIMIT}, logList)
    End Function

    Public Function clearUsers() As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_CLEARUSERS, GalneNiaCommand.RSP_CLEARUSERS_OK, Nothing)
    End Function

    Public Function clearTransactions() As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_CLEARTRANSACTIONS, GalneNiaCommand.RSP_CLEARTRANSACTIONS_OK, Nothing)
    End Function

    Public Function updateFirmware(ByVal firmware() As Byte) As GalneNiaErrorClass
        Dim err As GalneNiaErrorClass = Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Success.")
        ' Example with a limit of 4096 and 10000 bytes: offsets 0, 4096 and 8192, the last chunk
        ' 1808 bytes. Offset and Total count raw image bytes, while the Base64 text of each chunk
        ' is about a third larger. An empty image sends no request and returns SUCCESS.
        For offset As Integer = 0 To firmware.Length - 1 Step GalneNiaCommand.FIRMWARE_UPDATE_LIMIT
            Dim chunk As String = Convert.ToBase64String(firmware, offset, Math.Min(GalneNiaCommand.FIRMWARE_UPDATE_LIMIT, firmware.Length - offset))
            err = Exchange(GalneNiaCommand.CMD_UPDATEFIRMWARE, GalneNiaCommand.RSP_UPDATEFIRMWARE_OK, New With {.Offset = offset, .Total = firmware.Length, .Data = chunk})
            ' A failed chunk stops the upload; what the terminal received before stays sent.
            If err.errType <> GalneNiaErrorClass.ErrorType.SUCCESS Then Exit For
        Next
        Return err
    End Function

    Public Function restartDevice() As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_SYSTEMRESTART, GalneNiaCommand.RSP_SYSTEMRESTART_OK, Nothing)
    End Function

    ''' <summary>
    ''' The terminal answers at once and sends the captured fingerprint later to captureFp.
    ''' </summary>
    Public Function StartCapture(ByVal captureFp As CaptureFpResponse) As GalneNiaErrorClass
        ' Set before the request so a capture frame arriving right after the OK reply already
        ' finds the handler; it stays set if the request fails.
        mCapture = captureFp
        Return Exchange(GalneNiaCommand.CMD_CAPTUREFP, GalneNiaCommand.RSP_CAPTUREFP_OK, Nothing)
    End Function

    ''' <summary>
    ''' Stops passing captures on; the terminal has no stop command.
    ''' </summary>
    Public Function StopCapture() As GalneNiaErrorClass
        ' A capture frame the reader thread is already handling may still reach the old handler,
        ' as the reader copies the field before calling it.
        mCapture = Nothing
        Return Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Success.")
    End Function

    Public Function unlockDoor(ByVal unlockTimeInSec As Integer) As GalneNiaErrorClass
        ' Same command as lockDoor; only the Lock flag in the payload tells them apart.
        Return Exchange(GalneNiaCommand.CMD_UNLOCKDOOR, GalneNiaCommand.RSP_UNLOCKDOOR_OK, New With {.Seconds = unlockTimeInSec, .Lock = False})
    End Function

    Public Function lockDoor(ByVal lockTimeInSec As Integer) As GalneNiaErrorClass
        Return Exchange(GalneNiaCommand.CMD_UNLOCKDOOR, GalneNiaCommand.RSP_UNLOCKDOOR_OK, New With {.Seconds = lockTimeInSec, .Lock = True})
    End Function

    ''' <summary>
    ''' Friend so the assembly named in InternalsVisibleTo can build the same result objects.
    ''' </summary>
    Friend Shared Function Result(ByVal errType As GalneNiaErrorClass.ErrorType, ByVal msg As String) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = errType
        err.msg = msg
        Return err
    End Function

    ''' <summary>
    ''' Sends one request and waits for its reply. The reply's payload goes to reply on okCode;
    ''' any other code carries a GalneNiaErrorClass. A send failure or a missing reply closes the
    ''' connection, as the stream is then out of step.
    ''' </summary>
    Private Function Exchange(ByVal cmd As Short, ByVal okCode As Short, ByVal data As Object, Optional ByRef reply As String = Nothing) As GalneNiaErrorClass
        Dim frame As KeyValuePair(Of Short, String) = Nothing
        SyncLock mLock
            ' Checked under the lock, so a concurrent Disconnect call cannot close the client
            ' between this check and the write.
            If mTcp Is Nothing Then Return Result(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, "Not connected to the device.")
            Try
                ' A request with no data is sent as an empty payload, not as the JSON text null.
                WriteFrame(mTcp.GetStream, cmd, If(data Is Nothing, "", NewSerializer.Serialize(data)))
                ' If the reader has ended, its queue is complete and TryTake returns False at once
                ' instead of waiting the full timeout.
                If Not mReplies.TryTake(frame, ResponseTimeOut) Then
                    ' Closing here also keeps a reply that arrives after the timeout from being
                    ' taken as the answer to a later request, since the next connection gets a new
                    ' queue.
                    Disconnect()
                    Return Result(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, "The device did not answer.")
                End If
            Catch ex As Exception
                Disconnect()
                Return Result(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, "Connection to the device lost: " & ex.Message)
            End Try
        End SyncLock
        ' The reply is compared and parsed outside the lock, so another thread may send its
        ' request while this one deserializes.
        If frame.Key = okCode Then
            reply = frame.Value
            Return Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Success.")
        End If
        Try
            ' An error reply carries a JSON GalneNiaErrorClass; one that cannot be read or has an
            ' empty msg falls through to the generic UNKNOWNEROR naming the code received.
            Dim err As GalneNiaErrorClass = NewSerializer.Deserialize(Of GalneNiaErrorClass)(frame.Value)
            If err IsNot Nothing AndAlso err.msg <> "" Then Return err
        Catch ex As Exception
        End Try
        Return Result(GalneNiaErrorClass.ErrorType.UNKNOWNEROR, "Unexpected reply " & frame.Key & " from the device.")
    End Function

    ''' <summary>
    ''' Exchange, then reads the reply into value; value is left as it was on failure.
    ''' </summary>
    Private Function Fetch(Of T)(ByVal cmd As Short, ByVal okCode As Short, ByVal data As Object, ByRef value As T) As GalneNiaErrorClass
        Dim reply As String = Nothing
        Dim err As GalneNiaErrorClass = Exchange(cmd, okCode, data, reply)
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            Try
                ' Example: Fetch(Of Integer) on the reply "42" sets value to 42; a reply that is
                ' not valid JSON for T returns UNKNOWNEROR and value keeps what it held.
                value = NewSerializer.Deserialize(Of T)(reply)
            Catch ex As Exception
                Return Result(GalneNiaErrorClass.ErrorType.UNKNOWNEROR, "Unreadable reply from the device: " & ex.Message)
            End Try
        End If
        Return err
    End Function

    Private Sub ReadLoop(ByVal state As Object)
        ' Thread.Start passes a single object, so the client and its queue arrive packed in an
        ' array.
        Dim parts() As Object = CType(state, Object())
        Dim tcp As TcpClient = CType(parts(0), TcpClient)
        Dim replies As BlockingCollection(Of KeyValuePair(Of Short, String)) = CType(parts(1), BlockingCollection(Of KeyValuePair(Of Short, String)))
        Dim code As Short
        Dim payload As String = Nothing
        Try
            While ReadFrame(tcp.GetStream, code, payload)
                ' A payload that cannot be read or a handler that throws is swallowed here, so one
                ' bad frame does not end the connection.
                Try
                    ' Frames the terminal sends by itself are recognised by code; any other frame
                    ' is taken as the reply to the outstanding request.
                    If code = GalneNiaCommand.CMD_IDENTIFYUSER Then
                        ' Copied to a local so a field set to Nothing between the check and the
                        ' call cannot fail. Handlers run on this thread, so a slow one delays
                        ' reading the next frame and can make a waiting Exchange time out.
                        Dim punch As PunchDelegate = objPunchDelegate
                        If punch IsNot Nothing Then punch(Me, NewSerializer.Deserialize(Of GalneNiaTransaction)(payload).UserId)
                    ElseIf code = GalneNiaCommand.CMD_CAPTUREFPRSP Then
                        Dim capture As CaptureFpResponse = mCapture
                        If capture IsNot Nothing Then capture(Me, Result(GalneNiaErrorClass.ErrorType.SUCCESS, "Success."), NewSerializer.Deserialize(Of GalneNiaCaptureFp)(payload))
                    ElseIf code = GalneNiaCommand.CMD_CAPTUREFPRSP_ERROR Then
                        Dim capture As CaptureFpResponse = mCapture
                        If capture IsNot Nothing Then capture(Me, NewSerializer.Deserialize(Of GalneNiaErrorClass)(payload), Nothing)
                    Else
                        replies.Add(New KeyValuePair(Of Short, String)(code, payload))
                    End If
                Catch ex As Exception
                End Try
            End While
        Catch ex As Exception
        End Try
        ' Reached when the peer closes or a read fails, including after Disconnect closes the
        ' client; completing the queue wakes any Exchange waiting in TryTake.
        tcp.Close()
        replies.CompleteAdding()
    End Sub
End Class

''' <summary>
''' One frame each way: the command or reply code (Int16), the payload length in bytes (Int32),
''' both little-endian, then the payload, JSON in UTF-8 (may be empty).
''' </summary>
Friend Module GalneNiaFrame
    Friend Function NewSerializer() As JavaScriptSerializer
        Dim serializer As New JavaScriptSerializer
        ' Lifted so large replies, such as user lists with fingerprints and faces, are not
        ' rejected by the serializer's default length limit.
        serializer.MaxJsonLength = Integer.MaxValue
        Return serializer
    End Function

    Friend Sub WriteFrame(ByVal stream As Stream, ByVal code As Short, ByVal payload As String)
        Dim body() As Byte = Encoding.UTF8.GetBytes(payload)
        ' The VB bound is the last index, so the frame is 6 header bytes plus the body; the
        ' payload "{}" gives an 8-byte frame.
        Dim frame(5 + body.Length) As Byte
        ' BitConverter writes in the machine's byte order, which gives the little-endian framing
        ' on little-endian processors.
        BitConverter.GetBytes(code).CopyTo(frame, 0)
        BitConverter.GetBytes(body.Length).CopyTo(frame, 2)
        body.CopyTo(frame, 6)
        stream.Write(frame, 0, frame.Length)
    End Sub

    ''' <summary>
    ''' False when the connection has closed.
    ''' </summary>
    Friend Function ReadFrame(ByVal stream As Stream, ByRef code As Short, ByRef payload As String) As Boolean
        ' Six header bytes: the code in bytes 0 and 1, the length in bytes 2 to 5.
        Dim head(5) As Byte
        If Not ReadAll(stream, head) Then Return False
        code = BitConverter.ToInt16(head, 0)
        ' A length of 0 gives an empty array, so ReadAll returns at once and payload is "".
        Dim body(BitConverter.ToInt32(head, 2) - 1) As Byte
        If Not ReadAll(stream, body) Then Return False
        payload = Encoding.UTF8.GetString(body)
        Return True
    End Function

    Private Function ReadAll(ByVal stream As Stream, ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            ' Read may return fewer bytes than asked, so it loops until the buffer is full; 0
            ' means the peer closed the connection.
            Dim n As Integer = stream.Read(buffer, done, buffer.Length - done)
            If n <= 0 Then Return False
            done += n
        End While
        Return True
    End Function
End Module
