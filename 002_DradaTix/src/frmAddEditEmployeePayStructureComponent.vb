''' <summary>
''' Collects an amount for an employee pay structure component and saves it through
''' FentaTec.EmployeeManagement, along with the ids and user id the caller sets in the public fields
''' before showing the form. OK converts the text, returns early if conversion fails, and otherwise
''' saves and closes with DialogResult.OK. Cancel closes without saving.
''' </summary>
Public Class frmAddEditEmployeePayStructureComponent
    Public SystemUserId As Integer
    Public EmployeePayStructureComponentId As Integer = 0
    Public EmployeePayStructureId As Integer
    Public PayRollComponentId As Integer

#Region "Event Handlers"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim objEmployeePayStructureComponent As New FentaTec.EmployeeManagement
        Dim Amount As Double = Val(0)

        ' If the text does not convert to a number, the user is told and nothing is saved.
        Try
            ' Apostrophes are removed. Any "#" is replaced with text that cannot convert, so such
            ' input always lands in the catch.
            Amount = CDbl(txtAmount.Text.Replace("'", "").Replace("#", "@123456"))

        Catch ex As Exception
            MsgBox("Please enter a valid amount.", MsgBoxStyle.Exclamation)
            txtAmount.Focus()
            Exit Sub
        End Try

        objEmployeePayStructureComponent.EditEmployeePayStructureComponent(Amount, EmployeePayStructureId, PayRollComponentId, EmployeePayStructureComponentId, SystemUserId)
        ' A caller using ShowDialog can use this to tell a save from a cancel.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub frmAddEditEmployeePayStructureComponent_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

#End Region

End Class
