''' <summary>
''' Draws sleeve cuff, placket and wrist-finish pattern pieces into the active CAD drawing, one
''' Friend Sub per style, each building its outline from straight lines, three-point arcs and
''' circles in piece-local coordinates around the origin. Sizes come from udtSetting and style
''' choices from udtStyleText, and each routine first switches to the cuff or placket layer and
''' colour so the entities it then creates land there. The module-level size fields and points are
''' scratch state reused by every routine, while the global gdFinWrist is filled with
''' SleeveCuffLength by StandOutCuff and PetalCuff when it is zero and read as is by FoldBackCuff
''' and SleeveHemBinding. A typical routine draws the outline, tags one outline entity with a copy
''' count of 3, sets gsPieceName and places the label, adds seams when SeamAll is positive and ends
''' by passing an offset point to SeparatePieces.
''' </summary>
Module modSleeveCuffs

    ''' <summary>
    ''' CuffLength, CuffWidth and FExtension hold the current piece's size; most routines overwrite
    ''' them before drawing, while FlounceCuff, OffsetFlounceCuff and HandkerchiefCuff declare
    ''' locals named CuffWidth and CuffLength that shadow these fields and leave them unchanged.
    ''' </summary>
    Dim CuffLength As Double = 0
    Dim CuffWidth As Double = 0
    Dim FExtension As Double = 0
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch points shared by every routine; a drawing call receives them as they stand, so each
    ''' coordinate it needs must be assigned just before the call.
    ''' </summary>
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d

    ''' <summary>
    ''' Rectangular cuff with both lower corners rounded by 0.75 arcs. Non-Tailored example:
    ''' ButtonWidth 0.5 and SleeveCuffLength 9 give FExtension = 0.5 / 2 + 0.75 = 1, CuffLength =
    ''' 10, and the extension marking stands at x = 9.
    ''' </summary>
    Friend Sub ShirtCuff()

        ' Layer and colour are set before anything is created so that every line, arc and label
        ' below goes on lyCuff in colCuff.
        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        ' Tailored plackets get a fixed 1-unit extension and no marking; any other value takes
        ' half the button width plus 0.75 and marks where the extension begins, CuffLength -
        ' FExtension from the left edge.
        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else

                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)

        End Select

        ' The left side stops at y = 0.75 so it meets the rounded lower-left corner arc drawn
        ' further down.
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)

        ' Last is called straight after the AddLineBP whose entity is to be tagged, so glEHandle0
        ' refers to the left side; placing another drawing call in between would tag a different
        ' entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = 0.75
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        ' The bottom edge is inset 0.75 at each end, leaving room for the two corner arcs.
        dpP0.X = 0.75
        dpP0.Y = 0
        dpP1.X = CuffLength - 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Three-point arc from the foot of the left side through (0, 0.625) to the start of the
        ' bottom edge, closing the lower-left corner.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' Mirror of the left corner; its points are passed from the bottom edge end toward the
        ' side, the reverse of the left arc's order.
        dpP0.X = CuffLength
        dpP0.Y = 0.75
        dpP1.X = CuffLength
        dpP1.Y = 0.625
        dpP2.X = CuffLength - 0.75
        dpP2.Y = 0
        AddArcBP(dpP2, dpP1, dpP0)

        ' gsPieceName is assigned before DrawText because DrawText receives only a position and a
        ' layer; the label sits 2 units in and 1 unit below the top edge.
        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Shirt Cuff"
        DrawText(dpP0, lyCuff)

        ' Seam allowances are added only for a positive SeamAll; zero or negative leaves the bare
        ' outline.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        ' The offset handed to SeparatePieces is 2.5 times the cuff length, e.g. 25 for a 10-long
        ' cuff.
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Same sizing and extension marking as ShirtCuff, but the two top corners are cut by 1-by-1
    ''' chamfers instead of rounding the bottom corners. With CuffWidth 2.5 and CuffLength 10 the
    ''' right chamfer runs from (10, 1.5) to (9, 2.5).
    ''' </summary>
    Friend Sub AngledCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else

                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        ' The right chamfer is drawn first and is the entity tagged with the copy count.
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth - 1
        dpP1.X = CuffLength - 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The top edge spans only x = 1 to CuffLength - 1, between the two chamfers.
        dpP0.X = CuffLength - 1
        dpP0.Y = CuffWidth
        dpP1.X = 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth - 1
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The left chamfer mirrors the right one, joining (0, CuffWidth - 1) to (1, CuffWidth).
        dpP0.X = 0
        dpP0.Y = CuffWidth - 1
        dpP1.X = 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Angled Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Rectangle with a pointed tab sticking out of the right side across its middle third. With
    ''' CuffWidth 3, CuffLength 10 and FExtension 1, the tab leaves the side at y = 1 and y = 2,
    ''' runs out to x = 11 and meets at the tip (11.125, 1.5).
    ''' </summary>
    Friend Sub TabbedCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else

                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                ' Unlike ShirtCuff, AngledCuff and BarrelCuff, the extension marking here is
                ' measured from the left edge, at x = FExtension.
                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        ' The right side is split into a lower and an upper third so the tab can fill the gap from
        ' CuffWidth / 3 to CuffWidth - CuffWidth / 3; the lower third is the tagged entity.
        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth / 3
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth - CuffWidth / 3
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        ' Two short lines converge on a tip 0.125 beyond the tab's end at mid height.
        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth - CuffWidth / 3
        dpP1.X = CuffLength + 0.125 + FExtension
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth / 3
        dpP1.X = CuffLength + 0.125 + FExtension
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Tab Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Plain CuffLength by CuffWidth rectangle with the same placket-dependent extension and
    ''' marking as ShirtCuff; its right side is the tagged entity.
    ''' </summary>
    Friend Sub BarrelCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else

                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Barrel Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Double-height cuff that folds along y = CuffWidth. CuffLength is not extended; FExtension is
    ''' added beyond both ends instead, and the lower half flares one more unit per side. With
    ''' CuffLength 9, CuffWidth 2.5 and FExtension 1, the bottom runs from x = -2 to 11, the top
    ''' from -1 to 10, and the height is 5.
    ''' </summary>
    Friend Sub FrenchCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        ' FExtension always uses the button formula here, whatever SleevePlacket holds.
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveCuffLength
        FExtension = udtSetting.ButtonWidth / 2 + 0.75

        ' Marking at x = CuffLength over the full doubled height shows where the right extension
        ' begins.
        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth * 2
        DrawMarkings(dpP0, dpP1)

        ' Here Last follows DrawMarkings, so the tagged entity is whatever that call created last.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(FExtension + 1)
        dpP0.Y = 0
        dpP1.X = CuffLength + FExtension + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth * 2
        dpP1.X = -FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Fold marking along y = CuffWidth across the unextended length.
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        DrawMarkings(dpP0, dpP1)

        ' Matching marking at x = 0 where the left extension begins.
        dpP0.X = 0
        dpP0.Y = CuffWidth * 2
        dpP1.X = 0
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        ' Each side is a vertical upper half from CuffWidth to 2 * CuffWidth and a slanted lower
        ' half that reaches the bottom 1 unit farther out.
        dpP0.X = -FExtension
        dpP0.Y = CuffWidth
        dpP1.X = -FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -FExtension
        dpP0.Y = CuffWidth
        dpP1.X = -(FExtension + 1)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + (FExtension + 1)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "French Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Upper band from y = 0 to CuffWidth plus a turn-back flap below y = 0, the line between them
    ''' drawn as a marking. The flap flares 1 unit past each end and its lower edge is an arc with
    ''' ends at -(CuffWidth + 0.75) and middle through -CuffWidth, bowing 0.75 upward; with
    ''' CuffWidth 2.5 that is -3.25 at the ends and -2.5 at the centre.
    ''' </summary>
    Friend Sub MockFrenchCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        ' Tailored: CuffLength includes the 1-unit extension and the right edge is solid.
        ' Otherwise CuffLength stays at SleeveCuffLength and a separate FExtension-wide rectangle
        ' is attached right of a marking at x = CuffLength.
        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = CuffWidth
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength + FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
        End Select

        ' Fold marking between band and flap; Last then tags the last entity that DrawMarkings
        ' created.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -1
        dpP1.Y = -(CuffWidth + 0.75)
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength + 1
        dpP1.Y = -(CuffWidth + 0.75)
        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = -(CuffWidth + 0.75)
        dpP1.X = CuffLength / 2
        dpP1.Y = -CuffWidth
        dpP2.X = CuffLength + 1
        dpP2.Y = -(CuffWidth + 0.75)
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Mock French Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Rectangle SleeveHemCir long and twice SleeveCuffWidth high with a fold marking across its
    ''' middle; nothing is tagged with a copy count. With SleeveCuffWidth 1.5 the piece is 3 high
    ''' and folds at y = 1.5.
    ''' </summary>
    Friend Sub KnitCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth * 2
        CuffLength = udtSetting.SleeveHemCir
        dpP0.X = 0
        dpP0.Y = CuffWidth / 2
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Knit Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Straight bottom and left side with a pointed top made of two arcs that meet 1 unit above the
    ''' top line at the centre. Placket handling matches MockFrenchCuff: Tailored folds the
    ''' extension into CuffLength, otherwise a separate extension rectangle sits right of a marking.
    ''' </summary>
    Friend Sub WesternCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)

            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = CuffWidth
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength + FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
        End Select

        ' The bottom edge is the tagged entity, with Last called directly after its AddLineBP.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        ' The left arc starts at the top-left corner, passes 0.25 along the top line and ends at
        ' the peak (CuffLength / 2, CuffWidth + 1); the right arc mirrors it.
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0.25
        dpP1.Y = CuffWidth
        dpP2.X = CuffLength * 0.5
        dpP2.Y = CuffWidth + 1
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = CuffLength * 0.5
        dpP0.Y = CuffWidth + 1
        dpP1.X = CuffLength - 0.25
        dpP1.Y = CuffWidth
        dpP2.X = CuffLength
        dpP2.Y = CuffWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Western Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Ring-shaped flounce: an inner circle whose circumference equals the hem circumference plus
    ''' two seam allowances, an outer circle CuffWidth farther out, and a radial line joining them.
    ''' With SleeveHemCir 10 and SeamAll 0.625, CuffLength = 11.25 and dRadius = 11.25 / 6.2832 ≈
    ''' 1.79, so the outer radius is 1.79 + CuffWidth.
    ''' </summary>
    Friend Sub FlounceCuff()

        Dim dRadius As Double
        ' These locals shadow the module fields of the same names, so the shared CuffWidth and
        ' CuffLength stay untouched.
        Dim CuffWidth As Double
        Dim CuffLength As Double

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir + (udtSetting.SeamAll * 2)

        ' Dividing by 2π turns the circumference into the radius.
        dRadius = CuffLength / 6.28318530717958

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dRadius
        dpP1.Y = 0
        ' The second point lies dRadius left of the centre, on the circle.
        AddCircleBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dRadius - CuffWidth
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        ' Radial line joining the two circles at their leftmost points.
        dpP0.X = -dRadius
        dpP0.Y = 0
        dpP1.X = -dRadius - CuffWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Instead of AddSeams, an allowance circle is drawn 0.25 outside the outer edge, matching
        ' the 1/4 in hem note placed below.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -dRadius - (CuffWidth + 0.25)
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)
        End If

        ' Labels sit right of the centre, 0.5 beyond the inner radius, with the hem note 1 unit
        ' lower at angle 0.
        dpP0.X = 0 + (dRadius + 0.5)
        dpP0.Y = 0
        gsPieceName = "Flounce Cuff"
        DrawText(dpP0, lyCuff)

        gsPieceName = "1/4 in (.6 cm) Hem"
        dpP0.Y = dpP0.Y - 1
        DrawTextToAngle(dpP0, 0)

        ' The offset uses SleeveHemCir plus CuffWidth rather than CuffLength.
        dpP0.X = udtSetting.SleeveHemCir + CuffWidth
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Like FlounceCuff, but the outer circle is centred dRadius right of the wrist circle, so the
    ''' band is CuffWidth wide at the left and widens to the right. Its radius is the distance from
    ''' (dRadius, 0) to (-dRadius - CuffWidth, 0), 2 * dRadius + CuffWidth; with dRadius 2 and
    ''' CuffWidth 3 it spans x = -5 to 9 against the inner -2 to 2, widths 3 and 7.
    ''' </summary>
    Friend Sub OffsetFlounceCuff()

        Dim dRadius As Double
        Dim CuffWidth As Double
        Dim CuffLength As Double

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir
        dRadius = CuffLength / 6.28318530717958

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dRadius
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        dpP0.X = dRadius
        dpP0.Y = 0
        dpP1.X = -dRadius - CuffWidth
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        ' With seams, an inner circle of radius dRadius - SeamAll is added inside the wrist edge,
        ' and the outer circle is repeated 0.25 larger about the same offset centre.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -dRadius + udtSetting.SeamAll
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)

            dpP0.X = dRadius
            dpP0.Y = 0
            dpP1.X = -dRadius - (CuffWidth + 0.25)
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = dRadius + 0.5
        dpP0.Y = 0
        gsPieceName = "Flounce Cuff"
        DrawText(dpP0, lyCuff)

        dpP0.X = udtSetting.SleeveHemCir * 2
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Square cut around the wrist circle: the half-side is dRadius + CuffWidth, so each side lies
    ''' CuffWidth outside the circle at its midpoint and the corners reach farther. With
    ''' SleeveHemCir 12.566 (dRadius ≈ 2) and CuffWidth 3, the square runs from -5 to 5 on both
    ''' axes.
    ''' </summary>
    Friend Sub HandkerchiefCuff()

        Dim dRadius As Double
        Dim CuffWidth As Double
        Dim CuffLength As Double

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir
        dRadius = CuffLength / 6.28318530717958

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dRadius
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        dpP0.X = -dRadius - CuffWidth
        dpP0.Y = dRadius + CuffWidth
        dpP1.X = -dRadius - CuffWidth
        dpP1.Y = -dRadius - CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dRadius - CuffWidth
        dpP0.Y = -dRadius - CuffWidth
        dpP1.X = dRadius + CuffWidth
        dpP1.Y = -dRadius - CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dRadius - CuffWidth
        dpP0.Y = dRadius + CuffWidth
        dpP1.X = dRadius + CuffWidth
        dpP1.Y = dRadius + CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dRadius + CuffWidth
        dpP0.Y = dRadius + CuffWidth
        dpP1.X = dRadius + CuffWidth
        dpP1.Y = -dRadius - CuffWidth
        AddLineBP(dpP0, dpP1)

        ' With seams, an inner allowance circle of radius dRadius - SeamAll is drawn and AddSeams
        ' handles the square outline.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -dRadius + udtSetting.SeamAll
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = dRadius + 0.25
        dpP0.Y = 0
        gsPieceName = "Handkerchief Cuff"
        DrawText(dpP0, lyCuff)

        gsPieceName = "1/4 in (.6 cm) Hem"
        dpP0.Y = dpP0.Y - 1
        DrawTextToAngle(dpP0, 0)

        ' Same offset rule as FlounceCuff: SleeveHemCir plus CuffWidth.
        dpP0.X = udtSetting.SleeveHemCir + CuffWidth
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Cuff whose sides curve outward and flare 1 unit beyond each end at the bottom, with a
    ''' straight top and a bottom arc rising 0.25 at the centre. Its length comes from SleeveHemCir
    ''' rather than SleeveCuffLength, and there is no placket extension.
    ''' </summary>
    Friend Sub WingCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir

        ' Left side arc from the top-left corner, bulging 0.25 out at mid height, to (-1, 0); it
        ' is the tagged entity.
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = -0.25
        dpP1.Y = CuffWidth / 2
        dpP2.X = -1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + 0.25
        dpP1.Y = CuffWidth / 2
        dpP2.X = CuffLength + 1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = CuffLength / 2
        dpP1.Y = 0.25
        dpP2.X = CuffLength + 1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Wing Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            ' AddSeams gets True as a third argument here, as in TailoredPlacket, FacingPlacket
            ' and CapeFacingPlacket.
            AddSeams(lyCuff, colCuff, True)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Starts from a CuffLength by CuffWidth rectangle and turns its sides outward about the bottom
    ''' midpoint Point2, so the sides splay and the top and bottom become arcs through Point1 and
    ''' Point2. Left corners use dAngle and right corners -dAngle, keeping the shape symmetric about
    ''' x = CuffLength / 2.
    ''' </summary>
    Friend Sub StandOutCuff()

        Dim dAngle As Double
        Dim dLength As Double
        Dim Point1 As Point2d
        Dim Point2 As Point2d
        Dim Point3 As Point2d
        Dim Point4 As Point2d
        Dim Point5 As Point2d
        Dim Point6 As Point2d

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        ' gdFinWrist is a shared global; filling it here when zero also changes what FoldBackCuff
        ' and SleeveHemBinding read later.
        If gdFinWrist = 0 Then gdFinWrist = udtSetting.SleeveCuffLength

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = gdFinWrist

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0

        ' dAngle is derived by INCHtoRAD from the left side, (0, CuffWidth) to the origin, and the
        ' value 0.5.
        dAngle = INCHtoRAD(dpP0, dpP1, 0.5)

        Point1.X = CuffLength / 2
        Point1.Y = CuffWidth
        Point2.X = CuffLength / 2
        Point2.Y = 0

        ' dpP0 and dpP1 are swapped to bottom-left and top-left; LINELENGTH gives each corner's
        ' distance from Point2, and LinePt uses that distance with dAngle to place Point5 and
        ' Point4.
        dpP1.X = 0
        dpP1.Y = CuffWidth
        dpP0.X = 0
        dpP0.Y = 0
        dLength = LINELENGTH(Point2, dpP0)
        LinePt(Point2, dpP0, dLength, dAngle, Point5)
        dLength = LINELENGTH(Point2, dpP1)
        LinePt(Point2, dpP1, dLength, dAngle, Point4)
        ' The tilted left side, tagged with the copy count.
        AddLineBP(Point5, Point4)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        dLength = LINELENGTH(Point2, dpP0)
        LinePt(Point2, dpP0, dLength, -dAngle, Point6)
        dLength = LINELENGTH(Point2, dpP1)
        LinePt(Point2, dpP1, dLength, -dAngle, Point3)
        AddLineBP(Point6, Point3)

        ' The bottom arc through the bottom midpoint and the top arc through the top midpoint join
        ' the two tilted sides.
        AddArcBP(Point5, Point2, Point6)

        AddArcBP(Point4, Point1, Point3)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Stand Out Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub


    ''' <summary>
    ''' Fixed-size placket 4.75 wide and 5 high, its bottom lowered to -SeamAll, with a step on the
    ''' right from x = 3.25 to 4.75 rising 1.25 higher to y = 6.25. Inside are numbered fold lines,
    ''' two diagonal folds across the step and a slash line topped by a V; apart from SeamAll and
    ''' the separation offset, no setting affects its size.
    ''' </summary>
    Friend Sub TailoredPlacket()

        Dim dHeight As Double = 5
        Dim dWidth As Double = 4.75
        Dim dAngle As Double

        gActiveCAD.SetLayer(-1, lyPlacket)
        gActiveCAD.SetColor(-1, colPlacket)

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = dWidth
        dpP1.Y = -udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        ' The right side runs the full height of the raised step.
        dpP0.X = dWidth
        dpP0.Y = dHeight + 1.25
        dpP1.X = dWidth
        dpP1.Y = -udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        ' The top edge steps up at x = 3.25: the left part at dHeight, the right part at dHeight +
        ' 1.25.
        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = 3.25
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3.25
        dpP0.Y = dHeight
        dpP1.X = 3.25
        dpP1.Y = dHeight + 1.25
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3.25
        dpP0.Y = dHeight + 1.25
        dpP1.X = dWidth
        dpP1.Y = dHeight + 1.25
        AddLineBP(dpP0, dpP1)

        ' Folds 5 and 6 are vertical markings at x = 0.25 and 1 stopping 0.25 below the top, each
        ' labelled at y = 2.5 rotated 90 degrees.
        dpP0.X = 0.25
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0.25
        dpP1.Y = dHeight - 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 2.5
        dAngle = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 5", dAngle)

        dpP0.X = 1
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 1
        dpP1.Y = dHeight - 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = 2.5
        dAngle = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 6", dAngle)

        dpP0.X = 0.25
        dpP0.Y = dHeight - 0.25
        dpP1.X = 3.5
        dpP1.Y = dHeight - 0.25
        DrawMarkings(dpP0, dpP1)

        ' Fold 2 at x = 3.5 runs the full height up to the top of the step.
        dpP0.X = 3.5
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 3.5
        dpP1.Y = dHeight + 1.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 3.5
        dpP0.Y = 2.5
        dAngle = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 2", dAngle)

        dpP0.X = 4.5
        dpP0.Y = dHeight + 1.25
        dpP1.X = 4.5
        dpP0.Y = -udtSetting.SeamAll
        DrawMarkings(dpP0, dpP1)

        ' The Fold 1 label goes at x = 4.5, near the right edge.
        dpP0.X = 4.5
        dpP0.Y = 2.5
        dAngle = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 1", dAngle)

        ' Folds 3 and 4 cross the 1-by-1 square between x = 3.5 and 4.5 and y = dHeight + 0.25 and
        ' dHeight + 1.25 diagonally, labelled at -gd45Angle and gd45Angle.
        dpP0.X = 3.5
        dpP0.Y = dHeight + 1.25
        dpP1.X = 4.5
        dpP1.Y = dHeight + 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 3.5
        dpP0.Y = dHeight + 1.125
        dAngle = -gd45Angle
        DrawFoldlineTextWithNumbers(dpP0, "Fold 4", dAngle)

        dpP0.X = 3.5
        dpP0.Y = dHeight + 0.25
        dpP1.X = 4.5
        dpP1.Y = dHeight + 1.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 4.25
        dpP0.Y = dHeight + 0.875
        dAngle = gd45Angle
        DrawFoldlineTextWithNumbers(dpP0, "Fold 3", dAngle)

        ' The slash line at x = 2.125 lies between guide markings at 1.75 and 2.5; the two short
        ' markings below form a V from the guide tops at dHeight - 0.25 down to (2.125, dHeight -
        ' 0.5).
        dpP0.X = 1.75
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 1.75
        dpP1.Y = dHeight - 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2.5
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 2.5
        dpP1.Y = dHeight - 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2.125
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 2.125
        dpP1.Y = dHeight - 0.5
        DrawMarkings(dpP0, dpP1)

        ' The Slash Line label is placed at (2.125, 2.125), rotated by gdRAngle.
        dpP0.X = 2.125
        dpP0.Y = 2.125
        gsPieceName = "Slash Line"
        DrawTextToAngle(dpP0, gdRAngle)

        dpP0.X = 1.75
        dpP0.Y = dHeight - 0.25
        dpP1.X = 2.125
        dpP1.Y = dHeight - 0.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2.5
        dpP0.Y = dHeight - 0.25
        dpP1.X = 2.125
        dpP1.Y = dHeight - 0.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = 1
        gsPieceName = "Placket"
        DrawText(dpP0, lyPlacket)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyPlacket, colPlacket, True)
        End If

        ' Offset is SleeveHemCir + 2, as in the other placket routines except the Dojo Pants case
        ' of BiasPlacket.
        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(lyPlacket, dpP0)

    End Sub

    ''' <summary>
    ''' Plain 2.5 by 10 placket rectangle of fixed size; only seams and separation depend on
    ''' settings.
    ''' </summary>
    Friend Sub StraightPlacket()

        gActiveCAD.SetLayer(-1, lyPlacket)
        gActiveCAD.SetColor(-1, colPlacket)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 2.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 2.5
        dpP1.Y = 10
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2.5
        dpP0.Y = 10
        dpP1.X = 2.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Placket"
        DrawText(dpP0, lyPlacket)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyPlacket, colPlacket)
        End If

        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(lyPlacket, dpP0)

    End Sub

    ''' <summary>
    ''' Rib band one unit shorter than SleeveHemCir and twice SleeveCuffWidth high, with a fold
    ''' marking at half height. With SleeveHemCir 10 and SleeveCuffWidth 1.5 the band is 9 by 3,
    ''' folded at 1.5.
    ''' </summary>
    Friend Sub RibbingCuff()

        Dim dWidth As Double
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        If dLength = 0 Then dLength = 2
        dWidth = udtSetting.SleeveHemCir - 1
        dLength = udtSetting.SleeveCuffWidth * 2

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth
        dpP0.Y = dLength
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dLength / 2
        dpP1.X = dWidth
        dpP1.Y = dLength / 2
        DrawMarkings(dpP0, dpP1)

        ' Here seams are added before the label is placed.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = 2
        dpP0.Y = dLength - 1
        gsPieceName = "Rib Cuff"
        DrawText(dpP0, lyCuff)

        dpP0.X = dWidth * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Builds the same splayed shape as StandOutCuff, then rounds each top corner into a petal
    ''' curve. Point7 and Point8 lie 1 unit along the top arc from each end, Point4 and Point3 are
    ''' pulled 1 unit down their sides, and each side becomes an arc from the bottom corner through
    ''' the moved point to the matching top-arc point.
    ''' </summary>
    Friend Sub PetalCuff()

        Dim dAngle As Double
        Dim dLength As Double
        Dim Point1 As Point2d
        Dim Point2 As Point2d
        Dim Point3 As Point2d
        Dim Point4 As Point2d
        Dim Point5 As Point2d
        Dim Point6 As Point2d
        Dim Point7 As Point2d
        Dim Point8 As Point2d

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        If gdFinWrist = 0 Then gdFinWrist = udtSetting.SleeveCuffLength

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = gdFinWrist

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0

        dAngle = INCHtoRAD(dpP0, dpP1, 0.5)

        Point1.X = CuffLength / 2
        Point1.Y = CuffWidth
        Point2.X = CuffLength / 2
        Point2.Y = 0

        dpP1.X = 0
        dpP1.Y = CuffWidth
        dpP0.X = 0
        dpP0.Y = 0
        dLength = LINELENGTH(Point2, dpP0)
        LinePt(Point2, dpP0, dLength, dAngle, Point5)
        dLength = LINELENGTH(Point2, dpP1)
        LinePt(Point2, dpP1, dLength, dAngle, Point4)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        dLength = LINELENGTH(Point2, dpP0)
        LinePt(Point2, dpP0, dLength, -dAngle, Point6)
        dLength = LINELENGTH(Point2, dpP1)
        LinePt(Point2, dpP1, dLength, -dAngle, Point3)

        ' The two LocatePtArc calls must come before the Locate calls: Locate overwrites Point4
        ' and Point3 in place, and the top-arc points have to be measured from the original
        ' corners.
        LocatePtArc(Point4, Point1, Point3, 1, Point7)
        LocatePtArc(Point3, Point1, Point4, 1, Point8)
        Locate(Point4, Point5, 1, Point4)
        Locate(Point3, Point6, 1, Point3)

        ' The first side arc is the entity tagged with the copy count.
        AddArcBP(Point5, Point4, Point7)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        AddArcBP(Point6, Point3, Point8)
        AddArcBP(Point5, Point2, Point6)
        ' The top arc is shortened to run from Point7 to Point8 through Point1.
        AddArcBP(Point7, Point1, Point8)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Petal Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Gathered strip SleeveCuffLength times SleeveGathers long, doubled in height with a fold at
    ''' mid height; with SleeveCuffLength 9 and SleeveGathers 1.5 it is 13.5 long. No label is
    ''' placed and nothing is tagged.
    ''' </summary>
    Friend Sub RuffleCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth * 2
        CuffLength = udtSetting.SleeveCuffLength * udtSetting.SleeveGathers

        dpP0.X = 0
        dpP0.Y = CuffWidth / 2
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' SeparatePieces runs before AddSeams here, the reverse of the order in the other cuff
        ' routines.
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If


    End Sub

    ''' <summary>
    ''' Folded tie band: half the hem circumference plus 10 of tie length, doubled in height with a
    ''' centre fold, a pointed end 1 unit past CuffLength and a place-on-fold left edge. With
    ''' SleeveHemCir 12 it is 16 long, pointed to x = 17, with circle markings at x = 6 on both long
    ''' edges.
    ''' </summary>
    Friend Sub TieCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth * 2
        CuffLength = udtSetting.SleeveHemCir / 2 + 10

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth / 2
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        ' The left edge is a marking rather than a cut line and extends SeamAll past top and
        ' bottom, with a place-on-fold note rotated by gdRAngle.
        dpP0.X = 0
        dpP0.Y = CuffWidth + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.125
        dpP0.Y = CuffWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = udtSetting.SleeveHemCir / 2
        dpP0.Y = 0
        CircleMarking(dpP0)

        dpP1.X = udtSetting.SleeveHemCir / 2
        dpP1.Y = CuffWidth
        CircleMarking(dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 1
        gsPieceName = "Tie Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Rectangle widened by four pleat widths with four evenly spaced pleats, each drawn as a
    ''' centre line and two legs dWidth / 2 either side.
    ''' </summary>
    Friend Sub PleatedCuff()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir

        Dim iNumPleats As Integer = 4
        Dim dWidth As Double
        Dim i As Integer
        Dim dDistance As Double

        dWidth = udtSetting.SleevePleatWidth
        ' Example: SleeveHemCir 10 and SleevePleatWidth 1 give dLength 14 and spacing 14 / 5 =
        ' 2.8, so pleat centres fall at 2.8, 5.6, 8.4 and 11.2, and the first pleat's legs at 2.3
        ' and 3.3.
        Dim dLength As Double = CuffLength + (iNumPleats * dWidth)
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = dLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = CuffWidth
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Dim pts As Point2d

        pts.X = dLength / (iNumPleats + 1)
        pts.Y = CuffWidth
        ' dDistance starts at the Double default of 0 and grows by one spacing per pass, so pass i
        ' draws at i times the spacing.
        For i = 1 To iNumPleats
            dpP0.X = pts.X + dDistance
            dpP0.Y = CuffWidth
            dpP1.X = pts.X + dDistance
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = pts.X - (dWidth / 2) + dDistance
            dpP0.Y = CuffWidth
            dpP1.X = pts.X - (dWidth / 2) + dDistance
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = pts.X + (dWidth / 2) + dDistance
            dpP0.Y = CuffWidth
            dpP1.X = pts.X + (dWidth / 2) + dDistance
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dDistance = dDistance + (dLength / (iNumPleats + 1))
        Next

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = 1
        dpP0.Y = CuffWidth - 0.5
        gsPieceName = "Pleated Cuff"
        DrawText(dpP0, lyCuff)

        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' 1.25 by 6 strip. For the Dojo Pants style it is labelled Belt Loops with no interior
    ''' markings and separated toward the fixed point (10, 6); otherwise it gets fold markings at x
    ''' = 0.25 and 1, a bias grainline at -gd45Angle and the Placket label.
    ''' </summary>
    Friend Sub BiasPlacket()

        Dim dHeight As Double = 0

        gActiveCAD.SetLayer(-1, lyPlacket)
        gActiveCAD.SetColor(-1, colPlacket)

        dHeight = 6
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dHeight
        dpP1.X = 1.25
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1.25
        dpP0.Y = dHeight
        dpP1.X = 1.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtStyleText.LStyle = "Dojo Pants" Then
            dpP0.X = 0.25
            dpP0.Y = 1
            gsPieceName = "Belt Loops"
            DrawText(dpP0, lyPlacket)
        Else
            dpP0.X = 0.25
            dpP0.Y = dHeight
            dpP1.X = 0.25
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)

            dpP0.X = 1
            dpP0.Y = dHeight
            dpP1.X = 1
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)

            dpP0.X = 0.75
            dpP0.Y = 2
            dpP1.X = 0.75
            dpP1.Y = 3.25
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            dpP0.X = 0.25
            dpP0.Y = 1
            gsPieceName = "Placket"
            DrawText(dpP0, lyPlacket)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyPlacket, colPlacket)
        End If

        Select Case udtStyleText.LStyle
            Case Is = "Dojo Pants"
                dpP0.X = 10
                dpP0.Y = 6
            Case Else
                dpP0.X = udtSetting.SleeveHemCir + 2
                dpP0.Y = 0
        End Select
        SeparatePieces(lyPlacket, dpP0)

    End Sub

    ''' <summary>
    ''' 3 by 4 facing with a slit: a centre marking at x = 1.5 from y = 3 to the bottom, plus two
    ''' markings from the same top point spreading to x = 1.375 and 1.625, a V 0.25 wide at its
    ''' base.
    ''' </summary>
    Friend Sub FacingPlacket()

        gActiveCAD.SetLayer(-1, lyPlacket)
        gActiveCAD.SetColor(-1, colPlacket)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = 3
        dpP1.Y = 4
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = 4
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1.5
        dpP0.Y = 3
        dpP1.X = 1.5
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.5
        dpP0.Y = 3
        dpP1.X = 1.375
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.5
        dpP0.Y = 3
        dpP1.X = 1.625
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Placket"
        DrawText(dpP0, lyPlacket)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyPlacket, colPlacket, True)
        End If

        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(lyPlacket, dpP0)

    End Sub

    ''' <summary>
    ''' 3 by 10 facing: a centre marking from y = 1.25 to 8.75 framed by a 0.5-wide box from y = 1
    ''' to 9 between x = 1.25 and 1.75.
    ''' </summary>
    Friend Sub CapeFacingPlacket()

        gActiveCAD.SetLayer(-1, lyPlacket)
        gActiveCAD.SetColor(-1, colPlacket)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 3
        dpP1.Y = 10
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = 10
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1.5
        dpP0.Y = 8.75
        dpP1.X = 1.5
        dpP1.Y = 1.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.25
        dpP0.Y = 9
        dpP1.X = 1.25
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.75
        dpP0.Y = 9
        dpP1.X = 1.75
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.25
        dpP0.Y = 9
        dpP1.X = 1.75
        dpP1.Y = 9
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.25
        dpP0.Y = 1
        dpP1.X = 1.75
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Slit Facing"
        DrawText(dpP0, lyPlacket)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyPlacket, colPlacket, True)
        End If

        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(lyPlacket, dpP0)

    End Sub

    ''' <summary>
    ''' Band gdFinWrist long and SleeveCuffWidth high with a fold marking along y = 0 and a
    ''' turn-back area below it, narrowed 1 unit at each end down to y = -2, whose lower edge is two
    ''' lines rising from (1, -2) and (dLength - 1, -2) to (dLength / 2, -1).
    ''' </summary>
    Friend Sub FoldBackCuff()

        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)
        ' gdFinWrist is used as is; when it is 0 the band collapses to zero length.
        dLength = gdFinWrist
        dWidth = udtSetting.SleeveCuffWidth

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = dWidth
        dpP1.X = 0
        dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = -2
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength - 1
        dpP0.Y = -2
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength / 2
        dpP0.Y = -1
        dpP1.X = 1
        dpP1.Y = -2
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength / 2
        dpP0.Y = -1
        dpP1.X = dLength - 1
        dpP1.Y = -2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = dWidth - 1
        gsPieceName = "Cuff"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        ' The separation offset equals the band length itself.
        dpP0.X = dLength * 1
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Straight top and sides with a bottom arc falling from y = 0.5 at each corner to y = 0 at the
    ''' centre; separation uses a fixed offset of 10.
    ''' </summary>
    Friend Sub Mittens()

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveCuffLength

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0.5
        dpP1.X = CuffLength / 2
        dpP1.Y = 0
        dpP2.X = CuffLength
        dpP2.Y = 0.5
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = CuffLength
        dpP0.Y = 0.5
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = CuffWidth - 0.5
        gsPieceName = "Mittens"
        DrawText(dpP0, lyCuff)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

        dpP0.X = 10
        dpP0.Y = 0
        SeparatePieces(lyCuff, dpP0)

    End Sub

    ''' <summary>
    ''' Folded binding strip gdFinWrist long and twice SleeveCuffWidth high with a centre fold. The
    ''' label is written with AddTextBP 0.25 below the top rather than through DrawText, and the
    ''' routine ends without calling SeparatePieces.
    ''' </summary>
    Friend Sub SleeveHemBinding()

        Dim dWidth As Double = 0
        Dim dLength As Double = 0

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)
        dWidth = udtSetting.SleeveCuffWidth * 2
        ' gdFinWrist is taken as is, as in FoldBackCuff, so a zero value gives a zero-length
        ' strip.
        dLength = gdFinWrist

        dpP0.X = 0
        dpP0.Y = dWidth / 2
        dpP1.X = dLength
        dpP1.Y = dWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = dWidth
        dpP1.X = 0
        dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = dWidth - 0.25
        gsPieceName = "Sleeve Hem Binding"
        AddTextBP(dpP0, gsPieceName)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCuff, colCuff)
        End If

    End Sub

End Module
