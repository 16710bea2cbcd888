' Holds one log entry's values in private fields, each exposed by a property whose getter and
' setter read and write that field with no checks or conversions.
Imports System

Public Class DeviceLog
    ''' <summary>
    ''' Both IDs start at 0 until a caller assigns them.
    ''' </summary>
    Private m_LogId As Integer = 0
    Private m_DeviceId As Integer = 0
    ''' <summary>
    ''' String fields start as empty strings, so reads return "" rather than Nothing until set; the
    ''' setters accept Nothing and store it unchanged.
    ''' </summary>
    Private m_UserId As String = ""
    Private m_UserName As String = ""
    ''' <summary>
    ''' With no initializer this holds DateTime.MinValue (January 1, year 1) until LogDate is
    ''' assigned.
    ''' </summary>
    Private m_LogDate As DateTime
    Private m_FunctionCode As String = ""
    ''' <summary>
    ''' Takes the local clock time when the object is constructed and keeps it unless DownloadDate
    ''' is reassigned.
    ''' </summary>
    Private m_DownloadDate As DateTime = DateTime.Now
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Private m_IsManual As Boolean = False
    Private m_IsAttendance As Boolean = False
    Private m_Direction As String = ""
    Private m_AuthMode As String = ""


    Public Property LogId() As Integer
        Get
            Return m_LogId
        End Get
        Set(ByVal value As Integer)
            m_LogId = value
        End Set
    End Property

    Public Property DeviceId() As Integer
        Get
            Return m_DeviceId
        End Get
        Set(ByVal value As Integer)
            m_DeviceId = value
        End Set
    End Property

    Public Property UserId() As String
        Get
            Return m_UserId
        End Get
        Set(ByVal value As String)
            m_UserId = value
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return m_UserName
        End Get
        Set(ByVal value As String)
            m_UserName = value
        End Set
    End Property

    Public Property LogDate() As DateTime
        Get
            Return m_LogDate
        End Get
        Set(ByVal value As DateTime)
            m_LogDate = value
        End Set
    End Property

    Public Property FunctionCode() As String
        Get
            Return m_FunctionCode
        End Get
        Set(ByVal value As String)
            m_FunctionCode = value
        End Set
    End Property

    Public Property DownloadDate() As DateTime
        Get
            Return m_DownloadDate
        End Get
        Set(ByVal value As DateTime)
            m_DownloadDate = value
        End Set
    End Property

    Public Property IsManual() As Boolean
        Get
            Return m_IsManual
        End Get
        Set(ByVal value As Boolean)
            m_IsManual = value
        End Set
    End Property

    Public Property IsAttendance() As Boolean
        Get
            Return m_IsAttendance
        End Get
        Set(ByVal value As Boolean)
            m_IsAttendance = value
        End Set
    End Property

    Public Property Direction() As String
        Get
            Return m_Direction
        End Get
        Set(ByVal value As String)
            m_Direction = value
        End Set
    End Property

    Public Property AuthMode() As String
        Get
            Return m_AuthMode
        End Get
        Set(ByVal value As String)
            m_AuthMode = value
        End Set
    End Property
End Class
