Imports DevExpress.XtraEditors
Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAccessories_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' When gbHideForm is True the whole setup is skipped, but the Finally block still
            ' resets the flags, zooms the views and restores the cursors.
            If gbHideForm = False Then

                'Set bIsLoading to True at the beginning 
                bIsLoading = True

                'Initialize the Form and set global variables
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                ' Form name goes into both global flags so shared code and help know this window
                ' is the active one.
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                'Define Form text Text
                Me.Text = "Accessories - Classic"

                'Pass active CAD Object to Global Variable
                gActiveCAD = CAD1
                ' CAD2 and CAD3 are published as the front and back drawing views; CAD1 stays the
                ' active view by default.
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                'Set the giGarmentType and sGarmentType
                giGarmentType = gtAccessories
                ' The string form of the garment type must be set here, because
                ' LoadMainStylesListBox below reads it.
                udtStyle.sGarmentType = GetGarmentTypeForSave(giGarmentType)

                'Set the giComponentFlag to 1 = Accessory
                giComponentFlag = 1

                'Set the Initial Style variables
                If gbLoadStyle = False Then

                    'Set the Style number in both caps and lower case for messages
                    udtStyle.UStyle = 1
                    ' These defaults apply only to a fresh style; a loaded style keeps its own
                    ' values. Pockets 5 to 8 are labelled as flaps rather than pockets.
                    udtStyleText.UStyle = "Bath Wrap"

                    'Initialize Pocket variables and text strings
                    udtStyle.LPocket = 0
                    udtStyle.Pocket1 = 0
                    udtStyle.Pocket2 = 0
                    udtStyle.Pocket3 = 0
                    udtStyle.Pocket4 = 0
                    udtStyle.Pocket5 = 0
                    udtStyle.Pocket6 = 0
                    udtStyle.Pocket7 = 0
                    udtStyle.Pocket8 = 0
                    udtStyleText.LPocket = "No Pocket"
                    udtStyleText.Pocket1 = "No Pocket"
                    udtStyleText.Pocket2 = "No Pocket"
                    udtStyleText.Pocket3 = "No Pocket"
                    udtStyleText.Pocket4 = "No Pocket"
                    udtStyleText.Pocket5 = "No Flap"
                    udtStyleText.Pocket6 = "No Flap"
                    udtStyleText.Pocket7 = "No Flap"
                    udtStyleText.Pocket8 = "No Flap"

                End If

                'Load the navigation bar Control Arrays
                LoadAccessoriesControlArrays()

                'Load the Styles Listbox 
                LoadMainStylesListBox(udtStyle.sGarmentType)

                'Initialize Controls
                AccessoriesFactorySettings()

                'Load the ComboBoxes
                LoadAccessoriesComboBoxes()

                'Initialize all control settings, flags, and labels
                gbArmholeFlag = False
                gbCrotchToolFlag = False

                'Load Drawing Symbol Page
                LoadDrawingSymbolFiles()

                'List the required steps to complete the Style
                SetStyleOptions("Style")

                'Draw Pocket if defined in the style loaded
                If (gbLoadStyle = True And udtStyle.Pocket1 > 0) Or udtStyle.Pocket5 > 0 Then
                    ' DrawPocket draws on gActiveCAD, so it is pointed at CAD3 for the call and
                    ' set back to CAD1 afterwards. And binds before Or, so Pocket5 > 0 alone
                    ' triggers this even when no style is loaded.
                    gActiveCAD = CAD3
                    DrawPocket()
                    gActiveCAD = CAD1
                End If

            End If

        Catch ex As Exception

            ' The running method's name is passed to GeneralError, so the report names this
            ' handler without a hard-coded string.
            Dim CurrentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)

        Finally

            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Zoom-to-fit runs after every load attempt, including a skipped or failed one, so all
            ' three views end up fitted.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' These one-shot flags are cleared on every exit path. Clearing bIsLoading here is
            ' what re-enables the dimension handlers below.
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False

        End Try

    End Sub

    Private Sub frmAccessories_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' Each resize refits all three views to their new size.
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)

    End Sub

    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sFile As String = ""

        Try

            ' The pattern page needs no work; only the summary page is rebuilt on selection.
            If e.Page Is tabPatterns.TabPages(0) Then

            ElseIf e.Page Is tabPatterns.TabPages(1) Then

                'Display the Summary HTML Page 
                sFile = gsSystemPath & "\Contents\HTML\Summary.htm"

                'Load the Current Design Settings to HTML Page
                AccesoriesDesignSettingsHTML()

                'Load the summary file
                If System.IO.File.Exists(sFile) = True Then webSummary.Navigate(sFile)

            End If

        Catch ex As Exception

            Dim CurrentMethod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)


        End Try

    End Sub

#Region "Seams and Garment Dimension Change Events"

    'Seams
    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged

        'This applies for all garment types in Classic Mode

        'Store the Comboxbox selction in the appropriate udtSetting Structure
        udtSetting.SeamAll = CDbl(cmbSeams.Text)

        'Call the EnableSettingsByStyle Routine
        EnableSettingsByStyle("Seams")

    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged

        ' Skipped while loading, so filling the combo boxes doesn't redraw the style once per
        ' control.
        If bIsLoading = False Then

            ' Text must parse as a number or CDbl raises. Division by dUnits turns the shown value
            ' into the stored one; with dUnits = 2.54, a shown 25.4 is stored as 10.
            udtAccess.Length = CDbl(cmbLength.Text) / udtGlobal.dUnits
            UpdateStyle()

        End If

    End Sub

    Private Sub cmbHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHeight.SelectedIndexChanged

        If bIsLoading = False Then

            ' Same conversion and redraw as Length.
            udtAccess.Height = CDbl(cmbHeight.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDepth.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.Depth = CDbl(cmbDepth.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWidth.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.Width = CDbl(cmbWidth.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbDiameter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDiameter.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.Diameter = CDbl(cmbDiameter.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbCircum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCircum.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.Circum = CDbl(cmbCircum.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbOpenHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOpenHeight.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.OpenHeight = CDbl(cmbOpenHeight.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    Private Sub cmbOpenWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOpenWidth.SelectedIndexChanged

        If bIsLoading = False Then

            udtAccess.OpenWidth = CDbl(cmbOpenWidth.Text) / udtGlobal.dUnits

            UpdateStyle()

        End If

    End Sub

    'This event occurs when we pick objects using our measurement tools
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' Selected lengths are collected only during a save and never during WDF conversion; other
        ' selections are ignored.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()

    End Sub

#End Region

End Class
