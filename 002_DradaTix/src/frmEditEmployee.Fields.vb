' Holds the state of a partial Windows form: public IDs and counts that outside code can read or
' set, plus private flags and helper objects. The constructor builds the designer controls, and
' Dispose releases them.
Imports FentaTec, System.Data.SqlClient
Partial Public Class frmEditEmployee
    Inherits System.Windows.Forms.Form

    Public Id As Integer = 0
    Public EmployeeId As String = ""
    Public CompanyId As Integer = 0
    Public DepartmentId As Integer = 0
    Public DesignationId As Integer = 0
    Public EmploymentTypeId As Integer = 0
    ''' <summary>
    ''' Typed Object rather than String, though it starts as the string "Active".
    ''' </summary>
    Public EmployeeStatus As Object = "Active"
    Public ShiftId As Integer = 0
    Public HolidayId1 As Integer = 0
    Public HolidayId2 As Integer = 0
    Public AttendanceRuleId As Integer = 0
    Public ShiftRosterId As Integer = 0
    Public EmployeeFpCount As Integer = 0
    Public EmployeeFaceCount As Integer = 0


    Dim objEmployeeManagement As New EmployeeManagement
    ''' <summary>
    ''' Read from Utilities once, when each form instance is constructed.
    ''' </summary>
    Private FpInstanceCount As Integer = Utilities.FpInstanceCount
    Private userPicFileMaxFize As Integer = 5

    Private fromInit As Boolean = False
    Private currentEmployeeStatus As String = ""
    Private isFpChanged As Boolean = False
    Private isFaceChanged As Boolean = False

    Dim objUtilities As New Utilities
    Private FilterExpression As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit dispose with a non-null container, but the
        ' base Dispose always runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
