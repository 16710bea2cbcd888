' Edits the approval details of one employee's attendance record for one date. The caller sets
' EmployeeId, AttendanceDate and SystemUserId before showing the form. On load, the form fills its
' fields from the first row that EmployeeManagement returns. OK sends the edited values back
' through EditEmployeeAttendanceLog. A stored date of 1 Jan 1900 means "no date", so it is shown
' as blank and saved again when the date box is left blank or cannot be parsed.
Imports FentaTec

Public Class frmEditAttendanceLog
    Public SystemUserId As Integer
    Public AttendanceDate As Date
    Public EmployeeId As Integer
    Private objEmployeeManagement As New EmployeeManagement

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' This is the fallback saved when the date text is blank or unparsable, so clearing the
        ' date stores 1900-01-01.
        Dim DefaultDate As Date = "1900-01-01"
        Try
            DefaultDate = DTPickerDate.Text
        Catch ex As Exception
        End Try
        Dim ReturnValueSupport As Integer = 0
        ' Each text field has apostrophes removed and '#' replaced before saving.
        objEmployeeManagement.EditEmployeeAttendanceLog(EmployeeId, AttendanceDate, txtOverTime.Text.Replace("'", "").Replace("#", "@123456"), txtApprovedBy.Text.Replace("'", "").Replace("#", "@123456"), DefaultDate, txtremarks.Text.Replace("'", "").Replace("#", "@123456"), ReturnValueSupport, SystemUserId)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEditAttendanceLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


            ' For an Integer, Nothing equals 0, so an EmployeeId of 0 skips loading and leaves the
            ' fields empty.
            If EmployeeId = Nothing Then
                Exit Sub
            End If
            Dim objDSLoadData As New DataSet
            objEmployeeManagement.GetAttendanceLogDetails(objDSLoadData, EmployeeId, AttendanceDate)


            ' If there are no rows or a column holds DBNull, the exception is swallowed and the
            ' fields stay as they were.
            DTPickerDate.Text = CDate(objDSLoadData.Tables(0).Rows(0)("ApprovedDate")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            txtremarks.Text = (objDSLoadData.Tables(0).Rows(0)("ApproverRemarks"))
            txtApprovedBy.Text = (objDSLoadData.Tables(0).Rows(0)("ApprovedBy"))
            txtOverTime.Text = (objDSLoadData.Tables(0).Rows(0)("ApprovedOverTime"))

            ' This text matches the format written above, so a stored 1900-01-01 shows as blank.
            If DTPickerDate.Text = "01/Jan/1900" Then
                DTPickerDate.Text = ""
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnDOB_Click(sender As Object, e As EventArgs) Handles btnDOB.Click
        Dim DialogResult As System.Windows.Forms.DialogResult
        Dim frm As New FrmDateSelection
        Try
            ' If the text is blank or unparsable, the conversion throws and the picker opens at
            ' today instead.
            frm.currentDate = DTPickerDate.Text
        Catch ex As Exception
            frm.currentDate = Date.Now
        End Try


        frm.StartPosition = FormStartPosition.CenterScreen
        DialogResult = frm.ShowDialog()
        If (DialogResult = System.Windows.Forms.DialogResult.OK) Or (DialogResult = System.Windows.Forms.DialogResult.Yes) Then
            DTPickerDate.Text = frm.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
        frm.Dispose()
    End Sub
End Class
