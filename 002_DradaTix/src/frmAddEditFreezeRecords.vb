Public Class frmAddEditFreezeRecords
    ''' <summary>
    ''' Passed unchanged as the last argument to AddEditFreezeRecord; the day, month and year fields
    ''' are only used to preselect the combo boxes, and 0 means fall back to today.
    ''' </summary>
    Public FreezeMonthId As Integer
    Public FreezeDay As Integer = 0
    Public FreezeMonth As Integer = 0
    Public FreezeYear As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim objMasters As New FentaTec.Masters
        Dim result As Integer = 0
        ' The combo box texts are passed as they stand, so the month goes in zero-padded (for
        ' example "03").
        result = objMasters.AddEditFreezeRecord(cmbDay.Text, cmbMonth.Text, cmbYear.Text, FreezeMonthId)
        MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddEditFreezeRecords_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbMonth.Items.Clear()
        Dim index As Integer = 0
        ' The loop runs index from -20 to 19, giving 40 years: for 2024 that is 2004 through 2043.
        index = -20
        While index < 20
            cmbYear.Items.Add(CStr(Now.Year + index))
            index = index + 1
        End While
        ' The year is set before the months are filled because the month handler builds its date
        ' from cmbYear.Text.
        If FreezeYear <> 0 Then
            cmbYear.Text = FreezeYear
        Else
            cmbYear.Text = Now.Year
        End If


        index = 0
        While index < 12
            ' Indexes 0 to 8 are months 1 to 9, which get a leading zero ("01" to "09").
            If index < 9 Then
                cmbMonth.Items.Add("0" & (index + 1))
            Else
                cmbMonth.Items.Add(CStr(index + 1))
            End If
            index = index + 1
        End While
        If FreezeMonth <> 0 Then
            ' The same padding as the list items, so the text matches an entry and selects it,
            ' which fills the days.
            If FreezeMonth < 10 Then
                cmbMonth.Text = "0" & FreezeMonth
            Else
                cmbMonth.Text = FreezeMonth
            End If
        Else
            If Now.Month < 10 Then
                cmbMonth.Text = "0" & Now.Month
            Else
                cmbMonth.Text = Now.Month
            End If
        End If
    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        ' Builds a yyyy-MM-01 string; e.g. 2024-02-01 plus one month is 2024-03-01, minus a day
        ' gives 29 days.
        Dim dtStartMonth As Date = CDate(cmbYear.Text & "-" & cmbMonth.Text & "-01")
        Dim nextMonth As Date = dtStartMonth.AddMonths(1)
        Dim numberOfDays As Integer = nextMonth.AddDays(-1).Day

        Dim index As Integer = 0

        cmbDay.Items.Clear()
        While index < numberOfDays
            cmbDay.Items.Add(CStr(index + 1))
            index = index + 1
        End While
        cmbDay.Text = 1
        ' A preset FreezeDay replaces the default of 1 each time the month changes.
        If FreezeDay <> 0 Then
            cmbDay.Text = FreezeDay
        End If
    End Sub
End Class
