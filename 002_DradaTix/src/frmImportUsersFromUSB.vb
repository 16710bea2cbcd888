' Imports users from a file into the employee database in three steps: choosing a company and
' department, loading and previewing the file, then downloading the rows. Load reads the chosen
' file, has XmlParser split it into parallel field and value lists, groups those into GalneNiaUser
' objects and shows them in DataGridView1 through fetchedDataTable. Download walks the grid rows
' and builds an Employee from the columns whose check boxes are ticked. It passes each Employee to
' ImportEmployee, then shows the insert and update counts with a log of changed values. With no
' loaded rows, Download imports nothing and reports zero counts.
#Region "Imports"
Imports System.Windows.Forms
Imports GalneNia
Imports System.IO
Imports System.Text
Imports FentaTec
Imports System.Reflection


#End Region
Public Class frmImportUsersFromUSB

#Region "Variables"
    ''' <summary>
    ''' Backing table for the grid; clearDisplayData replaces it on each successful load and
    ''' displayData fills it, so rows from an earlier file do not carry over.
    ''' </summary>
    Dim fetchedDataTable As New DataTable

#End Region
    ''' <summary>
    ''' Companies are fetched for LoggedInUserId and selecting the first one triggers the department
    ''' refill in cmbCompany_SelectedIndexChanged.
    ''' </summary>
    Private Sub frmImportUsersFromUSB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objMasters As Masters
        objMasters = New Masters
        Dim dsCompanys As DataSet
        dsCompanys = New DataSet
        objMasters.GetCompanies(dsCompanys, LoggedInUserId)

        ' DisplayMember and ValueMember are set before DataSource so that SelectedValue is already
        ' a CompanyId when binding raises SelectedIndexChanged.
        cmbCompany.DisplayMember = "CompanyName"
        cmbCompany.ValueMember = "CompanyId"
        cmbCompany.DataSource = dsCompanys.Tables(0)
        ' With no companies nothing is selected, SelectedValue stays Nothing and CInt turns it
        ' into 0, so Download stops with the select-a-company message.
        If cmbCompany.Items.Count > 0 Then cmbCompany.SelectedIndex = 0

        LblStatus.Text = ""

        pnlWaitMessage.Visible = False
    End Sub
    Private Sub cmbCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCompany.SelectedIndexChanged
        Dim objMasters As Masters
        objMasters = New Masters
        Dim dsDepartments As DataSet
        dsDepartments = New DataSet
        objMasters.GetDepartments(CInt(cmbCompany.SelectedValue), "", dsDepartments)
        Dim defRow As DataRow
        ' A blank row with DepartmentId 0 is put first to mean no department; Download asks for
        ' confirmation only when a nonzero department is chosen.
        defRow = dsDepartments.Tables(0).NewRow
        defRow("DepartmentId") = 0
        defRow("DepartmentName") = ""
        dsDepartments.Tables(0).Rows.InsertAt(defRow, 0)
        cmbDepartment.DataSource = dsDepartments.Tables(0)
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentId"
        ' Starts on the blank entry, so by default no department is applied.
        cmbDepartment.SelectedValue = 0
    End Sub
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim openFile As New OpenFileDialog()

        ' No filter is set, so any file can be picked; the path is only recorded here and is read
        ' when Load is clicked.
        Dim result As DialogResult = openFile.ShowDialog()
        If result = DialogResult.OK Then

            txtFile.Text = openFile.FileName
        End If
    End Sub
    Private Sub clearDisplayData()

        Dim i As Integer
        Dim user As New GalneNiaUser
        ' This makes one text column per public property of GalneNiaUser. displayData writes
        ' fixed column names, so those properties must exist.
        Dim properties() As PropertyInfo = user.GetType.GetProperties()
        fetchedDataTable = New DataTable
        For i = 0 To properties.Length - 1
            fetchedDataTable.Columns.Add(properties(i).Name)
        Next

        DataGridView1.DataSource = fetchedDataTable

    End Sub
    ''' <summary>
    ''' Copies each user into a new row of fetchedDataTable under fixed column names; the list must
    ''' hold at least one user because list(0) is read first.
    ''' </summary>
    Private Sub displayData(ByRef list As List(Of GalneNiaUser))
        Dim i As Integer
        Dim properties() As PropertyInfo = list(0).GetType.GetProperties()
        Dim rowModifyData As DataRow
        Dim utilities As New Utilities
        For i = 0 To list.Count - 1
            rowModifyData = fetchedDataTable.NewRow()

            rowModifyData("UserId") = list(i).UserId
            rowModifyData("UserName") = list(i).UserName
            rowModifyData("GId") = list(i).GId
            rowModifyData("Password") = list(i).Password
            ' Download later splits this Card text on a comma, taking the first part as facility
            ' code and the second as card number.
            rowModifyData("Card") = utilities.SeparateCardNoAndFacilityCode(list(i).Card)
            rowModifyData("AccessLevel") = list(i).AccessLevel
            rowModifyData("AuthMode") = list(i).AuthMode
            rowModifyData("Fp") = list(i).Fp
            rowModifyData("FpCount") = list(i).FpCount
            rowModifyData("ExpiryDate") = list(i).ExpiryDate
            rowModifyData("Face") = list(i).Face
            ' FaceCount is derived here rather than read from the file: a non-empty Face gives 1,
            ' while an empty or Nothing Face gives 0, since Nothing <> "" is False in VB.
            If (list(i).Face <> "") Then
                rowModifyData("FaceCount") = 1
            Else : rowModifyData("FaceCount") = 0
            End If
            fetchedDataTable.Rows.Add(rowModifyData)
        Next

        DataGridView1.DataSource = fetchedDataTable
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        If System.String.IsNullOrEmpty(txtFile.Text) Then
            Return
        End If
        Dim xmlParser As New XmlParser
        Dim filePath As String = ""
        Dim fieldList As New List(Of String)
        Dim valueList As New List(Of String)
        Dim errorCode As Integer = 0
        Dim listCount As Integer
        Dim fetchedUser As GalneNiaUser = Nothing

        If File.Exists(txtFile.Text) Then
            ' The variable holds the file's contents decoded as ASCII, not a path, and that text
            ' is what ParseXml parses.
            filePath = Encoding.ASCII.GetString(File.ReadAllBytes(txtFile.Text))

            fieldList.Clear()
            valueList.Clear()

            ' The key is set on the parser before ParseXml is called.
            xmlParser.SetEncryptKey("ENCRYPTION_KEY_PLACEHOLDER")
            ' ParseXml fills two parallel lists: fieldList(i) names the property whose text is
            ' valueList(i). An errorCode of 0 is treated as success.
            errorCode = xmlParser.ParseXml(fieldList, valueList, filePath, 1)
            listCount = fieldList.Count
        Else
            MessageBox.Show("File not found.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' A nonzero error code or an empty field list both end in the same error message.
        If errorCode = 0 And listCount > 0 Then

            ' Records are delimited by field names. A name equal to the first field starts a new
            ' user, and a name equal to the last field adds it. For example, UserId, UserName,
            ' Card, UserId, UserName, Card yields two users.
            Dim firstEle As String = fieldList(0)
            Dim lastEle As String = fieldList(listCount - 1)


            Dim userList As New List(Of GalneNiaUser)

            For i As Integer = 0 To listCount - 1

                If firstEle = fieldList(i) Then

                    fetchedUser = New GalneNiaUser
                End If
                Dim propInfo As PropertyInfo
                ' GetProperty matches the name case-sensitively. An unknown field returns Nothing,
                ' so SetValue throws and the Catch skips it, as it does for text that cannot
                ' convert, such as "abc" to Integer. Such properties keep their default.
                propInfo = fetchedUser.GetType().GetProperty(fieldList(i))

                Try
                    propInfo.SetValue(fetchedUser, Convert.ChangeType(valueList(i), propInfo.PropertyType), Nothing)
                Catch ex As Exception

                End Try

                If lastEle = fieldList(i) Then
                    userList.Add(fetchedUser)

                End If

            Next
            ' Columns are rebuilt here, so the header changes must come after this call.
            clearDisplayData()
            DataGridView1.Columns("UserId").HeaderText = "Id"
            DataGridView1.Columns("UserName").HeaderText = "Name"
            DataGridView1.Columns("GId").HeaderText = "Group"
            ' GId, Password, Fp and Face are hidden but stay in the grid, because Download reads
            ' Fp and Face from their cells.
            DataGridView1.Columns("GId").Visible = False
            DataGridView1.Columns("Password").HeaderText = "Password"
            DataGridView1.Columns("Password").Visible = False
            DataGridView1.Columns("AuthMode").HeaderText = "Auth Mode"
            DataGridView1.Columns("AccessLevel").HeaderText = "Access Level"
            DataGridView1.Columns("Card").HeaderText = "Card"
            DataGridView1.Columns("FpCount").HeaderText = "Fp Count"
            DataGridView1.Columns("Fp").HeaderText = "Id"
            DataGridView1.Columns("Fp").Visible = False


            DataGridView1.Columns("ExpiryDate").HeaderText = "Expiry Date"

            DataGridView1.Columns("FaceCount").HeaderText = "Face Count"
            DataGridView1.Columns("FaceCount").Visible = True

            DataGridView1.Columns("Face").Visible = False
            displayData(userList)

        Else
            MessageBox.Show("Unable to process the file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        Dim objEmployee As EmployeeManagement
        objEmployee = New EmployeeManagement

        Dim errorCode As Integer
        Dim logContent As String = ""
        Dim companyId, departmentId As Integer
        Dim recordsInserted As Integer = 0
        Dim recordsUpdated As Integer = 0
        Dim timeStart As DateTime
        Dim timeEnd As DateTime
        timeStart = DateTime.Now
        Dim utilities As New Utilities
        ' Both ids come from the combos; the blank department row gives 0.
        companyId = CInt(cmbCompany.SelectedValue)
        departmentId = CInt(cmbDepartment.SelectedValue)

        If (companyId = 0) Then

            MessageBox.Show("Please select a company.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            If Not departmentId = 0 Then
                If MessageBox.Show("All users will be downloaded to selected department. Do you want to continue ? ", "Department Selection", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            End If
        End If


        ' Buttons are disabled during the loop because Application.DoEvents lets clicks be
        ' processed while rows are imported.
        lblWaitMessage.Text = "Downloading to Database"
        pnlWaitMessage.Visible = True
        btnDownload.Enabled = False
        btnLoad.Enabled = False

        Dim i As Integer = 0
        Dim cardNumber As String
        Dim facilityCode As String
        Dim name As String

        While i < DataGridView1.Rows.Count
            ' Progress is computed before the row is handled: row 1 of 3 shows 33 and row 2 shows
            ' 67, so 100 is never shown inside the loop.
            lblPercentage.Text = "(" & CInt(i * 100 / (DataGridView1.Rows.Count)) & " %)"
            Application.DoEvents()
            Dim employee As New Employee
            Dim displayNameTemp As String = ""

            Try
                ' Each field is read in its own Try, so an empty cell, whose Value.ToString
                ' throws, leaves that property unset and the row still goes on.
                employee.EmployeeId = DataGridView1.Rows(i).Cells("UserId").Value.ToString
                ' After trimming, quotes are removed and # becomes @123456, so " A#1' " becomes
                ' "A@1234561".
                employee.EmployeeId = employee.EmployeeId.Trim().Replace("'", "").Replace("#", "@123456")
            Catch ex As Exception

            End Try

            If ChkName.Checked = True Then
                Try
                    employee.EmployeeName = DataGridView1.Rows(i).Cells("UserName").Value.ToString
                    ' The uncleaned name is kept for the change log comparison after
                    ' ImportEmployee.
                    displayNameTemp = employee.EmployeeName
                    employee.EmployeeName = employee.EmployeeName.Trim().Replace("'", "").Replace("#", "@123456")
                Catch ex As Exception

                End Try
            End If

            If ChkCard.Checked = True Then
                Try
                    employee.CardNumber = DataGridView1.Rows(i).Cells("Card").Value.ToString
                    employee.CardNumber = employee.CardNumber.Trim().Replace("'", "").Replace("#", "@123456")
                    ' "12,3456" gives facility code "12" and card "3456"; text without a comma
                    ' gets an empty facility code.
                    If employee.CardNumber.Contains(",") Then
                        employee.FacilityCode = employee.CardNumber.Split(","c)(0)
                        employee.CardNumber = employee.CardNumber.Split(","c)(1)
                    Else
                        employee.FacilityCode = ""
                    End If
                Catch ex As Exception

                End Try

            End If

            If ChkFp.Checked = True Then

                Try
                    ' An empty Fp cell decodes to a zero-length array, which is cleared to Nothing
                    ' with a count of 0. Invalid base64 throws, and the Catch leaves both
                    ' properties as they were.
                    employee.Fingerprint = Convert.FromBase64String(DataGridView1.Rows(i).Cells("Fp").Value.ToString)
                    employee.NumberOfFingerprint = CInt(DataGridView1.Rows(i).Cells("FpCount").Value.ToString)
                    If employee.Fingerprint IsNot Nothing Then
                        If employee.Fingerprint.Length = 0 Then
                            employee.Fingerprint = Nothing
                            employee.NumberOfFingerprint = 0
                        End If
                    End If
                Catch ex As Exception
                End Try

            End If

            If chkFace.Checked = True Then
                Try
                    employee.Face = Convert.FromBase64String(DataGridView1.Rows(i).Cells("Face").Value.ToString)
                    employee.FaceCount = CInt(DataGridView1.Rows(i).Cells("FaceCount").Value.ToString)
                    If employee.Face IsNot Nothing Then
                        If employee.Face.Length = 0 Then
                            employee.Face = Nothing
                            employee.FaceCount = 0
                        End If
                    End If
                Catch ex As Exception
                    ' Face is reset explicitly on failure, covering invalid base64 and also a
                    ' non-numeric FaceCount after Face was already decoded.
                    employee.Face = Nothing
                    employee.FaceCount = 0
                End Try

            End If

            Try
                employee.AuthenticationMode = DataGridView1.Rows(i).Cells("AuthMode").Value.ToString.Replace("'", "").Replace("#", "@123456")
            Catch ex As Exception
                ' Used when the AuthMode cell is missing or empty.
                employee.AuthenticationMode = "Card/Finger/Face"
            End Try

            ' The values ImportEmployee hands back are reset for every row, so one employee's
            ' values cannot leak into the next row's comparison.
            errorCode = 0
            name = ""
            cardNumber = ""
            facilityCode = ""
            employee.DepartmentId = departmentId
            ' A result of 1 counts as inserted and 2 as updated; any other value counts as
            ' neither.
            objEmployee.ImportEmployee(employee, companyId, errorCode, LoggedInUserId, name, facilityCode, cardNumber, True)

            If errorCode = 1 Then
                recordsInserted += 1
            End If
            If errorCode = 2 Then
                recordsUpdated += 1

                ' The change log is written only for updates and compares the values handed back
                ' against the new ones. If Ann comes back but the grid says Anne, this logs
                ' "EmployeeId : 7 Name changed from "Ann" to "Anne"". Empty new values are not
                ' compared.
                If Not String.IsNullOrEmpty(displayNameTemp) Then
                    If Not name.Equals(displayNameTemp) Then
                        logContent = logContent + "EmployeeId : " + employee.EmployeeId + " Name changed from """ + name + """ to """ + displayNameTemp + """" + Environment.NewLine
                    End If
                End If


                If Not String.IsNullOrEmpty(employee.CardNumber) Then
                    If Not cardNumber.Equals(employee.CardNumber) Then
                        logContent = logContent + "EmployeeId : " + employee.EmployeeId + " Card Number changed from """ + cardNumber + """ to """ + employee.CardNumber + """" + Environment.NewLine
                    End If
                End If

                If Not String.IsNullOrEmpty(employee.FacilityCode) Then
                    If Not facilityCode.Equals(employee.FacilityCode) Then
                        logContent = logContent + "EmployeeId : " + employee.EmployeeId + " Facility Code changed from """ + facilityCode + """ to """ + employee.FacilityCode + """" + Environment.NewLine
                    End If
                End If

            End If
            i = i + 1
        End While

        btnDownload.Enabled = True
        btnLoad.Enabled = True
        timeEnd = DateTime.Now
        ' Start and end times go only to the console.
        Console.WriteLine("Download Start : " + timeStart.ToString("HH:mm:ss"))
        Console.WriteLine("Download End : " + timeEnd.ToString("HH:mm:ss"))

        Dim msg As New ShowResults
        msg.Text = "Success"
        msg.LabelMsg.Text = "Records Inserted: " & recordsInserted & "  and Records Updated: " & recordsUpdated & "."
        msg.RichTextBoxMsg.Text = logContent
        msg.StartPosition = FormStartPosition.CenterScreen
        ' The results dialog is modal, so the wait panel is hidden only after it is closed.
        msg.ShowDialog()

        pnlWaitMessage.Visible = False

    End Sub
End Class
