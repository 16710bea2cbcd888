' Holds the session globals that the login dialog fills and runs startup: splash screen, login,
' then the MDI window only when a nonzero user id was set.
Option Explicit On

Module MainModule
    Public DatabaseType As String = ""
    Public LoggedInUserId As Integer
    Public LoggedInUserName As String
    Public LoggedInUserRoleId As Integer
    Public LoggedInUserRoleName As String
    Public LoggedInUserPermissions As String

    Public objLicenseSettings As FentaTec.CustomObjects

    <STAThread()> _
    Sub Main()

        SplashScreen1.ShowDialog()

        LoggedInUserId = 0
        LoginForm1.ShowDialog()

        If LoggedInUserId = 0 Then
            Application.Exit()
            Return
        End If

        Dim frm As New MDIParent()
        Application.Run(frm)

    End Sub

End Module
