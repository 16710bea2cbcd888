''' <summary>
''' Shows a month calendar set to the caller's preset currentDate and closes as soon as a date is
''' picked. Load defaults result to Cancel. DateSelected stores the picked date, sets OK and closes.
''' </summary>
Public Class FrmDateSelection
    Public currentDate As Date = Nothing
    Dim result As DialogResult = Nothing

    Private Sub FrmDateSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MonthCalendar1.SetDate(currentDate)
        result = DialogResult.Cancel
    End Sub

    Private Sub FrmDateSelection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs on every close, including the Me.Close in DateSelected. Closing any
        ' other way reports Cancel and leaves currentDate unchanged.
        Me.DialogResult = result
    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        currentDate = MonthCalendar1.SelectionStart
        result = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
