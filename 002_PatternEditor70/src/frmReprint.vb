' Lists the files in the PE reprints folder under the system path, previews the selected one in
' the CADReprint drawing, and lets the user reprint or delete it. Selecting a list item sets two
' fields: the full path used to load, print and delete the file, and the bare name shown in the
' delete prompt. Print and delete are enabled only while the preview drawing holds something.
' After a delete, both fields are cleared and the list is rebuilt from the folder.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Public Class frmReprint

    Private bIsLoading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Full path of the selected file; this is what gets loaded, printed and deleted.
    ''' </summary>
    Private sReprintFileName As String = ""
    ''' <summary>
    ''' Bare file name for the delete prompt; an empty value means nothing is selected, and delete
    ''' then does nothing.
    ''' </summary>
    Private sDeleteFileName As String = ""

    Private Sub frmReprint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        ' The Metropolis skin enlarges the form by 40 pixels in height and 25 in width.
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                Height = Height + 40
                Width = Width + 25

        End Select

        SetMenuState()
        GetReprintFiles(gsSystemPath & "\Contents\Reprints\PE\")

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Me.Dispose()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If gbRetailMode Then
            ' The reminder appears only when it is enabled and marks are currently off; a response
            ' of 2 turns marks on before printing.
            If udtReminders.PrintMarks And Not udtPrint.PrintMarks Then
                udtReminders.Reminder = 8
                iResponse = Reminders(2)
                If iResponse = 2 Then
                    udtPrint.PrintMarks = True
                End If
            End If

            If udtReminders.PrintPDF Then
                udtReminders.Reminder = 9
                iResponse = Reminders(1)
            End If

            ' Printing happens only in retail mode; outside it, the button does nothing.
            Call RePrintStyle(sReprintFileName)
        End If

    End Sub

    Private Sub GetReprintFiles(ByVal Path As String)
        Dim s() As String

        Try
            ' If the folder is missing, this throws before the list is cleared, so the old entries
            ' stay.
            s = Directory.GetFiles(Path)
            lstPrintFiles.Items.Clear()

            For Each File As String In s
                Dim fi As New FileInfo(File)
                Dim sName As String = fi.Name
                lstPrintFiles.Items.Add(sName)
            Next

            ' Nothing starts selected, so the user must pick a file before printing or deleting.
            lstPrintFiles.SelectedIndex = -1

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If sDeleteFileName <> "" Then
            sMsg = "This command cannot be undone.  Delete print layout " & sDeleteFileName & " ?"
            iResponse = CustomBox(sMsg, 2)

            ' Only a response of 2 deletes the file.
            If iResponse = 2 Then
                Kill(sReprintFileName)
                sDeleteFileName = ""
                sReprintFileName = ""
                Call GetReprintFiles(gsSystemPath & "\Contents\Reprints\PE\")
            End If

        End If

    End Sub

    Private Sub lstPrintFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPrintFiles.SelectedIndexChanged

        Dim bResult As Boolean = False
        Dim sReprintPath As String = gsSystemPath & "\Contents\Reprints\PE\"

        ' Clearing first means a deselection or failed load leaves an empty drawing, which
        ' disables the buttons below.
        CADReprint.ClearDrawing()

        If lstPrintFiles.SelectedItems.Count = 1 Then
            sReprintFileName = sReprintPath & lstPrintFiles.SelectedItem.ToString()
            sDeleteFileName = lstPrintFiles.SelectedItem.ToString()
            bResult = CADReprint.LoadLAS(sReprintFileName)
            CADReprint.ZoomAllTool()
        End If

        If CADReprint.IsDrawingEmpty() = False Then
            btnPrint.Enabled = True
            btnDelete.Enabled = True
        Else
            btnPrint.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub
End Class
