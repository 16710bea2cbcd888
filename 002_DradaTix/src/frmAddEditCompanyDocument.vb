' Provides a dialog for adding or editing one company document. A CompanyDocumentId of zero means
' a new record: Browse picks a local file, and OK reads its bytes. A nonzero id means editing:
' Load fills the fields and File from the stored record, and Browse writes those bytes to a chosen
' folder. OK checks the fields, settles the date and passes everything to
' objMasters.AddEditCompanyDocument. Callers set SystemUserId, CompanyId and CompanyDocumentId
' before showing the form, because Load reads the id.
Imports FentaTec
Public Class frmAddEditCompanyDocument
    Public SystemUserId As Integer
    Public CompanyDocumentId As Integer = 0
    Public CompanyId As Integer
    Dim objMasters As New Masters

    Private Sub frmAddEditCompanyDocument_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If CompanyDocumentId <> 0 Then
            btnBrowse.Text = "Download"
            LoadDocumentDetails()
        Else
            btnBrowse.Text = "Upload"
        End If
    End Sub

    Sub LoadDocumentDetails()
        Dim DSBooksOfAccount As New DataSet
        objMasters.GetCompanyDocumentDetails(DSBooksOfAccount, CompanyDocumentId)
        ' Reads only the first row of the first table, so an empty result throws here.
        txtDocumentName.Text = DSBooksOfAccount.Tables(0).Rows(0)("DocumentName")
        txtDescription.Text = DSBooksOfAccount.Tables(0).Rows(0)("Description")
        txtFileName.Text = DSBooksOfAccount.Tables(0).Rows(0)("FileName")
        DTDocumentDate.Text = CDate(DSBooksOfAccount.Tables(0).Rows(0)("DocumentDate")).ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        ' Keeps the stored bytes so that Download and an edit save can reuse them without reading
        ' from disk.
        File = DSBooksOfAccount.Tables(0).Rows(0)("DocumentImage")
        ' A date of 1900-01-01 means no date was given, which matches the default that OK saves
        ' when the box is blank.
        If DTDocumentDate.Text = "01/Jan/1900" Then
            DTDocumentDate.Text = ""
        End If
    End Sub

    Dim File() As Byte
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If txtDocumentName.Text = "" Then
            MessageBox.Show("Document Name is mandatory.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If txtFileName.Text = "" Then
            MessageBox.Show("Please specify File to download.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Keeps only the file name, e.g. "C:\Docs\a.pdf" gives "a.pdf".
        Dim FileName As String = IO.Path.GetFileName(txtFileName.Text).Replace("'", "").Replace("#", "@123456") 'Removing ' charector from the string to avoid sql injection
        ' Only new documents read the file from disk, so an edit sends back the bytes loaded in
        ' LoadDocumentDetails.
        If CompanyDocumentId = 0 Then
            Try
                File = System.IO.File.ReadAllBytes(txtFileName.Text)
            Catch ex As Exception
                MessageBox.Show("The file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        ' This default also marks "no date" and shows as blank when the record is loaded again.
        Dim DocumentDate As Date = "1900-01-01"

        Try
            ' Empty or unparseable text leaves DocumentDate at 1900-01-01. Text in the dd/MMM/yyyy
            ' form is read with invariant month names; other text uses the current culture.
            DocumentDate = Utilities.PickedDate(DTDocumentDate.Text)
        Catch ex As Exception

        End Try

        'Save data in database
        objMasters.AddEditCompanyDocument(txtDocumentName.Text.Replace("'", "").Replace("#", "@123456"), FileName, DocumentDate, File, txtDescription.Text.Replace("'", "").Replace("#", "@123456"), CompanyId, CompanyDocumentId, SystemUserId) 'Removing ' charector from the string to avoid sql injection
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDOB_Click(sender As System.Object, e As System.EventArgs) Handles btnDOB.Click
        Dim DateDialog As New FrmDateSelection
        Try
            ' Blank or unparseable text throws on conversion, so the picker falls back to today.
            DateDialog.currentDate = DTDocumentDate.Text
        Catch ex As Exception
            DateDialog.currentDate = Date.Now
        End Try
        DateDialog.StartPosition = FormStartPosition.CenterScreen
        Dim result = DateDialog.ShowDialog()
        ' Both OK and Yes from the picker count as a chosen date.
        If result = DialogResult.OK Or result = Windows.Forms.DialogResult.Yes Then
            ' Uses the same invariant dd/MMM/yyyy form as Load, which the 01/Jan/1900 check
            ' compares against.
            DTDocumentDate.Text = DateDialog.currentDate.ToString("dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        End If
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        If CompanyDocumentId = 0 Then


            Dim openFileDialog As New OpenFileDialog()
            Dim result As DialogResult = openFileDialog.ShowDialog()
            If result = DialogResult.OK Then
                If openFileDialog.FileName <> "" Then
                    txtFileName.Text = openFileDialog.FileName
                End If
            End If

        Else
            ' In edit mode this button downloads by writing the stored bytes into a chosen folder
            ' under the stored file name.
            Dim openFolder As New FolderBrowserDialog

            openFolder.ShowDialog()


            ' Cancelling the dialog leaves SelectedPath empty, so nothing is written.
            If openFolder.SelectedPath <> "" Then


                Dim TargetFolder As String = System.IO.Path.GetFullPath(openFolder.SelectedPath)
                ' GetFileName drops any folder part of the stored name, and GetFullPath resolves
                ' relative segments. For example, folder C:\Out and name a.pdf give C:\Out\a.pdf.
                Dim TargetPath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(TargetFolder, System.IO.Path.GetFileName(txtFileName.Text)))
                Dim TargetParent As String = System.IO.Path.GetDirectoryName(TargetPath)
                ' The resolved file must sit directly in the chosen folder. Trailing backslashes
                ' are trimmed and case is ignored, so C:\Out\ matches C:\out.
                If TargetParent Is Nothing OrElse Not String.Equals(TargetParent.TrimEnd("\"c), TargetFolder.TrimEnd("\"c), StringComparison.OrdinalIgnoreCase) Then
                    MessageBox.Show("The file name is not valid.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Replaces any existing file with the same name.
                System.IO.File.WriteAllBytes(TargetPath, File)
            End If
        End If
    End Sub
End Class
