' A dialog for adding or editing one company record, with its name, description, optional logo
' image and, when editing, a grid of attached documents. CompanyId drives the mode: zero means
' add, and any other value loads the existing row on Load and fills the documents grid. OK encodes
' the picture as JPEG bytes, checks the name, and passes everything to Masters.AddEditCompany. The
' document buttons open frmAddEditCompanyDocument or call Masters directly, then reload the grid
' so the affected row is selected.
Imports FentaTec
Imports System.Drawing.Imaging

Public Class FrmAddEditCompanies
    Public SelectedId As String
    ''' <summary>
    ''' Held as a string but compared numerically, so "0" and an empty value parsed to zero put the
    ''' form in add mode.
    ''' </summary>
    Public CompanyId As String
    Dim objMasters As New Masters
    ''' <summary>
    ''' Filled by GetCompanyDetails on Load; only its first table and first row are read.
    ''' </summary>
    Dim objDataSet As DataSet

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        ' The logo is serialized before the name check, so a blank name still costs one JPEG
        ' encode.
        Dim ms As System.IO.MemoryStream
        Dim img As Image
        Dim pic As Byte() = Nothing
        If PictureBox1.Image IsNot Nothing Then
            ms = New System.IO.MemoryStream
            img = PictureBox1.Image
            ' Whatever format the picture was loaded in, it is always stored as JPEG.
            img.Save(ms, ImageFormat.Jpeg)
            ' ReDim takes an upper bound, so Length - 1 gives an array of exactly Length bytes,
            ' for example 0 to 4095 for a 4096-byte stream.
            ReDim pic(ms.Length - 1)
            ' Start from 1st pos
            ms.Position = 0
            ms.Read(pic, 0, ms.Length)
        End If

        If txtName.Text.Trim = "" Then
            MessageBox.Show("Name cannot be blank.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim Result As Integer = 0

        ' The same AddEditCompany call serves both branches; only the captions differ, and the
        ' CompanyId passed in decides insert or update.
        If CType(CompanyId, Double) = 0 Then
            ' Apostrophes are stripped and "#" is swapped for a fixed token before saving; Result
            ' is read afterward, and 1 is treated as a duplicate name that keeps the dialog open.
            objMasters.AddEditCompany(txtName.Text.Replace("'", "").Replace("#", "@123456"), txtDescription.Text.Replace("'", "").Replace("#", "@123456"), CompanyId, pic, Result)

            If Result = 1 Then
                MessageBox.Show("Duplicate Company name", "Add Company", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Company Added Successfully.", "Add Company", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            objMasters.AddEditCompany(txtName.Text.Replace("'", "").Replace("#", "@123456"), txtDescription.Text.Replace("'", "").Replace("#", "@123456"), CompanyId, pic, Result)

            If Result = 1 Then
                MessageBox.Show("Duplicate Company name", "Edit Company", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Company Updated Successfully.", "Edit Company", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' DialogResult OK is set only after a non-duplicate save, so the caller can tell a save
        ' from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmAddEditCompanies_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' For a new company the tab page at index 1 is removed and the documents grid is never
        ' loaded.
        If CType(CompanyId, Double) <> 0 Then
            objMasters.GetCompanyDetails(CompanyId, objDataSet)
            txtName.Text = objDataSet.Tables(0).Rows(0)("CompanyName")
            txtDescription.Text = objDataSet.Tables(0).Rows(0)("Description")
            'LOGO ADDED
            If IsDBNull(objDataSet.Tables(0).Rows(0)("Logo")) = False Then
                Dim bytes() As Byte = objDataSet.Tables(0).Rows(0)("Logo")
                ' A zero-length logo is treated the same as a DBNull logo: no picture.
                If bytes.Length = 0 Then
                    PictureBox1.Image = Nothing
                Else
                    ' The stream is not disposed here, because an image created by
                    ' Image.FromStream needs its stream for as long as the image lives.
                    Dim ms As New IO.MemoryStream(bytes, 0, bytes.Length)
                    ms.Write(bytes, 0, bytes.Length)
                    PictureBox1.Image = Image.FromStream(ms, False)
                End If
            Else
                PictureBox1.Image = Nothing
            End If
            'Load Document grid
            LoadDocumentsGrid()
        Else
            TabControl1.TabPages.RemoveAt(1)
        End If

    End Sub
    ''' <summary>
    ''' selectedId 0 means select nothing. Otherwise rows are scanned in order: each non-matching
    ''' row before the match is deselected, the first match is selected, and the loop exits. Rows
    ''' after the match are left as they were.
    ''' </summary>
    Private Sub LoadDocumentsGrid(Optional ByVal selectedId As Integer = 0)
        'Load documents list
        Dim dsDocumentList As New DataSet
        objMasters.GetCompanyDocumentList(dsDocumentList, CompanyId)
        DataGridView1.DataSource = dsDocumentList.Tables(0)
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Every column fills the width, so the hidden id columns take no space.
        For i As Integer = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
        DataGridView1.Columns("CompanyDocumentId").Visible = False
        DataGridView1.Columns("CompanyId").Visible = False
        DataGridView1.Columns("DocumentName").HeaderText = "Document Name"
        DataGridView1.Columns("DocumentDate").HeaderText = "Document Date"
        ' Dates show as day/abbreviated month/year, and a null date shows as an empty cell.
        DataGridView1.Columns("DocumentDate").DefaultCellStyle.Format = "dd/MMM/yyyy"
        DataGridView1.Columns("DocumentDate").DefaultCellStyle.NullValue = ""
        DataGridView1.Columns("FileName").HeaderText = "File Name"

        If selectedId <> 0 Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells("CompanyDocumentId").Value = selectedId Then
                    DataGridView1.Rows(i).Selected = True
                    Exit Sub
                Else
                    DataGridView1.Rows(i).Selected = False
                End If
            Next
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As System.EventArgs) Handles PictureBox1.Click

        Dim OpenFileDialog1 As New OpenFileDialog

        OpenFileDialog1.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so the current picture is kept.
        If OpenFileDialog1.FileName <> "" Then
            Dim oldImage As Image = PictureBox1.Image
            Try
                Using fileImage As Image = Image.FromFile(OpenFileDialog1.FileName)
                    ' Copying into a new Bitmap lets the Using block dispose the file-backed
                    ' image, which releases the file lock. If loading fails, the box is cleared.
                    PictureBox1.Image = New Bitmap(fileImage)
                End Using
            Catch ex As Exception
                PictureBox1.Image = Nothing
            End Try
            ' The previous image is disposed only after it has been replaced, so the PictureBox
            ' never holds a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()

        End If

    End Sub

    '*************************
    'Document operations added
    '********************************
    'ADD DOCUMENT
    Private Sub btnAddDoc_Click(sender As System.Object, e As System.EventArgs) Handles btnAddDoc.Click
        Dim frmAddEditDoc As New frmAddEditCompanyDocument
        frmAddEditDoc.SystemUserId = LoggedInUserId
        ' A document id of 0 marks a new document. After OK, the id the dialog holds is used to
        ' select that row in the reloaded grid.
        frmAddEditDoc.CompanyDocumentId = 0
        frmAddEditDoc.CompanyId = CompanyId
        frmAddEditDoc.txtFileName.Text = ""
        frmAddEditDoc.txtDocumentName.Text = ""
        frmAddEditDoc.txtDescription.Text = ""
        frmAddEditDoc.DTDocumentDate.Text = ""
        frmAddEditDoc.StartPosition = FormStartPosition.CenterParent
        Dim dlgResult As DialogResult
        dlgResult = frmAddEditDoc.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            LoadDocumentsGrid(frmAddEditDoc.CompanyDocumentId)
        End If
    End Sub
    'EDIT DOCUMENT
    Private Sub btnEditDoc_Click(sender As System.Object, e As System.EventArgs) Handles btnEditDoc.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim frmAddEditDoc As New frmAddEditCompanyDocument
            frmAddEditDoc.Text = "Edit Document"
            frmAddEditDoc.SystemUserId = LoggedInUserId
            ' Only the document id is passed when editing; the file name cannot be changed.
            frmAddEditDoc.txtFileName.Enabled = False
            frmAddEditDoc.CompanyDocumentId = DataGridView1.SelectedRows(0).Cells("CompanyDocumentId").Value
            frmAddEditDoc.StartPosition = FormStartPosition.CenterParent
            Dim dlgResult As DialogResult
            dlgResult = frmAddEditDoc.ShowDialog()
            If dlgResult = Windows.Forms.DialogResult.OK Then
                LoadDocumentsGrid(frmAddEditDoc.CompanyDocumentId)
            End If
        End If
    End Sub
    'DELETE DOCUMENT
    Private Sub btnDeleteDoc_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteDoc.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            If MessageBox.Show("Are you want to delete ?", "Delete Document", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim exist As Integer = 0
            ' The cell value goes through ToString and then is implicitly converted back to
            ' Integer.
            Dim id As Integer = DataGridView1.SelectedRows(0).Cells("CompanyDocumentId").Value.ToString
            objMasters.DeleteCompanyDocument(id, LoggedInUserId)
            If exist = 1 Then
                MessageBox.Show("Records with this leave type exist.Unable to delete.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Successfully deleted.", "Delete Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' After a delete the grid reloads with no row selected.
            LoadDocumentsGrid()
        Else
            MessageBox.Show("No record selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    'DOWNLOAD DOCUMENT
    Private Sub btnDownloadDoc_Click(sender As System.Object, e As System.EventArgs) Handles btnDownloadDoc.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim dsImages As New DataSet
            ' The document row, including its bytes, is fetched before the folder is chosen, so a
            ' cancelled folder dialog still costs the query.
            objMasters.GetCompanyDocumentDetails(dsImages, DataGridView1.SelectedRows(0).Cells("CompanyDocumentId").Value)
            Dim DB As Byte() = dsImages.Tables(0).Rows(0)("DocumentImage")
            Dim fldBrowser As New FolderBrowserDialog
            fldBrowser.ShowDialog()
            If fldBrowser.SelectedPath <> "" Then
                ' The stored FileName is appended to the chosen folder, and WriteAllBytes
                ' overwrites any existing file with that name.
                System.IO.File.WriteAllBytes(fldBrowser.SelectedPath & "\" & dsImages.Tables(0).Rows(0)("FileName"), DB)
                MessageBox.Show(fldBrowser.SelectedPath & "\" & dsImages.Tables(0).Rows(0)("FileName") & " - File saved ", "Download", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
End Class
