' Exports the rows of a caller-supplied DataTable to a chosen folder, writing the user data as one
' XML file and, if the checkbox is ticked, each user's picture as a JPEG. OK_Button_Click builds
' the target folders under the chosen path, then calls SavePics and SaveUsers, which both read
' m_UserDatatable. The table needs Pic and UserId columns. SaveUsers removes Pic from its own copy
' before it serialises the data.
Imports System.IO
Public Class frmUploadUsersToUSB

    Dim USBFolderName As String = "USB"
    Dim PicFolderName As String = "userpics"
    Dim UserFolderName As String = "xml"
    Dim UserFileName As String = "Users.xml"

    ''' <summary>
    ''' SelectedUserTable must be set to a table that has a Pic column before OK is pressed, because
    ''' Columns.Remove("Pic") in SaveUsers throws when the column is missing.
    ''' </summary>
    Dim m_UserDatatable As New DataTable

    Private Sub frmUploadUsersToUSB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chkbxPic.Checked = True
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim fldbrowse As New FolderBrowserDialog
        Dim fldpath As DialogResult
        fldpath = fldbrowse.ShowDialog

        If fldpath = Windows.Forms.DialogResult.OK Then
            txtPath.Text = fldbrowse.SelectedPath
        End If

    End Sub


    ''' <summary>
    ''' The table is kept by reference, not copied; exporting works on a copy, so the caller's
    ''' table keeps its Pic column.
    ''' </summary>
    Public Property SelectedUserTable() As DataTable
        Get
            Return m_UserDatatable
        End Get
        Set(ByVal value As DataTable)
            m_UserDatatable = value
        End Set
    End Property

    Private Sub SaveUsers(folderPath As String)
        If Not Directory.Exists(folderPath) Then
            Directory.CreateDirectory(folderPath)
        End If

        Dim dtUsers As DataTable = m_UserDatatable.Copy()
        ' This removes the column from a copy only, so the shared table keeps its Pic column.
        dtUsers.Columns.Remove("Pic")
        Dim objXmlParser As New XmlParser
        ' The result is written only when it is non-empty, so an empty or Nothing result leaves no
        ' Users.xml instead of an empty file.
        Dim str As Object = objXmlParser.CreateXml(dtUsers, 0)
        If Not String.IsNullOrEmpty(CStr(str)) Then
            File.WriteAllText(My.Computer.FileSystem.CombinePath(folderPath, UserFileName), CStr(str))
        End If
    End Sub

    Private Sub SavePics(folderPath As String)
        If Not Directory.Exists(folderPath) Then
            Directory.CreateDirectory(folderPath)
        End If

        For i As Integer = 0 To m_UserDatatable.Rows.Count - 1 Step +1
            ' Null pictures and zero-length arrays are skipped. Other bytes are written unchanged
            ' as <UserId>.jpg, which overwrites any existing file, so two rows with the same
            ' UserId leave only the later picture.
            If Not IsDBNull(m_UserDatatable.Rows(i)("Pic")) Then
                Dim bytPic() As Byte = DirectCast(m_UserDatatable.Rows(i)("Pic"), Byte())
                If bytPic.Length > 0 Then
                    File.WriteAllBytes(My.Computer.FileSystem.CombinePath(folderPath, m_UserDatatable.Rows(i)("UserId").ToString & ".jpg"), bytPic)
                End If
            End If
        Next
    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Only an existing folder is accepted. The USB subfolders below it are created by SavePics
        ' and SaveUsers when needed.
        If Directory.Exists(txtPath.Text) Then

            Dim strFolderPath As String = My.Computer.FileSystem.CombinePath(txtPath.Text, USBFolderName)

            ' Pictures are saved first, then users; SaveUsers drops the Pic column from its own copy.
            If chkbxPic.Checked Then SavePics(My.Computer.FileSystem.CombinePath(strFolderPath, PicFolderName))
            SaveUsers(My.Computer.FileSystem.CombinePath(strFolderPath, UserFolderName))

            MessageBox.Show("Successfully uploaded.", "Upload Users", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting DialogResult lets a caller that used ShowDialog see OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Please select a valid path.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
