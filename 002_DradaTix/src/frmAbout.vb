' Shows the software version, license key and activation code, which
' SystemUsersManagement.GetLicenseKeyDetails fills into a CustomObjects instance that LoadDetails
' passes to it. LoadDetails runs when the form loads and again after the license-key dialog
' closes, so the labels show any key entered there.
Imports FentaTec
Public Class frmAbout



    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDetails()
    End Sub

    Private Sub lnk_GetLicenseKey_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_GetLicenseKey.LinkClicked

        Dim frmEditLicence As New frmEditLicenceKey
        frmEditLicence.Owner = Me
        frmEditLicence.txt_LicenceKey.Text = lbl_LicenseKey.Text
        ' The dialog is modal and prefilled with the key shown here, so LoadDetails runs only
        ' after the dialog has closed.
        frmEditLicence.ShowDialog()
        LoadDetails()

    End Sub


    Private Sub LoadDetails()
        Dim ObjSystemSettings As New SystemUsersManagement
        objLicenseSettings = New CustomObjects
        ObjSystemSettings.GetLicenseKeyDetails(objLicenseSettings)
        Me.lbl_SoftwareVersion.Text = objLicenseSettings.Version
        Me.lbl_LicenseKey.Text = objLicenseSettings.License
        Me.lbl_ActivationCode.Text = objLicenseSettings.ActivationCode
        Me.lbl_LicenseKey.Text = objLicenseSettings.License
    End Sub


End Class
