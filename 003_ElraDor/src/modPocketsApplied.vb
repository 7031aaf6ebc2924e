''' <summary>
''' Builds flat pattern pieces for many pocket styles from udtSetting sizes, and a few body
''' measurements, by feeding points to the shared line, arc, marking, seam and text helpers. A
''' typical routine calls GetPocketLayer to load the module-level layer, color and label for slot
''' iPocket, traces the outline, tags the first outline entity via gActiveCAD.Last, adds markings,
''' adds seams when SeamAll is positive, then sets gsPieceName before DrawText. Two-part pieces
''' repeat this on a second layer. The scratch points dpP0–dpP2 and P0–P5 are shared and overwritten
''' between calls, so each must be set just before use.
''' </summary>
Module modPocketsApplied
    ''' <summary>
    ''' Scratch endpoints reused by every routine. They keep whatever the last routine wrote, so
    ''' routines assign both coordinates before each helper call. The exceptions are the second
    ''' labels in ZipPatchPocket and WeltPocket, which deliberately keep the X left by the first
    ''' label.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Derived points filled as output arguments by LinePt and Locate. P0 and P1 also feed later
    ''' coordinates, such as the arc midpoint height P0.Y + 0.25 and the zip outline top P1.Y + 2,
    ''' so they must be computed before the segments that read them.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    ''' <summary>
    ''' Layer and color for the main piece (PktLayer, PktColor) and for the companion band, facing
    ''' or welt (PktLayer2, PktColor2). GetPocketLayer sets them, or the routines without a pocket
    ''' number set them directly. The AddSeams and DrawText calls read them later, so they must be
    ''' loaded before the outline is drawn.
    ''' </summary>
    Private PktLayer As Integer = 0
    Private PktLayer2 As Integer = 0
    Private PktColor As Color
    Private PktColor2 As Color
    ''' <summary>
    ''' Label prefix for the current pocket slot; routines append " Pocket" to it for gsPieceName.
    ''' Only GetPocketLayer assigns it, so a routine that skips GetPocketLayer but still uses it,
    ''' such as FrontHipPocket, labels with the text of the most recently loaded slot.
    ''' </summary>
    Private PktText As String = ""
    ''' <summary>
    ''' Receives the Boolean returned by each gActiveCAD.Last call. That call is given glEHandle0,
    ''' the handle that SetDoNotCopyXData or SetMirrorLineXData then receives.
    ''' </summary>
    Private bReturnVal As Boolean = False


    ''' <summary>
    ''' Returns a default height and width for a style name through the ByRef arguments, and for two
    ''' styles also adjusts shared udtSetting values. Welt raises PktOpen and BagDepth to at least
    ''' 5. Zip Pouch raises PktOpen to at least 5 but caps BagDepth at 2, so a BagDepth of 3.5
    ''' becomes 5 for Welt and 2 for Zip Pouch. Any name other than the three listed gets height 4
    ''' and width 3.
    ''' </summary>
    Friend Sub GetDefaultPocketSizes(ByVal sPocket As String, ByRef dPktHeight As Double, ByRef dPktWidth As Double)
        Select Case sPocket
            Case "Angled"
                dPktHeight = 5
                dPktWidth = 4
            Case "Welt"
                dPktHeight = 5
                dPktWidth = 4
                ' These clamps change the shared setting itself, so WeltPocket, which sizes its
                ' bag and opening box from PktOpen and BagDepth, sees the adjusted values after
                ' this call.
                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
            Case "Zip Pouch"
                dPktHeight = 6
                dPktWidth = 5
                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                ' This is an upper bound, unlike the Welt case. ZipPouchPocket uses BagDepth as
                ' the depth below y = 0, so any value above 2 is cut back to 2 while smaller
                ' values are kept.
                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
            Case Else
                dPktHeight = 4
                dPktWidth = 3
        End Select

    End Sub
    ''' <summary>
    ''' Loads the five module-level slot values for pocket numbers 1 through 8: main and companion
    ''' layer and color, plus label text. Any other number matches no case and leaves the previous
    ''' values untouched, so a caller passing 0 or 9 draws on whatever layer was last loaded.
    ''' </summary>
    Friend Sub GetPocketLayer(ByVal iPocket As Integer)
        Select Case iPocket
            Case 1
                PktLayer = lyPocket1
                PktColor = colPocket1
                PktLayer2 = lyPocket1A
                PktColor2 = colPocket1A
                PktText = udtStyleText.Pocket1
            Case 2
                PktLayer = lyPocket2
                PktColor = colPocket2
                PktLayer2 = lyPocket2A
                PktColor2 = colPocket2A
                PktText = udtStyleText.Pocket2
            Case 3
                PktLayer = lyPocket3
                PktColor = colPocket3
                PktLayer2 = lyPocket3A
                PktColor2 = colPocket3A
                PktText = udtStyleText.Pocket3
            Case 4
                PktLayer = lyPocket4
                PktColor = colPocket4
                PktLayer2 = lyPocket4A
                PktColor2 = colPocket4A
                PktText = udtStyleText.Pocket4
            Case 5
                PktLayer = lyPocket5
                PktColor = colPocket5
                PktLayer2 = lyPocket5A
                PktColor2 = colPocket5A
                PktText = udtStyleText.Pocket5
            Case 6
                PktLayer = lyPocket6
                PktColor = colPocket6
                PktLayer2 = lyPocket6A
                PktColor2 = colPocket6A
                PktText = udtStyleText.Pocket6
            Case 7
                PktLayer = lyPocket7
                PktColor = colPocket7
                PktLayer2 = lyPocket7A
                PktColor2 = colPocket7A
                PktText = udtStyleText.Pocket7
            Case 8
                PktLayer = lyPocket8
                PktColor = colPocket8
                PktLayer2 = lyPocket8A
                PktColor2 = colPocket8A
                PktText = udtStyleText.Pocket8
        End Select
    End Sub
    ''' <summary>
    ''' Rectangular patch pocket. The cut outline is UPocketWidth wide and UPocketHeight + 1 tall,
    ''' with a fold marking at UPocketHeight for the 1-unit turn-back. The lower corners get curved
    ''' guides plus straight chord markings. Width 6 and height 5 give an outline from (0,0) to
    ''' (6,6) with the fold at y = 5.
    ''' </summary>
    Friend Sub PatchPocket(ByVal iPocket As Integer)
        ' Must run before SetLayer and SetColor below, because those read the slot values this
        ' call loads.
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        ' First outline segment. The entity gActiveCAD.Last returns immediately afterwards is this
        ' left side, and it is the one tagged with SetDoNotCopyXData. Drawing another entity
        ' between the two calls would move the tag onto that entity.
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        ' Fold line across the full width at UPocketHeight, one unit below the top edge at
        ' UPocketHeight + 1.
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        ' Curved lower-left corner guide running from (0, 0.75) on the left edge, through (0,
        ' 0.625), to (0.75, 0) on the bottom edge. It is a marking, not part of the cut outline,
        ' which keeps its square corner.
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        ' Mirror of the left guide. The points are passed in reverse so the curve runs from the
        ' bottom edge at (width − 0.75, 0) up to the side at (width, 0.75), travelling around the
        ' outline in the same direction as the left one.
        DrawArcMarkings(dpP2, dpP1, dpP0)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP2.X = 0.75
        dpP2.Y = 0
        ' Straight chords across the same two corners, joining the two ends of each corner curve.
        DrawMarkings(dpP0, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawMarkings(dpP0, dpP2)

        ' Seams are added only after every outline entity on this layer exists. A SeamAll of zero
        ' or below skips them.
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        ' The label goes a quarter of the way in and three quarters up, e.g. (1.5, 3.75) for a 6
        ' by 5 pocket. gsPieceName must be assigned before DrawText, which receives only the point
        ' and the layer.
        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket that flares by 1 unit on each side at the top, so its top runs from −1 to width + 1
    ''' while the bottom stays 0 to width. A separate band, width by 1, goes on the companion layer.
    ''' A centre pleat line and two markings 1 unit either side, each 1 unit deep from the top, mark
    ''' the tuck; width 6 puts them at x = 2, 3 and 4.
    ''' </summary>
    Friend Sub BandedTuckedPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = -1
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth + 1
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = -1
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2 + 1
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2 + 1
        dpP1.Y = udtSetting.UPocketHeight - 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2 - 1
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2 - 1
        dpP1.Y = udtSetting.UPocketHeight - 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = udtSetting.UPocketHeight - 1
        DrawPleatCenter(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 1
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -1
        dpP1.Y = udtSetting.UPocketHeight
        ' dpP0 is both the start and the output here, so after the call it holds the point 0.5
        ' along the left slant from (0,0). The marking then joins that point to (0.5, 0), cutting
        ' across the lower-left corner.
        Call Locate(dpP0, dpP1, 0.5, dpP0)
        dpP2.X = 0.5
        dpP2.Y = 0
        DrawMarkings(dpP0, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 1
        dpP1.Y = udtSetting.UPocketHeight
        ' Same corner chord on the right slant, which runs from (width, 0) to (width + 1, top).
        ' The chord ends at (width − 0.5, 0).
        Call Locate(dpP0, dpP1, 0.5, dpP0)
        dpP2.X = udtSetting.UPocketWidth - 0.5
        dpP2.Y = 0
        DrawMarkings(dpP0, dpP2)


        ' Switching layer and color here makes every following entity belong to the band, and the
        ' band gets its own first-segment tag below.
        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Seams are added per layer so each piece gets its own allowance: the first call covers
        ' the pocket and the second the band.
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        ' The pocket label sits at half height here because the band rectangle shares the origin
        ' and occupies y = 0 to 1. The band label at y = 0.75 falls inside that strip.
        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.50
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = 0.75
        gsPieceName = "Pocket Band"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Same width by height + 1 outline, fold line and corner curve guides as PatchPocket, but
    ''' without the straight corner chords.
    ''' </summary>
    Friend Sub FoldOutFlapPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket whose lower edge is a V rather than straight: it runs from (0,0) down to (width/2,
    ''' −1) and back up to (width, 0), so width 6 puts the point at (3, −1). The top keeps the
    ''' 1-unit turn-back above the fold line at UPocketHeight.
    ''' </summary>
    Friend Sub ChevronPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2
        dpP0.Y = -1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' The outline is 2 units wider than the pocket, width + 2 by height + 1. A full-height centre
    ''' marking and two more markings 1 unit either side form the box pleat. Width 6 gives an 8-wide
    ''' outline with markings at x = 3, 4 and 5; the fold line stays at UPocketHeight.
    ''' </summary>
    Friend Sub BellowsPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = (udtSetting.UPocketWidth + 2) / 2
        dpP0.Y = 0
        dpP1.X = (udtSetting.UPocketWidth + 2) / 2
        dpP1.Y = udtSetting.UPocketHeight + 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        dpP0.X = (udtSetting.UPocketWidth + 2) / 2 + 1
        dpP0.Y = 0
        dpP1.X = (udtSetting.UPocketWidth + 2) / 2 + 1
        dpP1.Y = udtSetting.UPocketHeight + 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = (udtSetting.UPocketWidth + 2) / 2 - 1
        dpP0.Y = 0
        dpP1.X = (udtSetting.UPocketWidth + 2) / 2 - 1
        dpP1.Y = udtSetting.UPocketHeight + 1
        DrawMarkings(dpP0, dpP1)

        ' Here the label is placed before the seams, the reverse of most routines. Its X uses the
        ' finished UPocketWidth, not the widened outline, so width 6 puts it at 1.5 of 8.
        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

    End Sub
    ''' <summary>
    ''' Pocket body with outward-leaning sides and a shallow curved top, paired with a width by 1
    ''' band. Each side comes from LinePt using the bottom corner, a vertical reference point height
    ''' − 1 above it, a length of height − 1 and a 20-degree angle. The angle is negated on the
    ''' right so the two sides mirror each other.
    ''' </summary>
    Friend Sub GatheredBandPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight - 1
        dpP1.X = 0
        dpP1.Y = 0
        ' P0 becomes the top of the left side, and the segment runs from it down to the corner
        ' (0,0).
        Call LinePt(dpP1, dpP0, udtSetting.UPocketHeight - 1, DEG2RAD(20), P0)
        AddLineBP(P0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight - 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        Call LinePt(dpP1, dpP0, udtSetting.UPocketHeight - 1, DEG2RAD(-20), P1)
        AddLineBP(P1, dpP1)
        dpP1.X = udtSetting.UPocketWidth / 2
        ' The curve passes through the centre of the width 0.25 above P0's height, so the top
        ' rises slightly in the middle. Only P0.Y is used; P1 has the same height because it comes
        ' from the mirrored construction.
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' From here the band rectangle from (0,0) to (width, 1) is drawn on the companion layer,
        ' with its own first-segment tag.
        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.5
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)
        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = 0.75
        gsPieceName = "Pocket Band"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Pocket with a slanted top edge. The left side is only 0.67 of the height while the right
    ''' side reaches height + 1, so height 5 gives a top from (0, 3.35) to (width, 6). The lower
    ''' corners carry the same curve guides as PatchPocket, and there is no fold marking.
    ''' </summary>
    Friend Sub AngledPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight * 0.67
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight * 0.67
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket 2 units wider than UPocketWidth and height + 1.25 tall. LinePt gives the sides a
    ''' ±20-degree lean, the top is curved, and rounded lower corners are cut into the outline. A
    ''' width by 1 band goes on the companion layer.
    ''' </summary>
    Friend Sub BaseballPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1.25
        dpP1.X = 0
        dpP1.Y = 0
        ' This only computes P0; nothing is drawn until the top arc. That is why gActiveCAD.Last
        ' is read after AddArcBP, making the top curve the tagged entity.
        Call LinePt(dpP1, dpP0, udtSetting.UPocketHeight + 1.25, DEG2RAD(20), P0)

        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = udtSetting.UPocketHeight + 1.25
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = 0
        Call LinePt(dpP1, dpP0, udtSetting.UPocketHeight + 1.25, DEG2RAD(-20), P1)

        dpP1.X = (udtSetting.UPocketWidth + 2) / 2
        ' The top curve runs from P0 to P1 through the centre of the widened width, 0.25 above P0.
        ' Width 6 puts that point at x = 4.
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        ' The straight bottom stops 1 unit short of each side, at x = 1 and x = width + 1, leaving
        ' room for the corner arcs that join it.
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        ' P4 lies 1 along the left side from (0,0) toward P0, and the arc's middle point lies 0.75
        ' along. The arc turns from P4 to the bottom edge at (1, 0), and AddLineBP(P0, P4) below
        ' closes the rest of the side.
        Call Locate(dpP0, P0, 1, P4)
        Call Locate(dpP0, P0, 0.75, dpP1)
        dpP2.X = 1
        dpP2.Y = 0
        AddArcBP(P4, dpP1, dpP2)

        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = 0
        Call Locate(dpP0, P1, 1, P5)
        Call Locate(dpP0, P1, 0.75, dpP1)
        dpP2.X = udtSetting.UPocketWidth + 1
        dpP2.Y = 0
        AddArcBP(P5, dpP1, dpP2)

        AddLineBP(P0, P4)
        AddLineBP(P1, P5)

        ' Circle markings sit on the bottom line at the widened centre ± 1, and at the corner
        ' points P4 and P5. Width 6 puts the bottom ones at x = 3 and 5.
        dpP0.X = (udtSetting.UPocketWidth + 2) / 2 - 1
        dpP0.Y = 0
        CircleMarking(dpP0)
        CircleMarking(P4)
        dpP0.X = (udtSetting.UPocketWidth + 2) / 2 + 1
        dpP0.Y = 0
        CircleMarking(dpP0)
        CircleMarking(P5)

        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.5
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = 0.75
        gsPieceName = "Pocket Band"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Pocket cut as one piece with walls dSetBack = 1.5 wide on the left, right and bottom,
    ''' notched square at the two lower corners. The outline spans −1.5 to width + 1.5 across and
    ''' −1.5 to height + 1 up. The notch edges meeting at (0,0) and (width, 0) are drawn as separate
    ''' short segments.
    ''' </summary>
    Friend Sub BoxPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        Dim dSetBack As Double = 1.5

        dpP0.X = -dSetBack
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = -dSetBack
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -dSetBack
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth + dSetBack
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = -dSetBack
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + dSetBack
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + dSetBack
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = -dSetBack
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dSetBack
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' A circle at the outer end of the left notch edge is matched by a circle at (0, −1.5) on
        ' the bottom wall; these two points meet when the left notch is closed. The right notch
        ' pairs rectangles at (width + 1.5, 0) and (width, −1.5) the same way.
        CircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + dSetBack
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = -dSetBack
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = -dSetBack
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtSetting.UPocketWidth + dSetBack
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = -dSetBack
        dpP1.Y = udtSetting.UPocketHeight
        ' Fold line across the full widened width at UPocketHeight, leaving the 1-unit turn-back
        ' above it.
        DrawMarkings(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Plain pocket with a fold line, plus a long strip on the companion layer. The strip length,
    ''' width + 2 × height + 2, covers both sides and the bottom plus 2; width 6 and height 5 give
    ''' 18. The strip is 1 unit tall and labelled as a band.
    ''' </summary>
    Friend Sub GussetPatchPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        ' The pocket's seams are added before switching layers, and the strip's seams follow its
        ' own outline further down, so each AddSeams call sees a complete outline on its layer.
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth + udtSetting.UPocketHeight + udtSetting.UPocketHeight + 2
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + udtSetting.UPocketHeight + udtSetting.UPocketHeight + 2
        dpP0.Y = 1
        dpP1.X = udtSetting.UPocketWidth + udtSetting.UPocketHeight + udtSetting.UPocketHeight + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + udtSetting.UPocketHeight + udtSetting.UPocketHeight + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = 0.75
        gsPieceName = "Pocket Band"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Rectangle exactly width by height with no turn-back. It has a full-height centre marking and
    ''' four small circles 0.25 either side of the centre on the top and bottom edges; width 6 puts
    ''' them at x = 2.75 and 3.25.
    ''' </summary>
    Friend Sub GlovesPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth / 2
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2 - 0.25
        dpP0.Y = udtSetting.UPocketHeight
        SmallCircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth / 2 + 0.25
        dpP0.Y = udtSetting.UPocketHeight
        SmallCircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth / 2 - 0.25
        dpP0.Y = 0
        SmallCircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth / 2 + 0.25
        dpP0.Y = 0
        SmallCircleMarking(dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Same plain rectangle, but the centre marking runs across at half height. Small circles sit
    ''' 0.25 above and below it on both side edges, so height 5 gives the marking at 2.5 and circles
    ''' at 2.25 and 2.75.
    ''' </summary>
    Friend Sub MaskPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight / 2
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight / 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight / 2 - 0.25
        SmallCircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight / 2 + 0.25
        SmallCircleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight / 2 - 0.25
        SmallCircleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight / 2 + 0.25
        SmallCircleMarking(dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Plain width by height rectangle with seams and a label and no markings.
    ''' </summary>
    Friend Sub ProtectorPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Rectangle with a zip opening marked near the top, plus a facing on the companion layer. The
    ''' opening is a box inset 0.5 from the sides and top and 0.375 tall, between height − 0.5 and
    ''' height − 0.875. The facing is width + 0.75 wide and dOffset × 2 + 0.25 = 2.25 tall.
    ''' </summary>
    Friend Sub ZipPatchPocket(ByVal iPocket As Integer)
        Dim dOffset As Double = 1.0
        Dim dPktOffset As Double = 0.0

        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = udtSetting.UPocketHeight - 0.5
        dpP1.X = 0.5
        dpP1.Y = udtSetting.UPocketHeight - 0.875
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0.5
        dpP0.Y = udtSetting.UPocketHeight - 0.5
        dpP1.X = udtSetting.UPocketWidth - 0.5
        dpP1.Y = udtSetting.UPocketHeight - 0.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - 0.5
        dpP0.Y = udtSetting.UPocketHeight - 0.5
        dpP1.X = udtSetting.UPocketWidth - 0.5
        dpP1.Y = udtSetting.UPocketHeight - 0.875
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - 0.5
        dpP0.Y = udtSetting.UPocketHeight - 0.875
        dpP1.X = 0.5
        dpP1.Y = udtSetting.UPocketHeight - 0.875
        DrawMarkings(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = dOffset * 2 + 0.25
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = dOffset * 2 + 0.25
        dpP1.X = udtSetting.UPocketWidth + 0.75
        dpP1.Y = dOffset * 2 + 0.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + 0.75
        dpP0.Y = dOffset * 2 + 0.25
        dpP1.X = udtSetting.UPocketWidth + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Only the main layer is passed to AddSeams here; the facing outline gets no AddSeams
        ' call.
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = 1
        dpP0.Y = udtSetting.UPocketHeight / 2
        gsPieceName = "Zip Patch"
        Call DrawText(dpP0, PktLayer)

        ' Only Y changes, so the facing label keeps X = 1 from the previous label and lands at (1,
        ' 1.25), inside the 2.25-tall facing.
        dpP0.Y = dOffset + 0.25
        gsPieceName = "Zip Patch Facing"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Pocket bag on the pocket-bag layer with a zip box along a slanted edge. It does not call
    ''' GetPocketLayer and sets PktLayer and PktColor itself, overwriting the slot values seen by
    ''' later callers. The outline is width + 2 wide and reaches down to y = −UPocketHeight.
    ''' </summary>
    Friend Sub UpperZipPouchPocket(ByVal iPocket As Integer)
        PktLayer = lyPocketBag
        PktColor = colPocketBag
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = -udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = -udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketWidth * 0.2
        dpP1.X = 0
        dpP1.Y = -udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        ' Reference slant from A = (0, 0.2W) to B = (0.3W, W + 2), with W = UPocketWidth; W = 6
        ' gives (0, 1.2) to (1.8, 8). P0 and P1 start 1.5 in from each end and are pushed off the
        ' slant by 1.5 with LinePt and ±gdRAngle. P1 is then moved 1.5 back toward P0, and finally
        ' re-placed along P0→P1 using UPocketWidth, so the box length follows the pocket width.
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketWidth * 0.2
        dpP1.X = udtSetting.UPocketWidth * 0.3
        dpP1.Y = udtSetting.UPocketWidth + 2
        Call Locate(dpP0, dpP1, 1.5, P0)
        Call Locate(dpP1, dpP0, 1.5, P1)
        Call LinePt(dpP0, P0, 1.5, -gdRAngle, P0)
        Call LinePt(dpP1, P1, 1.5, gdRAngle, P1)
        Call Locate(P1, P0, 1.5, P1)
        Call Locate(P0, P1, udtSetting.UPocketWidth, P1)
        DrawMarkings(P0, P1)
        ' P2 and P3 are the inner corners, taken 0.5 along from P0 and P1 and offset 0.5 with
        ' LinePt. The four markings draw the box edges P0–P1, P2–P3, P1–P3 and P0–P2.
        Call Locate(P0, P1, 0.5, P2)
        Call LinePt(P0, P2, 0.5, gdRAngle, P2)
        Call Locate(P1, P0, 0.5, P3)
        Call LinePt(P1, P3, 0.5, -gdRAngle, P3)
        DrawMarkings(P2, P3)
        DrawMarkings(P1, P3)
        DrawMarkings(P0, P2)


        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketWidth * 0.2
        dpP1.X = udtSetting.UPocketWidth * 0.3
        ' The slanted outline edge ends 2 above P1, so the zip box must be computed before this
        ' segment. Changing the box construction also moves this outline corner.
        dpP1.Y = P1.Y + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth * 0.3
        dpP0.Y = P1.Y + 2
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = 0.25
        dpP2.X = udtSetting.UPocketWidth + 2
        dpP2.Y = 0

        ' Arc from the slant's top through (W + 2, 0.25) down to (W + 2, 0); the right side then
        ' continues straight down to −UPocketHeight.
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth + 2
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 2
        dpP1.Y = -udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        ' The label sits just below y = 0 at a quarter of the widened width and uses the LPocket
        ' style text rather than the slot text.
        dpP0.X = (udtSetting.UPocketWidth + 2) * 0.25
        dpP0.Y = -1
        gsPieceName = udtStyleText.LPocket & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Same zip-pouch construction as UpperZipPouchPocket, drawn on the LPocket layer with no
    ''' pocket number, using PktOpen in place of the width and BagDepth in place of the height.
    ''' After the Zip Pouch clamps in GetDefaultPocketSizes, PktOpen is at least 5 and BagDepth at
    ''' most 2. PktOpen = 5 gives a slant from (0, 1) to (1.5, 7). No entity is tagged here.
    ''' </summary>
    Friend Sub ZipPouchPocket()
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)

        dpP0.X = 0
        dpP0.Y = -udtSetting.BagDepth
        dpP1.X = udtSetting.PktOpen + 2
        dpP1.Y = -udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.PktOpen * 0.2
        dpP1.X = 0
        dpP1.Y = -udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.PktOpen * 0.2
        dpP1.X = udtSetting.PktOpen * 0.3
        dpP1.Y = udtSetting.PktOpen + 2
        Call Locate(dpP0, dpP1, 1.5, P0)
        Call Locate(dpP1, dpP0, 1.5, P1)
        Call LinePt(dpP0, P0, 1.5, -gdRAngle, P0)
        Call LinePt(dpP1, P1, 1.5, gdRAngle, P1)
        Call Locate(P1, P0, 1.5, P1)
        Call Locate(P0, P1, udtSetting.PktOpen, P1)
        DrawMarkings(P0, P1)
        Call Locate(P0, P1, 0.5, P2)
        Call LinePt(P0, P2, 0.5, gdRAngle, P2)
        Call Locate(P1, P0, 0.5, P3)
        Call LinePt(P1, P3, 0.5, -gdRAngle, P3)
        DrawMarkings(P2, P3)
        DrawMarkings(P1, P3)
        DrawMarkings(P0, P2)
        dpP0.X = 0
        dpP0.Y = udtSetting.PktOpen * 0.2
        dpP1.X = udtSetting.PktOpen * 0.3
        ' As in the upper version, the slant's top point depends on P1.Y from the zip box computed
        ' just above.
        dpP1.Y = P1.Y + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen * 0.3
        dpP0.Y = P1.Y + 2
        dpP1.X = udtSetting.PktOpen + 2
        dpP1.Y = 0.25
        dpP2.X = udtSetting.PktOpen + 2
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.PktOpen + 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 2
        dpP1.Y = -udtSetting.BagDepth
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLPocket, colLPocket)

        dpP0.X = (udtSetting.PktOpen + 2) * 0.25
        ' The label height is half of LPocketHeight, a setting the outline itself does not use.
        dpP0.Y = udtSetting.LPocketHeight * 0.5
        gsPieceName = udtStyleText.LPocket & " Pocket"
        Call DrawText(dpP0, lyLPocket)

    End Sub
    ''' <summary>
    ''' Inseam pocket bag on the LPocket layer. It has a slightly leaning edge from (0,0) to (0.75,
    ''' height), a straight bottom of length dInseamDepth, and a curve joining their free ends.
    ''' Seams are requested with the extra True argument.
    ''' </summary>
    Friend Sub UpperInseamPocket()
        Dim dPktHeight As Double = 0
        Dim dInseamDepth As Double = 0
        gActiveCAD.SetLayer(-1, lyLPocket)
        gActiveCAD.SetColor(-1, colLPocket)

        ' If FinLength is no more than HipDepth + 1, the bag ends 0.5 above the finished length;
        ' otherwise it is HipDepth tall. With HipDepth 8, FinLength 9 gives 8.5 and FinLength 12
        ' gives 8. The boundary case FinLength = HipDepth + 1 takes the first branch.
        If udtSetting.FinLength <= udtSetting.HipDepth + 1 Then
            dPktHeight = udtSetting.FinLength - 0.5
        Else
            dPktHeight = udtSetting.HipDepth
        End If

        ' The depth is 0.67 of a quarter of the chest circumference, e.g. ChestCir 40 gives 10 ×
        ' 0.67 = 6.7.
        dInseamDepth = udtMeas.ChestCir / 4 * 0.67
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.75
        dpP1.Y = dPktHeight
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dInseamDepth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.75
        dpP0.Y = dPktHeight
        dpP1.X = dInseamDepth
        dpP1.Y = 0.25
        dpP2.X = dInseamDepth
        dpP2.Y = 0
        ' Curve from the top of the leaning edge through (depth, 0.25) to the bottom's far end
        ' (depth, 0), closing the shape.
        AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then Call AddSeams(lyLPocket, colLPocket, True)

        ' The label position uses PktOpen and LPocketHeight, not the height and depth computed
        ' above.
        dpP0.X = (udtSetting.PktOpen + 2) * 0.25
        dpP0.Y = udtSetting.LPocketHeight * 0.5
        gsPieceName = udtStyleText.LPocket & " Pocket"
        Call DrawText(dpP0, lyLPocket)

    End Sub
    ''' <summary>
    ''' Pocket with its upper-left corner cut off. It has a full-height right side, a top only one
    ''' third of the width long at the right, a left side one third of the height, and a diagonal
    ''' joining the last two. Width 6 and height 9 give a top from (6,9) to (4,9), a left side up to
    ''' (0,3) and a diagonal (4,9)–(0,3). Local points replace the shared scratch points.
    ''' </summary>
    Friend Sub UpperCargoPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        Dim dWidth As Double = udtSetting.UPocketWidth
        Dim dHeight As Double = udtSetting.UPocketHeight
        Dim dThird As Double = dWidth / 3
        ' Despite its name, this third of the height is the left side's length, where the diagonal
        ' meets it.
        Dim dRightHeight As Double = dHeight / 3
        Dim pt0 As Point2d = New Point2d()
        Dim pt1 As Point2d = New Point2d()

        ' bottom line
        pt0.X = 0
        pt0.Y = 0
        pt1.X = dWidth
        pt1.Y = 0

        Call modFunctionCalls.AddLineBP(pt0, pt1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        ' right side line
        pt0.X = dWidth
        pt0.Y = 0
        pt1.X = dWidth
        pt1.Y = dHeight

        Call modFunctionCalls.AddLineBP(pt0, pt1)

        ' Corner chord marking from (width, 0.5) to (width − 0.5, 0), at the lower right only.
        pt0.X = dWidth
        pt0.Y = 0.5
        pt1.X = dWidth - 0.5
        pt1.Y = 0
        Call modMarkings.DrawMarkings(pt0, pt1)

        ' top line
        pt0.X = dWidth
        pt0.Y = dHeight
        pt1.X = dWidth - dThird
        pt1.Y = dHeight

        Call modFunctionCalls.AddLineBP(pt0, pt1)

        ' left side line
        pt0.X = 0
        pt0.Y = 0
        pt1.X = 0
        pt1.Y = dRightHeight

        Call modFunctionCalls.AddLineBP(pt0, pt1)

        ' diagonal line from the top to the left side
        pt0.X = dWidth - dThird
        pt0.Y = dHeight
        pt1.X = 0
        pt1.Y = dRightHeight

        Call modFunctionCalls.AddLineBP(pt0, pt1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        pt0.X = 1
        ' The label sits at x = 1 and one third up, the height where the left side ends.
        pt0.Y = dHeight / 3
        gsPieceName = PktText & " Pocket"
        Call DrawText(pt0, PktLayer)


    End Sub

    ''' <summary>
    ''' Front hip pocket bag drawn left of x = 0 on the pocket-bag layer, sized from waist and hip
    ''' circumferences plus ease. With r = dWaistRadius, the outline has a top edge from −r to −(r +
    ''' dHipEdge) and an inner side dropping HipDepth + 4. A bottom spans the full kick width, an
    ''' outer side rises to −HipDepth, and a slant returns to the top. No entity is tagged here.
    ''' </summary>
    Friend Sub FrontHipPocket()
        PktLayer = lyPocketBag
        PktColor = colPocketBag
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        ' A quarter of a quarter of the eased waist: waist 32 with ease 1 gives 33 / 16 = 2.0625.
        ' The kick width is the eased quarter hip minus this value, so hip 40 with ease 2 gives
        ' 10.5 − 2.0625 = 8.4375. dHipEdge is a third of that, 2.8125.
        Dim dWaistRadius As Double = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 / 4
        Dim dHipKickWidth As Double = (((udtMeas.HipCir + udtSetting.HipEase) / 4) - dWaistRadius)
        Dim dHipEdge As Double = dHipKickWidth / 3
        Dim dFrontDrop As Double = udtSetting.HipDepth + 4
        Dim dBackDrop As Double = udtSetting.HipDepth

        Dim pt1 As New Point2d
        Dim pt2 As New Point2d

        'drop line
        pt1.X = -dWaistRadius
        pt1.Y = 0
        pt2.X = -(dWaistRadius + dHipEdge)
        pt2.Y = 0
        AddLineBP(pt1, pt2)

        pt1.X = -dWaistRadius
        pt1.Y = 0
        pt2.X = -dWaistRadius
        pt2.Y = -dFrontDrop
        AddLineBP(pt1, pt2)

        pt1.X = -dWaistRadius
        pt1.Y = -dFrontDrop
        pt2.X = -(dWaistRadius + dHipKickWidth)
        pt2.Y = -dFrontDrop
        AddLineBP(pt1, pt2)

        ' The outer side stops at −HipDepth, 4 units above the bottom at −(HipDepth + 4). The
        ' slant then climbs back to the outer end of the top edge at −(r + dHipEdge).
        pt1.X = -(dWaistRadius + dHipKickWidth)
        pt1.Y = -dFrontDrop
        pt2.X = -(dWaistRadius + dHipKickWidth)
        pt2.Y = -udtSetting.HipDepth
        AddLineBP(pt1, pt2)

        pt1.X = -(dWaistRadius + dHipKickWidth)
        pt1.Y = -udtSetting.HipDepth
        pt2.X = -(dWaistRadius + dHipEdge)
        pt2.Y = 0
        AddLineBP(pt1, pt2)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        pt1.X = -dWaistRadius - 3
        pt1.Y = -dFrontDrop / 2
        ' This routine does not set PktText, so the label uses the text from the most recent
        ' GetPocketLayer call.
        gsPieceName = PktText & " Pocket"
        Call DrawText(pt1, PktLayer)

    End Sub
    ''' <summary>
    ''' Welt pocket as two pieces. The bag is PktOpen + 1 wide and 2 × BagDepth tall, with a fold
    ''' marking at BagDepth and an opening box just below it. The welt, on the LS pocket layer, is
    ''' PktOpen + 0.75 wide and 2 × LPocketHeight + 0.25 tall. PktOpen 5 and BagDepth 5 give a 6 by
    ''' 10 bag with the fold at 5.
    ''' </summary>
    Friend Sub WeltPocket()
        PktLayer = lyPocketBag
        PktColor = colPocketBag
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.BagDepth * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 1
        dpP0.Y = udtSetting.BagDepth * 2
        dpP1.X = 0
        dpP1.Y = udtSetting.BagDepth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 1
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 1
        dpP1.Y = udtSetting.BagDepth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 1
        dpP0.Y = udtSetting.BagDepth
        dpP1.X = 0
        dpP1.Y = udtSetting.BagDepth
        DrawMarkings(dpP0, dpP1)
        ' Opening box 0.375 tall, from BagDepth − 0.5 down to BagDepth − 0.875, spanning x = 0.5
        ' to PktOpen + 0.5. This leaves 0.5 on each side within the bag's extra 1 unit of width.
        dpP0.X = 0.5
        dpP0.Y = udtSetting.BagDepth - 0.5
        dpP1.X = 0.5
        dpP1.Y = udtSetting.BagDepth - 0.875
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0.5
        dpP0.Y = udtSetting.BagDepth - 0.5
        dpP1.X = udtSetting.PktOpen + 0.5
        dpP1.Y = udtSetting.BagDepth - 0.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 0.5
        dpP0.Y = udtSetting.BagDepth - 0.5
        dpP1.X = udtSetting.PktOpen + 0.5
        dpP1.Y = udtSetting.BagDepth - 0.875
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 0.5
        dpP0.Y = udtSetting.BagDepth - 0.875
        dpP1.X = 0.5
        dpP1.Y = udtSetting.BagDepth - 0.875
        DrawMarkings(dpP0, dpP1)

        ' The welt's layer and color are written straight into the companion fields, overwriting
        ' any slot values loaded earlier.
        PktLayer2 = lyLSPocket
        PktColor2 = colLSPocket
        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight * 2 + 0.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.PktOpen + 0.75
        dpP0.Y = udtSetting.LPocketHeight * 2 + 0.25
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Fold marking at LPocketHeight + 0.125, exactly half of the welt's height 2 ×
        ' LPocketHeight + 0.25.
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight + 0.125
        dpP1.X = udtSetting.PktOpen + 0.75
        dpP1.Y = udtSetting.LPocketHeight + 0.125
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.LPocketHeight
        dpP1.X = udtSetting.LPocketWidth
        dpP1.Y = dpP0.Y
        ' Bias grainline starting at the left edge at height LPocketHeight, spanning LPocketWidth,
        ' with −gd45Angle passed as its angle.
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        dpP0.X = 1
        dpP0.Y = udtSetting.BagDepth / 2
        gsPieceName = "Pocket Bag"
        Call DrawText(dpP0, PktLayer)

        ' Only Y is reset, so the welt label reuses X = 1 and the same height BagDepth / 2 as the
        ' bag label, but on the welt's layer.
        dpP0.Y = udtSetting.BagDepth / 2
        gsPieceName = "Welt"
        Call DrawText(dpP0, PktLayer2)

    End Sub
    ''' <summary>
    ''' Inseam pocket bag whose upper part has a fixed size, independent of settings: a left edge
    ''' from (0,0) to (0,7) and a curve from (6,0) through (3,6) to (0,7). Only the lower part
    ''' varies, with a curve from (0.5, −BagDepth) through (6, −0.25) to (6,0) and a line from (0,0)
    ''' to (0.5, −BagDepth). Local points replace the shared scratch points.
    ''' </summary>
    Friend Sub InseamPocket()
        PktLayer = lyPocketBag
        PktColor = colPocketBag
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        Dim pt0 As New Point2d
        Dim pt1 As New Point2d
        Dim pt2 As New Point2d

        pt0.X = 0
        pt0.Y = 0
        pt1.X = 0
        pt1.Y = 7
        AddLineBP(pt0, pt1)
        pt0.X = 0
        pt0.Y = 7
        pt1.X = 3
        pt1.Y = 6
        pt2.X = 6
        pt2.Y = 0
        AddArcBP(pt2, pt1, pt0)
        pt0.X = 6
        pt0.Y = 0
        pt1.X = 6
        pt1.Y = -0.25
        pt2.X = 0.5
        pt2.Y = -udtSetting.BagDepth
        AddArcBP(pt2, pt1, pt0)
        pt0.X = 0
        pt0.Y = 0
        pt1.X = 0.5
        pt1.Y = -udtSetting.BagDepth
        AddLineBP(pt0, pt1)

        ' This and UpperInseamPocket are the only routines here that pass the extra True argument
        ' to AddSeams.
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor, True)

        pt0.X = 1.5
        pt0.Y = 3.5
        gsPieceName = udtStyleText.LPocket & " Pocket"
        Call DrawText(pt0, PktLayer)

    End Sub
    ''' <summary>
    ''' Plain rectangle with a second rectangle marked dInset = 0.5 inside it as four markings.
    ''' Width 6 and height 5 give an inner box from (0.5, 0.5) to (5.5, 4.5).
    ''' </summary>
    Friend Sub WindowPocket(ByVal iPocket As Integer)
        Dim dInset As Double = 0.0
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        dInset = 0.5

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth - dInset
        dpP0.Y = udtSetting.UPocketHeight - dInset
        dpP1.X = udtSetting.UPocketWidth - dInset
        dpP1.Y = dInset
        DrawMarkings(dpP0, dpP1)
        dpP0.X = dInset
        dpP0.Y = udtSetting.UPocketHeight - dInset
        dpP1.X = dInset
        dpP1.Y = dInset
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - dInset
        dpP0.Y = udtSetting.UPocketHeight - dInset
        dpP1.X = dInset
        dpP1.Y = udtSetting.UPocketHeight - dInset
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - dInset
        dpP0.Y = dInset
        dpP1.X = dInset
        dpP1.Y = dInset
        DrawMarkings(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket widened by dDeep = 1.5 for three vertical pleats, keeping the usual 1-unit turn-back
    ''' above the fold line at UPocketHeight.
    ''' </summary>
    Friend Sub PleatedVerticalPocket(ByVal iPocket As Integer)
        Dim index As Integer = 0
        Dim dSpacing As Double = 0.0
        Dim dStart As Double = 0.0
        Dim dDeep As Double = 0.0
        Dim dSmall As Double = 0.0

        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dDeep = 1.5
        dSmall = 0.25

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth + dDeep
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        ' The widened width is split into four equal spaces, with a pleat centre at each of the
        ' three inner divisions and markings dSmall = 0.25 either side. Width 6 gives 7.5 / 4 =
        ' 1.875, so pleats at 1.875, 3.75 and 5.625, with markings at 1.625 and 2.125 around the
        ' first.
        dSpacing = (udtSetting.UPocketWidth + dDeep) / 4
        dStart = dSpacing
        For index = 1 To 3
            dpP0.X = dStart
            dpP0.Y = udtSetting.UPocketHeight + 1
            dpP1.X = dStart
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = dStart - dSmall
            dpP0.Y = udtSetting.UPocketHeight + 1
            dpP1.X = dStart - dSmall
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)
            dpP0.X = dStart + dSmall
            dpP0.Y = udtSetting.UPocketHeight + 1
            dpP1.X = dStart + dSmall
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)

            ' dStart advances after each pleat. Starting from one spacing rather than zero keeps
            ' the pleats off both side edges.
            dStart = dStart + dSpacing
        Next index

        dpP0.X = udtSetting.UPocketWidth + dDeep
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + dDeep
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + dDeep
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth + dDeep
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)


        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Jeans-style pocket. The sides taper inward by 0.5 from top to bottom, the bottom is a V to
    ''' (width/2, −1), and a 0.5-tall extension sits above the fold marking at UPocketHeight. Width
    ''' 6 puts the bottom corners at x = 0.5 and 5.5 and the V point at (3, −1).
    ''' </summary>
    Friend Sub JeansPatchPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        ' P1 lies 0.5 along the left side from its top, and its X becomes the left end of the
        ' extension's top edge. P0 is taken the same way on the right side below, so the extension
        ' narrows in step with the tapered sides.
        Call Locate(dpP0, dpP1, 0.5, P1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        ' The edge at UPocketHeight is a fold marking, not a cut line; the cut outline continues
        ' up into the extension.
        DrawMarkings(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - 0.5
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        Call Locate(dpP1, dpP0, 0.5, P0)
        dpP0.X = 0.5
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2
        dpP0.Y = -1
        dpP1.X = udtSetting.UPocketWidth - 0.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Extension top at UPocketHeight + 0.5 from P0.X to P1.X, followed by slanted ends back
        ' down to (0, height) and (width, height).
        dpP0.X = P0.X
        dpP0.Y = udtSetting.UPocketHeight + 0.5
        dpP1.X = P1.X
        dpP1.Y = udtSetting.UPocketHeight + 0.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = P1.X
        dpP0.Y = udtSetting.UPocketHeight + 0.5
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = P0.X
        dpP0.Y = udtSetting.UPocketHeight + 0.5
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket made from four arcs forming two overlapping petals, with no straight edges. Each side
    ''' curves from its top corner, through a point 1 below it, down to the bottom point (width/2,
    ''' 0). An inner curve runs from the same corner, through a point 0.25 inward, to the central
    ''' dip (width/2, height − 1).
    ''' </summary>
    Friend Sub TulipPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight - 1
        dpP2.X = udtSetting.UPocketWidth / 2
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0.25
        dpP1.Y = udtSetting.UPocketHeight
        dpP2.X = udtSetting.UPocketWidth / 2
        dpP2.Y = udtSetting.UPocketHeight - 1
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth - 0.25
        dpP1.Y = udtSetting.UPocketHeight
        dpP2.X = udtSetting.UPocketWidth / 2
        dpP2.Y = udtSetting.UPocketHeight - 1
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight - 1
        dpP2.X = udtSetting.UPocketWidth / 2
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket piece whose right edge depends on the upper closure. It has a straight bottom, a top
    ''' along the right half only, a left side one third of the height, and a curved opening from
    ''' (0, height/3) through (width/2, height − 0.25) to (width/2, height).
    ''' </summary>
    Friend Sub HoodiePocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)


        ' Closure values 0 and 6 turn the right edge into a centre fold. DrawCF extends SeamAll
        ' beyond both ends, its entity is tagged with SetMirrorLineXData, and place-on-fold text
        ' goes at (width, 1). Any other value draws a plain edge, and then this routine tags no
        ' entity.
        Select Case udtStyle.UClosure
            Case 0, 6
                dpP0.X = udtSetting.UPocketWidth
                dpP0.Y = -udtSetting.SeamAll
                dpP1.X = udtSetting.UPocketWidth
                dpP1.Y = udtSetting.UPocketHeight + udtSetting.SeamAll
                Call DrawCF(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call modAAConvertXData.SetMirrorLineXData(glEHandle0)
                dpP0.X = udtSetting.UPocketWidth
                dpP0.Y = 1
                Call DrawPlaceOnFoldText(dpP0, gdRAngle)
            Case Else
                dpP0.X = udtSetting.UPocketWidth
                dpP0.Y = 0
                dpP1.X = udtSetting.UPocketWidth
                dpP1.Y = udtSetting.UPocketHeight
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight / 3
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight / 3
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = udtSetting.UPocketHeight - 0.25
        dpP2.X = udtSetting.UPocketWidth / 2
        dpP2.Y = udtSetting.UPocketHeight
        AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' U-shaped pocket: one arc from (0, height) through the bottom centre (width/2, 0) to (width,
    ''' height), closed by a straight top. The arc is the tagged entity.
    ''' </summary>
    Friend Sub RoundPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = 0
        dpP2.X = udtSetting.UPocketWidth
        dpP2.Y = udtSetting.UPocketHeight
        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket cut in one piece with 3-unit accordion gussets on the left, right and bottom, notched
    ''' out at the lower corners. Each notch edge is a zigzag of four 0.75 steps covering 3 units.
    ''' The fold line at UPocketHeight spans the full width from −3 to width + 3.
    ''' </summary>
    Friend Sub AccordionPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = -3
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth + 3
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = -3
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth + 3
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -3
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = -3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -3
        dpP0.Y = 0
        dpP1.X = -2.25
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)

        ' dpP0 still holds (−3, 0) here. This triangle pairs with the one at (0, −3) on the bottom
        ' gusset, the two points that meet when the left notch closes. The right notch pairs
        ' rectangles at (width + 3, 0) and (width, −3), and circles mark the notch corners (0,0)
        ' and (width, 0).
        DrawTriangleMarking(dpP0)
        dpP0.X = -2.25
        dpP0.Y = 0.75
        dpP1.X = -1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1.5
        dpP0.Y = 0
        dpP1.X = -0.75
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = -0.75
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)

        dpP0.X = udtSetting.UPocketWidth + 3
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth + 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP1)

        dpP0.X = udtSetting.UPocketWidth + 3
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 2.25
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + 2.25
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth + 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + 1.5
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth + 0.75
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth + 0.75
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Bottom gusset edge at y = −3. The zigzags from (0,0) and (width, 0) step down to it in
        ' 0.75 increments.
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = -3
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.75
        dpP1.Y = -0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.75
        dpP0.Y = -0.75
        dpP1.X = 0
        dpP1.Y = -1.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -1.5
        dpP1.X = 0.75
        dpP1.Y = -2.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.75
        dpP0.Y = -2.25
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        DrawTriangleMarking(dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth - 0.75
        dpP1.Y = -0.75
        AddLineBP(dpP0, dpP1)

        CircleMarking(dpP0)
        dpP0.X = udtSetting.UPocketWidth - 0.75
        dpP0.Y = -0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = -1.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = -1.5
        dpP1.X = udtSetting.UPocketWidth - 0.75
        dpP1.Y = -2.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth - 0.75
        dpP0.Y = -2.25
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        RectangleMarking(dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket whose top is three arcs meeting at 0.33 and 0.67 of the width, each passing through a
    ''' point 0.125 above UPocketHeight at its own start X. Width 6 divides the top at 1.98 and
    ''' 4.02. The fold marking at UPocketHeight runs through the arc ends, and the lower corners get
    ''' curve guides.
    ''' </summary>
    Friend Sub ScallopedPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + 0.125
        dpP2.X = udtSetting.UPocketWidth * 0.33
        dpP2.Y = udtSetting.UPocketHeight
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtSetting.UPocketWidth * 0.33
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth * 0.33
        dpP1.Y = udtSetting.UPocketHeight + 0.125
        dpP2.X = udtSetting.UPocketWidth * 0.67
        dpP2.Y = udtSetting.UPocketHeight
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtSetting.UPocketWidth * 0.67
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth * 0.67
        dpP1.Y = udtSetting.UPocketHeight + 0.125
        dpP2.X = udtSetting.UPocketWidth
        dpP2.Y = udtSetting.UPocketHeight
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket whose top is a zigzag with three peaks 1 above UPocketHeight, at 0.165, 0.5 and 0.835
    ''' of the width, and valleys at 0.33 and 0.67. Width 6 puts the peaks at x = 0.99, 3 and 5.01.
    ''' The fold marking at UPocketHeight passes through the valley points.
    ''' </summary>
    Friend Sub PointedPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth * 0.33 / 2
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth * 0.33 / 2
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth * 0.33
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth * 0.33
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth * 0.5
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth * 0.5
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth * 0.67
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth * 0.67
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth * 0.67 + udtSetting.UPocketWidth * 0.33 / 2
        dpP1.Y = udtSetting.UPocketHeight + 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth * 0.67 + udtSetting.UPocketWidth * 0.33 / 2
        dpP0.Y = udtSetting.UPocketHeight + 1
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Shield-shaped pocket: a straight top, short shoulders reaching 1 unit out on each side down
    ''' to 0.67 of the height, then long edges meeting at (width/2, −1). Height 5 puts the shoulders
    ''' at y = 3.35.
    ''' </summary>
    Friend Sub DiamondPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = -1
        dpP0.Y = udtSetting.UPocketHeight * 0.67
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = udtSetting.UPocketWidth + 1
        dpP1.Y = udtSetting.UPocketHeight * 0.67
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = udtSetting.UPocketHeight * 0.67
        dpP1.X = udtSetting.UPocketWidth / 2
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtSetting.UPocketWidth / 2
        dpP0.Y = -1
        dpP1.X = udtSetting.UPocketWidth + 1
        dpP1.Y = udtSetting.UPocketHeight * 0.67
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket whose sides flare 1 unit outward toward the bottom, with a V tab in the bottom
    ''' between a quarter and three quarters of the width, dipping to (width/2, −1). Width 6 gives
    ''' bottom segments from −1 to 1.5 and from 4.5 to 7, with the tab point at (3, −1).
    ''' </summary>
    Friend Sub TabPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        Dim dHeight As Double = udtSetting.UPocketHeight
        Dim dWidth As Double = udtSetting.UPocketWidth

        dpP0.X = dWidth
        dpP0.Y = dHeight
        dpP1.X = 0
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth
        dpP0.Y = dHeight
        dpP1.X = dWidth + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = dWidth * 0.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth * 0.75
        dpP0.Y = 0
        dpP1.X = dWidth + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth / 2
        dpP0.Y = -1
        dpP1.X = dWidth * 0.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth / 2
        dpP0.Y = -1
        dpP1.X = dWidth * 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' A body UPocketHeight − 1 tall plus a separate 1-unit band, so together they make up
    ''' UPocketHeight. Both pieces share the origin and span UPocketWidth.
    ''' </summary>
    Friend Sub BandedPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)
        Dim dHeight As Double = udtSetting.UPocketHeight
        Dim dWidth As Double = udtSetting.UPocketWidth

        dpP0.X = 0
        dpP0.Y = dHeight - 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = dWidth
        dpP0.Y = dHeight - 1
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dHeight - 1
        dpP1.X = dWidth
        dpP1.Y = dHeight - 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, PktLayer2)
        gActiveCAD.SetColor(-1, PktColor2)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = dWidth
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth
        dpP0.Y = 1
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)
        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer2, PktColor2)

        dpP0.X = dWidth * 0.25
        dpP0.Y = dHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)
        dpP0.X = dWidth * 0.25
        dpP0.Y = 0.75
        gsPieceName = "Pocket Band"
        Call DrawText(dpP0, PktLayer2)
    End Sub
    ''' <summary>
    ''' Patch pocket whose top dips into a V: LocateMid finds the midpoint of the top edge, which is
    ''' lowered by 1 and joined to both top corners. Width 6 and height 5 put the V point at (3, 4).
    ''' The corner curve guides and chords match PatchPocket.
    ''' </summary>
    Friend Sub VeePatchPocket(ByVal iPocket As Integer)
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight
        Dim pt As Point2d
        Call LocateMid(dpP0, dpP1, pt)
        pt.Y = pt.Y - 1
        AddLineBP(dpP1, pt)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, pt)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0.625
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawArcMarkings(dpP2, dpP1, dpP0)

        dpP0.X = 0
        dpP0.Y = 0.75
        dpP2.X = 0.75
        dpP2.Y = 0
        DrawMarkings(dpP0, dpP2)
        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0.75
        dpP2.X = udtSetting.UPocketWidth - 0.75
        dpP2.Y = 0
        DrawMarkings(dpP0, dpP2)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
    ''' <summary>
    ''' Pocket lengthened by dDeep = 1.5 for three horizontal pleats. The outline is UPocketHeight +
    ''' 2.5 tall and the fold marking moves up to UPocketHeight + 1.5, keeping the usual 1-unit
    ''' turn-back.
    ''' </summary>
    Friend Sub PleatedHorizontalPocket(ByVal iPocket As Integer)
        Dim index As Integer = 0
        Dim dSpacing As Double = 0.0
        Dim dStart As Double = 0.0
        Dim dDeep As Double = 0.0
        Dim dSmall As Double = 0.0
        Call GetPocketLayer(iPocket)
        gActiveCAD.SetLayer(-1, PktLayer)
        gActiveCAD.SetColor(-1, PktColor)

        dDeep = 1.5
        dSmall = 0.25

        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1 + dDeep
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call modAAConvertXData.SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.UPocketHeight + 1 + dDeep
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1 + dDeep
        AddLineBP(dpP0, dpP1)

        ' The spacing divides only the part below the fold, UPocketHeight + dDeep, into four.
        ' Height 5 gives 6.5 / 4 = 1.625, so pleat centres fall at 1.625, 3.25 and 4.875, with
        ' markings 0.25 above and below each.
        dSpacing = (udtSetting.UPocketHeight + dDeep) / 4
        dStart = dSpacing
        For index = 1 To 3
            dpP0.X = udtSetting.UPocketWidth
            dpP0.Y = dStart
            dpP1.X = 0
            dpP1.Y = dStart
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = udtSetting.UPocketWidth
            dpP0.Y = dStart - dSmall
            dpP1.X = 0
            dpP1.Y = dStart - dSmall
            DrawMarkings(dpP0, dpP1)
            dpP0.X = udtSetting.UPocketWidth
            dpP0.Y = dStart + dSmall
            dpP1.X = 0
            dpP1.Y = dStart + dSmall
            DrawMarkings(dpP0, dpP1)

            dStart = dStart + dSpacing
        Next index

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = udtSetting.UPocketHeight + 1 + dDeep
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtSetting.UPocketWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtSetting.UPocketWidth
        dpP0.Y = udtSetting.UPocketHeight + dDeep
        dpP1.X = 0
        dpP1.Y = udtSetting.UPocketHeight + dDeep
        DrawMarkings(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(PktLayer, PktColor)

        ' The label height ignores the added depth, so it sits at 0.75 of UPocketHeight, below the
        ' fold.
        dpP0.X = udtSetting.UPocketWidth * 0.25
        dpP0.Y = udtSetting.UPocketHeight * 0.75
        gsPieceName = PktText & " Pocket"
        Call DrawText(dpP0, PktLayer)

    End Sub
End Module
