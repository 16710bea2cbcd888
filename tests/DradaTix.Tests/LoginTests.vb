Imports Xunit

' Needs the database that .ci/db-setup creates from 002_DradaTix/src/Database/schema.sql, and the
' db.dat copied beside the test assembly; the seeded first user is Admin / Admin.
Public Class LoginTests
    Private Shared Function Login(ByVal UserName As String, ByVal Password As String) As DataTable
        Dim ds As New DataSet
        Call New FentaTec.SystemUsersManagement().Login(UserName, Password, ds)
        Return ds.Tables(0)
    End Function

    <Fact>
    Public Sub SeededAdminLogsInWithMainAdminRole()
        Dim t As DataTable = Login("Admin", "Admin")
        Assert.Equal(1, t.Rows.Count)
        Assert.NotEqual(0, CInt(t.Rows(0)("SystemUserId")))
        Assert.Equal("Administrator", t.Rows(0)("FullName"))
        Assert.Equal("MainAdmin", t.Rows(0)("Permissions"))
    End Sub

    <Fact>
    Public Sub ChangedPasswordLogsInAndOldOneNoLonger()
        Dim objSysUM As New FentaTec.SystemUsersManagement
        Dim id As Integer = Login("Admin", "Admin").Rows(0)("SystemUserId")
        Try
            objSysUM.ChangePassword(id, "N3w pass")
            Assert.Equal(1, Login("Admin", "N3w pass").Rows.Count)
            Assert.Equal(0, Login("Admin", "Admin").Rows.Count)
        Finally
            objSysUM.ChangePassword(id, "Admin")
        End Try
    End Sub

    ' A user saved as FrmAddEditSystemUser saves one (password encrypted with the key Login uses)
    ' logs in; once deleted it no longer does, and its name is kept as "deleted<name>".
    <Fact>
    Public Sub AddedUserLogsInUntilDeleted()
        Dim objSysUM As New FentaTec.SystemUsersManagement
        Dim name As String = "clerk" & DateTime.Now.ToString("MMddHHmmssfff")
        Dim id, err As Integer
        objSysUM.AddEditSystemUser(name, FentaTec.Encryption64.Encrypt("pw1", "<PASSWORD_KEY>"), "Clerk", 1, "", "", "", "", "", 0, "", "", id, err)
        Assert.Equal(1, Login(name, "pw1").Rows.Count)
        objSysUM.DeleteSystemUser(id)
        Assert.Equal(0, Login(name, "pw1").Rows.Count)
        objSysUM.AddEditSystemUser("deleted" & name, "", "", 1, "", "", "", "", "", 0, "", "", 0, err)
        Assert.Equal(1, err)
    End Sub

    ' Login > Database: Test Connection on MY SQL with the port box left empty reports a failure
    ' instead of throwing; OK is not pressed, so db.dat stays as it is.
    <Fact>
    Public Sub DatabaseTestWithEmptyPortIsAnswered()
        Using dlg As New DradaTix.DBSettings1
            dlg.Show()
            JobScreens.Find(Of System.Windows.Forms.ComboBox)(dlg, "cmbDatabaseType").SelectedItem = "MY SQL"
            JobScreens.Find(Of System.Windows.Forms.TextBox)(dlg, "txtPort").Text = ""
            JobScreens.WithDialogs(Sub() JobScreens.Find(Of System.Windows.Forms.Button)(dlg, "btnTestConnection").PerformClick())
        End Using
    End Sub
End Class
