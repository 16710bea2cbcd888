''' <summary>
''' Form that checks a licence key typed by the user against the activation code in the shared
''' objLicenseSettings and, if it passes, stores the key there with a new expiry and saves the
''' settings.
''' </summary>
Public Class frmEditLicenceKey
    Dim ActLicenseKey As String

    Private Sub frmEditLicenceKey_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ActLicenseKey = txt_LicenceKey.Text
    End Sub

    Private Sub btn_save_Click(sender As System.Object, e As System.EventArgs) Handles btn_save.Click
        Dim objUserMngmt As FentaTec.SystemUsersManagement
        Dim objLicenceKey As String
        Dim Result As Boolean

        objLicenceKey = txt_LicenceKey.Text

        Result = FentaTec.SystemUsersManagement.ValidateLicense(objLicenceKey, objLicenseSettings.ActivationCode)
        ' On a failed check the form stays open so the key can be corrected.
        If Result = False Then
            MessageBox.Show("Invalid License Key", "Invalid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            objLicenseSettings.License = txt_LicenceKey.Text
            ' Expiry is one year after the save, kept as yyyy-MM-dd text.
            objLicenseSettings.ExpiryDate = Now.AddYears(1).ToString("yyyy-MM-dd")
            FentaTec.SystemUsersManagement.SaveLicenseKey(objLicenseSettings)
        End If

        Me.Close()
    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
