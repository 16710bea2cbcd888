Imports System.Windows.Forms
Imports Xunit

' Screens that failed when opened from the menus under Mono, where a date picker's Text only takes
' the picker's own display format.
Public Class MonoScreenTests

    ' Masters > Master Settings opens showing the saved shift times.
    <Fact>
    Public Sub MasterSettingsShowTheSavedShiftTimes()
        Using frm As New DradaTix.frmMasterSettings
            frm.Show()
            Dim saved As Date = CDate(JobScreens.Sql("select BeginTime from MasterSettings"))
            Assert.Equal(saved.TimeOfDay, JobScreens.Find(Of DateTimePicker)(frm, "TimePickerST").Value.TimeOfDay)
        End Using
    End Sub
End Class
