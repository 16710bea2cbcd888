''' <summary>
''' Data classes exchanged with the terminal. Forms build grid columns from their public properties
''' by reflection, so the names and the order of the properties matter. Strings start as "" so that
''' a value read from the terminal is never Nothing.
''' </summary>
Public Class GalneNiaUser
    Public Property UserId As String = ""
    Public Property UserName As String = ""
    Public Property GId As Integer
    Public Property Password As String = ""
    Public Property Card As String = ""
    Public Property AccessLevel As String = ""
    Public Property AuthMode As String = ""
    Public Property Fp As String = ""
    Public Property FpCount As Integer
    Public Property Face As String = ""
    Public Property FaceCount As Integer
    Public Property ExpiryDate As String = ""
    ''' <summary>
    ''' Time of the last add or update on the terminal, "yyyy-MM-dd HH:mm:ss.fff"; the paging cursor.
    ''' </summary>
    Public Property TimeStamp As String = ""
End Class

Public Class GalneNiaUserPicture
    Public Property UserId As String = ""
    ''' <summary>
    ''' Base64 of the picture file.
    ''' </summary>
    Public Property UserPicture As String = ""
End Class

Public Class GalneNiaTransaction
    Public Property UserId As String = ""
    ''' <summary>
    ''' "yyyy-MM-dd HH:mm:ss", so that the text sorts as the date does.
    ''' </summary>
    Public Property TDate As String = ""
    Public Property FunCode As String = ""
    Public Property Value As String = ""
End Class

''' <summary>
''' One day of a group's time zones. Day (1 = Monday ... 7 = Sunday) and GroupId must stay the first
''' two properties: EditGroupTimezones hides the first two rows. The slots are "HH:mm" strings.
''' </summary>
Public Class GalneNiaGroupTimezones
    Public Property Day As Integer
    Public Property GroupId As Integer
    Public Property Start1 As String = "00:00"
    Public Property End1 As String = "00:00"
    Public Property Start2 As String = "00:00"
    Public Property End2 As String = "00:00"
    Public Property Start3 As String = "00:00"
    Public Property End3 As String = "00:00"
End Class

Public Class GalneNiaNetworkSettings
    Public Property IP As String = ""
    Public Property Mask As String = ""
    Public Property Gateway As String = ""
    ''' <summary>
    ''' The terminal's communication password.
    ''' </summary>
    Public Property ComPwd As String = ""
End Class

''' <summary>
''' The Integer flags are 0 or 1. FpAuthMode: 0 Local, 1 Web+Local, 2 Web.
''' </summary>
Public Class GalneNiaWebserverSettings
    Public Property WebServerEnabled As Integer
    Public Property WebServerURL As String = ""
    Public Property ProxyEnabled As Integer
    Public Property ProxyIP As String = ""
    Public Property ProxyPort As Integer
    Public Property CacheUsers As Integer
    Public Property FpAuthMode As Integer
End Class

Public Class GalneNiaWifiSettings
    Public Property WifiSSID As String = ""
    Public Property WifiPasswd As String = ""
    Public Property WifiSecurity As String = ""
End Class
