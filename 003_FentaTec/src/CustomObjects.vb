Imports Microsoft.VisualBasic

''' <summary>
''' Plain holder of shift roster and license values; its properties run no validation, so each keeps
''' whatever a caller last assigned.
''' </summary>
Public Class CustomObjects
    Public Property ShiftRosterShiftName As String
    Public Property ShiftRosterShiftDate As String
    Public Property Version As String
    Public Property ExpiryDate As String
    Public Property InstallDate As String
    Public Property ActivationCode As String
    Public Property LicenseStatus As String
    ''' <summary>
    ''' Set on its own; nothing here derives it from LicenseStatus or ExpiryDate.
    ''' </summary>
    Public Property IsValidLicense As Boolean
    Public Property LEmployees As Integer
    Public Property LDevices As Integer
    Public Property License As String
    Public Property LiecenecKey As String

End Class
