' Shows a help page for the upgrade wizard in a web browser control, generated on load for a fixed
' help item, and lets the user go on to the upgrade form or close the help.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress
Imports DevExpress.XtraEditors

Public Class frmHelp 

    Private sHelpItem As String = ""
    Private bIsLoading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sHTMLName As String = ""
    Private sDictItem As String = ""


    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set Loading flag while the form is being prepared. 
        bIsLoading = True
        ' 01/08/2012 Add skin selection option. 
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        sHelpItem = "PatternMaster Upgrade Wizard"


        ' The path held in sHTMLName is the one passed to GenerateHelpHTML, and the same one
        ' checked and opened below.
        Call GetHTMLPath("Help", sHTMLName)
        Call GenerateHelpHTML(sHelpItem, sHTMLName)

        If File.Exists(sHTMLName) Then
            webHelp.Navigate(sHTMLName)
        Else
            ' If the file is missing, the browser shows an empty page.
            webHelp.Navigate("about:blank")
        End If
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                ' Only the Metropolis skin enlarges the form, by 40 in height and 25 in width.
                Me.Height = Me.Height + 40
                Me.Width = Me.Width + 25
            Case Else
        End Select
        ' Clear Loading flag. 
        bIsLoading = False
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Me.Dispose()
        frmUpgrade.Show()
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
