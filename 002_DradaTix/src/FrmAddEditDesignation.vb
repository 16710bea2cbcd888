' Dialog that saves a designation name, grade and description through Masters.AddEditDesignation.
' The caller sets DesignationId first: zero adds a record and any other value edits that record.
' The dialog closes with OK only after a save that is not reported as a duplicate.
Imports FentaTec
Public Class FrmAddEditDesignation
    Public DesignationId As Integer
    Private Sub FrmAddEditDesignation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If DesignationId = 0 Then
            Me.Text = "Add Designation"
        Else
            Me.Text = "Edit Designation"
        End If

    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        If TxtBxDegn.Text.Trim = "" Then
            MessageBox.Show("Designation Name Cannot be Blank", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim tempGrade As Integer = 0
        Try
            ' Text that does not convert to Integer, such as an empty box, throws and is ignored,
            ' so grade 0 is sent.
            tempGrade = txtGrade.Text
        Catch ex As Exception

        End Try

        Dim objmaster As New Masters
        Dim resultvalue As Integer = 0
        objmaster.AddEditDesignation(TxtBxDegn.Text.Replace("'", "").Replace("#", "@123456"), tempGrade, TxtBxDegnDesp.Text.Replace("'", "").Replace("#", "@123456"), Me.DesignationId, resultvalue)
        ' A result of 1 marks a duplicate name and keeps the dialog open for correction.
        If resultvalue = 1 Then
            MessageBox.Show("Duplicate Designation Name.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Record Updated Successfully", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
