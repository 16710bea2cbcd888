Imports System.IO
Imports System.Windows.Forms
Imports DradaTix
Imports GalneNia
Imports GalneNiaTerminal
Imports Xunit

' The device screens (the Device* forms that frmEditDevice opens), each main path through
' the same DeviceOp (or, for Wi-Fi and GPRS, GalneNiaTcpClient) calls the screen makes, against the
' stand-in terminal run in-process on a free port; and the import of transactions from a USB file.
Public Class DeviceScreenTests
    Implements IDisposable

    Private Const Ok As GalneNiaErrorClass.ErrorType = GalneNiaErrorClass.ErrorType.SUCCESS
    ''' <summary>
    ''' Each test gets a new instance, and so its own terminal on a free port chosen by the system.
    ''' Dispose stops it after each test.
    ''' </summary>
    Private ReadOnly m_Terminal As New Terminal("1234")
    Private ReadOnly m_Port As Integer = m_Terminal.Start(0)

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Terminal.Stop()
    End Sub

    ' As every screen does: connect, then send the communication password.
    Private Function Connect() As DeviceOp
        Dim dev As New DeviceOp
        Dim err As String = ""
        ' err is passed as the assertion message, so a failed connect reports the terminal's
        ' reason.
        Assert.True(dev.ConnectToDevice("127.0.0.1", m_Port, err, 15000), err)
        dev.SetCommunicationPassword("1234")
        Return dev
    End Function

    <Fact>
    Public Sub DeviceUsersChangesAccessLevelDeletesAndClears()
        Dim dev As DeviceOp = Connect()
        ' User 1 starts with access level U; user 2 is given none.
        Dim users As New List(Of GalneNiaUser) From {New GalneNiaUser With {.UserId = "1", .UserName = "One", .AccessLevel = "U"}, New GalneNiaUser With {.UserId = "2", .UserName = "Two"}}
        Assert.Equal(Ok, dev.UploadUserList(users, 0).errType)
        ' Read, change and write back: GetUserDetails fills u, the edited copy goes back through
        ' EditUser, and a second read confirms the new level was kept.
        Dim u As New GalneNiaUser
        Assert.Equal(Ok, dev.GetUserDetails("1", u).errType)
        u.AccessLevel = "A"
        Assert.Equal(Ok, dev.EditUser(New List(Of GalneNiaUser) From {u}).errType)
        Assert.Equal(Ok, dev.GetUserDetails("1", u).errType)
        Assert.Equal("A", u.AccessLevel)
        Assert.Equal(Ok, dev.DeleteUser("2").errType)
        ' A deleted user is reported as User_Not_Found, not as an empty success.
        Assert.Equal(GalneNiaErrorClass.ErrorType.User_Not_Found, dev.GetUserDetails("2", u).errType)
        Assert.Equal(Ok, dev.ClearUsers().errType)
        ' Starting at -1 means the 0 asserted below can only have come from GetUsersCount after
        ' ClearUsers.
        Dim count As Integer = -1
        Assert.Equal(Ok, dev.GetUsersCount(count, 0, Nothing).errType)
        Assert.Equal(0, count)
    End Sub

    <Fact>
    Public Sub DeviceGroupsAddEditTimezonesDelete()
        Dim dev As DeviceOp = Connect()
        Assert.Equal(Ok, dev.AddDeviceGroup(New GalneNiaGroup With {.GroupId = 5, .Code = "NIGHT", .Description = "Night"}).errType)
        ' The edit finds the group by the same GroupId 5 and changes only the description.
        Assert.Equal(Ok, dev.EditDeviceGroup(New GalneNiaGroup With {.GroupId = 5, .Code = "NIGHT", .Description = "Late"}).errType)
        Dim groups As New List(Of GalneNiaGroup)
        Assert.Equal(Ok, dev.GetDeviceGroupList(groups).errType)
        Assert.Equal("Late", groups.Find(Function(g) g.GroupId = 5).Description)
        Dim zones As New List(Of GalneNiaGroupTimezones)
        Assert.Equal(Ok, dev.GetGroupTimezones(5, zones).errType)
        ' A group's timezone list has seven entries. The first entry is edited and later found by
        ' Day = 1, so the test relies on Day 1 coming first.
        Assert.Equal(7, zones.Count)
        zones(0).Start1 = "09:30"
        Assert.Equal(Ok, dev.UpdateGroupTimezones(zones).errType)
        ' A fresh list is used so the read-back cannot be confused with the edited objects still
        ' held.
        zones = New List(Of GalneNiaGroupTimezones)
        Assert.Equal(Ok, dev.GetGroupTimezones(5, zones).errType)
        Assert.Equal("09:30", zones.Find(Function(z) z.Day = 1).Start1)
        Assert.Equal(Ok, dev.DeleteDeviceGroup(5).errType)
        ' The list is cleared before the second read, so the Exists check sees only what the
        ' terminal returns.
        groups.Clear()
        Assert.Equal(Ok, dev.GetDeviceGroupList(groups).errType)
        Assert.False(groups.Exists(Function(g) g.GroupId = 5))
    End Sub

    <Fact>
    Public Sub DeviceFunctionsAddEditDelete()
        Dim dev As DeviceOp = Connect()
        Assert.Equal(Ok, dev.AddDeviceFunction(New GalneNiaFunction With {.FunctionId = 3, .Code = "IN", .Description = "In"}).errType)
        Assert.Equal(Ok, dev.EditDeviceFunction(New GalneNiaFunction With {.FunctionId = 3, .Code = "IN", .Description = "Main door"}).errType)
        Dim funs As New List(Of GalneNiaFunction)
        Assert.Equal(Ok, dev.GetDeviceFunctionList(funs).errType)
        ' Single also fails if the edit added a second function instead of replacing the first.
        Assert.Equal("Main door", funs.Single().Description)
        Assert.Equal(Ok, dev.DeleteDeviceFunction(3).errType)
        ' The list is cleared first, so Empty tests only the terminal's list after the delete.
        funs.Clear()
        Assert.Equal(Ok, dev.GetDeviceFunctionList(funs).errType)
        Assert.Empty(funs)
    End Sub

    <Fact>
    Public Sub DeviceGeneralSettingsReadBackSaved()
        Dim dev As DeviceOp = Connect()
        Dim sett As New GalneNiaDeviceSettings
        ' Settings are read first and changed in place, so the save sends the terminal's current
        ' values for every field the test does not touch.
        Assert.Equal(Ok, dev.GetDeviceSettings(sett).errType)
        sett.ScreensaverWaitTime = 3
        sett.DeviceId = "7"
        Assert.Equal(Ok, dev.SetDeviceSettings(sett).errType)
        Dim read As New GalneNiaDeviceSettings
        Assert.Equal(Ok, dev.GetDeviceSettings(read).errType)
        Assert.Equal(3, read.ScreensaverWaitTime)
        Assert.Equal("7", read.DeviceId)
    End Sub

    <Fact>
    Public Sub DeviceNetworkSettingsReadBackSaved()
        Dim dev As DeviceOp = Connect()
        ' ComPwd gets the same 1234 the terminal was started with; the assertion checks only the
        ' gateway.
        Dim info As New GalneNiaNetworkSettings With {.IP = "127.0.0.1", .Mask = "255.0.0.0", .Gateway = "127.0.0.254", .ComPwd = "1234"}
        Assert.Equal(Ok, dev.SetNetworkSettings(info).errType)
        Dim read As New GalneNiaNetworkSettings
        Assert.Equal(Ok, dev.GetNetworkSettings(read).errType)
        Assert.Equal("127.0.0.254", read.Gateway)
    End Sub

    <Fact>
    Public Sub DeviceWebserverSettingsReadBackSaved()
        Dim dev As DeviceOp = Connect()
        Dim info As New GalneNiaWebserverSettings With {.WebServerEnabled = 1, .WebServerURL = "http://10.0.0.5/push", .ProxyPort = 8080}
        Assert.Equal(Ok, dev.SetWebserverSettings(info).errType)
        Dim read As New GalneNiaWebserverSettings
        Assert.Equal(Ok, dev.GetWebserverSettings(read).errType)
        ' Both sides are compared as strings, so one assertion covers all three fields.
        Assert.Equal({"1", "http://10.0.0.5/push", "8080"}, {read.WebServerEnabled.ToString, read.WebServerURL, read.ProxyPort.ToString})
    End Sub

    ' The Wi-Fi and GPRS screens keep their own GalneNiaTcpClient: password first, then connect.
    Private Function ConnectClient() As GalneNiaTcpClient
        Dim client As New GalneNiaTcpClient
        client.SetCommunicationPassword("1234")
        Assert.Equal(Ok, client.ConnectToHost("127.0.0.1", m_Port).errType)
        Return client
    End Function

    <Fact>
    Public Sub DeviceWifiSettingsReadBackSavedAndEnable()
        Dim client As GalneNiaTcpClient = ConnectClient()
        Assert.Equal(Ok, client.setWifiSettings(New GalneNiaWifiSettings With {.WifiSSID = "OfficeNet", .WifiPasswd = "s3cret", .WifiSecurity = "WPA2PSK"}).errType)
        Dim read As New GalneNiaWifiSettings
        Assert.Equal(Ok, client.getWifiSettings(read).errType)
        Assert.Equal("OfficeNet", read.WifiSSID)
        ' EnableDisableWifi takes the flag as the string 1.
        Assert.Equal(Ok, client.EnableDisableWifi("1").errType)
        ' The client is disconnected here because Dispose stops only the terminal.
        client.Disconnect()
    End Sub

    <Fact>
    Public Sub DeviceGprsSettingsReadBackSaved()
        Dim client As GalneNiaTcpClient = ConnectClient()
        Assert.Equal(Ok, client.setGPRSSettings(New GalneNiaGPRSSettings With {.GprsAPNname = "internet.apn", .GprsAccessNo = "*99#"}).errType)
        Dim read As New GalneNiaGPRSSettings
        Assert.Equal(Ok, client.getGPRSSettings(read).errType)
        Assert.Equal("*99#", read.GprsAccessNo)
        client.Disconnect()
    End Sub

    <Fact>
    Public Sub DeviceDateTimeShowsTerminalClock()
        Dim dev As DeviceOp = Connect()
        Dim dateStr As String = "", timeStr As String = ""
        ' Date and time come back as two strings. Joined with a space, they must parse as one Date
        ' that lies within a minute of the host's clock.
        Assert.Equal(Ok, dev.GetDeviceDate(dateStr).errType)
        Assert.Equal(Ok, dev.GetDeviceTime(timeStr).errType)
        Dim d As Date
        Assert.True(Date.TryParse(dateStr & " " & timeStr, d))
        Assert.InRange(d, Now.AddMinutes(-1), Now.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub DeviceLogsListsRangeThenClears()
        ' The punches are stamped before connecting: two on one May day and one in June, so the
        ' May range below holds exactly the first two.
        m_Terminal.Punch("1", New Date(2024, 5, 6, 8, 0, 0))
        m_Terminal.Punch("2", New Date(2024, 5, 6, 9, 0, 0))
        m_Terminal.Punch("3", New Date(2024, 6, 1, 9, 0, 0))
        Dim dev As DeviceOp = Connect()
        Dim count As Integer
        Assert.Equal(Ok, dev.GetTransactionCount(count, #5/1/2024#, #5/31/2024#).errType)
        Assert.Equal(2, count)
        Dim logs As New List(Of GalneNiaTransaction)
        Assert.Equal(Ok, dev.GetTransactionLogs(#5/1/2024#, #5/31/2024#, logs).errType)
        ' The logs come back in punch order, user 1 then user 2.
        Assert.Equal({"1", "2"}, logs.Select(Function(l) l.UserId).ToArray())
        Assert.Equal(Ok, dev.ClearTransactionLogs().errType)
        ' After clearing, a range with no punches gives NO_DATA_AVAIALBLE, not SUCCESS with an
        ' empty list.
        Assert.Equal(GalneNiaErrorClass.ErrorType.NO_DATA_AVAIALBLE, dev.GetTransactionLogs(#1/1/2024#, Now, logs).errType)
    End Sub

    ' Tools > Import Transactions (Bio USB): a terminal's USB file goes to DeviceLogs of the chosen
    ' device; that device's "Function Code" direction takes each punch's own code.
    <Fact>
    Public Sub ImportTransactionsFromUsbStoresPunchesForChosenDevice()
        ' A random user id keeps the rows this test writes and counts apart from rows left by
        ' other tests or runs.
        Dim user As String = "U" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The device row is marked for attendance with direction Function Code, so imported
        ' punches take each record's own FunCode.
        JobScreens.Sql("insert into Devices (DeviceName, IPAddress, Direction, IsAttendance, RecordStatus, LastPingTimestamp) values (?, '127.0.0.1', 'Function Code', 1, 1, '2099-01-01')", "USB " & user)
        ' The new DeviceId is looked up by the unique name just inserted.
        Dim deviceId As Integer = CInt(JobScreens.Sql("select DeviceId from Devices where DeviceName = ?", "USB " & user))
        Dim file As String = Path.GetTempFileName()
        ' Writes two records for the user in the terminal's ISS XML form, an IN punch followed by
        ' an OUT punch.
        IO.File.WriteAllText(file, "<ISS><Record><UserId>" & user & "</UserId><TDate>2026-12-01 09:01:05</TDate><FunCode>IN</FunCode><Value>Finger</Value></Record>" &
                                   "<Record><UserId>" & user & "</UserId><TDate>2026-12-01 18:02:10</TDate><FunCode>OUT</FunCode><Value>Finger</Value></Record></ISS>")
        Dim frm As New frmImportTransactionsFromUSB
        frm.Show()
        Try
            ' Chooses the device and the file as a user would, then clicks Load before Download,
            ' inside JobScreens.WithDialogs.
            JobScreens.Find(Of ComboBox)(frm, "cmbDevice").SelectedValue = deviceId
            JobScreens.Find(Of TextBox)(frm, "txtFile").Text = file
            JobScreens.WithDialogs(Sub()
                                       JobScreens.Find(Of Button)(frm, "btnLoad").PerformClick()
                                       JobScreens.Find(Of Button)(frm, "btnDownload").PerformClick()
                                   End Sub)
        Finally
            ' The Finally block closes the form and deletes the temp file even when a click
            ' throws.
            frm.Close()
            IO.File.Delete(file)
        End Try
        ' The expected value is 2L because the count comes back boxed as a Long, and Assert.Equal
        ' compares the boxed types too.
        Assert.Equal(2L, JobScreens.Sql("select count(*) from DeviceLogs where DeviceId = ? and UserId = ?", deviceId, user))
        ' OUT is the second record's FunCode, stored as its direction because the device is set to
        ' Function Code.
        Assert.Equal("OUT", JobScreens.Sql("select Direction from DeviceLogs where DeviceId = ? and LogDate = '2026-12-01 18:02:10'", deviceId))
    End Sub
End Class
