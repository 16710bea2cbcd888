' Dialog for adding or editing a holiday group, with its title chosen by whether the caller set
' HolidayGroupId. Save rejects a blank name, and in edit mode it also refuses a name field reading
' "General Holidays". It then passes the cleaned name and description to
' Masters.AddEditHolidayGroup. The dialog closes with OK unless DupFlag comes back as 1.
Imports FentaTec

Public Class FrmAddEditHolidayGroup
    ''' <summary>
    ''' Zero selects add mode; a nonzero value names the group being edited.
    ''' </summary>
    Public HolidayGroupId As Integer

    Private Sub FrmAddEditHolidayGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If HolidayGroupId = 0 Then
            Me.Text = "Add Holiday Group"
        Else
            Me.Text = "Edit Holiday Group"
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TxtBxHolidayGroup.Text.Trim = "" Then
            MessageBox.Show("Holiday Group Name Cannot be Blank", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objMasters As New Masters
        Dim DupFlag As Integer = 0
        If HolidayGroupId <> 0 Then
            ' The comparison is exact, untrimmed and case-sensitive, and in add mode this check is
            ' skipped entirely.
            If TxtBxHolidayGroup.Text = "General Holidays" Then
                MessageBox.Show("Cannot edit/delete this default group.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' Both name and description have apostrophes removed and '#' replaced; DupFlag is read
        ' after the call to pick the message.
        objMasters.AddEditHolidayGroup(TxtBxHolidayGroup.Text.Replace("'", "").Replace("#", "@123456"), TxtBxDesp.Text.Replace("'", "").Replace("#", "@123456"), HolidayGroupId, DupFlag)
        If DupFlag = 1 Then
            MessageBox.Show("Duplicate Holiday Group  Name.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
