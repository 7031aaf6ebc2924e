' Loads a saved fabric layout into the CAD control and builds and prints HTML summaries for the
' catalog form. Each print handler follows the same chain: outside retail mode it shows a message
' and stops, otherwise it generates an HTML file and, only if that file exists, shows it in a
' browser control, loads it into the RTF document, applies the page style and prints. Layout state
' is shared through udtLayout and udtStyle.LayoutSaved, and the layout name comes from cmbLayouts.
' Loading, saving and yardage printing do nothing unless LayoutSaved is set.
Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Accesories (Hats)"
    Friend Sub LoadExistingLayout()
        ' Purpose: Load Existing Layout
        '    Date: 6.15.21

        Dim sCatalogPath As String
        ' The trailing backslash lets the layout name plus ".lyt" be appended directly.
        sCatalogPath = gsSystemPath & "\Layouts\"
        udtLayout.LayoutName = cmbLayouts.Text

        ' The photo and fabric text are cleared first, so values from the previous layout do not
        ' linger when no saved layout is loaded.
        picPhoto(4).Image = Nothing
        txtFabrics.Text = ""

        ' The canvas is emptied and redrawn before any load, so it stays blank if the layout file
        ' is absent.
        CADLayout.ClearDrawing()
        CADLayout.PurgeErased()
        CADLayout.RedrawTool()

        If udtStyle.LayoutSaved Then
            Dim sLayoutPath As String
            sLayoutPath = sCatalogPath & udtLayout.LayoutName & ".lyt"

            ' The record must be loaded into udtLayout before the labels below read from it.
            LoadLayoutsRecord()

            ' Displayed sizes are scaled by udtGlobal.dUnits; the stored values stay unscaled.
            lblWidth.Text = CDbl(udtLayout.FWidth * udtGlobal.dUnits).ToString
            lblLength.Text = CDbl(udtLayout.FLength * udtGlobal.dUnits).ToString
            ' Yards use the raw FLength divided by 36, without the unit factor, rounded to two
            ' places; for example, FLength 90 gives 2.5.
            lblLengthYds.Text = Math.Round((udtLayout.FLength / 36), 2).ToString
            lblTop.Text = CDbl(udtLayout.TopSelvage * udtGlobal.dUnits).ToString
            lblBottom.Text = CDbl(udtLayout.BottomSelvage * udtGlobal.dUnits).ToString
            lblSpreadType.Text = "Spread Type: " & udtLayout.sSpread

            ' Without the .lyt file the labels still show the record, but the canvas stays empty.
            If System.IO.File.Exists(sLayoutPath) Then
                bReturnVal = CADLayout.LoadLAS(sLayoutPath)
                CADLayout.DelayZoomAllTool(100)
            End If
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick
        ' Purpose:  This subroutine creates and prints the design settings summary.
        '    Date: 01.18.23

        If gbRetailMode Then
            ' Accessories use a separate HTML generator.
            If giGarmentType = gtAccessories Then              'Accessories
                AccesoriesDesignSettingsHTML()
            Else
                HTMLDesignSettings()
            End If
            ' If generation produced no file, nothing is shown or printed and no message appears.
            If System.IO.File.Exists(sHTMLSummary) Then
                webOpenSummary.Navigate(sHTMLSummary)

                ' The same HTML file is loaded for printing, and the page style is set after
                ' loading and before printing.
                RTFLoadDocument(sHTMLSummary)
                SetRTFPageStyle()
                PrintRTFDocument(True)
            End If
        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnPrintGuideSheet_Click(sender As Object, e As EventArgs) Handles btnPrintGuideSheet.ItemClick
        ' Purpose:  This subroutine creates and prints the guide sheet.
        '    Date: 01.01.23

        If gbRetailMode Then
            GenerateGuideSheetHTML()
            If System.IO.File.Exists(sHTMLGuideSheet) Then
                webGuideSheet.Navigate(sHTMLGuideSheet)

                RTFLoadDocument(sHTMLGuideSheet)
                SetRTFPageStyle()
                PrintRTFDocument(True)
            End If
        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnPrintYardageSummary_Click(sender As Object, e As EventArgs) Handles btnPrintYardage.ItemClick
        ' Purpose:  This subroutine creates and prints the yardage summary.
        '    Date: 01.18.23

        If gbRetailMode Then
            ' Without a saved layout the click does nothing and shows no message.
            If udtStyle.LayoutSaved Then
                YardageHTML()
                If System.IO.File.Exists(sHTMLYardageSummary) Then
                    webYardage.Navigate(sHTMLYardageSummary)

                    RTFLoadDocument(sHTMLYardageSummary)
                    SetRTFPageStyle()
                    PrintRTFDocument(True)
                End If
            End If
        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnReprint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReprint.ItemClick
        ' Purpose:  This opens the reprints form used for reprinting saved print layouts.
        '    Date: 02.27.19

        If gbRetailMode Then
            If IsFolderEmpty(gsSystemPath & "\Contents\Reprints\SE\") Then
                sMsg = "There are no saved print layouts to reprint."
                iResponse = CustomBox(sMsg, 1)
            Else            'Program is in retail mode -- run the code
                HideForm()
                ' The current flag is stored before it is overwritten with the reprint form.
                gsPrevFormLoadedFlag = gsFormFlag
                gsFormFlag = "frmReprint"
                ShowForm(gsFormFlag)
            End If
        Else
            sMsg = "This program is running in evaluation mode.  This feature is not available."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnSaveLayout_Click(sender As Object, e As EventArgs) Handles btnSaveLayout.Click
        ' Purpose:  This subroutine saves existing layout details.
        '    Date: For future use.

        If udtStyle.LayoutSaved Then
            udtLayout.LayoutName = cmbLayouts.Text
            ' A blank fabric box keeps the existing description.
            If txtFabrics.Text <> "" Then
                udtLayout.FabricDesc = txtFabrics.Text
            End If

            sMsg = "Update yardage details for " & udtLayout.LayoutName & "?"
            iResponse = CustomBox(sMsg, 2)
            ' Only response 2 from the two-button box saves.
            If iResponse = 2 Then
                ' An existing record is updated rather than saved again, which avoids a duplicate.
                If CheckForLayoutRecord() Then
                    UpdateLayoutRecord()
                Else
                    SaveLayoutRecord()
                End If
            End If
        End If
    End Sub

#End Region

End Class
