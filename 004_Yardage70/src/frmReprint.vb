' Lists the saved print layouts in the reprint folder under the system path, previews the selected
' one in the CAD viewer, and lets the user reprint or delete it. Selecting a file sets the two
' shared file-name fields, which the print and delete handlers then read. Print and Delete are
' enabled only while the preview drawing is non-empty.
Option Explicit On
Option Strict On

Public Class frmReprint
    Private bIsLoading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Full path of the selected layout, used for loading, printing and deleting.
    ''' </summary>
    Private sReprintFileName As String = ""
    ''' <summary>
    ''' Bare file name of the selected layout, shown in the delete prompt; empty means nothing is
    ''' selected.
    ''' </summary>
    Private sDeleteFileName As String = ""
#If ELRADOR Then
    ' Pattern drafting keeps its printed sets under Reprints\SE\ and builds this form too.
    Private Const REPRINT_FOLDER As String = "\Contents\Reprints\SE\"
#Else
    ''' <summary>
    ''' Begins and ends with a backslash because a bare file name is appended directly when a layout
    ''' is selected.
    ''' </summary>
    Private Const REPRINT_FOLDER As String = "\Contents\Reprints\YC\"
#End If
    Private Sub frmReprint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        GetReprintFiles(gsSystemPath & REPRINT_FOLDER)

    End Sub
    Private Sub GetReprintFiles(Path As String)
        Try

            Dim files() As String
            files = IO.Directory.GetFiles(Path)

            ' Items are cleared only after GetFiles succeeds, so if the folder cannot be read the
            ' list keeps its previous items and GeneralError reports the failure.
            lstPrintFiles.Items.Clear()
            For Each sFile As String In files
                Dim info As New System.IO.FileInfo(sFile)
                Dim sFileName As String = info.Name
                lstPrintFiles.Items.Add(sFileName)
            Next
            lstPrintFiles.SelectedIndex = -1


        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(st, ex)
            Exit Sub

        End Try

    End Sub


    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
#If ELRADOR Then
        ' Pattern drafting shows it in place of the catalog, which is shown again.
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)
#End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        If gbRetailMode Then
            ' The marks reminder appears only when it is switched on and marks are currently off;
            ' answer 2 turns marks on for this print.
            If udtReminders.PrintMarks = True And udtPrint.PrintMarks = False Then
                udtReminders.Reminder = 8
                iResponse = Reminders(2)
                If iResponse = 2 Then
                    udtPrint.PrintMarks = True
                End If
            End If

            If udtReminders.PrintPDF = True Then
                udtReminders.Reminder = 9
                iResponse = Reminders(1)
            End If


            RePrintStyle(sReprintFileName)
        End If
    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        If sDeleteFileName <> "" Then
            sMsg = "This command cannot be undone.  Delete print layout " & sDeleteFileName & " ?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                ' Deletes by full path, then clears both names and rebuilds the list.
                Kill(sReprintFileName)
                sDeleteFileName = ""
                sReprintFileName = ""
                GetReprintFiles(gsSystemPath & REPRINT_FOLDER)

            End If
        End If
    End Sub


    Private Sub lstPrintFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPrintFiles.SelectedIndexChanged
        Dim bStatus As Boolean = False
        Dim sRePrintPath As String = gsSystemPath & REPRINT_FOLDER
        ' Clearing first means a selection change without exactly one selected item leaves the
        ' drawing empty, which disables Print and Delete below.
        CADReprint.ClearDrawing()


        If lstPrintFiles.SelectedItems.Count = 1 Then
            sReprintFileName = sRePrintPath & lstPrintFiles.SelectedItem.ToString
            sDeleteFileName = lstPrintFiles.SelectedItem.ToString
            bStatus = CADReprint.LoadLAS(sReprintFileName)
            Call CADReprint.ZoomAllTool()
        End If

        If CADReprint.IsDrawingEmpty = False Then
            btnPrint.Enabled = True
            btnDelete.Enabled = True
        Else
            btnPrint.Enabled = False
            btnDelete.Enabled = False

        End If
    End Sub


End Class
