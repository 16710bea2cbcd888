' Displays the report in ReportViewer1. Loading the form refreshes and shows the report. Each time
' rendering completes, the viewer is forced into print layout at a fixed 100 percent zoom, so the
' user always sees the same page view.
Option Explicit On
Option Strict On

Imports FentaTec


Public Class FrmReportViewer

    Private Sub FrmReportViewer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub FrmReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.Show()
    End Sub

    Private Sub ReportViewer1_RenderingComplete(ByVal sender As Object, ByVal e As Microsoft.Reporting.WinForms.RenderingCompleteEventArgs) Handles ReportViewer1.RenderingComplete
        ' Each setting is applied only when it differs from the wanted value, so later renders
        ' leave an already-correct viewer untouched.
        If Me.ReportViewer1.DisplayMode <> Microsoft.Reporting.WinForms.DisplayMode.PrintLayout Then Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        If Me.ReportViewer1.ZoomMode <> Microsoft.Reporting.WinForms.ZoomMode.Percent Then Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        If Me.ReportViewer1.ZoomPercent <> 100 Then Me.ReportViewer1.ZoomPercent = 100
    End Sub
End Class
