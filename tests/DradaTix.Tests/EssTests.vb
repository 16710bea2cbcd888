Imports Xunit
Imports FentaTec

' FentaTec.EssManagement as an employee self-service front end calls it. The ESS login is given
' to an employee the way Edit Employee does it (EditEmployeeBasicDetails).
Public Class EssTests
    ''' <summary>
    ''' xUnit builds a new instance of the test class for each Fact, so every test gets its own
    ''' EssManagement.
    ''' </summary>
    Private ess As New EssManagement

    ''' <summary>
    ''' Adds a new employee, sets its ESS login, password and role "Employee" on the loaded record,
    ''' and saves them through EditEmployeeBasicDetails. It returns the employee's Id so that later
    ''' rows can be matched against it. The error code written to err is not checked.
    ''' </summary>
    Private Shared Function EmployeeWithEssLogin(ByVal Login As String, ByVal Password As String) As Integer
        Dim e As Employee = LoadEmployee(AddEmployee(NewCode(), "Ess Person"))
        e.ESSLogin = Login
        e.ESSPassword = Password
        e.ESSRole = "Employee"
        Dim err As Integer
        Call New EmployeeManagement().EditEmployeeBasicDetails(e, err, 1)
        Return e.Id
    End Function

    <Fact>
    Public Sub EssLoginReturnsTheEmployee()
        Dim Id As Integer = EmployeeWithEssLogin("ok" & Tag, "s3cret")
        Dim ds As New DataSet
        ' Login fills ds; the right password must give exactly one row holding this employee's Id
        ' and the shared CompanyId.
        ess.Login("ok" & Tag, "s3cret", ds)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        Assert.Equal(Id, CInt(ds.Tables(0).Rows(0)("Id")))
        Assert.Equal(CompanyId, CInt(ds.Tables(0).Rows(0)("CompanyId")))
        ' The same DataSet is reused, so the count of 0 also shows that the rows of the first call
        ' are not left in table 0 after a wrong password.
        ess.Login("ok" & Tag, "guess", ds)
        Assert.Equal(0, ds.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub LeaveAppliedThroughEssIsListed()
        Dim Id As Integer = EmployeeWithEssLogin("lv" & Tag, "pw")
        Dim leave As New EssEmployee
        leave.EmployeeId = Id
        leave.FromDate = "2024-05-06"
        leave.ToDate = "2024-05-07"
        ' Totaldays is the two days from FromDate to ToDate inclusive, given as text like every
        ' other leave field.
        leave.Totaldays = "2"
        leave.LeaveTypeId = LeaveTypeId
        leave.Leavevalue = "Full Day"
        leave.Duration = "1"
        leave.Reason = "Family"
        leave.Remarks = ""
        leave.Status = "Pending"
        ' err starts at -1, so the assertion that it is 0 proves AddEmpLeaveEntry wrote it.
        Dim err As Integer = -1
        ess.AddEmpLeaveEntry(leave, err)
        Assert.Equal(0, err)
        Dim ds As New DataSet
        ' The filter is a fragment beginning with " and", joined to the list's own condition; here
        ' it keeps only this employee's leaves.
        ess.GetLeaveList(ds, " and Employees.Id = " & Id)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        ' ToDate comes back as a date value equal to the text stored above.
        Assert.Equal(#5/7/2024#, CDate(ds.Tables(0).Rows(0)("ToDate")))
        Assert.Equal("Pending", ds.Tables(0).Rows(0)("Status"))
    End Sub

    ' Two approved two-day leaves count 4 days; rejecting one and deleting the other give them back.
    <Fact>
    Public Sub RejectedAndDeletedLeavesAreGivenBack()
        Dim Id As Integer = EmployeeWithEssLogin("rj" & Tag, "pw")
        Dim err As Integer
        ' Two start days a week apart in the current year, each leave covering that day and the
        ' next, so each adds 2 to LeavesTaken: 4 in all.
        For Each day As Date In {New Date(Date.Today.Year, 3, 2), New Date(Date.Today.Year, 3, 9)}
            ess.AddEmpLeaveEntry(New EssEmployee With {.EmployeeId = Id, .FromDate = day.ToString("yyyy-MM-dd"), .ToDate = day.AddDays(1).ToString("yyyy-MM-dd"), .Totaldays = "2", .LeaveTypeId = LeaveTypeId,
                                 .Leavevalue = "Full Day", .Duration = "1", .Reason = "", .Remarks = "", .Status = "Approved"}, err)
        Next
        Dim ds As New DataSet
        ess.GetLeaveList(ds, " and Employees.Id = " & Id)
        ' Select() with no filter returns every row, so leaves(0) and leaves(1) are the two
        ' entries. Both count 2 days, so it doesn't matter which is rejected and which is deleted.
        Dim leaves() As DataRow = ds.Tables(0).Select()
        ' Re-reads the balance on every call, so each assertion sees the state after the step
        ' before it.
        Dim taken As Func(Of Double) = Function()
                                           Dim balance As New DataSet
                                           ess.GetLeaveBalance(balance, Id, LeaveTypeId)
                                           Return CDbl(balance.Tables(0).Rows(0)("LeavesTaken"))
                                       End Function
        Assert.Equal(4.0, taken())
        ' Rejecting the first approved leave gives its 2 days back: 4 - 2 = 2.
        ess.UpdateEmployeeLeaves(New EssEmployee With {.EmployeeLeaveId = leaves(0)("EmployeeLeaveId"), .EmployeeId = Id, .LeaveTypeId = LeaveTypeId,
                                 .Duration = "1", .Status = "Rejected", .EmployeeName = "Manager"}, err)
        Assert.Equal(2.0, taken())
        ' Deleting the second one gives back its 2 days too: 2 - 2 = 0.
        ess.DeleteEmployeeLeaves(New EssEmployee With {.EmployeeLeaveId = leaves(1)("EmployeeLeaveId"), .EmployeeId = Id, .LeaveTypeId = LeaveTypeId, .Duration = "1"}, err)
        Assert.Equal(0.0, taken())
    End Sub
End Class
