''' <summary>
''' Reads the current date and time from a device and shows them in two labels. IpAddress and
''' CommunicationPassword must be set before the form is shown, because the Load handler calls
''' fetchData straight away. fetchData opens a DeviceOp connection, applies the password, then asks
''' for the date and then the time. A failed connection or query shows an error box and closes the
''' form; OK closes it with DialogResult.OK.
''' </summary>
Public Class DeviceDateTime

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GetDeviceDateTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fetchData()
    End Sub

    Private m_devIP As String = ""

    Public Property IpAddress() As String
        Get
            Return m_devIP
        End Get
        Set(value As String)
            m_devIP = value
        End Set
    End Property

    Private m_comPwd As String = "000000"
    Public Property CommunicationPassword() As String
        Get
            Return m_comPwd
        End Get
        Set(value As String)
            m_comPwd = value
        End Set
    End Property

    Private Sub fetchData()


        Dim cmd = New DeviceOp
        Dim strMessage As String = ""

        ' Connect to device
        If cmd.ConnectToDevice(m_devIP, 8000, strMessage, 15000) Then

            cmd.SetCommunicationPassword(m_comPwd)

            Dim dateStr As String = ""
            Dim timeStr As String = ""
            Dim d As DateTime = New DateTime

            'Fetch Device Date
            Dim eClass = cmd.GetDeviceDate(dateStr)
            ' A failed date query ends the fetch here, so the time is never requested; a
            ' successful query whose text does not parse leaves the label unchanged.
            If eClass.errType = GalneNia.GalneNiaErrorClass.ErrorType.SUCCESS Then
                If DateTime.TryParse(dateStr, d) Then
                    LblDateVal.Text = d.ToString("dd/MMMM/yyyy")
                End If
            Else
                MessageBox.Show(eClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmd.DisconnectFromDevice()
                Close()
                Return
            End If

            'Fetch Device Time
            eClass = cmd.GetDeviceTime(timeStr)
            If eClass.errType = GalneNia.GalneNiaErrorClass.ErrorType.SUCCESS Then
                ' Parsing a time-only string gives the current date with that time, which this
                ' format drops; for example, a parsed 14:05:09 shows as 02:05:09 PM in an English
                ' culture.
                If DateTime.TryParse(timeStr, d) Then
                    LblTimeVal.Text = d.ToString("hh:mm:ss tt")
                End If
            Else
                MessageBox.Show(eClass.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmd.DisconnectFromDevice()
                Close()
            End If

            cmd.DisconnectFromDevice()
        Else
            MessageBox.Show(strMessage, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Close()
        End If

    End Sub

End Class
