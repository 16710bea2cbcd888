' Bulk-imports employee photos from a folder the user picks. Each .jpg or .jpeg file name, without
' its extension, is used as an employee id and looked up through EmployeeManagement; the image is
' resized and its JPEG bytes are stored on that record. The browse button fills txtPath, and OK
' runs importPics. The dialog closes with OK only when importPics returns 0, after a ShowResults
' window lists the outcome for each file.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports FentaTec

Public Class frmImportUserPics

    ''' <summary>
    ''' Checked against the lowercased extension, so entries must stay lowercase; "PHOTO.JPG"
    ''' matches.
    ''' </summary>
    Dim extensionList As List(Of String) = New List(Of String)({".jpg", ".jpeg"})
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' An empty path does nothing and the dialog stays open.
        If txtPath.Text.Length > 0 Then
            If importPics() = 0 Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmImportUserPics_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


    ''' <summary>
    ''' Returns 0 when at least one file had a listed extension, even if no record was updated;
    ''' otherwise shows an error and returns 1.
    ''' </summary>
    Private Function importPics() As Integer
        Dim successCount As Integer
        Dim filePaths() As String = Directory.GetFiles(txtPath.Text)
        Dim empManagement As EmployeeManagement = New EmployeeManagement()
        Dim resultableMsg = ""
        If filePaths.Length = 0 Then
            MessageBox.Show("Folder is empty.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        successCount = 0
        Dim uploadedFilesCount = 0
        For Each currentFile As String In filePaths
            If extensionList.Contains(Path.GetExtension(currentFile).ToLowerInvariant()) Then
                ' Counts matching files, while uploadedFilesCount counts stored photos. With three
                ' JPEGs, one of which fails, the count here is 3 and the label shows "Records
                ' Updated: 2."
                successCount += 1
                ' "1042.jpg" gives the id "1042".
                Dim EmpId As String = Path.GetFileNameWithoutExtension(currentFile)
                Dim empDataSet As DataSet = New DataSet()
                Dim empTotal As Integer = 0
                empManagement.GetEmployeeDetails(EmpId, empDataSet, empTotal)
                If empTotal = 0 Then
                    Dim webCam As WebCamera = New WebCamera()
                    Try
                        Dim PicBytes As Byte() = Nothing
                        ' Disposing the bitmap releases the file, because Image.FromFile holds it
                        ' open until disposal.
                        Using srcBmp As Bitmap = DirectCast(Image.FromFile(currentFile), Bitmap)
                        Using img As Image = webCam.ResizeImage(srcBmp, 120, 140)
                        ' If ResizeImage returns Nothing, PicBytes stays Nothing and is still
                        ' passed on.
                        If img IsNot Nothing Then
                            Using stream = New MemoryStream()
                            img.Save(stream, Imaging.ImageFormat.Jpeg)
                            PicBytes = New Byte(stream.Length - 1) {}
                            ' Rewinds to the start, since Save leaves the position at the end and
                            ' Read would otherwise return nothing.
                            stream.Position = 0
                            stream.Read(PicBytes, 0, CInt(stream.Length))
                            End Using
                        End If
                        End Using
                        End Using
                        empManagement.EditEmployeePic(empDataSet.Tables(0).Rows(0).Item("Id"), PicBytes)
                        resultableMsg = resultableMsg & "Employee Id '" & EmpId & "' updated." & Environment.NewLine
                        uploadedFilesCount += 1
                    Catch ex As Exception
                        resultableMsg = resultableMsg & "Unbale to load image : " & currentFile & Environment.NewLine
                    End Try
                Else
                    resultableMsg = resultableMsg & "Employee Id '" & EmpId & "' not present." & Environment.NewLine
                End If
            End If
        Next

        If successCount > 0 Then
            Dim ShowResults As ShowResults = New ShowResults()
            ShowResults.Text = "Success"
            ShowResults.LabelMsg.Text = "Records Updated: " & uploadedFilesCount & "."
            ShowResults.RichTextBoxMsg.Text = resultableMsg
            ShowResults.StartPosition = FormStartPosition.CenterScreen
            ShowResults.ShowDialog()
            Return 0
        Else
            MessageBox.Show("Unbale to load image.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If

    End Function

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim fileDialog As FolderBrowserDialog = New FolderBrowserDialog
        Dim dialogBox As DialogResult
        dialogBox = fileDialog.ShowDialog
        ' Cancelling the folder dialog keeps the previous path.
        If dialogBox = DialogResult.OK Then
            txtPath.Text = fileDialog.SelectedPath
        End If
    End Sub
End Class
