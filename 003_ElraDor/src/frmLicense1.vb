Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4

''' <summary>
''' The Product Activation screen that StartProgram shows instead of the home screen while the
''' program is not licensed. The product key is the licence ID and password, "ID-Password", as the
''' Settings screen shows it. The licence server must confirm a key before it is stored.
''' </summary>
Public Class frmLicense1

    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private Sub frmLicense1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Name
        txtName.Text = udtGlobal.Name
        txtTelephone.Text = udtGlobal.Telephone
        txtEmail.Text = udtGlobal.Email
    End Sub

    Private Sub btnActivate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Dim sKey() As String = Trim(txtProductKey.Text).Split("-"c)

        If sKey.Length <> 2 OrElse Not IsNumeric(sKey(0)) OrElse sKey(1) = "" Then
            sMsg = "Please enter your product key."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        Dim oForm As New GetRegData("https://licensing.example/SL/getregdata.asp")
        oForm.LicenseID = CInt(sKey(0))
        oForm.Password = sKey(1)
        If Not IsConnectionAvailable() OrElse Not oForm.CallWebForm() Then
            sMsg = "This product key could not be activated online.  Please check your internet connection, or activate by email or telephone (see Help)."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        udtGlobal.Name = txtName.Text
        udtGlobal.Telephone = txtTelephone.Text
        udtGlobal.Email = txtEmail.Text
        SaveLicenseRecord(oForm.LicenseID, oForm.Password)
        sMsg = "Thank you.  This program has been activated.  Please restart the program."
        iResponse = CustomBox(sMsg, 1)
    End Sub

    Private Sub btnEvaluate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEvaluate.Click
        Me.Close()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

End Class
