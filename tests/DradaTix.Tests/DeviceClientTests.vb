Imports System.Threading
Imports GalneNia
Imports GalneNiaTerminal
Imports Xunit

' The device jobs through DradaTix's DeviceOp (as the forms call it) and GalneNiaTcpClient against
' the stand-in terminal, run in-process on a free port.
Public Class DeviceClientTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own terminal. Starting it
    ''' on port 0 lets the system choose a free port, which Start returns. Dispose stops the
    ''' terminal after the test.
    ''' </summary>
    Private ReadOnly m_Terminal As New Terminal("1234")
    Private ReadOnly m_Port As Integer = m_Terminal.Start(0)
    Private ReadOnly m_Device As New DradaTix.DeviceOp

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Device.DisconnectFromDevice()
        m_Terminal.Stop()
    End Sub

    Private Sub Connect()
        ' Here the password is sent after connecting; the TCP client test below sets it before
        ' ConnectToHost.
        Assert.True(m_Device.ConnectToDevice("127.0.0.1", m_Port, Nothing, 15000))
        m_Device.SetCommunicationPassword("1234")
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedWithMessage()
        ' The connection itself succeeds with the wrong password. The refusal, with a message
        ' naming the password, comes on the first command.
        Assert.True(m_Device.ConnectToDevice("127.0.0.1", m_Port, Nothing, 15000))
        m_Device.SetCommunicationPassword("0000")
        Dim count As Integer
        Dim err As GalneNiaErrorClass = m_Device.GetUsersCount(count)
        Assert.Equal(GalneNiaErrorClass.ErrorType.ACCESS_DENIED, err.errType)
        Assert.Contains("password", err.msg)
    End Sub

    <Fact>
    Public Sub StoppedTerminalAndClosedClientGiveConnectionError()
        Connect()
        Assert.True(m_Device.DisconnectFromDevice())
        Dim count As Integer
        ' After DisconnectFromDevice, a command returns CONNECTION_ERROR instead of throwing.
        Assert.Equal(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, m_Device.GetUsersCount(count).errType)
        m_Terminal.Stop()
        Dim msg As String = Nothing
        ' With the terminal stopped, ConnectToDevice returns False and fills the message passed
        ' in.
        Assert.False(m_Device.ConnectToDevice("127.0.0.1", m_Port, msg, 15000))
        Assert.False(String.IsNullOrEmpty(msg))
    End Sub

    ' Upload in chunks, page back as the monitor does (cursor = last TimeStamp) until NORECODRFOUND;
    ' an upload with a blank fingerprint keeps the stored one.
    <Fact>
    Public Sub UploadedUsersPageBackAndBlankFpKeepsStoredOne()
        Connect()
        Dim users As New List(Of GalneNiaUser)
        ' Creates seven users, each with a Base64 one-byte fingerprint holding its own number, so
        ' user 3's fingerprint can be recognised later.
        For i As Integer = 1 To 7
            users.Add(New GalneNiaUser With {.UserId = i.ToString, .UserName = "User " & i, .Fp = Convert.ToBase64String(New Byte() {CByte(i)})})
        Next
        Assert.Equal(GalneNiaErrorClass.ErrorType.SUCCESS, m_Device.UploadUserList(users, 0).errType)
        ' The edit gives only a new name and leaves Fp blank.
        Dim edit As New List(Of GalneNiaUser) From {New GalneNiaUser With {.UserId = "3", .UserName = "Renamed"}}
        Assert.Equal(GalneNiaErrorClass.ErrorType.SUCCESS, m_Device.EditUser(edit).errType)

        Dim read As New List(Of GalneNiaUser)
        ' Date.MinValue makes the first page start before every stored user.
        Dim cursor As Date = Date.MinValue
        Dim page As New List(Of GalneNiaUser)
        Dim err As GalneNiaErrorClass = m_Device.GetAllUser(page, -1, cursor)
        While err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
            read.AddRange(page)
            ' Each next page starts at the TimeStamp of the last user returned. The loop ends on
            ' the first result that is not SUCCESS.
            cursor = Date.Parse(page(page.Count - 1).TimeStamp)
            err = m_Device.GetAllUser(page, -1, cursor)
        End While
        Assert.Equal(GalneNiaErrorClass.ErrorType.NORECODRFOUND, err.errType)
        ' Reading seven users in all shows the pages neither repeated nor skipped a user.
        Assert.Equal(7, read.Count)
        Dim renamed As GalneNiaUser = read.Find(Function(u) u.UserId = "3")
        Assert.Equal("Renamed", renamed.UserName)
        ' The blank Fp in the edit left the stored byte-3 fingerprint in place, with a count of
        ' one.
        Assert.Equal(Convert.ToBase64String(New Byte() {3}), renamed.Fp)
        Assert.Equal(1, renamed.FpCount)
    End Sub

    ' The Wi-Fi and GPRS dialogs hold a GalneNiaTcpClient and show the pushed punches.
    <Fact>
    Public Sub PunchIsPushedToThePunchDelegate()
        Dim client As New GalneNiaTcpClient
        Dim received As String = Nothing
        ' The delegate runs off the test thread, so the event signals arrival and WaitOne bounds
        ' the wait at five seconds.
        Dim arrived As New ManualResetEvent(False)
        client.objPunchDelegate = Sub(sender As Object, message As String)
                                      received = message
                                      arrived.Set()
                                  End Sub
        ' The password is set before ConnectToHost here, unlike Connect above.
        client.SetCommunicationPassword("1234")
        Assert.Equal(GalneNiaErrorClass.ErrorType.SUCCESS, client.ConnectToHost("127.0.0.1", m_Port).errType)
        m_Terminal.Punch("42")
        Assert.True(arrived.WaitOne(5000))
        Assert.Equal("42", received)
        client.Disconnect()
    End Sub
End Class
