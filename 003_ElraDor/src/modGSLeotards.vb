' Builds the sewing-guide steps for leotards, skirted leotards, body shapers and teddies,
' appending text to the caller's sBodyText through helpers from the imported modules. Each routine
' reads the shared udtStyle and udtStyleText selections. Most routines bump the shared
' giStepCounter, insert a divider and a step title, then emit one or more numbered lists. Each
' list is opened with SetListCounter, filled with AppendListItem and closed with
' CreateNumberedList. Illustrations are then placed by file names joined from style fragments
' under udtImagePath.GuideSheets, so an empty fragment simply drops out of the name.
Imports ElraDor.GuideSheetStyles
Imports ElraDor.modGSFit
Imports ElraDor.modGSFunctions
Imports ElraDor.modGSHTML
Imports ElraDor.modGSJackets
Imports ElraDor.modGSSeamsImages
Imports ElraDor.modGSSleeveCuffs
Imports ElraDor.modStructures
Imports ElraDor.modUtilties

Module modGSLeotards
    ''' <summary>
    ''' Module-level scratch values shared by every routine here; each routine overwrites sStepTitle
    ''' and the image names before reading them, so no value carries meaningfully from one step to
    ''' the next.
    ''' </summary>
    Dim sStepTitle As String = ""
    Dim sImageName As String = ""
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""
    Dim sImageName3 As String = ""
    ''' <summary>
    ''' Column span handed to every SetListCounter and SetBulletListCounter call in this module,
    ''' kept as text because those helpers take it as a string.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Dim sClosure As String = ""

#Region "Sew Leotard"


    ''' <summary>
    ''' Writes the "Center Seams" step, choosing one of four mutually exclusive paths: zips on both
    ''' centers, front zip only, back zip only, or plain seams. The zip paths end with Exit Sub
    ''' after placing the pictures, so only one path's lists are ever emitted.
    ''' </summary>
    Friend Sub SewLeotardCenterSeams(ByRef sBodyText As String)
        Dim sFrontClosure As String = ""
        Dim sBackClosure As String = ""
        Dim sFrontDart As String = ""
        Dim sBackDart As String = ""
        Dim bFrontSeam As Boolean = False
        Dim bBackSeam As Boolean = False

        ' Closure abbreviations are compared against "ZIP" below; any other value, including
        ' empty, falls through to the plain-seam path.
        sFrontClosure = GetGSFrontClosureAbbr()
        sBackClosure = GetGSBackClosureAbbr()
        ' Dart text has its spaces removed into sFrontDart and sBackDart; neither value is read
        ' again in this routine.
        If udtStyle.FDarts > 0 Then sFrontDart = Replace(udtStyleText.FDarts, " ", "")
        If udtStyle.BDarts > 0 Then sBackDart = Replace(udtStyleText.BDarts, " ", "")

        'Set front and back seam flags
        If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then bBackSeam = False 'tanksuit/maillot
        ' Leg style 5 is the only condition that sets either flag, so without it the plain-seam
        ' path emits no seam list at all and only the pictures are placed.
        If udtStyle.LeotardLegStyle = 5 Then bFrontSeam = True 'cornerstone of open crotch
        If udtStyle.LeotardLegStyle = 5 Then bBackSeam = True  'boy cut panty

        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Center Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Do front and back zip
        If sFrontClosure = "ZIP" And sBackClosure = "ZIP" Then
            '        Do if Front and Back Closures are both ZIP
            InsertStepLabel("Center Front  Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the leg opening to the zipper marking.", sBodyText)
            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)

            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the leg opening to the zipper marking.", sBodyText)
            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)
            LeotardCenterSeamsPics()
            Exit Sub
        End If

        'Do just front zip
        If sFrontClosure = "ZIP" Then
            InsertStepLabel("Center Front  Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the leg opening to the zipper marking.", sBodyText)
            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)

            If bBackSeam = True Then
                InsertStepLabel("Center Back Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch center back seam along the seamline from the leg opening to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
            End If
            LeotardCenterSeamsPics()
            Exit Sub
        End If

        'Do just back zip
        If sBackClosure = "ZIP" Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the leg opening to the zipper marking.", sBodyText)
            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)

            If bFrontSeam = True Then
                InsertStepLabel("Center Front Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch center front seam along the seamline from the leg opening to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center front seam.", sBodyText)
                CreateNumberedList(sBodyText)
            End If
            LeotardCenterSeamsPics()
            Exit Sub
        End If

        'Do front and back seams on leotard
        If bFrontSeam = True Then
            InsertStepLabel("Center Front Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch center front seam along the seamline from the leg opening to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the center front seam.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If bBackSeam = True Then
            ' A gusset back closure replaces the plain back seam with gusset instructions. This
            ' branch is reached only when leg style 5 set bBackSeam and there is no zip at either
            ' center.
            If udtStyle.BClosure = BackClosure.Gusset Then
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Clean finish top of gusset or attach bias binding.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the each side of the gusset to the opening above the gusset marking matching the top of the gusset to the seam line of the neckline.", sBodyText)
                AppendListItem("Stitch each side of the gusset from the top of the gusset to the gusset marking and back stitch to secure.", sBodyText)
                AppendListItem("Attach a button, snaps, or velcro as desired.", sBodyText)
                CreateNumberedList(sBodyText)
            Else
                InsertStepLabel("Center Back Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch center back seam along the seamline from the leg opening to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
            End If
        End If
        LeotardCenterSeamsPics()
    End Sub

    ''' <summary>
    ''' Writes the step joining the bodice to the panties as one fixed numbered list, then places
    ''' front and back waistline pictures side by side.
    ''' </summary>
    Friend Sub SewLeotardBodiceWaistline(ByRef sBodyText As String)
        ' The ULength text is used as given, even when empty, unlike the shoulder routines, which
        ' include it only when udtStyle.ULength is non-zero.
        Dim sUStyle As String = udtStyleText.ULength
        Dim sCrotch As String = ""
        Dim sFrontStyle As String = GetGSFrontStyle()
        Dim sPrincess As String = ""

        ' Only the shoulder and armscye princess cases add a fragment here. A neckline princess
        ' leaves sPrincess empty, so the picture name carries no princess part.
        If udtStyle.FDarts = Darts.FrontShoulderPrincess Then sPrincess = "ShoulderPrincess"
        If udtStyle.FDarts = Darts.FrontArmscyePrincess Then sPrincess = "ArmscyePrincess"
        If udtStyle.CrotchPanel = True Then sCrotch = "Panel"

        'Insert step title
        sStepTitle = "Sew Bodice to Panties"
        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front panty to the front bodice and the back panty to the back bodice.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Press the waistline flat.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both pictures share the same name and differ only by folder. For example, front style
        ' Classic, ShoulderPrincess, empty length text and a crotch panel give
        ' WAISTLINE\FRONT\ClassicShoulderPrincessPanel.png and
        ' WAISTLINE\BACK\ClassicShoulderPrincessPanel.png.
        sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\WAISTLINE\FRONT\" & sFrontStyle & sPrincess & sUStyle & sCrotch & ".png"
        sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\WAISTLINE\BACK\" & sFrontStyle & sPrincess & sUStyle & sCrotch & ".png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
    End Sub

    ''' <summary>
    ''' Writes a short shoulder-seam step and one picture whose name always starts with Classic,
    ''' whatever front style is chosen.
    ''' </summary>
    Friend Sub SewLeotardShoulderSeams(ByRef sBodyText As String)
        Dim sFrontStyle As String = "Classic"
        Dim sCrotch As String = ""
        Dim sULength As String = ""
        Dim sPrincess As String = ""

        If udtStyle.FDarts = Darts.FrontShoulderPrincess Then sPrincess = "ShoulderPrincess"
        If udtStyle.FDarts = Darts.FrontArmscyePrincess Then sPrincess = "ArmscyePrincess"
        If udtStyle.FDarts = Darts.FrontNecklinePrincess Then sPrincess = "NecklinePrincess"
        If udtStyle.ULength <> 0 Then sULength = udtStyleText.ULength
        ' The order matters: the CornerstoneOpen test comes after the panel test, so a
        ' cornerstone-open leg replaces "Panel" with "Littleboy" even when a crotch panel is
        ' chosen.
        If udtStyle.CrotchPanel Then sCrotch = "Panel"
        If udtStyle.LeotardLegStyle = LeotardLegs.CornerstoneOpen Then sCrotch = "Littleboy"

        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Leotard Shoulder Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the shoulder seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' For example, a shoulder princess with ULength 0 and a crotch panel gives
        ' LEOTARDS\SHOULDER\ClassicShoulderPrincessPanel.png.
        sImageName = udtImagePath.GuideSheets & "LEOTARDS\SHOULDER\" & sFrontStyle & sPrincess & sULength & sCrotch & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the combined shoulder and side-seam step, with wording picked by front style. It then
    ''' adds the sleeve hem, placket and cuff steps for long, three-quarter and half-round sleeves
    ''' by calling the sleeve routines in a fixed order.
    ''' </summary>
    Friend Sub SewLeotardShoulderSideSeams(ByRef sBodyText As String)
        Dim sFrontStyle As String = GetGSFrontStyle
        Dim sCrotchPanel As String = ""
        Dim sULength As String = ""
        Dim sPrincess As String = ""

        If udtStyle.FDarts = Darts.FrontShoulderPrincess Then sPrincess = "ShoulderPrincess"
        If udtStyle.FDarts = Darts.FrontArmscyePrincess Then sPrincess = "ArmscyePrincess"
        If udtStyle.FDarts = Darts.FrontNecklinePrincess Then sPrincess = "NecklinePrincess"
        If udtStyle.ULength <> 0 Then sULength = udtStyleText.ULength
        If udtStyle.CrotchPanel Then sCrotchPanel = "Panel"
        If udtStyle.LeotardLegStyle = LeotardLegs.CornerstoneOpen Then sCrotchPanel = "Littleboy"

        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Leotard Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The list is opened before the Select because the style-specific items and the optional
        ' crotch-seam item all go into the same numbered list. A front style not named in the
        ' Select adds no style items.
        SetListCounter(True, sColSpan, sBodyText)
        Select Case sFrontStyle
            Case "Classic", "Tank"
                AppendListItem("With RIGHT sides together, stitch the shoulder seams and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
            Case "Ballerina"
                AppendListItem("Finish the front and back necklines, as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, lap the right FRONT over the left FRONT and baste along the sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, lap the right BACK over the left BACK and baste along the sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams and sideeams.", sBodyText)
                AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
            Case "Bandeau"
                AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
                AppendListItem("Clean finish front and back necklines.", sBodyText)
            Case "OneShoulder"
                AppendListItem("With RIGHT sides together, stitch the shoulder seam and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("Clean finish front and back necklines.", sBodyText)
            Case "Raglan"
                AppendListItem("With RIGHT sides together, stitch the underarm and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
            Case "Halter"
                AppendListItem("With RIGHT sides together, stitch the halter ties to the halter bodice.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
                AppendListItem("Finish the front and back neckline, armholes, and ties.", sBodyText)
            Case "SpaghettiStrap"
                AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("Finish the front and back neckline, and armholes.", sBodyText)
                AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
                AppendListItem("Attach straps to the front and back bodice neckline and adjust as desired.", sBodyText)
        End Select

        ' Without a crotch panel the crotch is a plain seam, so the step gains one more item,
        ' still before the list is closed.
        If udtStyle.CrotchPanel = False Then AppendListItem("With RIGHT sides together, sew the crotch seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The file name is prefixed with SIDE inside the SIDE folder. For example, Halter with no
        ' princess, ULength 0 and no panel gives LEOTARDS\SIDE\SIDEHalter.png.
        sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\SIDE" & sFrontStyle & sPrincess & sULength & sCrotchPanel & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

        'Insert sleeve making steps for extended sleeves on halters and raglans
        Dim SleeveLength = udtStyle.SleeveStyle
        ' Sleeve lengths other than the three handled cases add no sleeve steps.
        Select Case SleeveLength
            Case SleeveLengths.Long
                Dim SleeveShape = udtStyle.SleeveHemShape
                Select Case SleeveShape
                    ' Round, exaggerated and bell hems on a long sleeve get only the facing step,
                    ' so cuff and placket settings are ignored for them.
                    Case SleeveHemShapes.Round,
                         SleeveHemShapes.Exaggerated,
                         SleeveHemShapes.Bell
                        SewSleeveHemFacing(sBodyText)
                    Case Else
                        'Sew sleeve hemline for extended sleeve on raglan and halter
                        If udtStyle.SleeveCuff = SleeveCuffs.NoCuff Then SewSleeveHemShape(sBodyText)

                        'Sew sleeve placket or cuff for extended sleeve on raglan and halter
                        If udtStyle.SleeveCuff > SleeveCuffs.NoCuff Or udtStyle.SleevePlacket > SleevePlackets.NoPlacket Then SewSleevePlacket(sBodyText)

                        'Sew sleeve cuffs for extended sleeve on raglan and halter
                        If udtStyle.SleeveCuff > SleeveCuffs.NoCuff Then SewSleeveCuffs(sBodyText)
                End Select
            ' Three-quarter and half-round sleeves follow the same hem, placket and cuff rules as
            ' a long sleeve with a plain hem, with no facing option.
            Case SleeveLengths.ThreeQuarter,
                 SleeveLengths.HalfRound
                'Sew sleeve hemline for extended three quarter and halfround sleeve on raglan and halter
                If udtStyle.SleeveCuff = SleeveCuffs.NoCuff Then SewSleeveHemShape(sBodyText)

                'Sew sleeve placket or cuff for extended three quarter and halfround sleeve on raglan and halter
                If udtStyle.SleeveCuff > SleeveCuffs.NoCuff Or udtStyle.SleevePlacket > SleevePlackets.NoPlacket Then SewSleevePlacket(sBodyText)

                'Sew sleeve cuffs for extended three quarter and halfround sleeve on raglan and halter
                If udtStyle.SleeveCuff > SleeveCuffs.NoCuff Then SewSleeveCuffs(sBodyText)
        End Select
    End Sub

    ''' <summary>
    ''' Writes one numbered list for the princess seams, adding front and back pairs only for sides
    ''' with darts, then places the princess pictures.
    ''' </summary>
    Friend Sub SewLeotardPrincessSeams(ByRef sBodyText As String)
        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Princess Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Any front dart value above NoDarts adds the front princess items, not only the princess
        ' dart values. With no darts on either side, the list holds just the finish and press
        ' items.
        If udtStyle.FDarts > Darts.NoDarts Then
            AppendListItem("With RIGHT sides together and the SIDE front on top, pin the front to the side front along the princess seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the leg opening to the top of the princess seam.", sBodyText)
        End If
        If udtStyle.BDarts > Darts.NoDarts Then
            AppendListItem("With RIGHT sides together and the SIDE back on top, pin the back to the side back along the princess seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the leg opening to the top of the princess seam.", sBodyText)
        End If
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the princess seams flat.", sBodyText)
        CreateNumberedList(sBodyText)
        LeotardPrincessPics()
    End Sub

    ''' <summary>
    ''' Writes the step joining the panties-and-skirt assembly to the bodice, then places one
    ''' waistline picture.
    ''' </summary>
    Friend Sub SewLeotardSkirtedWaistline(ByRef sBodyText As String)
        Dim sUStyle As String = udtStyleText.ULength
        Dim sCrotch As String = ""
        Dim sFrontStyle As String = GetGSFrontStyle()

        If udtStyle.CrotchPanel = True Then sCrotch = "Panel"

        'Insert step title
        sStepTitle = "Sew Bodice to Panties"
        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties/skirt assembly to the bodice.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Press the waistline flat.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A skirted-leotard style or a flounced bodice always uses the one fixed
        ' ClassicEmpireSkirted picture, whatever the front style, length or crotch choice.
        If udtStyleText.UStyle = "Skirted Leotard" Or udtStyleText.BodiceStyle = "Flounced" Then
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\WAISTLINE\ClassicEmpireSkirted.png"
        Else
            ' For example, front style Tank, empty length text and a crotch panel give
            ' LEOTARDS\WAISTLINE\TankPanelSkirted.png.
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\WAISTLINE\" & sFrontStyle & sUStyle & sCrotch & "Skirted.png"
        End If
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub


    ''' <summary>
    ''' Writes the shoulder and side-seam step for skirted leotards. Unlike
    ''' SewLeotardShoulderSideSeams, it has no crotch-seam item, princess fragment or sleeve steps,
    ''' and unlisted front styles get generic side-seam wording.
    ''' </summary>
    Friend Sub SewSkirtedLeotardShoulderSideSeams(ByRef sBodyText As String)
        Dim sUStyle As String = udtStyleText.ULength
        Dim sFrontStyle As String = GetGSFrontStyle

        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Leotard Shoulder and Side Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        Select Case sFrontStyle
            Case "Classic", "Tank"
                AppendListItem("With RIGHT sides together, stitch the shoulder seams and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
            Case "OneShoulder"
                AppendListItem("With RIGHT sides together, stitch the shoulder seam and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
            Case "Ballerina"
                AppendListItem("Finish the front and back necklines, as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, lap the right FRONT over the left FRONT and baste along the sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, lap the right BACK over the left BACK and baste along the sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams and sideeams.", sBodyText)
                AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
            Case "Raglan"
                AppendListItem("With RIGHT sides together, stitch the underarm and sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' The same two-way choice as in SewLeotardSkirtedWaistline, but pointing into the SIDE
        ' folder with the SIDE file-name prefix.
        If udtStyleText.UStyle = "Skirted Leotard" Or udtStyleText.BodiceStyle = "Flounced" Then
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\SIDEClassicEmpireSkirted.png"
        Else
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\SIDE" & sFrontStyle & sUStyle & "Skirted.png"
        End If
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the skirt step: one lead item chosen by lower style, then fixed side-seam, finish,
    ''' hem and basting items, followed by one skirt picture.
    ''' </summary>
    Friend Sub SewLeotardSkirt(ByRef sBodyText As String)
        'Insert step title
        sStepTitle = "Sew Skirt"
        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The comparison uses the lower style text with its spaces, so "Slash Waist" must match
        ' exactly. Any other lower style adds no lead item.
        Select Case udtStyleText.LStyle
            Case "Gored"
                AppendListItem("With RIGHT sides together, stitch the skirt gored seams.", sBodyText)
            Case "Gathered"
                AppendListItem("Stitch two rows of basting stitches around the waistline seam.", sBodyText)
            Case "Slash Waist"
                AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
        End Select
        AppendListItem("With RIGHT sides together, stitch the skirt sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Finish the skirt hemline, as desired.", sBodyText)
        AppendListItem("With the WRONG side of the skirt against the RIGHT side of the panties, baste the skirt to the panties along the waistline seam.", sBodyText)
        CreateNumberedList(sBodyText)

        If udtStyleText.UStyle = "Skirted Leotard" Or udtStyleText.BodiceStyle = "Flounced" Then
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\SKIRTS\FlouncedEmpireSkirt.png"
        Else
            ' Spaces are stripped from the lower style only for the file name. For example, "Slash
            ' Waist" with empty length text gives LEOTARDS\SKIRTS\SlashWaistSkirt.png.
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\SKIRTS\" & Replace(udtStyleText.LStyle, " ", "") & udtStyleText.ULength & "Skirt.png"
        End If

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

#End Region

#Region "Sew Body Shaper"

    ''' <summary>
    ''' Writes a single fixed numbered list for the body shaper and places one picture chosen by
    ''' style line and crotch panel.
    ''' </summary>
    Friend Sub SewBodyShaper(ByRef sBodyText As String)
        Dim sCrotch As String = ""
        ' Spaces are removed so the style line can be part of a file name. For example, a style
        ' line "A B" with a crotch panel gives FOUNDATION\BodyShaperABPanel.png.
        Dim sStyleLine As String = Replace(udtStyleText.Styleline, " ", "")

        'Insert step title
        sStepTitle = "Sew Body Shaper"
        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the sideseams pulling up the basting to gather the front to match the back between the marking symbols.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Clean finish the neckline or attach elastic as shown below.", sBodyText)
        CreateNumberedList(sBodyText)

        If udtStyle.CrotchPanel Then sCrotch = "Panel"
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\BodyShaper" & sStyleLine & sCrotch & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the teddy step as four labelled lists: front construction by style line, center
    ''' seams, side seams and finishing. It then places two numbered pictures.
    ''' </summary>
    Friend Sub SewTeddy(ByRef sBodyText As String)
        Dim sStyleLine As String = Replace(udtStyleText.Styleline, " ", "")

        'Insert step title
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Teddy"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Teddy Front", sBodyText)
        ' The Select compares the raw style line with spaces, while the picture names use the
        ' space-free sStyleLine. "Vee Front" is matched here, and the files are named
        ' TeddyVeeFront1.png and TeddyVeeFront2.png.
        Select Case udtStyleText.Styleline
            Case "Vee Front"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch reinforcement stitches between the circle markings on the lace panels and the circle markings on the teddy fronts.", sBodyText)
                AppendListItem("Clip the corners to, but not through, the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, sew the lace panel to the teddy front matching the marking symbols.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Bra Top"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch basting stitches along the lower seamline of the bra bottom between the circle markings.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the upper seamline of the teddy fronts between the circle markings.", sBodyText)
                AppendListItem("Clip the corners to, but not through, the stitching line.", sBodyText)
                AppendListItem("Stitch the bra bottom to the teddy front matching the marking symbols and pulling up basting stitches to fit.", sBodyText)
                AppendListItem("With RIGHT sides together, sew the bra top to the bra bottom matching the marking symbols.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)
                CreateNumberedList(sBodyText)
            ' Any style line other than "Vee Front" or "Bra Top" gets the generic lace-panel
            ' wording.
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch reinforcement stitches between the circle markings on the lace panels and fronts.", sBodyText)
                AppendListItem("Clip the corners to, but not through, the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, sew the lace panel to the teddy front matching the marking symbols.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        InsertStepLabel("Sew Center Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, sew the center front seam.", sBodyText)
        AppendListItem("Trim the seams and clip the curves and apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the sideseams.", sBodyText)
        AppendListItem("Trim the seams and clip the curves and apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Teddy", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("If not using lace, clean finish the front neckline.", sBodyText)
        AppendListItem("Clean finish the back neckline.", sBodyText)
        AppendListItem("Clean finish the leg openings and front and back crotch seams.", sBodyText)
        AppendListItem("Attach one side of the snap tape to the WRONG side of the front crotch seam.", sBodyText)
        AppendListItem("Attach the other side of the snap tape to the RIGHT side of the back crotch seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two pictures differ only by the 1 and 2 suffix, and are placed in that order below
        ' the finishing list.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\Teddy" & sStyleLine & "1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\Teddy" & sStyleLine & "2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the leg-elastic cutting note and bullet list, then places the elastic diagram. It
    ''' uses InsertGSHeading and leaves giStepCounter unchanged, so it adds no numbered step.
    ''' </summary>
    Friend Sub CutLeotardElastic(ByRef sBodyText As String)
        Dim sCrotch As String = ""

        'Cut leotard leg elastic
        sStepTitle = "Cut Leotard Leg Elastic"
        InsertImageDivider()
        InsertGSHeading(sStepTitle, sBodyText)

        InsertNote("Cut elastic as shown in the elastic diagram below.", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        ' Each bullet carries a colour name, red for the front leg and green for the back leg.
        AppendBulletItemArrow("red", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
        ' SetUnitTextPositions is given the two strings "2" and "5", and whatever text it returns
        ' is placed directly in the bullet sentence.
        AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measuremend back leg opening", sBodyText)

        'Insert elastic pattern pieces and marking
        If udtStyle.CrotchPanel = True Then sCrotch = "Panel"
        ' The diagram comes from the SWIMWEAR elastic folder, and only the crotch-panel fragment
        ' changes it. For example, a panel gives MaillotElasticPantiesPanel.png.
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotElasticPanties" & sCrotch & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

#End Region


End Module
