Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting

Public Class frmReport
    Dim bGridLines As Boolean = False
    Dim sMsg As String = ""
    Dim sMsg1 As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""
    Dim bDocSaved As Boolean = False

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sCaption As String = ""
        Try

            ' Cleared at the end of Load only when loading finishes without an exception.
            bIsLoading = True
            ' The bars are drawn through BarAndDockingController1, so it needs the skin as well as
            ' the form.
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'get the controls, labels, and labels asssociated with this form
            LoadReportControlArrays()

            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            ' In evaluation mode any report name is replaced, so only the sample summary is shown.
            If Not gbRetailMode Then
                gsReportName = gsSystemPath & "\Contents\HTML\SampleSummary.htm"
            End If

            ' With no name or no file, the editor stays empty and bDocSaved stays False, so the
            ' save buttons do nothing.
            If gsReportName <> "" Then
                If File.Exists(gsReportName) Then
                    'load the RTF document
                    RTFLoadDocument(gsReportName)
                    ' The page style is set before the footer is added, so the footer goes onto
                    ' the restyled pages.
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(gsFooter, True)
                    'enable saving the report, next to the page it was loaded from
                    gsReportDocSave = Path.ChangeExtension(gsReportName, Nothing)
                    bDocSaved = True

                End If
            End If

            bIsLoading = False


        Catch ex As Exception
            Dim sThisProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sThisProc, ex)

        End Try


    End Sub


    Private Sub btnBack_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBack.ItemClick

        'show the calling form
        gbHideForm = False
        If GetPreviousStyleScreenFlag() Then
            'set the garment type back to its original value
            giGarmentType = giTempGarmentType
            'get the name of the form where a new style was created
            gsFormFlag = GetFormNameForCreateStyle()
        Else
            ' Load sets gsFormFlag to this form's name, so unless it changed since then, Back
            ' returns to frmWelcome.
            If gsFormFlag = "" Or gsFormFlag = Me.Name Then
                'always default to the Welcome page
                gsFormFlag = "frmWelcome"
            End If
        End If
        ShowForm(gsFormFlag)
        Me.Dispose()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        'show the calling form
        gbHideForm = False
        If GetPreviousStyleScreenFlag() Then
            'set the garment type back to its original value
            giGarmentType = giTempGarmentType
            'get the name of the form where a new style was created
            gsFormFlag = GetFormNameForCreateStyle()
        Else
            gsFormFlag = "frmWelcome"
        End If

        ' gsFormFlag is not a member of this form, so it can still be read after Dispose.
        Me.Dispose()
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        'show the help form
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnSaveRTF_Click(sender As Object, e As EventArgs) Handles btnSaveRTF.ItemClick
        'save the rich text file as a Word RTF document

        If gbRetailMode Then
            ' bDocSaved is set only after a document has been loaded, so the editor's content is
            ' written only then.
            If bDocSaved = True Then
                ' The path is gsReportDocSave plus the extension for the format chosen.
                rtfEdit.SaveDocument(gsReportDocSave & ".rtf", DocumentFormat.Rtf)
                sMsg = "The document has been saved as an RTF file to " & gsReportDocSave & vbCrLf & vbCrLf
                sMsg1 = "Open Report in Word?"
                iResponse = CustomBox(sMsg & sMsg1, 2)
                ' Only a reply of 2 opens the saved file with the program registered for its
                ' extension.
                If iResponse = 2 Then
                    System.Diagnostics.Process.Start(gsReportDocSave & ".rtf")
                End If
            Else
                'nothing to save
            End If
        Else
            sMsg = "This program is running in evaluation mode.  This feature is not available."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnSavePDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSavePDF.ItemClick
        'save the rich text document as a PDF docment
        If gbRetailMode Then
            ' PDF export uses the same loaded-document rule as the RTF save.
            If bDocSaved = True Then
                rtfEdit.ExportToPdf(gsReportDocSave & ".pdf")
                sMsg = "The document has been saved as a PDF file to " & gsReportDocSave & vbCrLf & vbCrLf

                sMsg1 = "Open Report in Acrobat Reader?"
                iResponse = CustomBox(sMsg & sMsg1, 2)
                If iResponse = 2 Then
                    System.Diagnostics.Process.Start(gsReportDocSave & ".pdf")
                End If
            Else
                'nothing to save
            End If
        Else
            sMsg = "This program is running in evaluation mode.  This feature is not available."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnSaveDOCX_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSaveDOCX.ItemClick
        'save the rich text file as a Word DOCX document

        If gbRetailMode Then
            If bDocSaved = True Then
                rtfEdit.SaveDocument(gsReportDocSave & ".docx", DocumentFormat.OpenXml)
                sMsg = "The document has been saved as an DOCX file to " & gsReportDocSave & vbCrLf & vbCrLf
                sMsg1 = "Open Report in Word?"
                iResponse = CustomBox(sMsg & sMsg1, 2)
                If iResponse = 2 Then
                    System.Diagnostics.Process.Start(gsReportDocSave & ".docx")
                End If
            Else
                'nothing to save
            End If
        Else
            sMsg = "This program is running in evaluation mode.  This feature is not available."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    Private Sub btnOpen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpen.ItemClick
        'load a report using RTF and HTML formats
        Dim sExt As String = ""
        Dim sDoc As String = ""

        If gbRetailMode Then

            CD1.DefaultExt = ".rtf"
            CD1.InitialDirectory = gsSystemPath & "\Summaries\"
            CD1.Filter = "Word Document (*.rtf)|*.rtf|Word Document (*.docx)|*.docx|HTML (*.htm)|*.htm"
            CD1.AddExtension = True
            ' Clearing the name keeps the dialog from showing the designer's placeholder text.
            CD1.FileName = ""

            If CD1.ShowDialog = Windows.Forms.DialogResult.OK Then

                'get the name of the file
                sExt = GetFileExtension(CD1.FileName)
                sDoc = CD1.FileName
                ' Extensions are matched in lower case with the leading dot.
                Select Case sExt
                    Case ".rtf", ".docx"
                        'load the RTF document
                        'show the current report in RTF format
                        RTFLoadDocument(sDoc)

                    Case ".htm"
                        'load the RTF document
                        'show the report in HTML format
                        RTFLoadDocument(sDoc)
                        ' Only HTML reports get the page style and an empty pagination footer; RTF
                        ' and DOCX files are shown as loaded.
                        SetRTFPageStyle()
                        RTFAddPaginationFooter("", True)

                End Select

                'enable saving the report, next to the file opened
                gsReportDocSave = Path.ChangeExtension(sDoc, Nothing)
                bDocSaved = True


            End If
        Else
            sMsg = "This program is running in evaluation mode.  This feature is not available."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        PrintRTFDocument(True)
    End Sub



    Private Sub btnGridLines_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGridLines.ItemClick

        ' The flag starts False, so the first click shows the grid lines.
        bGridLines = Not bGridLines
        Select Case bGridLines
            Case True
                rtfEdit.Options.TableOptions.GridLines = RichEditTableGridLinesVisibility.Visible
            Case False
                rtfEdit.Options.TableOptions.GridLines = RichEditTableGridLinesVisibility.Hidden
        End Select
    End Sub
End Class
