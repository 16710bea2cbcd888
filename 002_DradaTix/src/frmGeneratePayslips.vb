' Collects a company, a pay month and year, and an output folder, then closes with OK or Cancel so
' the caller can read the choices. On load, the companies for the logged-in user come from
' Masters, and the month and year lists come from Utilities, each bound to its combo box with a
' default selection.
Imports FentaTec

Public Class frmGeneratePayslips

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before closing lets the code that called ShowDialog tell
        ' confirmation from cancellation.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmGeneratePayslips_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadCombobox()
    End Sub

    Public Sub LoadCombobox()
        Dim objMasters As New Masters
        Dim ds As New DataSet

        objMasters.GetCompanies(ds, LoggedInUserId)
        cmbCompanies.DisplayMember = "CompanyName"
        cmbCompanies.ValueMember = "CompanyId"
        cmbCompanies.DataSource = ds.Tables(0)
        ' Index 0 exists only when the user has at least one company.
        If ds.Tables(0).Rows.Count > 0 Then cmbCompanies.SelectedIndex = 0

        Dim objUtil As New Utilities
        Dim dtMonth As New DataTable
        objUtil.GetMonthList(dtMonth)
        cmbMonth.DisplayMember = "MonthLong"
        cmbMonth.ValueMember = "Month"
        cmbMonth.DataSource = dtMonth
        ' Months below 10 are padded, so March selects by the value "03".
        If Now.Month < 10 Then
            cmbMonth.SelectedValue = "0" & Now.Month
        Else
            cmbMonth.SelectedValue = Now.Month
        End If

        Dim dtYear As New DataTable
        objUtil.GetYearList(dtYear, Date.Now.Year - 20, 41)
        cmbYear.DisplayMember = "Year"
        cmbYear.ValueMember = "Year"
        cmbYear.DataSource = dtYear
        ' The year list starts 20 years before the current year, so index 20 selects the current
        ' year.
        cmbYear.SelectedIndex = 20
    End Sub


    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        ' Using disposes the folder dialog once it closes.
        Using fbd As New FolderBrowserDialog
        Dim result As DialogResult = fbd.ShowDialog()
        ' Cancelling the dialog keeps the previously entered path.
        If result = Windows.Forms.DialogResult.OK Then
            txtDirPath.Text = fbd.SelectedPath
        End If
        End Using
    End Sub
End Class
