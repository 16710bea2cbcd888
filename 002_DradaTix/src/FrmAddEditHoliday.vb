' Dialog for adding or editing one holiday. On load it fills the holiday-group combo from
' Masters.GetHolidayGroups, then sets the title and, when editing, the preselected group. Save
' checks the title and group, then hands the cleaned title, the picked date and the group value to
' Masters.AddEditHoliday. It closes with OK unless DupFlag reports a duplicate. The caller sets
' HolidayId and HolidayGroupId before showing the form.
Imports FentaTec

Public Class FrmAddEditHoliday
    Private objMasters As New Masters
    ''' <summary>
    ''' Zero means add mode; any other value is passed to AddEditHoliday as the holiday being
    ''' edited.
    ''' </summary>
    Public HolidayId As Integer
    Public HolidayGroupId As Integer

    Private Sub FrmAddEditHoliday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadComboBox()

        If HolidayId = 0 Then
            Me.Text = "Add Holiday"
        Else
            Me.Text = "Edit Holiday"
            ' This relies on LoadComboBox having already bound the data source, and it replaces
            ' the index 0 default set there.
            cmbHolidayGroup.SelectedValue = HolidayGroupId
        End If
    End Sub
    Public Sub LoadComboBox()
        Dim ds As New DataSet
        objMasters.GetHolidayGroups(ds, True)

        If ds.Tables(0).Rows.Count > 0 Then
            cmbHolidayGroup.DisplayMember = "HolidayGroupName"
            cmbHolidayGroup.ValueMember = "HolidayGroupId"
            cmbHolidayGroup.DataSource = ds.Tables(0)
            ' If GetHolidayGroups returns no rows the combo stays unbound with blank text, so the
            ' group check in BtnSave_Click rejects the save.
            cmbHolidayGroup.SelectedIndex = 0
        End If
    End Sub
    Public Sub LoadHolidayGroups()

        Dim objMaster As Utilities = New Utilities
        Dim dt As DataTable
        dt = New DataTable
        objMaster.GetHolidayGroupList(dt)

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TxtBxName.Text.Trim = "" Then
            MessageBox.Show("Holiday Title cannot be Blank", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If cmbHolidayGroup.Text.Trim = "" Then
            MessageBox.Show("Select Holiday Group", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim objMasters As New Masters
        Dim DupFlag As Integer = 0
        ' Apostrophes are stripped and '#' replaced in the title, and the date is formatted to
        ' text and turned back into a date with CDate.
        objMasters.AddEditHoliday(TxtBxName.Text.Replace("'", "").Replace("#", "@123456"), CDate(DTPickerHDate.Value.ToString("yyyyy-MM-dd 00:00:00")), cmbHolidayGroup.SelectedValue.ToString(), HolidayId, DupFlag)
        ' Only a DupFlag of 1 keeps the dialog open; any other value is reported as success.
        If DupFlag = 1 Then
            MessageBox.Show("Duplicate Holiday.", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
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
