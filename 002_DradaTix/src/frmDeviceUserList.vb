' Shows the users that DeviceManagement returns for one device in a grid. The form's Load handler
' fills the grid, so callers must set DeviceId before the form loads, because loadGrid reads
' m_DeviceId.
Imports FentaTec
Public Class frmDeviceUserList
    ''' <summary>
    ''' Stays 0 until DeviceId is set, and loadGrid uses whatever value it holds when it runs.
    ''' </summary>
    Dim m_DeviceId As Integer = 0
    Private Sub frmDeviceUserList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        loadGrid()
    End Sub
    Public Sub loadGrid()
        Dim DeviceMgmt As New DeviceManagement()
        Dim ds As New DataSet()
        ' Only the first table of ds is bound, so the result must contain at least one table.
        DeviceMgmt.GetDeviceUserList(m_DeviceId, ds)
        DGVUsers.DataSource = ds.Tables(0)

        ' Each name below must exist in the returned table; otherwise the lookup returns Nothing
        ' and the property access throws.
        DGVUsers.Columns("EmployeeId").HeaderText = "Employee Id"
        DGVUsers.Columns("EmployeeName").HeaderText = "Employee Name"
        DGVUsers.Columns("DepartmentName").HeaderText = "Department"
        DGVUsers.Columns("Designation").HeaderText = "Designation"
        DGVUsers.Columns("EmploymentType").HeaderText = "Emp. Type"
        DGVUsers.Columns("GroupId").HeaderText = "Group Id"
        DGVUsers.Columns("AuthenticationMode").HeaderText = "Auth Mode"
        DGVUsers.Columns("AccessLevel").HeaderText = "Access Level"
        DGVUsers.Columns("ExpiryDate").HeaderText = "Expiry Date"
        DGVUsers.Columns("NumberOfFingerprint").HeaderText = "Fingerprint"
        DGVUsers.Columns("FaceCount").HeaderText = "Face"

        DGVUsers.Columns("Id").Visible = False
        DGVUsers.Columns("EmployeeIdstr").Visible = False
        DGVUsers.Columns("EmployeeIdint").Visible = False
        ' Shows expiry dates as day, abbreviated month and four-digit year.
        DGVUsers.Columns("ExpiryDate").DefaultCellStyle.Format = "dd/MMM/yyyy"


    End Sub
    Public Property DeviceId() As Integer
        Get
            Return m_DeviceId
        End Get
        Set(value As Integer)
            m_DeviceId = value
        End Set
    End Property

End Class
