' Adds or edits one employee document record, including its file bytes. The form load chooses the
' mode from EmployeeDocumentId: zero means a new upload, any other value loads the existing record
' and turns the browse button into a download. The File field carries the bytes between steps. In
' add mode they are read from the chosen path when OK is clicked. In edit mode they come from the
' loaded record and are written out on download.
Imports System.IO
Imports System.Globalization
Imports FentaTec
Public Class frmAddEditDocument

    Public SystemUserId As Integer
    ''' <summary>
    ''' Zero selects add mode; the caller sets a nonzero id before showing the form to edit an
    ''' existing record.
    ''' </summary>
    Public EmployeeDocumentId As Integer = 0
    Public EmployeeId As Integer
    Dim objEmployeeManagement As New EmployeeManagement
    Dim File() As Byte

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        ' In add mode only the path is taken here; the file itself is read in OK_Button_Click.
        If EmployeeDocumentId = 0 Then
            Dim browseFile As New OpenFileDialog

            Dim result As DialogResult = browseFile.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                If browseFile.FileName <> "" Then
                    txtFileName.Text = browseFile.FileName
                End If
            End If
        Else
            Dim objFolderBrowse As FolderBrowserDialog = New FolderBrowserDialog
            objFolderBrowse.ShowDialog()
            If objFolderBrowse.SelectedPath <> "" Then
                ' Edit mode writes the loaded bytes into the chosen folder under the stored file
                ' name.
                IO.File.WriteAllBytes(objFolderBrowse.SelectedPath & "\" & txtFileName.Text, File)
            End If
        End If
       
    End Sub

    Private Sub frmAddEditDocument_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If EmployeeDocumentId <> 0 Then
            btnBrowse.Text = "Download"
            LoadDocumentDetails()
        Else
            btnBrowse.Text = "Upload"
        End If
    End Sub

    Public Sub LoadDocumentDetails()
        Dim dsEmployeeDocumentDetails As New DataSet()
        ' Only the first row of the first table is used, so an empty result would throw on the
        ' reads below.
        objEmployeeManagement.GetEmployeeDocumentDetails(dsEmployeeDocumentDetails, EmployeeDocumentId)
        txtDocumentName.Text = dsEmployeeDocumentDetails.Tables(0).Rows(0)("DocumentName")
        txtDescription.Text = dsEmployeeDocumentDetails.Tables(0).Rows(0)("Description")
        txtFileName.Text = dsEmployeeDocumentDetails.Tables(0).Rows(0)("FileName")

        DTDocumentDate.Text = CDate(dsEmployeeDocumentDetails.Tables(0).Rows(0)("DocumentDate")).ToString("dd/MMM/yyyy", CultureInfo.InvariantCulture)
        File = dsEmployeeDocumentDetails.Tables(0).Rows(0)("DocumentImage")
        ' A stored 1900-01-01 is the default that OK_Button_Click saves when no date is picked, so
        ' it is shown as blank.
        If DTDocumentDate.Text = "01/Jan/1900" Then
            DTDocumentDate.Text = ""
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If txtDocumentName.Text = "" Then
            MessageBox.Show("Document Name is mandatory.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txtFileName.Text = "" Then
            MessageBox.Show("Please specify File to download.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim strFileName As String = Path.GetFileName(txtFileName.Text).Replace("'", "").Replace("#", "@123456")
        If EmployeeDocumentId = 0 Then
            Try
                File = IO.File.ReadAllBytes(txtFileName.Text)
            Catch ex As Exception
                MessageBox.Show("The file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
        Dim documentDate As Date
        ' This default is kept when PickedDate throws, because the exception is swallowed.
        documentDate = "1900-01-01"
        Try
            documentDate = Utilities.PickedDate(DTDocumentDate.Text)
        Catch ex As Exception
        End Try
        ' One call serves both modes, with EmployeeDocumentId passed unchanged.
        objEmployeeManagement.AddEditEmployeeDocument(txtDocumentName.Text.Replace("'", "").Replace("#", "@123456"), strFileName, documentDate, File, txtDescription.Text.Replace("'", "").Replace("#", "@123456"), EmployeeId, EmployeeDocumentId, SystemUserId)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDOB_Click(sender As Object, e As EventArgs) Handles btnDOB.Click

        Dim dateSelection As New FrmDateSelection()

        Try
            ' Empty or unparsable text throws here, so today's date is offered instead.
            dateSelection.currentDate = DTDocumentDate.Text
        Catch ex As Exception
            dateSelection.currentDate = DateTime.Now
        End Try
        dateSelection.StartPosition = FormStartPosition.CenterScreen
        Dim result As DialogResult = dateSelection.ShowDialog()
        ' The result is formatted as dd/MMM/yyyy in the invariant culture, matching
        ' LoadDocumentDetails and its 01/Jan/1900 check.
        If result = Windows.Forms.DialogResult.OK Or result = Windows.Forms.DialogResult.Yes Then
            DTDocumentDate.Text = dateSelection.currentDate.ToString("dd/MMM/yyyy", CultureInfo.InvariantCulture)
        End If
    End Sub
End Class
