Imports FentaTec

Public Class License1


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click


        ' Validation runs before anything is stored, so a rejected key never overwrites the saved
        ' license.
        If ValidateKey(txtLicenseKey.Text) = False Then
            MessageBox.Show("Invalid License Key", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim Masters As Masters = New Masters
        Dim Value As String = ""

        ' Semicolons are stripped from each field because the loader splits the stored value on
        ' ";", and a stray one would shift company, email and key out of place.
        Value = txtCompany.Text.Replace(";", "") & ";" & txtEmailId.Text.Replace(";", "") & ";" & txtLicenseKey.Text.Replace(";", "")

        Value = Encryption64.Encrypt(Value, "ENCRYPTION_KEY_PLACEHOLDER")

        ' The encrypted text is stored under the "License" master key, which License1_Load reads
        ' back and decrypts with the same key string.
        Masters.SetMasterKey("License", Value)

        MessageBox.Show("License Key saved successfully.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub License1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Masters As Masters = New Masters
        Dim Value As String = ""
        Dim strDecr As String = ""

        ' Value stays empty when no license has been saved, which leaves the fields blank.
        Call Masters.GetMasterKey("License", Value)

        If Value <> "" Then
            strDecr = Encryption64.Decrypt(Value, "ENCRYPTION_KEY_PLACEHOLDER")
            ' Parts come back in the order the OK handler joined them: company, email, then key.
            Me.txtCompany.Text = strDecr.Split(";")(0)
            Me.txtEmailId.Text = strDecr.Split(";")(1)
            Me.txtLicenseKey.Text = strDecr.Split(";")(2)
        End If

    End Sub

    Private Function ValidateKey(ByVal LicenseKey As String) As Boolean

        Dim CompanyVal As Integer
        Dim EmailVal As Integer
        Dim i As Integer = 0
        ' The result starts as True, so reaching the end after both checks means the key is valid.
        ValidateKey = True

        CompanyVal = 0
        EmailVal = 0
        i = 0


        ' The index steps by two, so only the 1st, 3rd, 5th and later odd-position characters are
        ' summed; for "Acme" that is 65 + 109 = 174, so the key must contain "174".
        While i < txtCompany.Text.Length
            CompanyVal = CompanyVal + Asc(Mid(txtCompany.Text, i + 1, 1))
            i = i + 2
        End While

        If Not LicenseKey.Contains(CStr(CompanyVal)) Then
            Return False
        End If

        i = 0

        While i < txtEmailId.Text.Length
            EmailVal = EmailVal + Asc(Mid(txtEmailId.Text, i + 1, 1))
            i = i + 2
        End While

        ' The key must contain both sums as text, in any position.
        If Not LicenseKey.Contains(CStr(EmailVal)) Then
            Return False
        End If

    End Function
End Class
