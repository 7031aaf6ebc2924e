' A touch keypad that opens on top, offset from the main form, and types each tapped key into the
' full-screen form's command line. It flags direct distance entry and starts a fresh line when
' that form has marked it cleared.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Public Class frmTouchMode

    Dim frmLocation As Point
    Private Sub frmTouchMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        ' If the main form is at (50, 20), this keypad opens at (150, 320).
        frmLocation.X = frmMain.Location.X + 100
        frmLocation.Y = frmMain.Location.Y + 300
        Me.Location = frmLocation
        Me.TopMost = True
    End Sub

    Private Sub btnNumbers_Click(sender As Object, e As EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click, btnDecimal.Click, btnComma.Click
        ' The button's Tag holds the text that gets typed.
        Dim sNum As String = CType(sender, SimpleButton).Tag

        ProcessNumberKeys(sNum)

    End Sub

    Private Sub ProcessNumberKeys(ByVal sKey As String)
        Dim j As String
        frmFullScreen.bDirectDistanceEntry = True
        ' The first key after a clear replaces the old text rather than being added to it.
        If frmFullScreen.bCmdLineCleared Then
            frmFullScreen.lblCmd.Text = ""
            frmFullScreen.bCmdLineCleared = False
        End If
        j = frmFullScreen.lblCmd.Text
        frmFullScreen.lblCmd.Text = j & sKey
    End Sub
End Class
