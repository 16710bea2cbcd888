' Writes edits to rows of the Employees table, with each method opening its own DatabaseOp
' connection using SDKLockPassword, running one update and closing it again. Personal details go
' through a positional parameter list. Assignment IDs go through a SET clause assembled only from
' nonzero arguments, after a check that the row exists. Fingerprint, face and picture data are
' written as byte-array parameters. Only the two detail edits set ErrorCode and write an audit log
' entry; the three byte-array writers return 0 without logging.
Partial Public Class EmployeeManagement

#Region "Edit Employee"

    ''' <summary>
    ''' ErrorCode is set to 0 only after the update and the audit log entry both succeed; if either
    ''' throws, the caller's value is left as it was.
    ''' </summary>
    Public Sub EditEmployeePersonalDetails(ByVal employeeInfo As Employee, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)

        Dim objDbOpInner As New DatabaseOp 'Not in Transaction
        objDbOpInner.OpenConnection(SDKLockPassword)
        Try

        ' Negative child counts are stored as 0, so -2 is written as "0".
        If employeeInfo.NumberOfMaleChildren < 0 Then employeeInfo.NumberOfMaleChildren = 0
        If employeeInfo.NumberOfFemaleChildren < 0 Then employeeInfo.NumberOfFemaleChildren = 0

        Dim AllParameters As New System.Collections.ArrayList
        ' The two arrays are paired by index, and their order must match the order of the
        ' placeholders in the UPDATE below, with Id last for the WHERE clause.
        Dim columnNames As String() = {"DOB", "SpouseName", "HealthInsurance", "DrivingLicense", "FatherName", "MotherName", "NumberOfMaleChildren", "NumberOfFemaleChildren", "ContactNumber", "AlternateContactNumber", "PersonalEMail", "PermanentAddress", "PresentAddress", "NationalID", "EmergencyContact", "BankAccount", "IncomeTax", "PassportDetails", "ModeOfTransport", "FoodPreference", "Hobbies", "Id"}
        Dim columnValues As String() = {employeeInfo.DOB, employeeInfo.SpouseName, employeeInfo.HealthInsurance, employeeInfo.DrivingLicense, employeeInfo.FatherName, employeeInfo.MotherName, employeeInfo.NumberOfMaleChildren.ToString, employeeInfo.NumberOfFemaleChildren.ToString, employeeInfo.ContactNumber, employeeInfo.AlternateContactNumber, employeeInfo.PersonalEMail, employeeInfo.PermanentAddress, employeeInfo.PresentAddress, employeeInfo.NationalID, employeeInfo.EmergencyContact, employeeInfo.BankAccount, employeeInfo.IncomeTax, employeeInfo.PassportDetails, employeeInfo.ModeOfTransport, employeeInfo.FoodPreference, employeeInfo.Hobbies, employeeInfo.Id.ToString}
        For index As Integer = 0 To columnNames.Length - 1
            Dim parameter As New QueryParameter
            parameter.ParameterType = "String"
            ' A Nothing value becomes an empty string, so a missing field clears the column rather
            ' than passing a null parameter.
            parameter.m_str = If(columnValues(index), "")
            parameter.ParameterName = columnNames(index)
            AllParameters.Add(parameter)
        Next

        ' The placeholders are positional, so adding a column means inserting it at the same
        ' position in the SQL and in both arrays.
        objDbOpInner.ExecuteQuery("Update Employees set DOB = ?,SpouseName = ?,HealthInsurance = ?,DrivingLicense = ?, FatherName = ?,MotherName = ?,NumberOfMaleChildren = ?,NumberOfFemaleChildren = ?,ContactNumber = ?,AlternateContactNumber = ?,PersonalEMail = ?,PermanentAddress = ?,PresentAddress = ?,NationalID = ?,EmergencyContact = ?,BankAccount = ?,IncomeTax = ?,PassportDetails = ?,ModeOfTransport = ?,FoodPreference = ?,Hobbies = ? where Id = ?", AllParameters, True)

        AddEmployeeAuditLog(employeeInfo.Id, "Employee personal details edited", LoggedInUserId)
        ErrorCode = 0

        Finally
        ' The connection is closed even when the update or the audit log throws.
        objDbOpInner.CloseConnection()
        End Try

    End Sub

    Public Sub EditEmployee(ByVal Id As Integer, ByVal DepartmentId As Integer, ByVal DesignationId As Integer, ByVal EmploymentTypeId As Integer, ByVal ShiftId As Integer, ByVal AttendanceRuleId As Integer, ByVal HolidayGroupId As Integer, ByVal HolidayGroupId1 As Integer, ByRef ErrorCode As Integer, ByVal LoggedInUserId As Integer)

        ' Collects ", column = value" fragments, each beginning with a comma, so the first comma
        ' can be stripped later.
        Dim str As String = ""

        ' A zero ID means "leave unchanged", so a column can't be set to 0 through this method.
        If DepartmentId <> 0 Then
            str += ",DepartmentId = " + DepartmentId.ToString
        End If

        If DesignationId <> 0 Then
            str += ",DesignationId = " + DesignationId.ToString
        End If

        If EmploymentTypeId <> 0 Then
            str += ",EmploymentTypeId = " + EmploymentTypeId.ToString
        End If

        If ShiftId <> 0 Then
            str += ",ShiftId = " + ShiftId.ToString
        End If

        If AttendanceRuleId <> 0 Then
            str += ",AttendanceRuleId = " + AttendanceRuleId.ToString
        End If

        ' The two holiday group arguments map to the OptionalHolidayGroupId1 and
        ' OptionalHolidayGroupId2 columns.
        If HolidayGroupId <> 0 Then
            str += ",OptionalHolidayGroupId1 = " + HolidayGroupId.ToString
        End If

        If HolidayGroupId1 <> 0 Then
            str += ",OptionalHolidayGroupId2 = " + HolidayGroupId1.ToString
        End If

        ' ErrorCode 2 means no field was nonzero, and no connection is opened in that case.
        If str <> "" Then
            Dim objDbOpInner As New DatabaseOp 'Not in Transaction
            objDbOpInner.OpenConnection(SDKLockPassword)
            Try
            ' An existence check is made first, so a missing Id can be reported as ErrorCode 1
            ' instead of silently updating no rows.
            objDbOpInner.ExecuteQuery(" select 1 from Employees where Id =" + Id.ToString, Nothing, True)

            If objDbOpInner.objDataSet.Tables(0).Rows.Count > 0 Then
                ' With DepartmentId 3 and ShiftId 5, str is ",DepartmentId = 3,ShiftId = 5", and
                ' Remove(0, 1) yields "DepartmentId = 3,ShiftId = 5".
                objDbOpInner.ExecuteQuery("Update Employees set " + str.Remove(0, 1) + " where Id = " + Id.ToString, Nothing, True)
                AddEmployeeAuditLog(Id, "Employee details edited", LoggedInUserId)

                ErrorCode = 0
            Else
                ErrorCode = 1
            End If
            Finally
            objDbOpInner.CloseConnection()
            End Try
        Else
            ErrorCode = 2
        End If

    End Sub

    ''' <summary>
    ''' Replaces the stored fingerprint bytes and their count for one employee and always returns 0.
    ''' </summary>
    Public Function EditEmployeeFp(ByVal Id As Integer, ByVal fp As Byte(), ByVal fpCount As Integer) As Integer
        Dim AllParameters As New System.Collections.ArrayList
        Dim parameter As QueryParameter
        parameter = New QueryParameter
        parameter.ParameterType = "ByteArray"
        parameter.m_Bytes = fp
        parameter.ParameterName = "Fingerprint"
        AllParameters.Add(parameter)
        parameter = New QueryParameter
        parameter.ParameterType = "String"
        ' The Integer count is implicitly converted to text and passed as a String parameter.
        parameter.m_str = fpCount
        parameter.ParameterName = "NumberOfFingerprint"
        AllParameters.Add(parameter)
        parameter = New QueryParameter
        parameter.ParameterType = "String"
        parameter.m_str = Id
        parameter.ParameterName = "Id"
        AllParameters.Add(parameter)

        Dim objDbOpInner As New DatabaseOp 'Not in Transaction
        objDbOpInner.OpenConnection(SDKLockPassword)
        ' The parameters are added in the same order as the placeholders: data, count, then Id.
        objDbOpInner.ExecuteQuery("update Employees set Fingerprint=?, NumberOfFingerprint=? where Id=?", AllParameters, True)
        objDbOpInner.CloseConnection()
        Return 0
    End Function


    ''' <summary>
    ''' Replaces the stored face bytes and their count for one employee and always returns 0. The
    ''' structure matches EditEmployeeFp.
    ''' </summary>
    Public Function EditEmployeeFace(ByVal Id As Integer, ByVal face As Byte(), ByVal faceCount As Integer) As Integer
        Dim AllParameters As New System.Collections.ArrayList
        Dim parameter As QueryParameter
        parameter = New QueryParameter
        parameter.ParameterType = "ByteArray"
        parameter.m_Bytes = face
        parameter.ParameterName = "Face"
        AllParameters.Add(parameter)
        parameter = New QueryParameter
        parameter.ParameterType = "String"
        parameter.m_str = faceCount
        parameter.ParameterName = "FaceCount"
        AllParameters.Add(parameter)
        parameter = New QueryParameter
        parameter.ParameterType = "String"
        parameter.m_str = Id
        parameter.ParameterName = "Id"
        AllParameters.Add(parameter)

        Dim objDbOpInner As New DatabaseOp 'Not in Transaction
        objDbOpInner.OpenConnection(SDKLockPassword)
        objDbOpInner.ExecuteQuery("update Employees set Face=?, FaceCount=? where Id=?", AllParameters, True)
        objDbOpInner.CloseConnection()
        Return 0
    End Function

    ''' <summary>
    ''' Replaces the stored employee image and always returns 0. Only the image and the Id are
    ''' passed as parameters.
    ''' </summary>
    Public Function EditEmployeePic(ByVal Id As Integer, ByVal Pic As Byte()) As Integer
        Dim AllParameters As New System.Collections.ArrayList
        Dim parameter As QueryParameter
        parameter = New QueryParameter
        parameter.ParameterType = "ByteArray"
        parameter.m_Bytes = Pic
        parameter.ParameterName = "EmployeeImage"
        AllParameters.Add(parameter)

        parameter = New QueryParameter
        parameter.ParameterType = "String"
        parameter.m_str = Id
        parameter.ParameterName = "Id"
        AllParameters.Add(parameter)

        Dim objDbOpInner As New DatabaseOp 'Not in Transaction
        objDbOpInner.OpenConnection(SDKLockPassword)
        ' The image parameter comes before Id, matching the placeholder order.
        objDbOpInner.ExecuteQuery("update Employees set EmployeeImage=? where Id=?", AllParameters, True)
        objDbOpInner.CloseConnection()
        Return 0
    End Function

#End Region

End Class
