' Lets the user browse a catalog of women's styles, grouped by garment in a nav bar and an HTML
' page, preview one style on two drawing controls with its sketch and description, then open it or
' leave. Load sets the globals, loads defaults, draws the basic block, sets up both drawing
' controls and builds the catalog page. A style is picked through a nav bar link or through
' GetStyleName, which page script can call because the form is the browser's ObjectForScripting.
' Either path sets giGarmentType and udtStyle.StyleName and runs ViewSelectedStyleRecord.
' bIsLoading keeps the link and checkbox handlers idle during Load, and bDoNotExpand lets code
' clear chkExpand without changing the groups.
Option Explicit On

Imports DevExpress.XtraNavBar

<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Public Class frmWildStyles

#Region " Variable Declarations "
    ''' <summary>
    ''' True from construction until the Finally block of Load, so nav bar links and checkbox
    ''' changes raised during setup do nothing.
    ''' </summary>
    Private bIsLoading As Boolean = True

    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Holds the message text for CustomBox; iResponse keeps the value it returns.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sGarmentType As String = ""
    ''' <summary>
    ''' While True, ExpandNavBar does nothing and leaves the flag set, so whoever sets it must clear
    ''' it afterwards.
    ''' </summary>
    Private bDoNotExpand As Boolean = False

#End Region

#Region " Form Procedures "
    ''' <summary>
    ''' The steps run in a fixed order: globals and structures are reset, then the fit and design
    ''' defaults for garment type 0 are loaded, and only then is the basic block drawn.
    ''' </summary>
    Private Sub frmWildStyles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bIsLoading = True

            Cursor = Cursors.WaitCursor

            'Set the form's skin style to the current skin saved in the global structure.
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Set Drawing Control
            gsDrawFrontCAD = CAD2
            ' Stores CAD2 and CAD3 in the globals for the front and back drawing controls.
            gsDrawBackCAD = CAD3

            'Set buttons name flag
            gsFormFlag = Name
            gsHelpFlag = Name

            'Set the garment type global to 0 for Women's garments
            giGarmentType = 0

            'Reset structures
            ResetStyleName(True)

            'Load control arrays
            LoadWildStylesStyleArrays()

            'Reset style structures
            ResetStructures()

            'Load fit and design defaults records from design defaults database
            LoadFitDefaultsRecord(giGarmentType)
            LoadDesignDefaultsRecord(giGarmentType)

            'Print basic block in display window
            DrawWomen()

            LoadWildStylesNavBar()
            ' Both controls only display the pattern, with no construction points, handle points
            ' or scroll bars.
            CAD2.SetConstructionPoint(False)
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)

            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' Exposing the form lets script in the catalog page call its public members, which
            ' needs the ComVisible attribute on the class. Script errors are suppressed so no
            ' error dialogs appear.
            webCatalog.ObjectForScripting = Me
            webCatalog.ScriptErrorsSuppressed = True

            ' The page is rebuilt before navigating. If the file is missing, the browser keeps
            ' whatever it showed before.
            GenerateWildStylesHTML()

            'Load WebBrowser control
            If System.IO.File.Exists(gsSystemPath & "\Contents\HTML\wildstyles.htm") Then
                webCatalog.Navigate(gsSystemPath & "\Contents\HTML\wildstyles.htm")
            End If

            'Hide the Browse Collections tab
            tabAll.TabPages(2).PageVisible = False

            ' This assignment runs while bIsLoading is True, so CheckedChanged does not write it
            ' back. The groups are then expanded or collapsed explicitly.
            chkExpand.Checked = udtGlobal.OpenExpand
            ExpandNavBar()

            'Reset Style Name in structure
            udtStyle.StyleName = ""

        Catch ex As Exception
            ' The method name is taken by reflection so the error report names this procedure.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)
        Finally
            ' Runs on success or failure, resetting both cursors and ending the loading state.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Clears the previous preview, reloads the defaults for giGarmentType so that nothing carries
    ''' over from the last style, and loads the record named in udtStyle.StyleName. It then computes
    ''' lengths by garment type, loads the drawings and shows the sketch and description.
    ''' </summary>
    Friend Sub ViewSelectedStyleRecord()
        Dim sFilePath As String = ""

        Try
            'Reset style description in global
            udtStyle.Description = ""
            udtStyle.FrontView = ""

            picFront.Image = Nothing
            txtStyleDescription.Text = ""

            ' Lets the cleared picture and text paint before the slower load begins.
            System.Windows.Forms.Application.DoEvents()

            'Change cursor to wait.
            Me.Cursor = Cursors.WaitCursor

            CAD2.ClearDrawing()
            CAD2.RedrawTool()
            CAD3.ClearDrawing()
            CAD3.RedrawTool()
            'Reset the fit and design defaults global variables 
            LoadFitDefaultsRecord(giGarmentType)
            LoadDesignDefaultsRecord(giGarmentType)

            'Load the style record in the global structure.
            LoadWildStylesRecord()

            'Calculate the horizontal and vertical differences for the pattern pieces in the style.
            'And convert the measurements to fractions.
            Select Case giGarmentType
                ' Each garment type gets only the lengths it uses: a dress gets skirt and sleeve
                ' lengths, pants and jumpsuits get pant length. Types not listed get none.
                Case gtTop, gtJacket, gtSheath
                    GetSheathLength()
                    GetSleeveLength()
                Case gtJumpsuit, gtPants
                    GetPantLength()
                Case gtDress
                    GetSkirtLength()
                    GetSleeveLength()
                Case gtSkirt
                    GetSkirtLength()
            End Select

            'Load in style sketch and description
            LoadDrawingSymbolFiles()

            ' The sketch is expected at Drawings\Images\<StyleName>.png. If it is missing, the
            ' picture stays empty.
            sFilePath = gsSystemPath & "\Drawings\Images\" & udtStyle.StyleName & ".png"
            If System.IO.File.Exists(sFilePath) Then
                picFront.Load(IO.Path.GetFullPath(sFilePath))
            End If
            txtStyleDescription.Text = udtStyle.Description

            ' Fits each drawing to its control after loading.
            CAD2.ZoomAllTool()
            CAD3.ZoomAllTool()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles both Home and Done. When the previous-screen flag is set, the form restores the
    ''' saved garment type and goes to the create-style form. Otherwise it goes to gsFormFlag.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnHome.ItemClick, btnDone.ItemClick

        gbHideForm = False

        If GetPreviousStyleScreenFlag() Then
            giGarmentType = giTempGarmentType
            gsFormFlag = GetFormNameForCreateStyle()
        Else
            ' Load set gsFormFlag to this form's own name, so unless something changed it since,
            ' the user goes to frmWelcome.
            If gsFormFlag = "" Or gsFormFlag = Name Then
                gsFormFlag = "frmWelcome"
            End If
        End If

        ShowForm(gsFormFlag)

        ' The form is disposed after the target form is shown.
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.ItemClick

        ' Load clears the style name, so nothing can be opened until a style has been picked.
        If udtStyle.StyleName = "" Then
            sMsg = "Please select a style to open."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        gbLoadStyle = True
        gbHideForm = False
        gbOpenStyle = False

        ' The form is disposed before the settings are saved and the patterns are opened.
        Me.Dispose()
        UpdateSettings()
        OpenPatterns()

    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' Only the first tab, the catalog page, is rebuilt when it is selected.
            If e.Page Is tabAll.TabPages(0) Then
                GenerateWildStylesHTML()

                'Load WebBrowser control
                If System.IO.File.Exists(gsSystemPath & "\Contents\HTML\wildstyles.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\wildstyles.htm")
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub navbarGarments_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navbarGarments.LinkClicked
        ' The group Tag holds the garment type and the item Tag holds the style name. Both are
        ' assigned before the bIsLoading check, so they change even during Load.
        giGarmentType = e.Link.Group.Tag
        udtStyle.StyleName = e.Link.Item.Tag

        Try
            If bIsLoading = False Then
                'Change cursor to wait.
                Cursor = Cursors.WaitCursor

                If udtStyle.StyleName <> "" Then
                    udtDefault.GarmentType = giGarmentType

                    If udtStyle.StyleName <> "" Then
                        'Enable button
                        btnOpen.Enabled = True

                        ViewSelectedStyleRecord()
                        ' Switches to the second tab, which shows the preview.
                        tabAll.SelectedTabPage = tabAll.TabPages(1)
                    End If
                End If

                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as a link click, but without the loading guard or error handling.
    ''' </summary>
    Public Sub GetStyleName(ByVal sStyleName As String, ByVal iGarmentType As Integer)
        giGarmentType = iGarmentType
        udtStyle.StyleName = sStyleName
        If udtStyle.StyleName <> "" Then
            udtDefault.GarmentType = giGarmentType

            If udtStyle.StyleName <> "" Then
                'Enable button
                btnOpen.Enabled = True

                ViewSelectedStyleRecord()
                tabAll.SelectedTabPage = tabAll.TabPages(1)
            End If
        End If

    End Sub

    Private Sub navbarGarments_Click(sender As Object, e As EventArgs) Handles navbarGarments.Click
        Try
            Dim clientPoint As Point
            Dim info As NavBarHitInfo
            Dim sCaption As String = ""

            'convert screen coordinates to the control's client coordinates
            clientPoint = navbarGarments.PointToClient(MousePosition)

            'call CalcHitInfo method passing in client coordinates
            info = navbarGarments.CalcHitInfo(clientPoint)

            If info.Group IsNot Nothing Then
                sCaption = info.Group.Caption
                ' The garment type is taken from the caption of the group that was clicked.
                giGarmentType = GetGarmentTypeForWildStyles(sCaption)
            End If

            'Expand the groups when a group caption was clicked
            If info.HitTest = NavBarHitTest.GroupCaption Then
                ExpandNavBar()
                ' This is read again because ExpandNavBar resets giGarmentType to 0 when chkExpand
                ' is checked.
                giGarmentType = GetGarmentTypeForWildStyles(sCaption)

                'Reload images
                GenerateWildStylesHTML()

                'Load WebBrowser control
                If System.IO.File.Exists(gsSystemPath & "\Contents\HTML\wildstyles.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\wildstyles.htm")
                End If
            Else
                'Reload images
                GenerateWildStylesHTML()

                'Load WebBrowser control
                If System.IO.File.Exists(gsSystemPath & "\Contents\HTML\wildstyles.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\wildstyles.htm")
                End If
            End If

            Cursor = Cursors.Default

            ' After any group is hit with chkExpand checked, the box is cleared under
            ' bDoNotExpand. The resulting CheckedChanged saves OpenExpand as False but leaves the
            ' groups as they are.
            If sCaption <> "" Then
                If chkExpand.Checked Then
                    bDoNotExpand = True
                    chkExpand.Checked = False
                    bDoNotExpand = False
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            ' Errors here are logged without a dialog.
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The expand preference is saved and applied only after Load has finished.
    ''' </summary>
    Private Sub chkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = False Then
            udtGlobal.OpenExpand = chkExpand.Checked
            ExpandNavBar()
        End If
    End Sub

    ''' <summary>
    ''' Sets all five groups to udtGlobal.OpenExpand. When chkExpand is checked, it also resets the
    ''' garment type to 0 and rebuilds the catalog page.
    ''' </summary>
    Private Sub ExpandNavBar()
        If Not bDoNotExpand Then
            barBlouses.Expanded = udtGlobal.OpenExpand
            barDresses.Expanded = udtGlobal.OpenExpand
            barJumpsuits.Expanded = udtGlobal.OpenExpand
            barPants.Expanded = udtGlobal.OpenExpand
            barSkirts.Expanded = udtGlobal.OpenExpand

            If chkExpand.Checked = True Then
                'Reset the garment type
                giGarmentType = 0

                'Reload images
                GenerateWildStylesHTML()

                'Load WebBrowser control
                If System.IO.File.Exists(gsSystemPath & "\Contents\HTML\wildstyles.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\wildstyles.htm")
                End If
            End If
            bDoNotExpand = False
        End If
    End Sub

#End Region
End Class
