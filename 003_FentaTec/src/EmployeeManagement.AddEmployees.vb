Imports System.IO.Ports
Imports System.Management
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class EmployeeManagement

    ''' <summary>
    ''' Doubles each apostrophe so a text value stays inside its quoted literal, e.g. O'Neil becomes
    ''' O''Neil. Numeric fields in the insert are concatenated without it.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' The method first finds or creates 'Unknown' rows for company, department, designation and
    ''' employment type. It then inserts each employee whose EmployeeId is not yet stored, all over
    ''' one connection.
    ''' </summary>
    Public Sub AddEmployees(ByVal employeeInfoList As List(Of Employee), ByVal CompanyId As Integer, ByVal LoggedInUserId As Integer, Optional ByRef dbEmployeeNameList As List(Of String) = Nothing, Optional ByRef dbFacilityCodeList As List(Of String) = Nothing, Optional ByRef dbCardNumberList As List(Of String) = Nothing, Optional ByRef returnValueList As List(Of Integer) = Nothing)
        Dim defaultCompanyId As Integer = CompanyId
        Dim defaultDepartmentId As Integer
        Dim defaultDesignationId As Integer
        Dim defaultEmploymentTypeId As Integer

        Dim objDatabaseOp As New DatabaseOp
        objDatabaseOp.OpenConnection(SDKLockPassword)

        ' For an Integer, Nothing equals 0, so this branch runs only when CompanyId is 0.
        If CompanyId = Nothing Or CompanyId = 0 Then
            objDatabaseOp.ExecuteQuery("select CompanyId from Companies where CompanyName='Unknown'")
            ' Rows.Count = Nothing compares the count with 0, so this branch takes the first
            ' existing row's id.
            If Not objDatabaseOp.objDataSet.Tables(0).Rows.Count = Nothing Then
                defaultCompanyId = objDatabaseOp.objDataSet.Tables(0).Rows(0)(0)
            Else
                objDatabaseOp.ExecuteQuery("Insert into Companies (CompanyName, Description) values('Unknown','Unknown')")
                ' The newly inserted company is taken to be the row with the highest CompanyId.
                ' The department, designation and employment type branches below read back their
                ' new rows the same way.
                objDatabaseOp.ExecuteQuery("Select Top 1 CompanyId from Companies order by CompanyId desc")
                defaultCompanyId = objDatabaseOp.objDataSet.Tables(0).Rows(0)("CompanyId")
            End If
        End If

        ' The Unknown department is looked up per company, while the designation and employment
        ' type lookups below ignore the company.
        objDatabaseOp.ExecuteQuery("select DepartmentId from Departments where DepartmentName='Unknown' and CompanyId = " & defaultCompanyId)
        If Not objDatabaseOp.objDataSet.Tables(0).Rows.Count = Nothing Then
            defaultDepartmentId = objDatabaseOp.objDataSet.Tables(0).Rows(0)(0)
        Else
            objDatabaseOp.ExecuteQuery("Insert into Departments (DepartmentName, Grade, Code, Description, CompanyId) values('Unknown',0,'Unknown','Unknown'," & defaultCompanyId & ")")
            objDatabaseOp.ExecuteQuery("Select Top 1 DepartmentId from Departments order by DepartmentId desc")
            defaultDepartmentId = objDatabaseOp.objDataSet.Tables(0).Rows(0)("DepartmentId")
        End If

        objDatabaseOp.ExecuteQuery("select DesignationId from Designations where Designation='Unknown'")
        If Not objDatabaseOp.objDataSet.Tables(0).Rows.Count = Nothing Then
            defaultDesignationId = objDatabaseOp.objDataSet.Tables(0).Rows(0)(0)
        Else
            objDatabaseOp.ExecuteQuery("Insert into Designations (Designation, Description,Grade) values('Unknown','','0')")
            objDatabaseOp.ExecuteQuery("Select Top 1 DesignationId from Designations order by DesignationId desc")
            defaultDesignationId = objDatabaseOp.objDataSet.Tables(0).Rows(0)("DesignationId")
        End If

        objDatabaseOp.ExecuteQuery("select EmploymentTypeId from EmploymentTypes where EmploymentType='Unknown'")
        If Not objDatabaseOp.objDataSet.Tables(0).Rows.Count = Nothing Then
            defaultEmploymentTypeId = objDatabaseOp.objDataSet.Tables(0).Rows(0)(0)
        Else
            objDatabaseOp.ExecuteQuery("Insert into EmploymentTypes (EmploymentType, Description) values('Unknown','')")
            objDatabaseOp.ExecuteQuery("Select Top 1 EmploymentTypeId from EmploymentTypes order by EmploymentTypeId desc")
            defaultEmploymentTypeId = objDatabaseOp.objDataSet.Tables(0).Rows(0)("EmploymentTypeId")
        End If

        For i As Integer = 0 To employeeInfoList.Count - 1
            Dim returnValue As Integer = 0
            Dim addedId As Integer = 0

            Dim objEmployee As Employee = employeeInfoList(i)
            ' The duplicate check matches EmployeeId across all records, whatever their
            ' RecordStatus.
            objDatabaseOp.ExecuteQuery(" select * from Employees where EmployeeId ='" & EscapeSqlLiteral(objEmployee.EmployeeId) & "'")
            If objDatabaseOp.objDataSet.Tables(0).Rows.Count = Nothing Then

                ' Any department, designation or employment type on the incoming employee is
                ' replaced by the Unknown defaults. ShiftId and AttendanceRuleId are kept as
                ' given, and both child counts are forced to 0.
                objEmployee.DepartmentId = defaultDepartmentId
                objEmployee.DesignationId = defaultDesignationId
                objEmployee.EmploymentTypeId = defaultEmploymentTypeId
                objEmployee.NumberOfMaleChildren = 0 'set a default no. of children to zero
                objEmployee.NumberOfFemaleChildren = 0
                Try
                    ' FaceCount is always written as 0. If the insert throws, the exception is
                    ' swallowed and addedId stays 0. No audit entry is written for these inserts.
                    objDatabaseOp.ExecuteQuery("Insert into Employees (EmployeeId, EmployeeName, EmployeeStatus, EmployeeIdstr, EmployeeIdint, DepartmentId, DesignationId ,EmploymentTypeId, ShiftId, AttendanceRuleId,  DOJ, DOC, DOR, DOB, FacilityCode, CardNumber, [Password], AuthenticationMode, NumberOfFingerprint, RecordStatus, BloodGroup, SpouseName, HealthInsurance, DrivingLicense, FatherName, MotherName, NumberOfMaleChildren, NumberOfFemaleChildren, EmployeeSex, ContactNumber, AlternateContactNumber, EMail, PersonalEMail, PermanentAddress, PresentAddress, NationalID, EmergencyContact, BankAccount, IncomeTax, PassportDetails, ModeOfTransport, FoodPreference, Hobbies, ESSLogin, ESSPassword, ESSRole,FaceCount) values('" & EscapeSqlLiteral(objEmployee.EmployeeId) & "','" & EscapeSqlLiteral(objEmployee.EmployeeName) & "','" & EscapeSqlLiteral(objEmployee.EmployeeStatus) & "','" & EscapeSqlLiteral(objEmployee.EmployeeIdstr) & "'," & objEmployee.EmployeeIdint & "," & objEmployee.DepartmentId & ", " & objEmployee.DesignationId & ", " & objEmployee.EmploymentTypeId & ", " & objEmployee.ShiftId & ", " & objEmployee.AttendanceRuleId & ",  '" & EscapeSqlLiteral(objEmployee.DOJ) & "','" & EscapeSqlLiteral(objEmployee.DOC) & "','" & EscapeSqlLiteral(objEmployee.DOR) & "','" & EscapeSqlLiteral(objEmployee.DOB) & "','" & EscapeSqlLiteral(objEmployee.FacilityCode) & "','" & EscapeSqlLiteral(objEmployee.CardNumber) & "','" & EscapeSqlLiteral(objEmployee.Password) & "','" & EscapeSqlLiteral(objEmployee.AuthenticationMode) & "'," & objEmployee.NumberOfFingerprint & "," & objEmployee.RecordStatus & ",'" & EscapeSqlLiteral(objEmployee.BloodGroup) & "','" & EscapeSqlLiteral(objEmployee.SpouseName) & "','" & EscapeSqlLiteral(objEmployee.HealthInsurance) & "','" & EscapeSqlLiteral(objEmployee.DrivingLicense) & "','" & EscapeSqlLiteral(objEmployee.FatherName) & "','" & EscapeSqlLiteral(objEmployee.MotherName) & "', " & objEmployee.NumberOfMaleChildren & ", " & objEmployee.NumberOfFemaleChildren & " ,'" & EscapeSqlLiteral(objEmployee.EmployeeSex) & "','" & EscapeSqlLiteral(objEmployee.ContactNumber) & "', '" & EscapeSqlLiteral(objEmployee.AlternateContactNumber) & "','" & EscapeSqlLiteral(objEmployee.EMail) & "', '" & EscapeSqlLiteral(objEmployee.PersonalEMail) & "' ,'" & EscapeSqlLiteral(objEmployee.PermanentAddress) & "','" & EscapeSqlLiteral(objEmployee.PresentAddress) & "','" & EscapeSqlLiteral(objEmployee.NationalID) & "','" & EscapeSqlLiteral(objEmployee.EmergencyContact) & "','" & EscapeSqlLiteral(objEmployee.BankAccount) & "','" & EscapeSqlLiteral(objEmployee.IncomeTax) & "', '" & EscapeSqlLiteral(objEmployee.PassportDetails) & "','" & EscapeSqlLiteral(objEmployee.ModeOfTransport) & "','" & EscapeSqlLiteral(objEmployee.FoodPreference) & "','" & EscapeSqlLiteral(objEmployee.Hobbies) & "','" & EscapeSqlLiteral(objEmployee.ESSLogin) & "','" & EscapeSqlLiteral(objEmployee.ESSPassword) & "','" & EscapeSqlLiteral(objEmployee.ESSRole) & "',0 )")

                    addedId = 1
                Catch ex As Exception
                End Try

            End If

            ' One entry is added per input employee, in input order: 1 for an insert and 0 for an
            ' existing or failed one. For example, three employees where the second already exists
            ' give {1, 0, 1}.
            If Not returnValueList Is Nothing Then
                returnValueList.Add(addedId)
            End If

        Next

        objDatabaseOp.CloseConnection()

    End Sub

End Class
