''' <summary>
''' Dialog that edits SelectDateTime through separate date and time pickers, which are seeded from
''' it on load, and reports OK or Cancel through DialogResult.
''' </summary>
Public Class FrmDateTimeSelection
    Public SelectDateTime As Date

    Public Sub New()
        InitializeComponent()
        AddHandler OK_Button.Click, AddressOf OK_Button_Click
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Takes the day from the date picker and the time of day from the time picker, so day D
        ' with 14:30 picked yields D at 14:30.
        Me.SelectDateTime = Me.DTPickerDt.Value.Date + Me.DTPickerTm.Value.TimeOfDay
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmDateTimeSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DTPickerDt.Value = Me.SelectDateTime

        Me.DTPickerTm.Value = Me.SelectDateTime
    End Sub

End Class
