''' <summary>
''' Form that, on load, applies the skin and the shared text height to seven CAD views, clears the
''' per-component file flags and copies the component flag. It then runs the array, file and style
''' setup in that order and puts the combined view into preview mode with a delayed zoom. Cancel
''' disposes the form and Help shows the help form.
''' </summary>
Public Class frmPatternPreview
    ''' <summary>
    ''' Set True only while the Load handler runs; the Finally block resets it even if loading
    ''' throws.
    ''' </summary>
    Dim bIsLoading As Boolean = False

    Private Sub frmPatternPreview_Load(ByVal sender As Object,
                                       ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name

            CADTorso.SetTextHeight(-1, udtText.TextHeight)
            CADCollar.SetTextHeight(-1, udtText.TextHeight)
            CADSleeve.SetTextHeight(-1, udtText.TextHeight)
            CADLower.SetTextHeight(-1, udtText.TextHeight)
            CADPocket.SetTextHeight(-1, udtText.TextHeight)
            CADFacing.SetTextHeight(-1, udtText.TextHeight)
            CADAll.SetTextHeight(-1, udtText.TextHeight)


            gbTorsoFile = False
            gbCollarFile = False
            gbSleeveFile = False
            gbPocketFile = False
            gbLowerFile = False

            giTempComponentFlag = giComponentFlag

            LoadPatternPreviewArrays()
            CreatePatternFiles()
            OpenStyle()

            CADAll.SetPreviewMode(True)
            CADAll.DelayZoomAllTool(100)

            gActiveCAD.Focus()

        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        Finally
            ' This runs on success or failure, so the cursors on both this form and the main form
            ' return to default after any error.
            bIsLoading = False
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnCancel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

End Class
