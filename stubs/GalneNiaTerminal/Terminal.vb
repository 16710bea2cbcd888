' Stand-in for the GalneNia attendance terminal, the device the program reaches on TCP port 8000
' (no real one is to be had here). It speaks the framing of GalneNia.GalneNiaTcpClient, serves
' several connections at once and keeps users, fingerprints, faces, pictures, groups, time zones,
' functions, settings (device, network, web server, Wi-Fi, GPRS), its date and time and the punches
' in memory. With a communication password set, a connection that has not sent it is refused.
' Each line typed on standard input, "userId" or "userId yyyy-MM-dd HH:mm:ss", is a punch: it
' becomes a transaction and is pushed to the connected clients.
' Start: mono GalneNiaTerminal.exe [port [password]]   (defaults: 8000, no password)
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports GalneNia

Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim terminal As New Terminal(If(args.Length > 1, args(1), ""))
        Dim port As Integer = terminal.Start(If(args.Length > 0, CInt(args(0)), 8000))
        Console.WriteLine("GalneNia stand-in terminal listening on 127.0.0.1:" & port & ". Type a punch: userId [yyyy-MM-dd HH:mm:ss]")
        Dim line As String = Console.ReadLine()
        While line IsNot Nothing
            Dim parts() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim time As Date = Nothing
            If parts.Length = 1 OrElse (parts.Length = 3 AndAlso Date.TryParseExact(parts(1) & " " & parts(2), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, time)) Then
                terminal.Punch(parts(0), time)
                Console.WriteLine("Punch recorded for " & parts(0) & ".")
            ElseIf parts.Length > 0 Then
                Console.WriteLine("Type: userId [yyyy-MM-dd HH:mm:ss]")
            End If
            line = Console.ReadLine()
        End While
        ' Standard input is closed: go on serving.
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class Terminal
    Private Const StampFormat As String = "yyyy-MM-dd HH:mm:ss.fff"

    Private Class Session
        Public Stream As NetworkStream
        Public Authenticated As Boolean

        Public Sub Send(ByVal reply As KeyValuePair(Of Short, String))
            SyncLock Me
                WriteFrame(Stream, reply.Key, reply.Value)
            End SyncLock
        End Sub
    End Class

    Private mListener As TcpListener
    Private mPassword As String
    Private mSessions As New List(Of Session)
    Private mClockOffset As TimeSpan
    Private mUsers As New Dictionary(Of String, GalneNiaUser)
    Private mPictures As New Dictionary(Of String, String)
    Private mLastStamp As Date
    Private mDeleteStamp As New Date(1900, 1, 1)
    Private mGroups As New List(Of GalneNiaGroup)
    Private mTimezones As New Dictionary(Of Integer, List(Of GalneNiaGroupTimezones))
    Private mFunctions As New List(Of GalneNiaFunction)
    Private mLogs As New List(Of GalneNiaTransaction)
    Private mDeviceSettings As New GalneNiaDeviceSettings
    Private mNetwork As New GalneNiaNetworkSettings
    Private mWebserver As New GalneNiaWebserverSettings
    Private mWifi As New GalneNiaWifiSettings
    Private mWifiEnabled As String = "0"
    Private mGprs As New GalneNiaGPRSSettings

    Public Sub New(ByVal password As String)
        mPassword = password
        ' Factory state: one group, 0, the group the upload dialogs offer first.
        mGroups.Add(New GalneNiaGroup With {.GroupId = 0, .Code = "DEF", .Description = "Default group"})
        mNetwork.IP = "127.0.0.1"
        mNetwork.Mask = "255.0.0.0"
        mNetwork.Gateway = "127.0.0.1"
        mWifi.WifiSecurity = "WPA2PSK"
    End Sub

    ''' <summary>
    ''' Listens on 127.0.0.1 at port (0: a free port) and returns the port.
    ''' </summary>
    Public Function Start(ByVal port As Integer) As Integer
        mListener = New TcpListener(IPAddress.Loopback, port)
        mListener.Start()
        Dim accept As New Thread(AddressOf AcceptLoop)
        accept.IsBackground = True
        accept.Start()
        Return CType(mListener.LocalEndpoint, IPEndPoint).Port
    End Function

    Public Sub [Stop]()
        mListener.Stop()
        SyncLock Me
            For Each s As Session In mSessions
                s.Stream.Close()
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Records a punch (at the terminal's clock when time is not given) and pushes it to every
    ''' authenticated connection.
    ''' </summary>
    Public Sub Punch(ByVal userId As String, Optional ByVal time As Date = Nothing)
        SyncLock Me
            Dim log As New GalneNiaTransaction
            log.UserId = userId
            log.TDate = If(time = Nothing, DeviceNow, time).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Dim defaultFunction As GalneNiaFunction = mFunctions.Find(Function(f) f.IsDefault = 1)
            log.FunCode = If(defaultFunction Is Nothing, "", defaultFunction.Code)
            log.Value = "Id"
            mLogs.Add(log)
            For Each s As Session In mSessions.FindAll(Function(x) x.Authenticated)
                Try
                    s.Send(Ok(GalneNiaCommand.CMD_IDENTIFYUSER, log))
                Catch ex As Exception
                End Try
            Next
        End SyncLock
    End Sub

    Private Sub AcceptLoop()
        Try
            While True
                Dim client As TcpClient = mListener.AcceptTcpClient()
                Dim worker As New Thread(AddressOf Serve)
                worker.IsBackground = True
                worker.Start(client)
            End While
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub Serve(ByVal state As Object)
        Dim client As TcpClient = CType(state, TcpClient)
        Dim s As New Session
        s.Stream = client.GetStream()
        Dim code As Short
        Dim payload As String = Nothing
        SyncLock Me
            s.Authenticated = (mPassword = "")
            mSessions.Add(s)
        End SyncLock
        Try
            While ReadFrame(s.Stream, code, payload)
                Dim reply As KeyValuePair(Of Short, String)
                SyncLock Me
                    Try
                        reply = Handle(s, code, payload)
                    Catch ex As Exception
                        reply = Fail(0, GalneNiaErrorClass.ErrorType.INVALID_INPUT, "Invalid input: " & ex.Message)
                    End Try
                End SyncLock
                s.Send(reply)
            End While
        Catch ex As Exception
        End Try
        SyncLock Me
            mSessions.Remove(s)
        End SyncLock
        client.Close()
    End Sub

    Private Function Handle(ByVal s As Session, ByVal code As Short, ByVal payload As String) As KeyValuePair(Of Short, String)
        Dim js As Web.Script.Serialization.JavaScriptSerializer = NewSerializer()
        Dim req As Object = If(payload = "", Nothing, js.DeserializeObject(payload))
        If code = GalneNiaCommand.CMD_AUTHENTICATE Then
            s.Authenticated = (mPassword = "" OrElse CStr(req) = mPassword)
            If s.Authenticated Then Return Ok(GalneNiaCommand.RSP_AUTHENTICATE_OK)
            Return Fail(GalneNiaCommand.RSP_AUTHENTICATE_ERROR, GalneNiaErrorClass.ErrorType.ACCESS_DENIED, "Wrong communication password.")
        End If
        If Not s.Authenticated Then
            Return Fail(GalneNiaCommand.RSP_ACCESS_DENIED, GalneNiaErrorClass.ErrorType.ACCESS_DENIED, "Access denied: wrong communication password.")
        End If
        Select Case code
            Case GalneNiaCommand.CMD_GETUSERSCOUNT
                Return Ok(GalneNiaCommand.RSP_GETUSERSCOUNT_OK, SelectUsers(req).Count)
            Case GalneNiaCommand.CMD_GETALLUSERWITHFP
                Dim users As List(Of GalneNiaUser) = SelectUsers(req)
                If users.Count = 0 Then Return Fail(GalneNiaCommand.RSP_GETALLUSERWITHFP_ERROR, GalneNiaErrorClass.ErrorType.NORECODRFOUND, "No more users.")
                Return Ok(GalneNiaCommand.RSP_GETALLUSERWITHFP_OK, users.Take(CInt(req("Max"))).ToList())
            Case GalneNiaCommand.CMD_GETUSERIDS
                Dim ids As List(Of String) = mUsers.Keys.Where(Function(id) String.CompareOrdinal(id, CStr(req("After"))) > 0).ToList()
                ids.Sort(StringComparer.Ordinal)
                Return Ok(GalneNiaCommand.RSP_GETUSERIDS_OK, ids.Take(CInt(req("Max"))).ToList())
            Case GalneNiaCommand.CMD_GETUSERDETAILS
                If Not mUsers.ContainsKey(CStr(req)) Then Return Fail(GalneNiaCommand.RSP_GETUSERDETAILS_ERROR, GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, "User " & CStr(req) & " does not exist.")
                Return Ok(GalneNiaCommand.RSP_GETUSERDETAILS_OK, mUsers(CStr(req)))
            Case GalneNiaCommand.CMD_BULKADDUSERWITHFP
                For Each u As GalneNiaUser In js.Deserialize(Of List(Of GalneNiaUser))(payload)
                    Dim old As GalneNiaUser = Nothing
                    mUsers.TryGetValue(u.UserId, old)
                    ' A blank fingerprint or face keeps the stored one.
                    If u.Fp = "" Then
                        u.Fp = If(old Is Nothing, "", old.Fp)
                        u.FpCount = If(old Is Nothing, 0, old.FpCount)
                    End If
                    If u.FpCount <= 0 Then u.FpCount = If(u.Fp = "", 0, 1)
                    If u.Face = "" Then u.Face = If(old Is Nothing, "", old.Face)
                    u.FaceCount = If(u.Face = "", 0, 1)
                    u.TimeStamp = NextStamp()
                    mUsers(u.UserId) = u
                Next
                Return Ok(GalneNiaCommand.RSP_BULKADDUSERWITHFP_OK)
            Case GalneNiaCommand.CMD_DELETEUSER
                If Not mUsers.Remove(CStr(req)) Then Return Fail(GalneNiaCommand.RSP_DELETEUSER_ERROR, GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, "User " & CStr(req) & " does not exist.")
                mPictures.Remove(CStr(req))
                mDeleteStamp = DeviceNow()
                Return Ok(GalneNiaCommand.RSP_DELETEUSER_OK)
            Case GalneNiaCommand.CMD_UPDATEUSERPIC
                Dim picture As GalneNiaUserPicture = js.Deserialize(Of GalneNiaUserPicture)(payload)
                If Not mUsers.ContainsKey(picture.UserId) Then Return Fail(GalneNiaCommand.RSP_UPDATEUSERPIC_ERROR, GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, "User " & picture.UserId & " does not exist.")
                mPictures(picture.UserId) = picture.UserPicture
                Return Ok(GalneNiaCommand.RSP_UPDATEUSERPIC_OK)
            Case GalneNiaCommand.CMD_GETDELETETIMESTAMP
                Return Ok(GalneNiaCommand.RSP_GETDELETETIMESTAMP_OK, mDeleteStamp.ToString(StampFormat, CultureInfo.InvariantCulture))
            Case GalneNiaCommand.CMD_CLEARUSERS
                mUsers.Clear()
                mPictures.Clear()
                mDeleteStamp = DeviceNow()
                Return Ok(GalneNiaCommand.RSP_CLEARUSERS_OK)

            Case GalneNiaCommand.CMD_GETALLGROUPS
                Return Ok(GalneNiaCommand.RSP_GETALLGROUPS_OK, mGroups)
            Case GalneNiaCommand.CMD_ADDGROUP, GalneNiaCommand.CMD_UPDATEGROUP
                Dim group As GalneNiaGroup = js.Deserialize(Of GalneNiaGroup)(payload)
                Dim index As Integer = mGroups.FindIndex(Function(g) g.GroupId = group.GroupId)
                If code = GalneNiaCommand.CMD_ADDGROUP Then
                    If index >= 0 Then Return Fail(GalneNiaCommand.RSP_ADDGROUP_ERROR, GalneNiaErrorClass.ErrorType.GROUP_EXISTS, "Group " & group.GroupId & " exists.")
                    mGroups.Add(group)
                    Return Ok(GalneNiaCommand.RSP_ADDGROUP_OK)
                End If
                If index < 0 Then Return Fail(GalneNiaCommand.RSP_UPDATEGROUP_ERROR, GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, "Group " & group.GroupId & " does not exist.")
                mGroups(index) = group
                Return Ok(GalneNiaCommand.RSP_UPDATEGROUP_OK)
            Case GalneNiaCommand.CMD_DELETEGROUP
                If mGroups.RemoveAll(Function(g) g.GroupId = CInt(req)) = 0 Then Return Fail(GalneNiaCommand.RSP_DELETEGROUP_ERROR, GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, "Group " & CInt(req) & " does not exist.")
                mTimezones.Remove(CInt(req))
                Return Ok(GalneNiaCommand.RSP_DELETEGROUP_OK)
            Case GalneNiaCommand.CMD_GETTIMEZONES
                Dim groupId As Integer = CInt(req)
                If Not mGroups.Exists(Function(g) g.GroupId = groupId) Then Return Fail(GalneNiaCommand.RSP_GETTIMEZONES_ERROR, GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, "Group " & groupId & " does not exist.")
                If Not mTimezones.ContainsKey(groupId) Then
                    mTimezones(groupId) = Enumerable.Range(1, 7).Select(Function(d) New GalneNiaGroupTimezones With {.Day = d, .GroupId = groupId}).ToList()
                End If
                Return Ok(GalneNiaCommand.RSP_GETTIMEZONES_OK, mTimezones(groupId))
            Case GalneNiaCommand.CMD_SETTIMEZONES
                Dim days As List(Of GalneNiaGroupTimezones) = js.Deserialize(Of List(Of GalneNiaGroupTimezones))(payload)
                mTimezones(days(0).GroupId) = days
                Return Ok(GalneNiaCommand.RSP_SETTIMEZONES_OK)

            Case GalneNiaCommand.CMD_GETALLFUNCTIONS
                Return Ok(GalneNiaCommand.RSP_GETALLFUNCTIONS_OK, mFunctions)
            Case GalneNiaCommand.CMD_ADDFUNCTION, GalneNiaCommand.CMD_UPDATEFUNCTION
                Dim fun As GalneNiaFunction = js.Deserialize(Of GalneNiaFunction)(payload)
                Dim index As Integer = mFunctions.FindIndex(Function(f) f.FunctionId = fun.FunctionId)
                If code = GalneNiaCommand.CMD_ADDFUNCTION Then
                    If index >= 0 Then Return Fail(GalneNiaCommand.RSP_ADDFUNCTION_ERROR, GalneNiaErrorClass.ErrorType.FUNCTION_EXISTS, "Function " & fun.FunctionId & " exists.")
                    mFunctions.Add(fun)
                    Return Ok(GalneNiaCommand.RSP_ADDFUNCTION_OK)
                End If
                If index < 0 Then Return Fail(GalneNiaCommand.RSP_UPDATEFUNCTION_ERROR, GalneNiaErrorClass.ErrorType.FUNCTION_DOESNOT_EXIST, "Function " & fun.FunctionId & " does not exist.")
                mFunctions(index) = fun
                Return Ok(GalneNiaCommand.RSP_UPDATEFUNCTION_OK)
            Case GalneNiaCommand.CMD_DELETEFUNCTION
                If mFunctions.RemoveAll(Function(f) f.FunctionId = CInt(req)) = 0 Then Return Fail(GalneNiaCommand.RSP_DELETEFUNCTION_ERROR, GalneNiaErrorClass.ErrorType.FUNCTION_DOESNOT_EXIST, "Function " & CInt(req) & " does not exist.")
                Return Ok(GalneNiaCommand.RSP_DELETEFUNCTION_OK)

            Case GalneNiaCommand.CMD_GETDEVICESETTINGS
                Return Ok(GalneNiaCommand.RSP_GETDEVICESETTINGS_OK, mDeviceSettings)
            Case GalneNiaCommand.CMD_SETDEVICESETTINGS
                mDeviceSettings = js.Deserialize(Of GalneNiaDeviceSettings)(payload)
                Return Ok(GalneNiaCommand.RSP_SETDEVICESETTINGS_OK)
            Case GalneNiaCommand.CMD_GETNETWORKSETTINGS
                mNetwork.ComPwd = mPassword
                Return Ok(GalneNiaCommand.RSP_GETNETWORKSETTINGS_OK, mNetwork)
            Case GalneNiaCommand.CMD_SETNETWORKSETTINGS
                ' ComPwd is the password later connections must send.
                mNetwork = js.Deserialize(Of GalneNiaNetworkSettings)(payload)
                mPassword = mNetwork.ComPwd
                Return Ok(GalneNiaCommand.RSP_SETNETWORKSETTINGS_OK)
            Case GalneNiaCommand.CMD_GETWEBSERVERSETTINGS
                Return Ok(GalneNiaCommand.RSP_GETWEBSERVERSETTINGS_OK, mWebserver)
            Case GalneNiaCommand.CMD_SETWEBSERVERSETTINGS
                mWebserver = js.Deserialize(Of GalneNiaWebserverSettings)(payload)
                Return Ok(GalneNiaCommand.RSP_SETWEBSERVERSETTINGS_OK)
            Case GalneNiaCommand.CMD_GETWIFISETTINGS
                Return Ok(GalneNiaCommand.RSP_GETWIFISETTINGS_OK, mWifi)
            Case GalneNiaCommand.CMD_SETWIFISETTINGS
                mWifi = js.Deserialize(Of GalneNiaWifiSettings)(payload)
                Return Ok(GalneNiaCommand.RSP_SETWIFISETTINGS_OK)
            Case GalneNiaCommand.CMD_ENABLEWIFI
                mWifiEnabled = CStr(req)
                Return Ok(GalneNiaCommand.RSP_ENABLEWIFI_OK)
            Case GalneNiaCommand.CMD_GETGPRSSETTINGS
                Return Ok(GalneNiaCommand.RSP_GETGPRSSETTINGS_OK, mGprs)
            Case GalneNiaCommand.CMD_SETGPRSSETTINGS
                mGprs = js.Deserialize(Of GalneNiaGPRSSettings)(payload)
                Return Ok(GalneNiaCommand.RSP_SETGPRSSETTINGS_OK)

            Case GalneNiaCommand.CMD_GETDEVICEDATE
                Return Ok(GalneNiaCommand.RSP_GETDEVICEDATE_OK, DeviceNow().ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
            Case GalneNiaCommand.CMD_SETDEVICEDATE
                Dim day As Date = Date.ParseExact(CStr(req), "yyyy-MM-dd", CultureInfo.InvariantCulture)
                mClockOffset = day.Add(DeviceNow().TimeOfDay) - Date.Now
                Return Ok(GalneNiaCommand.RSP_SETDEVICEDATE_OK)
            Case GalneNiaCommand.CMD_GETDEVICETIME
                Return Ok(GalneNiaCommand.RSP_GETDEVICETIME_OK, DeviceNow().ToString("HH:mm:ss", CultureInfo.InvariantCulture))
            Case GalneNiaCommand.CMD_SETDEVICETIME
                Dim time As Date = Date.ParseExact(CStr(req), "HH:mm:ss", CultureInfo.InvariantCulture)
                mClockOffset = DeviceNow().Date.Add(time.TimeOfDay) - Date.Now
                Return Ok(GalneNiaCommand.RSP_SETDEVICETIME_OK)

            Case GalneNiaCommand.CMD_GETTRANSACTIONCOUNT
                Return Ok(GalneNiaCommand.RSP_GETTRANSACTIONCOUNT_OK, SelectLogs(req).Count)
            Case GalneNiaCommand.CMD_GETTRANSACTIONLOGS
                Dim logs As List(Of GalneNiaTransaction) = SelectLogs(req)
                ' A page never ends inside a second: the next page starts after the last TDate.
                Dim count As Integer = Math.Min(CInt(req("Max")), logs.Count)
                While count > 0 AndAlso count < logs.Count AndAlso logs(count).TDate = logs(count - 1).TDate
                    count += 1
                End While
                If count = 0 Then Return Fail(GalneNiaCommand.RSP_GETTRANSACTIONLOGS_ERROR, GalneNiaErrorClass.ErrorType.NORECODRFOUND, "No records found.")
                Return Ok(GalneNiaCommand.RSP_GETTRANSACTIONLOGS_OK, logs.GetRange(0, count))
            Case GalneNiaCommand.CMD_CLEARTRANSACTIONS
                mLogs.Clear()
                Return Ok(GalneNiaCommand.RSP_CLEARTRANSACTIONS_OK)
        End Select
        Return Fail(0, GalneNiaErrorClass.ErrorType.ERR_NOT_SUPPORTED, "Command " & code & " is not supported by this terminal.")
    End Function

    ''' <summary>
    ''' Users of the group (-1: all) changed after FromTime, oldest first.
    ''' </summary>
    Private Function SelectUsers(ByVal req As Object) As List(Of GalneNiaUser)
        Dim groupId As Integer = CInt(req("GroupId"))
        Dim fromTime As Date = ParseTime(req("FromTime"))
        Return mUsers.Values.Where(Function(u) (groupId = -1 OrElse u.GId = groupId) AndAlso ParseTime(u.TimeStamp) > fromTime).OrderBy(Function(u) u.TimeStamp, StringComparer.Ordinal).ToList()
    End Function

    ''' <summary>
    ''' Punches after FromTime up to ToTime, oldest first.
    ''' </summary>
    Private Function SelectLogs(ByVal req As Object) As List(Of GalneNiaTransaction)
        Dim fromTime As Date = ParseTime(req("FromTime"))
        Dim toTime As Date = ParseTime(req("ToTime"))
        Return mLogs.Where(Function(l) ParseTime(l.TDate) > fromTime AndAlso ParseTime(l.TDate) <= toTime).OrderBy(Function(l) l.TDate, StringComparer.Ordinal).ToList()
    End Function

    Private Shared Function ParseTime(ByVal text As Object) As Date
        Return Date.Parse(CStr(text), CultureInfo.InvariantCulture)
    End Function

    Private Function DeviceNow() As Date
        Return Date.Now + mClockOffset
    End Function

    ''' <summary>
    ''' A user's time stamp: unique and increasing, so that paging by it loses no user.
    ''' </summary>
    Private Function NextStamp() As String
        Dim now As Date = DeviceNow()
        now = now.AddTicks(-(now.Ticks Mod TimeSpan.TicksPerMillisecond))
        If now <= mLastStamp Then now = mLastStamp.AddMilliseconds(1)
        mLastStamp = now
        Return now.ToString(StampFormat, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Ok(ByVal code As Short, Optional ByVal value As Object = Nothing) As KeyValuePair(Of Short, String)
        Return New KeyValuePair(Of Short, String)(code, If(value Is Nothing, "", NewSerializer().Serialize(value)))
    End Function

    Private Shared Function Fail(ByVal code As Short, ByVal errType As GalneNiaErrorClass.ErrorType, ByVal msg As String) As KeyValuePair(Of Short, String)
        Return New KeyValuePair(Of Short, String)(code, NewSerializer().Serialize(GalneNiaTcpClient.Result(errType, msg)))
    End Function
End Class
