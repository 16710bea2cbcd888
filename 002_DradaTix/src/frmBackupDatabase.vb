' Backs up an MS Access database by copying its file into a user-chosen folder under a numbered
' name. The browse button fills the folder text box. The OK handler reads db.dat in the
' application folder to find the database type and path, picks the first unused FenreNor number in
' the target folder, and copies the file there. Only after this succeeds does the dialog close
' with an OK result.
Imports System.IO

Public Class frmBackupDatabase

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Try
            If txtFolderPath.Text = "" Then
                MessageBox.Show("Please select folder", "Error", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' db.dat is read as lines: the first names the database type and the second gives the
            ' database path or file name prefix; a file with fewer lines throws, and the message
            ' is shown below.
            If File.Exists(System.AppDomain.CurrentDomain.BaseDirectory + "\db.dat") Then
                Dim str() As String
                str = File.ReadAllLines(System.AppDomain.CurrentDomain.BaseDirectory + "\db.dat")
                If str(0) = "MS Access" Then
                    Dim path = str(1)
                    If path.Contains("\") = False Then
                        ' A value without a backslash is a file name prefix in the application
                        ' folder, e.g. "x" becomes BaseDirectory\xFenreNor.mdb.
                        path = System.AppDomain.CurrentDomain.BaseDirectory + "\" + path + "FenreNor.mdb"
                    End If
                    Dim i As Object = 1
                    ' Probes FenreNor1.mdb, FenreNor2.mdb and so on; if 1 and 2 exist, the copy
                    ' becomes FenreNor3.mdb, so earlier backups stay untouched.
                    While (File.Exists(txtFolderPath.Text + "\FenreNor" & i & ".mdb"))
                        i = i + 1
                    End While
                    IO.File.Copy(path, txtFolderPath.Text + "/FenreNor" & i & ".mdb")
                    MessageBox.Show("Backup Created Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("This facility is only available for MS Access database.", "Error", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "Error", MessageBoxButtons.OK)
            Exit Sub
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty selection leaves any earlier folder in the text box unchanged.
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txtFolderPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class
