' Edits the database connection settings kept in db.dat beside the executable, and lets the user
' try them before saving. Loading reads the file line by line into the form. Saving writes the
' same seven fields back in the same positions, passing the password through Encryption64 with one
' key for both directions. Choosing a database type resets the source box and changes which inputs
' apply, and the authentication checkbox enables the credential boxes, so both handlers also run
' when the load code sets those controls. Test Connection builds a provider-specific connection
' string from the current form values and only opens and closes it.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports FentaTec

''' <summary>
''' Dialog form whose DialogResult tells the caller whether new settings were written.
''' </summary>
Public Class DBSettings1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Declared with upper bound 7, so the array has eight slots; positions 0 to 6 fix the
        ' db.dat layout that the Load handler reads back by the same indexes, and slot 7 is never
        ' assigned.
        Dim lsString(7) As String
        Dim ldbType As String
        Dim ldbSource As String
        Dim ldbAuth As String
        Dim ldbUser As String
        Dim ldbPassword As String

        ldbType = cmbDatabaseType.Text
        ldbSource = txtDatabaseSource.Text
        ' The checkbox is stored as the literal yes or no; Load compares against yes exactly, so
        ' any other text reads back as unchecked.
        If chkAuthentication.Checked = True Then
            ldbAuth = "yes"
        Else
            ldbAuth = "no"
        End If


        ldbUser = txtUsername.Text
        ' Only the password is encrypted, and the same key string must reach Decrypt in Load or
        ' saved passwords will not read back.
        ldbPassword = Encryption64.Encrypt(txtPassword.Text, "<CONNECTION_ENCRYPTION_KEY>")
        lsString(0) = ldbType
        lsString(1) = ldbSource
        lsString(2) = ldbAuth
        lsString(3) = ldbUser
        lsString(4) = ldbPassword
        lsString(5) = txtDatabase.Text
        lsString(6) = txtPort.Text
        ' Each save overwrites the whole file. UTF-8 without a byte order mark keeps non-ASCII
        ' characters in a path or name.
        File.WriteAllLines(AppDomain.CurrentDomain.BaseDirectory & "\db.dat", lsString, New System.Text.UTF8Encoding(False))


        ' OK signals that db.dat was rewritten; Cancel below closes without touching the file.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Fills the form from db.dat, or leaves empty fields with credentials disabled when the file
    ''' is absent or its first line names no known type.
    ''' </summary>
    Private Sub DBSettings1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim mystring As String

        'Retrieve dbConnection Details From the Config File

        chkAuthentication.Checked = False
        ' Set directly because assigning False to an already unchecked box raises no
        ' CheckedChanged event, so that handler would not disable these.
        txtUsername.Enabled = False
        txtPassword.Enabled = False

        txtDatabase.Text = ""

        If File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\db.dat") Then
            Dim lsDBSettings() As String = File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory & "\db.dat")
            ' The first line picks the branch, and any text other than the four type names matches
            ' no Case and leaves the form in its reset state.
            mystring = lsDBSettings(0)

            Select Case mystring
                Case "MS Access"

                    ' The type is assigned before the fields because, when it selects the list
                    ' item, SelectedIndexChanged clears the source box and unchecks
                    ' authentication, which would wipe values restored earlier.
                    cmbDatabaseType.Text = "MS Access"
                    ' A file with too few lines makes an index throw, and the empty Catch swallows
                    ' it, so fields read before the missing line keep their loaded values and the
                    ' rest keep their reset or default text.
                    Try


                        txtDatabaseSource.Text = lsDBSettings(1)

                        ' An empty saved path falls back to FenreNor.mdb in the application folder.
                        If txtDatabaseSource.Text = "" Then
                            txtDatabaseSource.Text = My.Application.Info.DirectoryPath & "\FenreNor.mdb"
                        End If

                        txtUsername.Text = lsDBSettings(3)
                        txtPassword.Text = Encryption64.Decrypt(lsDBSettings(4), "<CONNECTION_ENCRYPTION_KEY>")

                        txtDatabase.Text = lsDBSettings(5)
                        txtPort.Text = ""

                        ' Checking the box raises CheckedChanged, which enables the username and
                        ' password boxes that hold the values just restored.
                        If lsDBSettings(2) = "yes" Then
                            chkAuthentication.Checked = True
                        Else
                            chkAuthentication.Checked = False

                        End If
                    Catch ex As Exception
                    End Try


                Case "MS SQL Server"

                    cmbDatabaseType.Text = "MS SQL Server"

                    Try
                        txtDatabase.Text = lsDBSettings(5)
                        txtDatabaseSource.Text = lsDBSettings(1)
                        txtUsername.Text = lsDBSettings(3)
                        txtPassword.Text = Encryption64.Decrypt(lsDBSettings(4), "<CONNECTION_ENCRYPTION_KEY>")
                        ' Only MY SQL uses a port, so its stored line is ignored here and the box
                        ' is blanked.
                        txtPort.Text = ""
                        If lsDBSettings(2) = "yes" Then
                            chkAuthentication.Checked = True
                        Else
                            chkAuthentication.Checked = False

                        End If
                    Catch ex As Exception
                    End Try

                Case "MY SQL"

                    cmbDatabaseType.Text = "MY SQL"
                    Try
                        txtDatabase.Text = lsDBSettings(5)
                        txtDatabaseSource.Text = lsDBSettings(1)
                        txtUsername.Text = lsDBSettings(3)
                        txtPassword.Text = Encryption64.Decrypt(lsDBSettings(4), "<CONNECTION_ENCRYPTION_KEY>")
                        ' Only this type restores the saved port, which Test Connection later
                        ' parses as an integer.
                        txtPort.Text = lsDBSettings(6)
                        txtDatabase.Text = lsDBSettings(5)

                        If lsDBSettings(2) = "yes" Then
                            chkAuthentication.Checked = True
                        Else
                            chkAuthentication.Checked = False

                        End If
                    Catch ex As Exception
                    End Try

                Case "Oracle"
                    cmbDatabaseType.Text = "Oracle"
                    Try

                        txtDatabase.Text = lsDBSettings(5)
                        txtDatabaseSource.Text = lsDBSettings(1)
                        txtUsername.Text = lsDBSettings(3)
                        txtPassword.Text = Encryption64.Decrypt(lsDBSettings(4), "<CONNECTION_ENCRYPTION_KEY>")
                        txtPort.Text = ""
                        txtDatabase.Text = lsDBSettings(5)
                        If lsDBSettings(2) = "yes" Then
                            chkAuthentication.Checked = True
                        Else
                            chkAuthentication.Checked = False

                        End If
                    Catch ex As Exception
                    End Try

            End Select


        End If


    End Sub

    ''' <summary>
    ''' Any dialog result other than Cancel copies the chosen file name, replacing whatever path was
    ''' typed.
    ''' </summary>
    Private Sub btnPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPath.Click
        If (OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel) Then
            txtDatabaseSource.Text = OpenFileDialog1.FileName
        End If


    End Sub

    ''' <summary>
    ''' Tests the current, unsaved form values, with the plain password from the text box. At most
    ''' one of the four If blocks matches the selected type, and any other text does nothing. Only
    ''' success or failure is shown, not the exception text.
    ''' </summary>
    Private Sub btnTestConnection_Click(sender As Object, e As EventArgs) Handles btnTestConnection.Click
        Dim dbType As String
        Dim dbSource, dbAuth, dbUser, dbPassword, ConnString As String
        Dim dbConnSQLServer As OleDbConnection
        Dim dbConnAccess As OleDbConnection
        Dim dbConnMYSQL As OdbcConnection
        Dim dbConnORACLE As OdbcConnection
        Dim dbName As String
        Dim dbPort As Integer

        dbType = cmbDatabaseType.Text

        If dbType = "MS SQL Server" Then
            dbSource = txtDatabaseSource.Text
            dbUser = txtUsername.Text
            dbPassword = txtPassword.Text
            dbAuth = ""

            ' Checked appends MultipleActiveResultSets after the User Id and Password already in
            ' the string; unchecked appends Integrated Security=SSPI. Example: source
            ' LOCALHOST\SQLEXPRESS, database Tix, blank credentials, unchecked gives
            ' Provider=SQLOLEDB;Data Source=LOCALHOST\SQLEXPRESS;Database=Tix;User
            ' Id=;Password=;Integrated Security=SSPI.
            If chkAuthentication.Checked Then
                dbAuth = "MultipleActiveResultSets=True"
            Else
                dbAuth = "Integrated Security=SSPI"


            End If

            ConnString = "Provider=SQLOLEDB;Data Source=" & dbSource & ";Database=" & txtDatabase.Text & ";User Id=" & dbUser & ";Password=" & dbPassword & ";" & dbAuth

            dbConnSQLServer = New OleDbConnection(ConnString)

            Try

                dbConnSQLServer.Open()
                dbConnSQLServer.Close()
                MessageBox.Show("Database connection Status: Success", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Information)


            Catch ex As Exception
                MessageBox.Show("Database connection Status: Failed", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Error)

            End Try

        End If


        If dbType = "MS Access" Then


            dbSource = txtDatabaseSource.Text
            dbUser = txtUsername.Text
            dbPassword = txtPassword.Text
            dbAuth = ""

            ' For Access the username goes unused; the checkbox decides whether the password is
            ' passed as the Jet database password.
            If chkAuthentication.Checked Then
                dbAuth = "Jet OLEDB:Database Password=" & dbPassword & ";"

            Else
                dbAuth = "Persist Security Info=False;"

            End If

            ConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbSource & ";" & dbAuth

            dbConnAccess = New OleDbConnection(ConnString)

            Try

                dbConnAccess.Open()
                dbConnAccess.Close()
                MessageBox.Show("Database connection Status: Success", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Information)


            Catch ex As Exception
                MessageBox.Show("Database connection Status: Failed", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Error)

            End Try
        End If

        If dbType = "Oracle" Then


            dbSource = txtDatabaseSource.Text
            dbUser = txtUsername.Text
            dbPassword = txtPassword.Text
            dbName = txtDatabase.Text
            dbPort = 1521

            ' Uses the ODBC driver named Oracle in XE, with the server box as SERVER and the
            ' database box as DATABASE.
            ConnString = "DRIVER={Oracle in XE}; SERVER=" & dbSource & ";DATABASE=" & dbName & ";UID=" & dbUser & ";PWD=" & dbPassword & ";"

            dbConnORACLE = New OdbcConnection(ConnString)

            Try

                dbConnORACLE.Open()
                dbConnORACLE.Close()
                MessageBox.Show("Database connection Status: Success", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Information)


            Catch ex As Exception
                MessageBox.Show("Database connection Status: Failed", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Error)

            End Try

            dbConnORACLE.Dispose()
        End If

        If dbType = "MY SQL" Then

            dbSource = txtDatabaseSource.Text
            dbUser = txtUsername.Text
            dbPassword = txtPassword.Text
            dbName = txtDatabase.Text
            ' An empty or non-numeric port reports failure and returns before any connection is
            ' tried; a port of 3306 becomes Port=3306 in the string below.
            If Not Integer.TryParse(txtPort.Text, dbPort) Then
                MessageBox.Show("Database connection Status: Failed", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Error)
                Exit Sub
            End If


            ' The driver name must match an installed ODBC driver exactly, otherwise Open throws
            ' and the failure message appears.
            ConnString = "DRIVER={MySQL ODBC 5.2 ANSI Driver}; SERVER=" & dbSource & ";Port=" & dbPort & ";DATABASE=" & dbName & ";USER=" & dbUser & ";PASSWORD=" & dbPassword & ";"

            dbConnMYSQL = New OdbcConnection(ConnString)

            Try

                dbConnMYSQL.Open()
                dbConnMYSQL.Close()
                MessageBox.Show("Database connection Status: Success", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Information)


            Catch ex As Exception
                MessageBox.Show("Database connection Status: Failed", "Database Connection", MessageBoxButtons.OK, _
    MessageBoxIcon.Error)

            End Try
            dbConnMYSQL.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Resets the form for the chosen type. Access is file based and takes a browsed path. Every
    ''' other type takes a server name, defaulting to LOCALHOST\SQLEXPRESS, plus a database name.
    ''' </summary>
    Private Sub cmbDatabaseType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDatabaseType.SelectedIndexChanged
        Dim mydbType As String = cmbDatabaseType.Text
        Select Case mydbType

            Case "MS Access"

                btnPath.Enabled = True
                txtDatabase.Enabled = False
                lblDS.Text = "Database File Path"
                ' Clearing the path here is why Load sets the type before it restores the source.
                txtDatabaseSource.Text = ""
            Case Else

                btnPath.Enabled = False
                txtDatabase.Enabled = True
                lblDS.Text = "Database Server"
                txtDatabaseSource.Text = "LOCALHOST\SQLEXPRESS"
                ' Unchecking raises CheckedChanged and disables the credential boxes, while the
                ' Access branch leaves the checkbox as it was.
                chkAuthentication.Checked = False

        End Select

        ' Checked after the Select, so the port box follows the type in every case, including
        ' Access.
        If (mydbType.Equals("MY SQL")) Then
            txtPort.Enabled = True
        Else
            txtPort.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Keeps the credential boxes editable only while authentication is ticked; their text stays in
    ''' place and is still saved either way.
    ''' </summary>
    Private Sub chkAuthentication_CheckedChanged(sender As Object, e As EventArgs) Handles chkAuthentication.CheckedChanged
        If chkAuthentication.Checked Then
            txtUsername.Enabled = True
            txtPassword.Enabled = True
        Else
            txtUsername.Enabled = False
            txtPassword.Enabled = False
        End If
    End Sub
End Class
