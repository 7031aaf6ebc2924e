' Sets up the classic pants form when it loads, and reacts when it is resized or a drawing object
' is selected. Loading points the shared CAD globals at this form's three CAD controls and sets
' the garment type. It then fills the control arrays, lists and combos. Fit, design and shell
' defaults are loaded only when no style is being opened. A Finally block restores the cursors,
' zooms all three views and clears the one-shot flags gbLoadStyle and gbHideForm.
Imports ElraDor.modStructures
Imports ElraDor.modGlobals

Partial Public Class frmPants
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmPants_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If gbHideForm = False Then
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                Me.Text = "Pants - Classic"

                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                giGarmentType = gtPants

                ' This must come before LoadMainStylesListBox, which is given
                ' udtStyle.sGarmentType.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                giComponentFlag = 5

                LoadPantsControlArrays()
                LoadMainStylesListBox(udtStyle.sGarmentType)

                ' When a saved style is being opened, the defaults are not reloaded, so the
                ' style's own values stay in the structures.
                If gbLoadStyle = False Then

                    'give the GarmentType variable a value so it can be used throughout to make determinations
                    udtDefault.GarmentType = gtPants
                    ' The structures are cleared before the three defaults loads fill them.
                    ResetStructures()

                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()

                    GetPantLength()

                End If

                LoadPantsComboBoxes()
                LoadLowerEaseCombos()

                Call LoadDrawingSymbolFiles()

                SetStyleOptions("Style")

            End If

            'the check for fit defaults comes last so the code above still runs
            If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                udtReminders.Reminder = 5
                iResponse = Reminders(1)
            End If

            ' The caption names the action the button will take, which is the opposite of the
            ' current overlay state.
            If udtGlobal.ShowSloper = False Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

        Catch ex As Exception

            Dim s As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(s, ex)

        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            ' These run even after an error, so the next load starts with bIsLoading, gbLoadStyle
            ' and gbHideForm all False.
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False

        End Try


    End Sub

    Private Sub frmPants_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' Lengths are read from the selection only when gbSaveClickedFlag is True and
        ' gbWDFConvertFlag is False.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then

            Call GetSelectedLengths()

        End If

    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        Call GetFrontSymbolName()
    End Sub


    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        Call GetBackSymbolName()
    End Sub

End Class
