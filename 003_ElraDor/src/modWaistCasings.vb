' Draws the part of skirt, pants and facing pattern pieces that sits above the waistline. Most
' casing routines first pick a placket width and a strip height from udtStyle and udtSetting. They
' then derive top corners, fold points and dart tops from the caller's waist and hip points, and
' draw lines, markings and center lines through AddLineBP, DrawMarkings and the gActiveCAD layer
' calls. The module-level points and scalars are shared and keep their values between calls, so
' the button closures read CfTopPt or CbTopPt left by an earlier casing call. The facing and
' detached routines build whole labelled pieces, and each front one calls its back counterpart
' last.
Option Strict Off
Option Explicit On
Module modWaistCasings
    ''' <summary>
    ''' Scratch points used for line ends, marking positions and throwaway outputs. They are
    ''' assigned shortly before each use. dpP0 also fills the GetKnitSkirtDimensions argument slots
    ''' whose results a routine does not need.
    ''' </summary>
    Private dpP0,dpP1,dpP2, P0, P1, P2, P3 As Point2d
    ''' <summary>
    ''' Height of the strip above the waistline, set by each casing routine from udtStyle.LWaist:
    ''' WaistbandWidth*2 for 1, WaistbandWidth+0.5 for 3, FacingWidth for 5 and 7. For example,
    ''' WaistbandWidth 1.25 gives 2.5 for LWaist 1 and 1.75 for LWaist 3. The casing routines leave
    ''' it unchanged for other LWaist values. The button closures set it to 0 in that case.
    ''' </summary>
    Dim dWaistHeight As Double
    ''' <summary>
    ''' The TopPt points are the upper corners of the strip above the caller's waist corner and side
    ''' waist. The MidPt points lie on the fold line between waist and top. They are set only for
    ''' LWaist 1 and 3, so with other values they keep what an earlier call stored.
    ''' </summary>
    Dim CfTopPt, SsTopPt, CbTopPt, SsMidPt, CfMidPt, CbMidPt As Point2d
    ''' <summary>
    ''' Dart-top points (RDart…MidPt, LDart…MidPt) and the fold points on those dart lines (FMid…,
    ''' BMid…), used by the gored and ten-gored routines. The "2" variants belong to the second dart
    ''' of the ten-gored pieces.
    ''' </summary>
    Dim RDartMidPt, LDartMidPt, RDart2MidPt, LDart2MidPt, FMidPt As Point2d
    ''' <summary>
    ''' FFacingPt and BFacingPt are points on the side curve toward the hip, found at FacingWidth
    ''' from the side waist by LocatePtArc (or by Locate for the Boyfriend pants styles). The LWaist
    ''' 7 corner construction measures against them.
    ''' </summary>
    Dim BMidPt, FMid2Pt, BMid2Pt, FFacingPt, BFacingPt As Point2d
    ''' <summary>
    ''' Working values for the LWaist 7 corner construction. dAngle comes from CalcAngle. LegLength
    ''' is measured from the point FacingWidth below the center waist to the facing point.
    ''' </summary>
    Dim dAngle, LegLength As Double
    ''' <summary>
    ''' Written by DrawSkirtFrontCasing and DrawPantsFrontCasing for the Wrap style and zeroed
    ''' otherwise (and zeroed in DrawDetachedFrontCasing). It shifts CfMidPt.X and places the
    ''' LClosure 4 extension line. DrawPocketCasing reads it without setting it, so it sees the
    ''' value from the last front casing call.
    ''' </summary>
    Dim FExtension As Double
    ''' <summary>
    ''' Depth of the hemline seam box drawn by the side seam placket routines. It is SeamAll when a
    ''' hemline treatment is chosen (PantsHemline for pants, HemlineTreatment otherwise) and
    ''' HemWidth when none is.
    ''' </summary>
    Dim HemAllowance As Double

    ''' <summary>
    ''' Draws the waistband/casing/facing strip and its edges for a front skirt piece. LWaist 7 gets
    ''' only a waistline. For dresses the work is handed to the empire and jumpsuit dart routines.
    ''' Otherwise it derives dWaistHeight and the corners, then draws the side edge or placket, the
    ''' top edge, the fold lines and the center line. As side effects it writes gdFWaistLength,
    ''' gdFHemlineExt, FExtension and, for Wrap, udtStyle.LClosure.
    ''' </summary>
    Friend Sub DrawSkirtFrontCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        ' draws the top of the Front skirt pattern piece and casing.
        Dim dPlacketWidth As Double = 0.0
        ' LWaist 7 ends the routine with a single waistline, so every strip construction below
        ' runs for other LWaist values only.
        If udtStyle.LWaist = 7 Then
            AddLineBP(CfWaistPt, FSideWaist)
        Else
            ' Wrap forces LClosure to 4 in the shared udtStyle record before anything reads it.
            ' This turns on the LClosure 4 extension lines below and is also visible to any later
            ' reader of udtStyle.
            If udtStyleText.LStyle = "Wrap" Then
                udtStyle.LClosure = 4
            End If
            'define placket width
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' Side Placket width is two button widths plus 0.375 plus one seam allowance.
                    ' For example, ButtonWidth 0.5 and SeamAll 0.625 give 1.0 + 0.375 + 0.625 =
                    ' 2.0.
                    dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                    ' Jumping past the LClosure selection keeps the Side Placket width from being
                    ' replaced by the fixed closure width.
                    GoTo DrawSkirtFrontCasingContinue
            End Select
            ' LClosure 6 and 16 use a fixed placket width of 2. Any other closure leaves
            ' dPlacketWidth at 0, so the placket shifts below do nothing.
            Select Case udtStyle.LClosure
                Case 6, 16
                    If udtStyle.LWaist = 7 Then
                    Else
                        dPlacketWidth = 2
                    End If
            End Select
            'draw front waist line
DrawSkirtFrontCasingContinue:
            ' Dress waists are drawn by the empire and jumpsuit dart routines, with no strip above
            ' the waist; udtStyle.ULength selects the empire variant.
            If giGarmentType = gtDress Then
                'properly account for front waist darts on Cameo Skirts
                Select Case udtStyle.ULength
                    ' ULength 1 and 2 draw the bare waistline. They record its length as
                    ' gdFWaistLength except for Side Panel, which leaves the global as it was.
                    Case 1, 2
                        AddLineBP(CfWaistPt, FSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then
                            'empire waist peplum
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        End If
                    ' ULength 3 picks the empire front variant by style: a Side Panel version that
                    ' also takes the side waist, a Cabana version covering both sides, or the
                    ' plain one.
                    Case 3
                        If udtStyleText.LStyle = "Side Panel" Then
                            EmpireSidePanelFront(CfWaistPt, FSideWaist)
                        ElseIf udtStyleText.LStyle = "Cabana" Then
                            EmpireFrontBothSides(CfWaistPt)
                        Else
                            EmpireFront(CfWaistPt)
                        End If
                End Select
                ' Torso darts are added on top of whichever ULength path ran, except for Side
                ' Panel. Both operands of And are evaluated, but they are plain comparisons.
                If udtStyle.NumFTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                    JumpsuitFrontWaistDarts(CfWaistPt)
                End If
            Else
                ' For Wrap, the overlap FExtension scales with FDartPosition by wrap shape. For
                ' example, FDartPosition 1.5 gives 1.5 for Diagonal, Rounded, Scalloped or Curved,
                ' 3 for Petal and 5 for any other shape. Other styles get no extension.
                Select Case udtStyleText.LStyle
                    Case ("Wrap")
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                FExtension = udtSetting.FDartPosition
                            Case "Petal"
                                FExtension = udtSetting.FDartPosition * 2
                            Case Else
                                FExtension = udtSetting.FDartPosition * 2 + 2
                        End Select
                        ' gdFHemlineExt is cleared on both branches, so a front skirt never
                        ' carries a hemline extension out of this routine.
                        gdFHemlineExt = 0
                    Case Else
                        FExtension = 0
                        gdFHemlineExt = 0
                End Select
                ' dWaistHeight comes from LWaist here, with no default. An LWaist not listed keeps
                ' the strip height from the previous call.
                Select Case udtStyle.LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                    Case 5, 7
                        dWaistHeight = udtSetting.FacingWidth
                End Select
                ' Unequal center and side drops mean a sloped waist. Each top corner is then found
                ' with Locate from its waist end toward the other end at dWaistHeight, and then
                ' turned by LinePt with gdRAngle. The signs are opposite for the two ends
                ' (-gdRAngle at the center, +gdRAngle at the side) so both corners land on the
                ' same side of the waistline.
                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                    Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                    ' LinePt takes CfTopPt as the direction point and also writes its result back
                    ' into CfTopPt, so the Locate result is consumed and replaced in one step.
                    LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                    Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                    LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                    ' Fold points: LWaist 1 folds at the midpoint of each end edge, and LWaist 3
                    ' folds 0.5 from the waist along each end edge.
                    Select Case udtStyle.LWaist
                        Case 1
                            LocateMid(FSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        Case 3
                            Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        ' Shaped facings move the side top corner 1 unit sideways and put it
                        ' straight dWaistHeight above the side waist. The sign of the move comes
                        ' from giFBodySide. Side Panel keeps it directly above.
                        Case 5, 7
                            Select Case udtStyleText.LStyle
                                Case "Side Panel"
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    Select Case giFBodySide
                                        Case 1
                                            SsTopPt.X = FSideWaist.X + 1
                                        Case Else
                                            SsTopPt.X = FSideWaist.X - 1
                                    End Select
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            End Select
                    End Select
                Else
                    ' Equal drops give a level waist, so both top corners are plain Y offsets. For
                    ' example, FSideWaist (10, 0) with dWaistHeight 2.5 gives SsTopPt (10, 2.5).
                    SsTopPt.X = FSideWaist.X
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    CfTopPt.X = CfWaistPt.X
                    CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                    Select Case udtStyle.LWaist
                        Case 1, 3
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                            ' CfMidPt is shifted by FExtension so the fold line spans the wrap
                            ' overlap. With FExtension 0 it sits directly above the center waist
                            ' at half the strip height, e.g. 1.25 for a 2.5 strip.
                            CfMidPt.X = CfWaistPt.X + FExtension
                            CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        Case 5, 7
                            Select Case udtStyleText.LStyle
                                Case "Side Panel"
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    Select Case giFBodySide
                                        Case 1
                                            SsTopPt.X = FSideWaist.X + 1
                                        Case Else
                                            SsTopPt.X = FSideWaist.X - 1
                                    End Select
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            End Select
                    End Select
                End If
                ' LClosure 4 on a level waist adds the overlap: a top line from CfTopPt out to X =
                ' FExtension, then a vertical line at that X down to waist level. The X is
                ' absolute, not relative to CfWaistPt, so FExtension 3 draws the vertical at X =
                ' 3.
                If udtSetting.CfDrop = udtSetting.SsDrop Then
                    Select Case udtStyle.LClosure
                        Case 4
                            'add an extension to the front side seam
                            dpP0.X = FExtension
                            dpP0.Y = CfTopPt.Y
                            AddLineBP(CfTopPt, dpP0)
                            dpP0.X = FExtension
                            dpP0.Y = CfTopPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(dpP0, dpP1)
                    End Select
                End If
                ' For LClosure 6/16 the side top corner is moved by dPlacketWidth along its line
                ' to CfTopPt (negative distance), so the top edge drawn later already includes the
                ' placket.
                Select Case udtStyle.LClosure
                    Case 6, 16
                        'need to allow for the placket width
                        Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
                End Select
                ' The waistline itself becomes a marking rather than an outline line, because the
                ' strip continues the piece above it.
                DrawMarkings(CfWaistPt, FSideWaist)
                ' The recorded waist length uses the waist corners only, so the placket shift of
                ' SsTopPt does not change it.
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                ' The side edge depends on style. One Seam draws a plain edge or opening marks,
                ' Side Placket draws the placket outline, and the others follow the closure.
                Select Case udtStyleText.LStyle
                    Case "One Seam"
                        Select Case udtStyle.WaistFit
                            Case 1, 2
                                'basic one seam line
                                AddLineBP(FSideWaist, SsTopPt)
                            ' One Seam with WaistFit 3 draws no side edge. It draws only a marking
                            ' SeamAll above the top edge, and only when a seam allowance exists.
                            Case 3
                                'draw opening markings and side seam allowance
                                If udtSetting.SeamAll > 0 Then
                                    dpP0.X = CfTopPt.X
                                    dpP0.Y = CfTopPt.Y + udtSetting.SeamAll
                                    dpP1.X = SsTopPt.X
                                    dpP1.Y = SsTopPt.Y + udtSetting.SeamAll
                                    DrawMarkings(dpP0, dpP1)
                                End If
                        End Select
                    ' Side Placket: the outer edge starts dPlacketWidth in from the side waist, a
                    ' fold marking runs at half the width, and a second marking runs from the side
                    ' waist to the full-width point on the top edge. For example, width 2 at side
                    ' X 10 gives the outer edge at X 8 and the fold at X 9.
                    Case "Side Placket"
                        dpP0.X = FSideWaist.X - dPlacketWidth
                        dpP0.Y = FSideWaist.Y
                        AddLineBP(dpP0, SsTopPt)
                        dpP1.X = FSideWaist.X - dPlacketWidth / 2
                        dpP1.Y = FSideWaist.Y
                        Locate(SsTopPt, CfTopPt, dPlacketWidth / 2, P0)
                        DrawMarkings(P0, dpP1)
                        Locate(SsTopPt, CfTopPt, dPlacketWidth, P0)
                        DrawMarkings(FSideWaist, P0)
                    Case Else
                        ' LClosure 6/16 draws the placket from the waist point moved by
                        ' dPlacketWidth along the waist up to the shifted SsTopPt, plus the short
                        ' waist segment out to it. The marking from the side waist shows where the
                        ' original side edge meets the placket.
                        Select Case udtStyle.LClosure
                            Case 6, 16
                                Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                                AddLineBP(dpP0, SsTopPt)
                                Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                                AddLineBP(FSideWaist, dpP0)
                                Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                                DrawMarkings(FSideWaist, dpP0)
                            ' LClosure 15 leaves the side edge as a marking instead of a cut line.
                            Case 15
                                DrawMarkings(FSideWaist, SsTopPt)
                            Case Else
                                AddLineBP(FSideWaist, SsTopPt)
                        End Select
                End Select
                ' Top edge of the strip, drawn after the side edge so that any placket shift of
                ' SsTopPt is included.
                AddLineBP(CfTopPt, SsTopPt)
                'display waistband/facing fold lines
                Select Case udtStyle.LWaist
                    Case 1
                        DrawMarkings(CfMidPt, SsMidPt)
                    Case 3
                        DrawMarkings(CfMidPt, SsMidPt)
                        'shift to waistband folded dart
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        DrawMarkings(CfMidPt, SsMidPt)
                        dpP0.X = CfMidPt.X - 0.5
                        dpP0.Y = CfWaistPt.Y + 0.25
                        CircleMarking(dpP0)
                End Select
                ' The center edge is a solid line for LClosure 2 or a sloped waist. Otherwise
                ' DrawCF runs from the center waist to SeamAll beyond the top corner, so the
                ' center marking extends past the strip's top by one seam allowance.
                Select Case udtStyle.LClosure
                    Case 2
                        AddLineBP(CfWaistPt, CfTopPt)
                    Case Else
                        If udtSetting.CfDrop <> udtSetting.SsDrop Then
                            AddLineBP(CfWaistPt, CfTopPt)
                        Else
                            Select Case udtStyleText.LStyle
                                ' Eight Panel draws a plain line here even on a level waist.
                                Case "Eight Panel"
                                    'skip as the Front side seam already exists and is the
                                    'Center Front for this style
                                    AddLineBP(CfWaistPt, CfTopPt)
                                Case Else
                                    dpP1.X = CfTopPt.X
                                    dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                                    DrawCF(CfWaistPt, dpP1)
                            End Select
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSkirtFrontCasing. It mirrors the gdRAngle signs and the side
    ''' offsets, records gdBWaistLength, and chooses the center edge from TrainStyle, LClosure and
    ''' the drops. Its LWaist 5/7 case also computes BFacingPt from the side hip curve.
    ''' </summary>
    Friend Sub DrawSkirtBackCasing(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        Dim dPlacketWidth As Double = 0.0
        'draws the top of the Back skirt pattern piece and casing.
        If udtStyle.LWaist = 7 Then
            ' LWaist 7 yields only the back waistline and skips all strip construction.
            AddLineBP(CbWaistPt, BSideWaist)
        Else
            'define placket width
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' Same Side Placket width formula as the front: two button widths plus 0.375
                    ' plus SeamAll.
                    dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                    GoTo DrawSkirtBackCasingContinue
            End Select
            Select Case udtStyle.LClosure
                ' On the back, closures 6 and 16 set the placket width to 0, so only Side Placket
                ' shifts the back side corner.
                Case 6, 16
                    dPlacketWidth = 0
            End Select
            'draw back waist line
DrawSkirtBackCasingContinue:
            ' Dresses hand the back waist to the empire and jumpsuit dart routines; no strip is
            ' drawn here.
            If giGarmentType = gtDress Then
                'properly account for front waist darts on Cameo Skirts
                Select Case udtStyle.ULength
                    ' ULength 1 and 2 draw the bare back waistline and record gdBWaistLength
                    ' unless the style is Side Panel.
                    Case 1, 2
                        AddLineBP(CbWaistPt, BSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then
                            'empire waist peplum
                            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                        End If
                    ' ULength 3 uses the Side Panel empire back, which needs the side waist point,
                    ' or the plain empire back.
                    Case 3
                        If udtStyleText.LStyle = "Side Panel" Then
                            'empire waist peplum
                            EmpireSidePanelBack(CbWaistPt, BSideWaist)
                        Else
                            EmpireBack(CbWaistPt)
                        End If
                End Select
                ' Back torso darts are added after the ULength path unless the style is Side
                ' Panel.
                If udtStyle.NumBTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                    JumpsuitBackWaistDarts(CbWaistPt)
                End If
            Else
                ' Strip height by LWaist, as on the front; unlisted values keep the previous
                ' dWaistHeight.
                Select Case udtStyle.LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                    Case 5, 7
                        ' The facing point is found by LocatePtArc at FacingWidth along the curve
                        ' through the side waist, a point 0.25 above the hip, and the hip itself.
                        dWaistHeight = udtSetting.FacingWidth
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y + 0.25
                        LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                End Select
                ' Sloped back waist: top corners are found by Locate and LinePt as on the front,
                ' with mirrored signs (+gdRAngle at center back, -gdRAngle at the side).
                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                    Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                    LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                    Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                    LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                    Select Case udtStyle.LWaist
                        ' LWaist 1 folds at the midpoint of each end edge; LWaist 3 folds 0.5 from
                        ' the waist.
                        Case 1
                            LocateMid(BSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        Case 3
                            Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        ' LWaist 5 on the back moves the side top corner +1 in X and puts it
                        ' dWaistHeight above the side waist. No giFBodySide test is made here.
                        Case 5
                            SsTopPt.X = BSideWaist.X + 1
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case 7
                            Select Case udtStyle.WaistFit
                                'capture straight facing corners under Front Waistband and backyoke
                                Case 3
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                    dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                    LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                    LegLength = LINELENGTH(dpP0, BFacingPt)
                                    Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                            End Select
                    End Select
                Else
                    ' Level back waist: both top corners are straight Y offsets of dWaistHeight
                    ' from their waist points.
                    SsTopPt.X = BSideWaist.X
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    CbTopPt.X = CbWaistPt.X
                    CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                    Select Case udtStyle.LWaist
                        ' Fold points at half the strip height directly above both waist ends,
                        ' e.g. 0.875 for a 1.75 strip.
                        Case 1, 3
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        ' Side Panel keeps the side top corner straight above the waist. Other
                        ' styles move it +1 in X.
                        Case 5
                            Select Case udtStyleText.LStyle
                                Case "Side Panel"
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = BSideWaist.X + 1
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            End Select
                        Case 7
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = BFacingPt.X
                                    SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                    CbTopPt.Y = SsTopPt.Y
                            End Select
                    End Select
                End If
                ' Side Placket moves the back side corner by dPlacketWidth along the top edge
                ' toward its far side (negative distance) before any edge is drawn.
                Select Case udtStyleText.LStyle
                    Case "Side Placket"
                        Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
                End Select
                ' The back waistline is drawn as a marking because the strip continues above it.
                DrawMarkings(CbWaistPt, BSideWaist)
                Select Case udtStyleText.LStyle
                    ' Case Is <> compares the style text, so Side Panel leaves gdBWaistLength
                    ' untouched.
                    Case Is <> "Side Panel"
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End Select
                Select Case udtStyleText.LStyle
                    ' Back Side Placket mirrors the front: the outer edge starts dPlacketWidth
                    ' past the side waist in +X, the fold marking sits at half width, and a
                    ' marking joins the side waist to the full-width top point.
                    Case "Side Placket"
                        dpP0.X = BSideWaist.X + dPlacketWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, SsTopPt)
                        Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
                        dpP1.X = BSideWaist.X + dPlacketWidth / 2
                        dpP1.Y = BSideWaist.Y
                        DrawMarkings(P0, dpP1)
                        Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
                        DrawMarkings(BSideWaist, P0)
                    Case Else
                        ' LClosure 15 makes the back side edge a marking, except for Boxer Shorts,
                        ' which keep a cut line.
                        If udtStyle.LClosure = 15 Then
                            If udtStyleText.LStyle = "Boxer Shorts" Then
                                AddLineBP(BSideWaist, SsTopPt)
                            Else
                                DrawMarkings(BSideWaist, SsTopPt)
                            End If
                        Else
                            AddLineBP(BSideWaist, SsTopPt)
                        End If
                End Select
                ' Top edge of the back strip.
                AddLineBP(CbTopPt, SsTopPt)
                'display waistband/facing fold lines
                Select Case udtStyle.LWaist
                    Case 1
                        DrawMarkings(CbMidPt, SsMidPt)
                    ' Like the front, LWaist 3 draws the fold at the computed mid points and then
                    ' a second fold 0.5 above the waist, overwriting the shared mid points; the
                    ' back adds no circle marking.
                    Case 3
                        DrawMarkings(CbMidPt, SsMidPt)
                        'shift to waistband folded dart
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                        DrawMarkings(CbMidPt, SsMidPt)
                End Select
                ' A Cut On train draws a solid center back line whatever the closure.
                If udtStyleText.TrainStyle = "Cut On" Then
                    AddLineBP(CbWaistPt, CbTopPt)
                Else
                    Select Case udtStyle.LClosure
                        Case 1
                            AddLineBP(CbWaistPt, CbTopPt)
                        Case Else
                            ' A sloped back waist gets a solid center line, so center markings
                            ' appear only on a level waist.
                            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                                'added this more specific test to account for the label marking
                                'added for Center Panel Slit Skirt Back (others probably exist)
                                AddLineBP(CbWaistPt, CbTopPt)
                            Else
                                Select Case udtStyleText.LStyle
                                    Case "Side Panel"
                                        'test if waist tangent to CB line or at 90 to CB line
                                        'Side Panel uses the angled back waist band line at the CB
                                        If CbTopPt.X = -gdBodyWidth Then
                                            dpP1.X = CbTopPt.X
                                            dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                            DrawMarkings(CbWaistPt, dpP1)
                                        Else
                                            AddLineBP(CbWaistPt, CbTopPt)
                                        End If
                                    Case Else
                                        ' Other styles draw the center back marking with DrawCB,
                                        ' extended one seam allowance beyond the top corner.
                                        dpP1.X = CbTopPt.X
                                        dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                                        DrawCB(CbWaistPt, dpP1)
                                End Select
                            End If
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Front casing for a gored skirt whose waist is split at RDart1. The piece between the center
    ''' front and RDart1 is drawn on the main front layer. The piece from RDart1 to the side is
    ''' drawn on lyLSFront. The shared dart edge is drawn once on each layer. No outer LWaist 7 test
    ''' exists, so the LWaist 7 facing construction below is in use here.
    ''' </summary>
    Friend Sub DrawSkirtGoredFrontCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal RDart1 As Point2d, ByVal FSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Front skirt pattern piece and casing.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Side Placket width as in the plain casing; closures 6/16 use a fixed 2 and other
                ' closures 0.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        dPlacketWidth = 2
                End Select
        End Select
        'draw front waist line
        If giGarmentType = gtDress Then
            'properly account for front waist darts on Cameo Skirts
            Select Case udtStyle.ULength
                Case 1, 2
                    ' Dress waist split at the dart point: the center portion goes on the current
                    ' layer and the side portion on lyLSFront. The layer and colour are restored
                    ' straight after, so later lines stay on the main front layer.
                    AddLineBP(CfWaistPt, RDart1)
                    gActiveCAD.SetLayer(-1, lyLSFront)
                    gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, lyLFront)
                    gActiveCAD.SetColor(-1, colLFront)
                    ' The recorded length spans the whole front waist, from the center point to
                    ' the side point, not the two segments.
                    If udtStyleText.LStyle <> "Side Panel" Then
                        'empire waist peplum
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
                Case 3
                    ' ULength 3 uses the princess empire front; no torso dart routine is called
                    ' from this routine.
                    EmpirePrincessFront(CfWaistPt)
            End Select
        Else
            Select Case udtStyle.LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                ' LWaist 5/7 set the strip height to FacingWidth and find FFacingPt on the side
                ' curve through a point 0.25 above the hip.
                Case 5, 7
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            End Select
            ' Sloped waist: the center, side and dart top points are each found by Locate toward
            ' the center waist and a LinePt turn. The side and dart points use +gdRAngle and the
            ' center uses -gdRAngle, so all tops land on the same side of the waist.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                Select Case udtStyle.LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        ' The dart fold point is at the midpoint of the dart line for LWaist 1 and
                        ' 0.5 from the waist for LWaist 3, matching the end fold points.
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    ' LWaist 5 keeps the side top directly above for Side Panel, otherwise moves
                    ' it 1 unit by giFBodySide. The center and dart tops stay as derived above.
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                Select Case giFBodySide
                                    Case 1
                                        SsTopPt.X = FSideWaist.X + 1
                                    Case Else
                                        SsTopPt.X = FSideWaist.X - 1
                                End Select
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        End Select
                    Case 7
                        Select Case udtStyle.WaistFit
                            'capture straight facing corners under Front Waistband and backyoke
                            Case 3
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' LWaist 7 corner construction. The helper point lies FacingWidth
                                ' below the center waist. CalcAngle measures dAngle at the center
                                ' waist between that point and the side waist. LinePt sets CfTopPt
                                ' 2*FacingWidth from the center waist at twice that angle. The
                                ' side corner is then placed LegLength from CfTopPt along the line
                                ' toward the earlier SsTopPt.
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                End Select
            Else
                ' Level waist: the center, side and dart tops are straight dWaistHeight offsets
                ' above their waist points.
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 1
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        ' Dart fold Y is taken from the center waist Y, not the dart point's Y, so
                        ' the fold mark is level with the center fold.
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        Select Case udtStyleText.LStyle
                            Case "Side Panel"
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                Select Case giFBodySide
                                    Case 1
                                        SsTopPt.X = FSideWaist.X + 1
                                    Case Else
                                        SsTopPt.X = FSideWaist.X - 1
                                End Select
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        End Select
                    Case 7
                        Select Case udtStyle.WaistFit
                            Case 3
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' WaistFit other than 3 mirrors the facing point across the side
                                ' waist level: Y = FFacingPt.Y + 2*(FSideWaist.Y - FFacingPt.Y).
                                ' For example, waist Y 0 and facing Y -2.5 give 2.5. The center
                                ' and dart tops are then levelled to that Y.
                                SsTopPt.X = FFacingPt.X
                                SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                End Select
            End If
            ' The placket shift runs only for LClosure 6/16. A Side Placket with another closure
            ' keeps the unshifted side corner, although the outline below still uses
            ' dPlacketWidth.
            Select Case udtStyle.LClosure
                Case 6, 16
                    'need to allow for the placket width
                    Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
            End Select
            ' Center-piece outline: the waist segment to the dart is a marking, then the dart edge
            ' and the top edge run up to the dart top.
            DrawMarkings(CfWaistPt, RDart1)
            ' gdFWaistLength again spans the full front waist, ignoring the dart split.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)
            ' The center-piece fold line runs from the center fold point to the dart fold point,
            ' for LWaist 1 and 3 only.
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            ' The center edge is solid for LClosure 2 or a sloped waist; otherwise a DrawCF
            ' marking extended SeamAll past the top.
            Select Case udtStyle.LClosure
                Case 2
                    AddLineBP(CfWaistPt, CfTopPt)
                Case Else
                    If udtSetting.CfDrop <> udtSetting.SsDrop Then
                        AddLineBP(CfWaistPt, CfTopPt)
                    Else
                        dpP1.X = CfTopPt.X
                        dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                        DrawCF(CfWaistPt, dpP1)
                    End If
            End Select
            'draw dart legs
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            DrawMarkings(RDart1, FSideWaist)
            ' Side edge choices match DrawSkirtFrontCasing: placket outline for Side Placket,
            ' placket lines for LClosure 6/16, a marking for 15, otherwise a cut line.
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    dpP0.X = FSideWaist.X - dPlacketWidth
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, SsTopPt)
                    dpP1.X = FSideWaist.X - dPlacketWidth / 2
                    dpP1.Y = FSideWaist.Y
                    Locate(SsTopPt, CfTopPt, dPlacketWidth / 2, P0)
                    DrawMarkings(P0, dpP1)
                    Locate(SsTopPt, CfTopPt, dPlacketWidth, P0)
                    DrawMarkings(FSideWaist, P0)
                Case Else
                    Select Case udtStyle.LClosure
                        Case 6, 16
                            Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                            AddLineBP(dpP0, SsTopPt)
                            Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                            AddLineBP(FSideWaist, dpP0)
                            Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                            DrawMarkings(FSideWaist, dpP0)
                        Case 15
                            DrawMarkings(FSideWaist, SsTopPt)
                        Case Else
                            AddLineBP(FSideWaist, SsTopPt)
                    End Select
            End Select
            ' Side-piece top edge from the side corner back to the dart top.
            AddLineBP(SsTopPt, RDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, FMidPt)
            End Select
            ' The dart edge is drawn again here so that the side-piece layer also holds it; the
            ' center piece got its copy earlier.
            AddLineBP(RDart1, RDartMidPt)
            ' Restoring the main front layer and colour keeps later drawing from landing on the
            ' side-piece layer.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of the gored front casing. The center back to LDart1 part is drawn on the
    ''' main back layer and LDart1 to the side on lyLSBack. The parameters are ByRef but the routine
    ''' only reads them.
    ''' </summary>
    Friend Sub DrawSkirtGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef BSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Back skirt pattern piece and casing.
        If udtStyleText.LStyle = "Side Placket" Then
            ' The back placket uses a single button width: ButtonWidth + 0.375 + SeamAll, e.g. 0.5
            ' + 0.375 + 0.625 = 1.5, against 2.0 on the front.
            dPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        'draw back waist line
        If giGarmentType = gtDress Then
            'properly account for front waist darts on Cameo Skirts
            Select Case udtStyle.ULength
                Case 1, 2
                    ' Dress back waist split at LDart1, with the side portion on lyLSBack. The
                    ' main back layer is restored before the length is recorded.
                    AddLineBP(CbWaistPt, LDart1)
                    gActiveCAD.SetLayer(-1, lyLSBack)
                    gActiveCAD.SetColor(-1, colLSBack)
                    AddLineBP(LDart1, BSideWaist)
                    gActiveCAD.SetLayer(-1, lyLBack)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        'empire waist peplum
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
                Case 3
                    ' ULength 3 uses the princess empire back routine.
                    EmpirePrincessBack(CbWaistPt)
            End Select
        Else
            Select Case udtStyle.LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5, 7
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            End Select
            ' Sloped back waist: the center, side and dart tops come from Locate toward the center
            ' back waist plus LinePt, with the signs mirrored from the front.
            If udtSetting.CbDrop <> udtSetting.SsDrop Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                Select Case udtStyle.LWaist
                    Case 1
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                    Case 3
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            'capture straight facing corners under Front Waistband and backyoke
                            Case 3
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Back LWaist 7 corner construction, as on the front but measured
                                ' against BFacingPt: the helper point is FacingWidth below the
                                ' center back waist, and the side corner lies LegLength from
                                ' CbTopPt.
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                End Select
            Else
                ' Level back waist: straight dWaistHeight offsets for the center, side and dart
                ' tops.
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 1
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            Case 3
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Mirrors BFacingPt across the side waist level and levels the
                                ' center and dart tops to it, so the back facing top edge is
                                ' horizontal.
                                SsTopPt.X = BFacingPt.X
                                SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                End Select
            End If
            ' Only Side Placket shifts the back side corner; closures 6/16 have no placket
            ' handling on this back piece.
            If udtStyleText.LStyle = "Side Placket" Then
                Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
            End If
            ' Center-piece outline on the main back layer: a waist marking to the dart, then the
            ' dart edge and the top edge to the dart top.
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            ' LClosure 1 gives a solid center back line. A sloped waist also gives a solid line.
            ' On a level waist, a Cut On train draws a solid line up to the exact top corner, and
            ' anything else gets a DrawCB marking extended SeamAll past it.
            Select Case udtStyle.LClosure
                Case 1
                    AddLineBP(CbWaistPt, CbTopPt)
                Case Else
                    If udtSetting.CbDrop <> udtSetting.SsDrop Then
                        'added this more specific test to account for the label marking
                        'added for Center Panel Slit Skirt Back (others probably exist)
                        AddLineBP(CbWaistPt, CbTopPt)
                    Else
                        If udtStyleText.TrainStyle = "Cut On" Then
                            dpP1.X = CbTopPt.X
                            dpP1.Y = CbTopPt.Y
                            AddLineBP(CbWaistPt, dpP1)
                        Else
                            dpP1.X = CbTopPt.X
                            dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                            DrawCB(CbWaistPt, dpP1)
                        End If
                    End If
            End Select
            'draw dart legs
            gActiveCAD.SetLayer(-1, lyLSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            DrawMarkings(LDart1, BSideWaist)
            ' Back Side Placket outline: the outer edge dPlacketWidth out in +X from the side
            ' waist, a fold marking at half width, and a marking from the side waist to the
            ' full-width top point.
            If udtStyleText.LStyle = "Side Placket" Then
                dpP0.X = BSideWaist.X + dPlacketWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
                dpP1.X = BSideWaist.X + dPlacketWidth / 2
                dpP1.Y = BSideWaist.Y
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
                DrawMarkings(BSideWaist, P0)
            Else
                If udtStyle.LClosure = 15 Then
                    'zipper from frontcasing removed
                    DrawMarkings(BSideWaist, SsTopPt)
                Else
                    AddLineBP(BSideWaist, SsTopPt)
                End If
            End If
            ' Side-piece top edge and fold line, then the dart edge again so the side layer also
            ' holds it.
            AddLineBP(SsTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, BMidPt)
            End Select
            AddLineBP(LDart1, LDartMidPt)
            ' Back main layer and colour restored for later drawing.
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
        End If
    End Sub

    ''' <summary>
    ''' Front casing for a ten-gored skirt with two waist dart points, giving three pieces. The
    ''' center piece is on the main front layer, the piece between RDart1 and RDart2 on lyLSFront,
    ''' and the piece from RDart2 to the side on lyLSSFront. No garment-type or LWaist 7 test comes
    ''' first, so this always builds a strip.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef RDart2 As Point2d, ByRef FSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Front skirt pattern piece and casing.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Placket width: Side Placket formula, 2 for closures 6/16, otherwise 0.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        dPlacketWidth = 2
                End Select
        End Select
        'draw front waist line
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            ' LWaist 5/7 strip height is FacingWidth, with FFacingPt found on the side curve
            ' through a point 0.25 above the hip.
            Case 5, 7
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
        End Select
        ' Sloped waist: four tops (center, side, both darts) are each derived with Locate toward
        ' the center waist and a LinePt turn.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
            Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
            Select Case udtStyle.LWaist
                Case 1
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    LocateMid(RDart1, RDartMidPt, FMidPt)
                    LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 3
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                ' LWaist 5 moves only the side top, by 1 unit whose sign comes from giFBodySide.
                ' There is no Side Panel case here.
                Case 5
                    Select Case giFBodySide
                        Case 1
                            SsTopPt.X = FSideWaist.X + 1
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        'capture straight facing corners under Front Waistband and backyoke
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' LWaist 7 corner construction from the center waist and FFacingPt, as
                            ' in the gored front; the dart tops keep their Locate/LinePt values.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
            End Select
        Else
            ' Level waist: all four tops are plain dWaistHeight offsets.
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight
            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 1
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    ' Both dart fold points take their Y from the center waist, so all fold marks
                    ' in the three pieces are level.
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + 0.5
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + 0.5
                Case 5
                    Select Case giFBodySide
                        Case 1
                            SsTopPt.X = FSideWaist.X + 1
                        Case Else
                            SsTopPt.X = FSideWaist.X - 1
                    End Select
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors FFacingPt across the side waist level and levels the center
                            ' and both dart tops to the result.
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
            End Select
        End If
        ' LClosure 6/16 moves the side top by the placket width along the top edge.
        Select Case udtStyle.LClosure
            Case 6, 16
                'need to allow for the placket width
                Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
        End Select
        ' Center-piece outline: a waist marking from the center to the first dart, then the dart
        ' edge and top edge to RDartMidPt.
        DrawMarkings(CfWaistPt, RDart1)
        ' gdFWaistLength spans the full waist from center to side.
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(CfTopPt, RDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(CfMidPt, FMidPt)
        End Select
        ' Center edge: solid for LClosure 2 or a sloped waist, otherwise a DrawCF marking extended
        ' by SeamAll.
        Select Case udtStyle.LClosure
            Case 2
                AddLineBP(CfWaistPt, CfTopPt)
            Case Else
                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                    AddLineBP(CfWaistPt, CfTopPt)
                Else
                    dpP1.X = CfTopPt.X
                    dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP1)
                End If
        End Select
        'draw dart legs
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)
        DrawMarkings(RDart1, RDart2)
        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(RDartMidPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                ' The middle-piece fold runs between the two dart fold points.
                DrawMarkings(FMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)
        ' The side piece moves to lyLSSFront for its waist marking, side edge, top edge and second
        ' dart edge.
        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)
        DrawMarkings(RDart2, FSideWaist)
        ' The Side Placket style draws the placket outline with its dPlacketWidth. Every other
        ' style takes the closure-dependent lines.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dpP0.X = FSideWaist.X - dPlacketWidth
                dpP0.Y = FSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                dpP1.X = FSideWaist.X - dPlacketWidth / 2
                dpP1.Y = FSideWaist.Y
                Locate(SsTopPt, CfTopPt, dPlacketWidth / 2, P0)
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CfTopPt, dPlacketWidth, P0)
                DrawMarkings(FSideWaist, P0)
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                        AddLineBP(dpP0, SsTopPt)
                        Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                        AddLineBP(FSideWaist, dpP0)
                        Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                        DrawMarkings(FSideWaist, dpP0)
                    Case 15
                        DrawMarkings(FSideWaist, SsTopPt)
                    Case Else
                        AddLineBP(FSideWaist, SsTopPt)
                End Select
        End Select
        ' Side-piece top edge from the side corner to the second dart top, then its fold line.
        AddLineBP(SsTopPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(SsMidPt, FMid2Pt)
        End Select
        ' The second dart edge is drawn a second time so that the side-piece layer holds it; the
        ' middle piece already has a copy.
        AddLineBP(RDart2, RDart2MidPt)
        ' Main front layer and colour restored.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
    End Sub

    ''' <summary>
    ''' Back counterpart of the ten-gored front. The center piece is on the main back layer, the
    ''' piece between LDart1 and LDart2 on lyLSBack, and the piece from LDart2 to the side on
    ''' lyLSSBack. The parameters are ByRef but only read.
    ''' </summary>
    Friend Sub DrawSkirtTenGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef LDart2 As Point2d, ByRef BSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Back skirt pattern piece and casing.
        If udtStyleText.LStyle = "Side Placket" Then
            ' Back placket width uses one button width: ButtonWidth + 0.375 + SeamAll.
            dPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        'draw back waist line
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5, 7
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
        End Select
        ' Sloped back waist: four tops from Locate toward the center back waist plus LinePt, with
        ' the signs mirrored from the front.
        If udtSetting.CbDrop <> udtSetting.SsDrop Then
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
            Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
            Select Case udtStyle.LWaist
                Case 1
                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    LocateMid(LDart1, LDartMidPt, BMidPt)
                    LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 3
                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                ' LWaist 5 on the back moves the side top +1 in X with no body-side test.
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        'capture straight facing corners under Front Waistband and backyoke
                        Case 3
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Back LWaist 7 corner construction, measured against BFacingPt.
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
            End Select
        Else
            ' Level back waist: four straight dWaistHeight offsets.
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight
            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 1
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    ' Back dart fold Y values come from the center back waist Y, keeping the folds
                    ' level.
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + 0.5
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + 0.5
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        Case 3
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors BFacingPt across the side waist level and levels the center
                            ' and dart tops to it.
                            SsTopPt.X = BFacingPt.X
                            SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
            End Select
        End If
        ' Only Side Placket shifts the back side top.
        If udtStyleText.LStyle = "Side Placket" Then
            Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
        End If
        ' Center back piece: a waist marking to LDart1, then the dart edge and top edge to
        ' LDartMidPt.
        DrawMarkings(CbWaistPt, LDart1)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        AddLineBP(LDart1, LDartMidPt)
        AddLineBP(CbTopPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(CbMidPt, BMidPt)
        End Select
        ' Center back edge: solid for LClosure 1 or a sloped waist, otherwise DrawCB extended
        ' SeamAll past the top.
        Select Case udtStyle.LClosure
            Case 1
                AddLineBP(CbWaistPt, CbTopPt)
            Case Else
                If udtSetting.CbDrop <> udtSetting.SsDrop Then
                    'added this more specific test to account for the label marking
                    'added for Center Panel Slit Skirt Back (others probably exist)
                    AddLineBP(CbWaistPt, CbTopPt)
                Else
                    dpP1.X = CbTopPt.X
                    dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                    DrawCB(CbWaistPt, dpP1)
                End If
        End Select
        'draw dart legs
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        DrawMarkings(LDart1, LDart2)
        AddLineBP(LDart2, LDart2MidPt)
        AddLineBP(LDart2MidPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(BMidPt, BMid2Pt)
        End Select
        ' LDart1's edge appears again so the middle-piece layer holds it as well as the center
        ' piece.
        AddLineBP(LDart1, LDartMidPt)
        ' Side back piece moves to lyLSSBack.
        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)
        DrawMarkings(LDart2, BSideWaist)
        ' Back Side Placket outline in +X, otherwise the LClosure 15 marking or a plain side edge.
        If udtStyleText.LStyle = "Side Placket" Then
            dpP0.X = BSideWaist.X + dPlacketWidth
            dpP0.Y = BSideWaist.Y
            AddLineBP(dpP0, SsTopPt)
            Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
            dpP1.X = BSideWaist.X + dPlacketWidth / 2
            dpP1.Y = BSideWaist.Y
            DrawMarkings(P0, dpP1)
            Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
            DrawMarkings(BSideWaist, P0)
        Else
            If udtStyle.LClosure = 15 Then
                'zipper from frontcasing removed
                DrawMarkings(BSideWaist, SsTopPt)
            Else
                AddLineBP(BSideWaist, SsTopPt)
            End If
        End If
        ' Side back top edge, fold line and second dart edge. The dart edge is repeated so the
        ' side layer holds it.
        AddLineBP(SsTopPt, LDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(SsMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart2, LDart2MidPt)
        ' Main back layer and colour restored.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
    End Sub

    ''' <summary>
    ''' Front pants casing, following DrawSkirtFrontCasing but keyed to jumpsuits instead of
    ''' dresses. It adds the Boyfriend, Palazzo and no-side-seam style cases. The center edge is
    ''' always a solid line.
    ''' </summary>
    Friend Sub DrawPantsFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)
        ' draws the top of the Front pants pattern piece and casing.
        Dim dPlacketWidth As Double = 0.0
        ' LWaist 7 draws only the waistline and ends the routine.
        If udtStyle.LWaist = 7 Then
            AddLineBP(CfWaistPt, FSideWaist)
        Else
            'define placket width
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' Side Placket width formula; the jump keeps it from being replaced by the
                    ' closure width.
                    dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                    GoTo DrawPantsFrontCasingContinue
            End Select
            Select Case udtStyle.LClosure
                ' Closures 6/16 use a fixed placket width of 2.
                Case 6, 16
                    dPlacketWidth = 2
            End Select
            'draw front waist line
DrawPantsFrontCasingContinue:
            ' Jumpsuit waists go to the empire and jumpsuit dart routines; no strip is drawn.
            If giGarmentType = gtJumpsuit Then
                'properly account for front waist darts on Cameo Pants
                Select Case udtStyle.ULength
                    ' ULength 1 and 2 draw the bare waistline and record gdFWaistLength unless
                    ' Side Panel.
                    Case 1, 2
                        AddLineBP(CfWaistPt, FSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then
                            'empire waist peplum
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        End If
                    ' ULength 3 chooses the Side Panel empire front or the plain one; there is no
                    ' Cabana case for pants.
                    Case 3
                        If udtStyleText.LStyle = "Side Panel" Then
                            EmpireSidePanelFront(CfWaistPt, FSideWaist)
                        Else
                            EmpireFront(CfWaistPt)
                        End If
                End Select
                ' Front torso darts are added after the ULength path unless Side Panel.
                If udtStyle.NumFTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                    JumpsuitFrontWaistDarts(CfWaistPt)
                End If
            Else
                ' Wrap overlap computed as in the skirt routine, e.g. FDartPosition 1.5 gives 1.5,
                ' 3 or 5 by shape. gdFHemlineExt is cleared either way.
                Select Case udtStyleText.LStyle
                    Case ("Wrap")
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                FExtension = udtSetting.FDartPosition
                            Case "Petal"
                                FExtension = udtSetting.FDartPosition * 2
                            Case Else
                                FExtension = udtSetting.FDartPosition * 2 + 2
                        End Select
                        gdFHemlineExt = 0
                    Case Else
                        FExtension = 0
                        gdFHemlineExt = 0
                End Select
                Select Case udtStyle.LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                    Case 5, 7
                        dWaistHeight = udtSetting.FacingWidth
                        Select Case udtStyleText.LStyle
                            ' Boyfriend styles place the facing point with Locate from the side
                            ' waist toward the hip point. Other styles use LocatePtArc on the
                            ' curve through a point 0.25 above the hip.
                            Case "Boyfriend", "No Ss Boyfriend"
                                Locate(FSideWaist, FSideHip, udtSetting.FacingWidth, FFacingPt)
                            Case Else
                                dpP1.X = FSideHip.X
                                dpP1.Y = FSideHip.Y + 0.25
                                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
                        End Select
                End Select
                ' Palazzo always takes the sloped construction even when the drops match. The
                ' corners then come from Locate and LinePt rather than from straight offsets.
                If udtSetting.CfDrop <> udtSetting.SsDrop Or udtStyleText.LStyle = "Palazzo" Then
                    Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                    LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                    Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                    LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                    Select Case udtStyle.LWaist
                        ' Fold points at the edge midpoints for LWaist 1 and 0.5 from the waist
                        ' for LWaist 3.
                        Case 1
                            LocateMid(FSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        Case 3
                            Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        ' LWaist 5 keeps the side top straight above the side waist for Side Panel
                        ' and the Boyfriend styles. Other styles move it 1 unit toward -X, with no
                        ' body-side test.
                        Case 5
                            Select Case udtStyleText.LStyle
                                Case "Side Panel", "Boyfriend", "No Ss Boyfriend"
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = FSideWaist.X - 1
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            End Select
                        Case 7
                            Select Case udtStyle.WaistFit
                                'capture straight facing corners under Front Waistband and backyoke
                                Case 3
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    dpP0.X = CfWaistPt.X
                                    dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                    dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                    LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                    LegLength = LINELENGTH(dpP0, FFacingPt)
                                    Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                            End Select
                    End Select
                Else
                    ' Level waist: the center and side tops are plain dWaistHeight offsets.
                    SsTopPt.X = FSideWaist.X
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    CfTopPt.X = CfWaistPt.X
                    CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                    Select Case udtStyle.LWaist
                        Case 1
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                            ' Only LWaist 1 shifts CfMidPt by FExtension. LWaist 3 places the fold
                            ' 0.5 above the waist at the center point itself.
                            CfMidPt.X = CfWaistPt.X + FExtension
                            CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        Case 3
                            SsMidPt.X = FSideWaist.X
                            SsMidPt.Y = FSideWaist.Y + 0.5
                            CfMidPt.X = CfWaistPt.X
                            CfMidPt.Y = CfWaistPt.Y + 0.5
                        Case 5
                            ' Same LWaist 5 side-top rule as the sloped branch.
                            Select Case udtStyleText.LStyle
                                Case "Side Panel", "Boyfriend", "No Ss Boyfriend"
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = FSideWaist.X - 1
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            End Select
                        Case 7
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SsTopPt.X = FSideWaist.X
                                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = FFacingPt.X
                                    SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                    CfTopPt.Y = SsTopPt.Y
                            End Select
                    End Select
                End If
                ' LClosure 4 on a level waist adds the overlap lines to the absolute X =
                ' FExtension, first along the top, then down to waist level.
                If udtSetting.CfDrop = udtSetting.SsDrop Then
                    Select Case udtStyle.LClosure
                        Case 4
                            'add an extension to the front side seam
                            dpP0.X = FExtension
                            dpP0.Y = CfTopPt.Y
                            AddLineBP(CfTopPt, dpP0)
                            dpP0.X = FExtension
                            dpP0.Y = CfTopPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(dpP0, dpP1)
                    End Select
                End If
                ' LClosure 6/16 shifts the side top by the placket width along the top edge.
                Select Case udtStyle.LClosure
                    Case 6, 16
                        'need to allow for the placket width
                        Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
                End Select
                ' The waistline is drawn as a marking, and gdFWaistLength is recorded from the
                ' waist corners.
                DrawMarkings(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                ' No Ss Boyfriend and No Sideseam draw no side edge at all; the top edge below
                ' still starts at SsTopPt.
                If udtStyleText.LStyle <> "No Ss Boyfriend" And udtStyleText.LStyle <> "No Sideseam" Then
                    Select Case udtStyleText.LStyle
                        Case "One Seam"
                            ' One Seam: WaistFit 1/2 draws the side edge, and WaistFit 3 draws
                            ' only a marking SeamAll above the top edge when SeamAll is above 0.
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    'basic one seam line
                                    AddLineBP(FSideWaist, SsTopPt)
                                Case 3
                                    'draw opening markings and side seam allowance
                                    If udtSetting.SeamAll > 0 Then
                                        dpP0.X = CfTopPt.X
                                        dpP0.Y = CfTopPt.Y + udtSetting.SeamAll
                                        dpP1.X = SsTopPt.X
                                        dpP1.Y = SsTopPt.Y + udtSetting.SeamAll
                                        DrawMarkings(dpP0, dpP1)
                                    End If
                            End Select
                        ' Pants Side Placket is drawn with vertical and horizontal lines. A
                        ' marking runs up the side from waist level to SsTopPt, the outer edge is
                        ' vertical at side X - width, the fold marking is at side X - width/2, and
                        ' the top edge is extended out to the outer edge. For example, width 2 at
                        ' side X 10 gives the outer edge at 8 and the fold at 9.
                        Case "Side Placket"
                            dpP0.X = SsTopPt.X
                            dpP0.Y = FSideWaist.Y
                            DrawMarkings(dpP0, SsTopPt)
                            dpP0.X = FSideWaist.X - dPlacketWidth
                            dpP0.Y = FSideWaist.Y
                            dpP1.X = dpP0.X
                            dpP1.Y = SsTopPt.Y
                            AddLineBP(dpP0, dpP1)
                            dpP0.X = FSideWaist.X - dPlacketWidth / 2
                            dpP0.Y = FSideWaist.Y
                            dpP1.X = dpP0.X
                            dpP1.Y = SsTopPt.Y
                            DrawMarkings(dpP0, dpP1)
                            dpP0.X = FSideWaist.X - dPlacketWidth
                            dpP0.Y = SsTopPt.Y
                            AddLineBP(SsTopPt, dpP0)
                        Case Else
                            ' Other styles follow the closure: placket lines for 6/16, a marking
                            ' for 15, a plain side edge otherwise.
                            Select Case udtStyle.LClosure
                                Case 6, 16
                                    Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                                    AddLineBP(dpP0, SsTopPt)
                                    Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                                    AddLineBP(FSideWaist, dpP0)
                                    Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                                    DrawMarkings(FSideWaist, dpP0)
                                Case 15
                                    DrawMarkings(FSideWaist, SsTopPt)
                                Case Else
                                    AddLineBP(FSideWaist, SsTopPt)
                            End Select
                    End Select
                End If
                ' Top edge, fold line for LWaist 1 and 3, then a solid center front line; pants
                ' draw no DrawCF marking here.
                AddLineBP(CfTopPt, SsTopPt)
                'display waistband/facing fold lines
                Select Case udtStyle.LWaist
                    Case 1, 3
                        DrawMarkings(CfMidPt, SsMidPt)
                End Select
                AddLineBP(CfWaistPt, CfTopPt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Back pants casing, mirroring DrawPantsBackCasing's front counterpart with +X side offsets.
    ''' WildCut or Palazzo forces the sloped construction. The center edge is always a solid line.
    ''' </summary>
    Friend Sub DrawPantsBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)
        'draws the top of the Back pants pattern piece and casing.
        Dim dPlacketWidth As Double = 0.0
        ' LWaist 7 draws only the back waistline.
        If udtStyle.LWaist = 7 Then
            AddLineBP(CbWaistPt, BSideWaist)
        Else
            'define placket width
            Select Case udtStyleText.LStyle
                Case "Side Placket"
                    ' Side Placket width formula; closures 6/16 use 2 on this back piece.
                    dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                    GoTo DrawPantsBackCasingContinue
            End Select
            Select Case udtStyle.LClosure
                Case 6, 16
                    dPlacketWidth = 2
            End Select
            'draw back waist line
DrawPantsBackCasingContinue:
            ' Jumpsuit back waists go to the empire and dart routines.
            If giGarmentType = gtJumpsuit Then
                'properly account for front waist darts on Cameo Pants
                Select Case udtStyle.ULength
                    ' ULength 1 and 2 draw the waistline and record gdBWaistLength unless Side
                    ' Panel.
                    Case 1, 2
                        AddLineBP(CbWaistPt, BSideWaist)
                        If udtStyleText.LStyle <> "Side Panel" Then
                            'empire waist peplum
                            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                        End If
                    Case 3
                        If udtStyleText.LStyle = "Side Panel" Then
                            'empire waist peplum
                            EmpireSidePanelBack(CbWaistPt, BSideWaist)
                        Else
                            EmpireBack(CbWaistPt)
                        End If
                End Select
                ' Back torso darts are added unless the style is Side Panel.
                If udtStyle.NumBTorsoDarts > 0 And udtStyleText.LStyle <> "Side Panel" Then
                    JumpsuitBackWaistDarts(CbWaistPt)
                End If
            Else
                Select Case udtStyle.LWaist
                    Case 1
                        dWaistHeight = udtSetting.WaistbandWidth * 2
                    Case 3
                        dWaistHeight = udtSetting.WaistbandWidth + 0.5
                    Case 5, 7
                        dWaistHeight = udtSetting.FacingWidth
                        Select Case udtStyleText.LStyle
                            ' Boyfriend styles place BFacingPt by Locate toward the hip point,
                            ' others by LocatePtArc on the side curve.
                            Case "Boyfriend", "No Ss Boyfriend"
                                Locate(BSideWaist, BSideHip, udtSetting.FacingWidth, BFacingPt)
                            Case Else
                                dpP1.X = BSideHip.X
                                dpP1.Y = BSideHip.Y + 0.25
                                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
                        End Select
                End Select
                ' A WildCut flag or the Palazzo style forces the sloped construction even with
                ' equal drops. Option Strict Off allows WildCut to be combined with the
                ' comparisons in the Or.
                If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.WildCut Or udtStyleText.LStyle = "Palazzo" Then
                    Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                    LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                    Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                    LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                    Select Case udtStyle.LWaist
                        Case 1
                            LocateMid(BSideWaist, SsTopPt, SsMidPt)
                            LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        Case 3
                            Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                            Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        ' LWaist 5 keeps the side top straight above for Side Panel and Boyfriend
                        ' styles, otherwise moves it +1 in X.
                        Case 5
                            Select Case udtStyleText.LStyle
                                Case "Side Panel", "Boyfriend", "No Ss Boyfriend"
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = BSideWaist.X + 1
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            End Select
                        Case 7
                            Select Case udtStyle.WaistFit
                                'capture straight facing corners under Front Waistband and backyoke
                                Case 3
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                    dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                    LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                    LegLength = LINELENGTH(dpP0, BFacingPt)
                                    Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                            End Select
                    End Select
                Else
                    ' Level back waist: plain dWaistHeight offsets, fold points at half height for
                    ' LWaist 1 and at 0.5 for LWaist 3.
                    SsTopPt.X = BSideWaist.X
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    CbTopPt.X = CbWaistPt.X
                    CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                    Select Case udtStyle.LWaist
                        Case 1
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        Case 3
                            SsMidPt.X = BSideWaist.X
                            SsMidPt.Y = BSideWaist.Y + 0.5
                            CbMidPt.X = CbWaistPt.X
                            CbMidPt.Y = CbWaistPt.Y + 0.5
                        Case 5
                            Select Case udtStyleText.LStyle
                                Case "Side Panel", "Boyfriend", "No Ss Boyfriend"
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = BSideWaist.X + 1
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            End Select
                        Case 7
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SsTopPt.X = BSideWaist.X
                                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                                Case Else
                                    SsTopPt.X = BFacingPt.X
                                    SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                    CbTopPt.Y = SsTopPt.Y
                            End Select
                    End Select
                End If
                ' Only Side Placket shifts the back side top; closures 6/16 set a width but make
                ' no shift on this piece.
                If udtStyleText.LStyle = "Side Placket" Then
                    Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
                End If
                ' Back waistline as a marking, with gdBWaistLength recorded unless Side Panel.
                DrawMarkings(CbWaistPt, BSideWaist)
                If udtStyleText.LStyle <> "Side Panel" Then
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End If
                ' The no-side-seam styles skip the side edge. Otherwise it is the Side Placket
                ' outline, an LClosure 15 marking (Boxer Shorts keep a cut line), or a plain edge.
                If udtStyleText.LStyle <> "No Ss Boyfriend" And udtStyleText.LStyle <> "No Sideseam" Then
                    If udtStyleText.LStyle = "Side Placket" Then
                        dpP0.X = BSideWaist.X + dPlacketWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, SsTopPt)
                        Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
                        dpP1.X = BSideWaist.X + dPlacketWidth / 2
                        dpP1.Y = BSideWaist.Y
                        DrawMarkings(P0, dpP1)
                        Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
                        DrawMarkings(BSideWaist, P0)
                    Else
                        If udtStyle.LClosure = 15 Then
                            If udtStyleText.LStyle = "Boxer Shorts" Then
                                AddLineBP(BSideWaist, SsTopPt)
                            Else
                                DrawMarkings(BSideWaist, SsTopPt)
                            End If
                        Else
                            AddLineBP(BSideWaist, SsTopPt)
                        End If
                    End If
                End If
                ' Top edge, fold line and a solid center back line close the strip.
                AddLineBP(CbTopPt, SsTopPt)
                'display waistband/facing fold lines
                Select Case udtStyle.LWaist
                    Case 1, 3
                        DrawMarkings(CbMidPt, SsMidPt)
                End Select
                AddLineBP(CbWaistPt, CbTopPt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Front pants casing for a gored cut split at RDart1. The center piece is on the main front
    ''' layer and the side piece on lyLSFront. Jumpsuits instead get a split waistline and the
    ''' empire or torso-dart routines. The center edge is always a solid line.
    ''' </summary>
    Friend Sub DrawPantsGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByVal LDart1 As Point2d, ByRef FSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Front pants pattern piece and casing.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Side Placket formula, otherwise 2 for closures 6/16.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        dPlacketWidth = 2
                End Select
        End Select
        If giGarmentType = gtJumpsuit Then
            'properly account for front waist darts on Cameo Pants
            Select Case udtStyle.ULength
                Case 1, 2
                    ' Jumpsuit waist split at the dart point, with the side segment on lyLSFront
                    ' and the main layer restored straight after.
                    AddLineBP(CfWaistPt, RDart1)
                    gActiveCAD.SetLayer(-1, lyLSFront)
                    gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(FSideWaist, RDart1)
                    gActiveCAD.SetLayer(-1, lyLFront)
                    gActiveCAD.SetColor(-1, colLFront)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        'empire waist peplum
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
                Case 3
                    EmpirePrincessFront(CfWaistPt)
            End Select
            ' Front torso darts are skipped for Princess and Side Panel.
            If udtStyle.NumFTorsoDarts > 0 And udtStyleText.LStyle <> "Princess" And udtStyleText.LStyle <> "Side Panel" Then
                JumpsuitFrontWaistDarts(CfWaistPt)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                ' LWaist 5/7 set FacingWidth as height and find FFacingPt on the side curve
                ' through a point 0.25 above the hip.
                Case 5, 7
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
            End Select
            ' Sloped waist: the center, side and dart tops are derived by Locate toward the center
            ' waist plus LinePt.
            If udtSetting.CfDrop <> udtSetting.SsDrop Then
                Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
                LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
                Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
                LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
                Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
                LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
                Select Case udtStyle.LWaist
                    Case 1
                        LocateMid(FSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                        LocateMid(RDart1, RDartMidPt, FMidPt)
                    Case 3
                        Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                        Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    ' LWaist 5 moves the side top 1 unit in -X with no style or body-side test.
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            'capture straight facing corners under Front Waistband and backyoke
                            Case 3
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' LWaist 7 corner construction from the center waist and
                                ' FFacingPt, as in the skirt gored front.
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                                LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                                LegLength = LINELENGTH(dpP0, FFacingPt)
                                Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                End Select
            Else
                ' Level waist: straight offsets for the three tops. The dart fold Y is taken from
                ' the center waist.
                SsTopPt.X = FSideWaist.X
                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                CfTopPt.X = CfWaistPt.X
                CfTopPt.Y = CfWaistPt.Y + dWaistHeight
                RDartMidPt.X = RDart1.X
                RDartMidPt.Y = RDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 1
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = FSideWaist.X
                        SsMidPt.Y = FSideWaist.Y + 0.5
                        CfMidPt.X = CfWaistPt.X
                        CfMidPt.Y = CfWaistPt.Y + 0.5
                        FMidPt.X = RDartMidPt.X
                        FMidPt.Y = CfWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = FSideWaist.X - 1
                        SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            Case 3
                                SsTopPt.X = FSideWaist.X
                                SsTopPt.Y = FSideWaist.Y + dWaistHeight
                            Case Else
                                ' Mirrors FFacingPt across the side waist level and levels the
                                ' center and dart tops to it.
                                SsTopPt.X = FFacingPt.X
                                SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                                CfTopPt.Y = SsTopPt.Y
                                RDartMidPt.Y = SsTopPt.Y
                        End Select
                End Select
            End If
            ' LClosure 6/16 shifts the side top by the placket width.
            Select Case udtStyle.LClosure
                Case 6, 16
                    'need to allow for the placket width
                    Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
            End Select
            ' Center-piece outline: a waist marking to the dart, the dart edge, the top edge, the
            ' fold line and a solid center front line.
            DrawMarkings(CfWaistPt, RDart1)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            AddLineBP(RDart1, RDartMidPt)
            AddLineBP(CfTopPt, RDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(CfMidPt, FMidPt)
            End Select
            AddLineBP(CfWaistPt, CfTopPt)
            'draw dart legs
            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            DrawMarkings(RDart1, FSideWaist)
            Select Case udtStyle.LClosure
                Case 6, 16
                    Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                    AddLineBP(dpP0, SsTopPt)
                    Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                    AddLineBP(FSideWaist, dpP0)
                    Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                    DrawMarkings(FSideWaist, dpP0)
                Case 15
                    DrawMarkings(FSideWaist, SsTopPt)
                Case Else
                    AddLineBP(FSideWaist, SsTopPt)
            End Select
            AddLineBP(SsTopPt, RDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, FMidPt)
            End Select
            AddLineBP(RDart1, RDartMidPt)
            ' Main front layer and colour restored.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of the gored pants front, split at LDart1 with the side piece on lyLSBack.
    ''' Only Side Placket gets placket lines. WildCut forces the sloped construction.
    ''' </summary>
    Friend Sub DrawPantsGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByVal RDart1 As Point2d, ByRef BSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Back pants pattern piece and casing.
        If udtStyleText.LStyle = "Side Placket" Then
            ' Back placket width uses one button width: ButtonWidth + 0.375 + SeamAll.
            dPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        'draw back waist line
        If giGarmentType = gtJumpsuit Then
            'properly account for front waist darts on Cameo Pants
            Select Case udtStyle.ULength
                Case 1, 2
                    ' Jumpsuit back waist split at LDart1, with the side segment on lyLSBack.
                    AddLineBP(CbWaistPt, LDart1)
                    gActiveCAD.SetLayer(-1, lyLSBack)
                    gActiveCAD.SetColor(-1, colLSBack)
                    AddLineBP(LDart1, BSideWaist)
                    gActiveCAD.SetLayer(-1, lyLBack)
                    gActiveCAD.SetColor(-1, colLBack)
                    If udtStyleText.LStyle <> "Side Panel" Then
                        'empire waist peplum
                        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                    End If
                Case 3
                    EmpirePrincessBack(CbWaistPt)
            End Select
            ' Back torso darts are skipped only for Princess.
            If udtStyle.NumBTorsoDarts > 0 And udtStyleText.LStyle <> "Princess" Then
                JumpsuitBackWaistDarts(CbWaistPt)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 1
                    dWaistHeight = udtSetting.WaistbandWidth * 2
                Case 3
                    dWaistHeight = udtSetting.WaistbandWidth + 0.5
                Case 5, 7
                    dWaistHeight = udtSetting.FacingWidth
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
            End Select
            ' A sloped waist or the WildCut flag builds the tops by Locate and LinePt with the
            ' back's mirrored signs.
            If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.WildCut Then
                Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
                LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
                Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
                LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
                Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
                LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
                Select Case udtStyle.LWaist
                    Case 1
                        LocateMid(BSideWaist, SsTopPt, SsMidPt)
                        LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                        LocateMid(LDart1, LDartMidPt, BMidPt)
                    Case 3
                        Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                        Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                        Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    ' LWaist 5 moves the side top +1 in X.
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            'capture straight facing corners under Front Waistband and backyoke
                            Case 3
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Back LWaist 7 corner construction, measured against BFacingPt.
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                                dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                                LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                                LegLength = LINELENGTH(dpP0, BFacingPt)
                                Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                        End Select
                End Select
            Else
                ' Level back waist: plain offsets, with the dart fold Y taken from the center back
                ' waist.
                SsTopPt.X = BSideWaist.X
                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                CbTopPt.X = CbWaistPt.X
                CbTopPt.Y = CbWaistPt.Y + dWaistHeight
                LDartMidPt.X = LDart1.X
                LDartMidPt.Y = LDart1.Y + dWaistHeight
                Select Case udtStyle.LWaist
                    Case 1
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    Case 3
                        SsMidPt.X = BSideWaist.X
                        SsMidPt.Y = BSideWaist.Y + 0.5
                        CbMidPt.X = CbWaistPt.X
                        CbMidPt.Y = CbWaistPt.Y + 0.5
                        BMidPt.X = LDartMidPt.X
                        BMidPt.Y = CbWaistPt.Y + 0.5
                    Case 5
                        SsTopPt.X = BSideWaist.X + 1
                        SsTopPt.Y = BSideWaist.Y + dWaistHeight
                    Case 7
                        Select Case udtStyle.WaistFit
                            Case 3
                                SsTopPt.X = BSideWaist.X
                                SsTopPt.Y = BSideWaist.Y + dWaistHeight
                            Case Else
                                ' Mirrors BFacingPt across the side waist level and levels the
                                ' center and dart tops to it.
                                SsTopPt.X = BFacingPt.X
                                SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                                CbTopPt.Y = SsTopPt.Y
                                LDartMidPt.Y = SsTopPt.Y
                        End Select
                End Select
            End If
            ' Only Side Placket shifts the back side top.
            If udtStyleText.LStyle = "Side Placket" Then
                Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
            End If
            ' Center back piece: a waist marking, the dart edge, the top edge, the fold line and a
            ' solid center back line.
            DrawMarkings(CbWaistPt, LDart1)
            gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            AddLineBP(LDart1, LDartMidPt)
            AddLineBP(CbTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(CbMidPt, BMidPt)
            End Select
            AddLineBP(CbWaistPt, CbTopPt)
            'draw dart legs
            gActiveCAD.SetLayer(-1, lyLSBack)
            gActiveCAD.SetColor(-1, colLSBack)
            DrawMarkings(LDart1, BSideWaist)
            If udtStyleText.LStyle = "Side Placket" Then
                dpP0.X = BSideWaist.X + dPlacketWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, SsTopPt)
                Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
                dpP1.X = BSideWaist.X + dPlacketWidth / 2
                dpP1.Y = BSideWaist.Y
                DrawMarkings(P0, dpP1)
                Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
                DrawMarkings(BSideWaist, P0)
            Else
                If udtStyle.LClosure = 15 Then
                    'zipper from frontcasing removed
                    DrawMarkings(BSideWaist, SsTopPt)
                Else
                    AddLineBP(BSideWaist, SsTopPt)
                End If
            End If
            AddLineBP(SsTopPt, LDartMidPt)
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawMarkings(SsMidPt, BMidPt)
            End Select
            AddLineBP(LDart1, LDartMidPt)
            ' Main back layer and colour restored.
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
        End If
    End Sub

    ''' <summary>
    ''' Ten-gored pants front with darts RDart1 and RDart2. The center piece is on the main front
    ''' layer, the piece between the darts on lyLSSFront, and the piece from RDart2 to the side on
    ''' lyLSFront. No garment-type test is made.
    ''' </summary>
    Friend Sub DrawPantsTenGoredFrontCasing(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef RDart2 As Point2d, ByRef FSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Front pants pattern piece and casing.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Side Placket formula, otherwise 2 for closures 6/16.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        dPlacketWidth = 2
                End Select
        End Select
        'draw front waist line
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            ' LWaist 5/7 height is FacingWidth, with FFacingPt from the side curve.
            Case 5, 7
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
        End Select
        ' Sloped waist: the center, side and both dart tops come from Locate toward the center
        ' waist and a LinePt turn.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(RDart1, CfWaistPt, dWaistHeight, RDartMidPt)
            LinePt(RDart1, RDartMidPt, dWaistHeight, gdRAngle, RDartMidPt)
            Locate(RDart2, CfWaistPt, dWaistHeight, RDart2MidPt)
            LinePt(RDart2, RDart2MidPt, dWaistHeight, gdRAngle, RDart2MidPt)
            Select Case udtStyle.LWaist
                Case 1
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                    LocateMid(RDart1, RDartMidPt, FMidPt)
                    LocateMid(RDart2, RDart2MidPt, FMid2Pt)
                Case 3
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                    Locate(RDart1, RDartMidPt, 0.5, FMidPt)
                    Locate(RDart2, RDart2MidPt, 0.5, FMid2Pt)
                ' LWaist 5 moves the side top 1 unit in -X.
                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        'capture straight facing corners under Front Waistband and backyoke
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' LWaist 7 corner construction against FFacingPt.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
            End Select
        Else
            ' Level waist: four straight offsets. The dart fold Y values come from the center
            ' waist.
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            RDartMidPt.X = RDart1.X
            RDartMidPt.Y = RDart1.Y + dWaistHeight
            RDart2MidPt.X = RDart2.X
            RDart2MidPt.Y = RDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 1
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + dWaistHeight / 2
                Case 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + 0.5
                    CfMidPt.X = CfWaistPt.X
                    CfMidPt.Y = CfWaistPt.Y + 0.5
                    FMidPt.X = RDartMidPt.X
                    FMidPt.Y = CfWaistPt.Y + 0.5
                    FMid2Pt.X = RDart2MidPt.X
                    FMid2Pt.Y = CfWaistPt.Y + 0.5
                Case 5
                    SsTopPt.X = FSideWaist.X - 1
                    SsTopPt.Y = FSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors FFacingPt across the side waist level and levels all four
                            ' tops to it.
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                            RDartMidPt.Y = SsTopPt.Y
                            RDart2MidPt.Y = SsTopPt.Y
                    End Select
            End Select
        End If
        ' LClosure 6/16 moves the side top by the placket width along the top edge.
        Select Case udtStyle.LClosure
            Case 6, 16
                'need to allow for the placket width
                Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
        End Select
        ' Center piece: a waist marking to RDart1, the dart edge, the top edge, the fold and a
        ' solid center front line.
        DrawMarkings(CfWaistPt, RDart1)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(CfTopPt, RDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(CfMidPt, FMidPt)
        End Select
        AddLineBP(CfWaistPt, CfTopPt)
        'draw dart legs
        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)
        DrawMarkings(RDart1, RDart2)
        AddLineBP(RDart1, RDartMidPt)
        AddLineBP(RDartMidPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(FMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)
        ' Side piece on lyLSFront: a waist marking from RDart2, a closure-dependent side edge, the
        ' top edge, the fold and the repeated second dart edge.
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)
        DrawMarkings(RDart2, FSideWaist)
        Select Case udtStyle.LClosure
            Case 6, 16
                Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                AddLineBP(dpP0, SsTopPt)
                Locate(FSideWaist, CfWaistPt, -dPlacketWidth, dpP0)
                AddLineBP(FSideWaist, dpP0)
                Locate(SsTopPt, CfTopPt, dPlacketWidth, dpP0)
                DrawMarkings(FSideWaist, dpP0)
            Case 15
                DrawMarkings(FSideWaist, SsTopPt)
            Case Else
                AddLineBP(FSideWaist, SsTopPt)
        End Select
        AddLineBP(SsTopPt, RDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(SsMidPt, FMid2Pt)
        End Select
        AddLineBP(RDart2, RDart2MidPt)
        ' Main front layer and colour restored.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
    End Sub

    ''' <summary>
    ''' Ten-gored pants back with darts LDart1 and LDart2. The middle piece is on lyLSSBack and the
    ''' side piece on lyLSBack. WildCut forces the sloped construction.
    ''' </summary>
    Friend Sub DrawPantsTenGoredBackCasing(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef LDart1 As Point2d, ByRef LDart2 As Point2d, ByRef BSideHip As Point2d)
        ' dPlacketWidth = Placket width; changes if a placket is used.
        Dim dPlacketWidth As Double = 0
        'draws the top of the Back pants pattern piece and casing.
        If udtStyleText.LStyle = "Side Placket" Then
            ' Back placket width uses one button width plus 0.375 plus SeamAll.
            dPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
        End If
        'draw back waist line
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case 5, 7
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
        End Select
        ' A sloped waist or WildCut derives the four tops with Locate and LinePt using the back's
        ' signs.
        If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.WildCut Then
            Locate(CbWaistPt, BSideWaist, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(LDart1, CbWaistPt, dWaistHeight, LDartMidPt)
            LinePt(LDart1, LDartMidPt, dWaistHeight, -gdRAngle, LDartMidPt)
            Locate(LDart2, CbWaistPt, dWaistHeight, LDart2MidPt)
            LinePt(LDart2, LDart2MidPt, dWaistHeight, -gdRAngle, LDart2MidPt)
            Select Case udtStyle.LWaist
                Case 1
                    LocateMid(BSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CbWaistPt, CbTopPt, CbMidPt)
                    LocateMid(LDart1, LDartMidPt, BMidPt)
                    LocateMid(LDart2, LDart2MidPt, BMid2Pt)
                Case 3
                    Locate(BSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CbWaistPt, CbTopPt, 0.5, CbMidPt)
                    Locate(LDart1, LDartMidPt, 0.5, BMidPt)
                    Locate(LDart2, LDart2MidPt, 0.5, BMid2Pt)
                ' LWaist 5 moves the side top +1 in X.
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        'capture straight facing corners under Front Waistband and backyoke
                        Case 3
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Back LWaist 7 corner construction against BFacingPt.
                            dpP0.X = CbWaistPt.X
                            dpP0.Y = CbWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CbWaistPt, dpP0, BSideWaist)
                            LinePt(CbWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CbTopPt)
                            LegLength = LINELENGTH(dpP0, BFacingPt)
                            Locate(CbTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
            End Select
        Else
            ' Level back waist: four straight offsets, with fold Y values from the center back
            ' waist.
            SsTopPt.X = BSideWaist.X
            SsTopPt.Y = BSideWaist.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
            LDartMidPt.X = LDart1.X
            LDartMidPt.Y = LDart1.Y + dWaistHeight
            LDart2MidPt.X = LDart2.X
            LDart2MidPt.Y = LDart2.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 1
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + dWaistHeight / 2
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + dWaistHeight / 2
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + dWaistHeight / 2
                Case 3
                    SsMidPt.X = BSideWaist.X
                    SsMidPt.Y = BSideWaist.Y + 0.5
                    CbMidPt.X = CbWaistPt.X
                    CbMidPt.Y = CbWaistPt.Y + 0.5
                    BMidPt.X = LDartMidPt.X
                    BMidPt.Y = CbWaistPt.Y + 0.5
                    BMid2Pt.X = LDart2MidPt.X
                    BMid2Pt.Y = CbWaistPt.Y + 0.5
                Case 5
                    SsTopPt.X = BSideWaist.X + 1
                    SsTopPt.Y = BSideWaist.Y + dWaistHeight
                Case 7
                    Select Case udtStyle.WaistFit
                        Case 3
                            SsTopPt.X = BSideWaist.X
                            SsTopPt.Y = BSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors BFacingPt across the side waist level and levels all four
                            ' tops to it.
                            SsTopPt.X = BFacingPt.X
                            SsTopPt.Y = BFacingPt.Y + (BSideWaist.Y - BFacingPt.Y) * 2
                            CbTopPt.Y = SsTopPt.Y
                            LDartMidPt.Y = SsTopPt.Y
                            LDart2MidPt.Y = SsTopPt.Y
                    End Select
            End Select
        End If
        ' Only Side Placket shifts the back side top.
        If udtStyleText.LStyle = "Side Placket" Then
            Locate(SsTopPt, CbTopPt, -dPlacketWidth, SsTopPt)
        End If
        ' Center back piece: a waist marking, the first dart edge, the top edge, the fold and a
        ' solid center back line.
        DrawMarkings(CbWaistPt, LDart1)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        AddLineBP(LDart1, LDartMidPt)
        AddLineBP(CbTopPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(CbMidPt, BMidPt)
        End Select
        AddLineBP(CbWaistPt, CbTopPt)
        'draw dart legs
        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)
        DrawMarkings(LDart1, LDart2)
        AddLineBP(LDart2, LDart2MidPt)
        AddLineBP(LDart2MidPt, LDartMidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(BMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart1, LDartMidPt)
        ' Side back piece on lyLSBack: a waist marking, the placket or side edge, the top edge,
        ' the fold and the repeated second dart edge.
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        DrawMarkings(LDart2, BSideWaist)
        If udtStyleText.LStyle = "Side Placket" Then
            dpP0.X = BSideWaist.X + dPlacketWidth
            dpP0.Y = BSideWaist.Y
            AddLineBP(dpP0, SsTopPt)
            Locate(SsTopPt, CbTopPt, dPlacketWidth / 2, P0)
            dpP1.X = BSideWaist.X + dPlacketWidth / 2
            dpP1.Y = BSideWaist.Y
            DrawMarkings(P0, dpP1)
            Locate(SsTopPt, CbTopPt, dPlacketWidth, P0)
            DrawMarkings(BSideWaist, P0)
        Else
            If udtStyle.LClosure = 15 Then
                'zipper from frontcasing removed
                DrawMarkings(BSideWaist, SsTopPt)
            Else
                AddLineBP(BSideWaist, SsTopPt)
            End If
        End If
        AddLineBP(SsTopPt, LDart2MidPt)
        Select Case udtStyle.LWaist
            Case 1, 3
                DrawMarkings(SsMidPt, BMid2Pt)
        End Select
        AddLineBP(LDart2, LDart2MidPt)
        ' Main back layer and colour restored.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
    End Sub

    ''' <summary>
    ''' Builds a separate front facing piece for a detached waist. It fetches the waist and hip
    ''' points from GetKnitSkirtDimensions and draws the strip outline on the front facing layer. It
    ''' then labels the piece, adds seams, separates the piece and starts the back facing. The top
    ''' corners it leaves in the shared fields are seen by later callers.
    ''' </summary>
    Friend Sub DrawDetachedFrontCasing()
        ' draws the casing for a Detached Front skirt.
        Dim CfWaistPt As Point2d
        Dim SsWaistPt As Point2d
        Dim FSideHip As Point2d
        Dim dFNetWidth, dBNetWidth As Double
        ' dpP0 is passed in the slots whose results are not needed here; the two net widths are
        ' fetched but not used.
        Call GetKnitSkirtDimensions(CfWaistPt, dpP0, SsWaistPt, dpP0, FSideHip, dpP0, dFNetWidth, dBNetWidth)
        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' FExtension is zeroed, so an LClosure 4 extension below runs to X = 0, and later readers
        ' of FExtension also see 0.
        FExtension = 0
        ' The detached strip is always FacingWidth high, whatever LWaist says.
        dWaistHeight = udtSetting.FacingWidth
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        LocatePtArc(SsWaistPt, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
        ' Sloped waist: CfTopPt comes from Locate and LinePt. SsTopPt ends up 1 unit sideways
        ' (sign from giFBodySide) and dWaistHeight above the side waist, the same as on a level
        ' waist.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Locate(CfWaistPt, SsWaistPt, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(SsWaistPt, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(SsWaistPt, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Select Case giFBodySide
                Case 1
                    SsTopPt.X = SsWaistPt.X + 1
                Case Else
                    SsTopPt.X = SsWaistPt.X - 1
            End Select
            SsTopPt.Y = SsWaistPt.Y + dWaistHeight
        Else
            SsTopPt.X = SsWaistPt.X
            SsTopPt.Y = SsWaistPt.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            Select Case giFBodySide
                Case 1
                    SsTopPt.X = SsWaistPt.X + 1
                Case Else
                    SsTopPt.X = SsWaistPt.X - 1
            End Select
            SsTopPt.Y = SsWaistPt.Y + dWaistHeight
        End If
        ' LClosure 4 on a level waist adds the overlap line along the top and down to waist level
        ' at X = FExtension.
        If udtSetting.CfDrop = udtSetting.SsDrop Then
            Select Case udtStyle.LClosure
                Case 4
                    'add an extension to the front side seam
                    dpP0.X = FExtension
                    dpP0.Y = CfTopPt.Y
                    AddLineBP(CfTopPt, dpP0)
                    dpP0.X = FExtension
                    dpP0.Y = CfTopPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = CfWaistPt.Y
                    AddLineBP(dpP0, dpP1)
            End Select
        End If
        ' Outline: the waistline, the side edge and the top edge are all cut lines on the facing
        ' layer.
        AddLineBP(CfWaistPt, SsWaistPt)
        AddLineBP(SsWaistPt, SsTopPt)
        AddLineBP(CfTopPt, SsTopPt)
        ' LClosure 2 gives a solid center edge. Otherwise a marking runs from SeamAll below the
        ' waist to SeamAll above the top, covering both seam allowances.
        Select Case udtStyle.LClosure
            Case 2
                AddLineBP(CfWaistPt, CfTopPt)
            Case Else
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.SeamAll
                dpP1.X = CfTopPt.X
                dpP1.Y = CfTopPt.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
        End Select
        ' The label is placed 1 unit inside the side waist X and 1 unit off the top edge.
        ' gsPieceName is set first for DrawText.
        dpP0.X = SsWaistPt.X + 1
        dpP0.Y = CfTopPt.Y - 1
        gsPieceName = "Front Facing"
        DrawText(dpP0, lyFacingFront)
        ' Seams are added only when an allowance exists; a zero SeamAll leaves the outline as
        ' drawn.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, True)
        End If
        ' Pants separate the piece using a point 3 beyond the center waist Y; other garments use
        ' the fixed point (0, 5).
        Select Case giGarmentType
            Case Is = gtPants
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y + 3
            Case Else
                dpP0.X = 0
                dpP0.Y = 5
        End Select
        SeparatePieces(lyFacingFront, dpP0)
        ' The back facing is drawn only through this call, after the front is finished and
        ' separated.
        DrawDetachedBackCasing()
    End Sub

    ''' <summary>
    ''' Back detached facing on the back facing layer, mirroring the front with a +1 side step and
    ''' no extension. It is labelled "Back Waistband" and separated at an X taken from the back hip.
    ''' </summary>
    Friend Sub DrawDetachedBackCasing()
        'draws the casing for the detached skirt back.
        Dim CbWaistPt As Point2d
        Dim SsWaistPt As Point2d
        Dim BSideHip As Point2d
        Dim dFNetWidth, dBNetWidth As Double
        ' Only the back waist points and back hip are kept; the front slots go into dpP0.
        Call GetKnitSkirtDimensions(dpP0, CbWaistPt, dpP0, SsWaistPt, dpP0, BSideHip, dFNetWidth, dBNetWidth)
        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        dWaistHeight = udtSetting.FacingWidth
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        LocatePtArc(SsWaistPt, dpP1, BSideHip, udtSetting.FacingWidth, BFacingPt)
        ' Sloped waist: CbTopPt comes from Locate and LinePt. SsTopPt ends 1 unit in +X and
        ' dWaistHeight above the side waist in both branches.
        If udtSetting.CbDrop <> udtSetting.SsDrop Then
            Locate(CbWaistPt, SsWaistPt, dWaistHeight, CbTopPt)
            LinePt(CbWaistPt, CbTopPt, dWaistHeight, gdRAngle, CbTopPt)
            Locate(SsWaistPt, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(SsWaistPt, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            SsTopPt.X = SsWaistPt.X + 1
            SsTopPt.Y = SsWaistPt.Y + dWaistHeight
        Else
            SsTopPt.X = SsWaistPt.X + 1
            SsTopPt.Y = SsWaistPt.Y + dWaistHeight
            CbTopPt.X = CbWaistPt.X
            CbTopPt.Y = CbWaistPt.Y + dWaistHeight
        End If
        AddLineBP(CbWaistPt, SsWaistPt)
        AddLineBP(SsWaistPt, SsTopPt)
        AddLineBP(CbTopPt, SsTopPt)
        ' LClosure 1 gives a solid center back edge; otherwise a marking extended SeamAll past
        ' both ends.
        Select Case udtStyle.LClosure
            Case 1
                AddLineBP(CbWaistPt, CbTopPt)
            Case Else
                dpP0.X = CbWaistPt.X
                dpP0.Y = CbWaistPt.Y - udtSetting.SeamAll
                dpP1.X = CbTopPt.X
                dpP1.Y = CbTopPt.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
        End Select
        ' The label sits 1 unit inside the center back and 1 off the top edge.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbTopPt.Y - 1
        gsPieceName = "Back Waistband"
        DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingBack, colFacingBack, True)
        End If
        ' The separation point's X comes from BSideHip. Its Y is 3 beyond the center back waist
        ' for pants, otherwise 5.
        Select Case giGarmentType
            Case Is = gtPants
                dpP0.X = BSideHip.X
                dpP0.Y = CbWaistPt.Y + 3
            Case Else
                dpP0.X = BSideHip.X
                dpP0.Y = 5
        End Select
        SeparatePieces(lyFacingBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the strip outline for a pocket piece from front waist and hip points, using the front
    ''' casing construction without the style-specific side edges. It reads FExtension left by an
    ''' earlier front casing call and writes gdFWaistLength.
    ''' </summary>
    Friend Sub DrawPocketCasing(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        ' draws the casing for the Pocket piece.
        Dim dPlacketWidth As Double = 0
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Side Placket formula, otherwise 2 for closures 6/16.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
            Case Else
                Select Case udtStyle.LClosure
                    Case 6, 16
                        dPlacketWidth = 2
                End Select
        End Select
        'draw front waist line
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            ' LWaist 5/7 height is FacingWidth, with FFacingPt from the side curve through a point
            ' 0.25 above the hip.
            Case 5, 7
                dWaistHeight = udtSetting.FacingWidth
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FFacingPt)
        End Select
        ' Sloped waist: the center and side tops are derived by Locate and LinePt.
        If udtSetting.CfDrop <> udtSetting.SsDrop Then
            Locate(CfWaistPt, FSideWaist, dWaistHeight, CfTopPt)
            LinePt(CfWaistPt, CfTopPt, dWaistHeight, -gdRAngle, CfTopPt)
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Select Case udtStyle.LWaist
                Case 1
                    LocateMid(FSideWaist, SsTopPt, SsMidPt)
                    LocateMid(CfWaistPt, CfTopPt, CfMidPt)
                Case 3
                    Locate(FSideWaist, SsTopPt, 0.5, SsMidPt)
                    Locate(CfWaistPt, CfTopPt, 0.5, CfMidPt)
                ' LWaist 5 moves the side top 1 unit by giFBodySide, except for Side Panel.
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            Select Case giFBodySide
                                Case 1
                                    SsTopPt.X = FSideWaist.X + 1
                                Case Else
                                    SsTopPt.X = FSideWaist.X - 1
                            End Select
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 7
                    Select Case udtStyle.WaistFit
                        'capture straight facing corners under Front Waistband and backyoke
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' LWaist 7 corner construction against FFacingPt.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - udtSetting.FacingWidth
                            dAngle = CalcAngle(CfWaistPt, dpP0, FSideWaist)
                            LinePt(CfWaistPt, dpP0, udtSetting.FacingWidth * 2, dAngle * 2, CfTopPt)
                            LegLength = LINELENGTH(dpP0, FFacingPt)
                            Locate(CfTopPt, SsTopPt, LegLength, SsTopPt)
                    End Select
            End Select
        Else
            ' Level waist: straight offsets for the tops.
            SsTopPt.X = FSideWaist.X
            SsTopPt.Y = FSideWaist.Y + dWaistHeight
            CfTopPt.X = CfWaistPt.X
            CfTopPt.Y = CfWaistPt.Y + dWaistHeight
            Select Case udtStyle.LWaist
                Case 1, 3
                    SsMidPt.X = FSideWaist.X
                    SsMidPt.Y = FSideWaist.Y + dWaistHeight / 2
                    ' For both LWaist 1 and 3 the fold starts at half height, with CfMidPt shifted
                    ' by FExtension from the last front casing call.
                    CfMidPt.X = CfWaistPt.X + FExtension
                    CfMidPt.Y = CfWaistPt.Y + dWaistHeight / 2
                Case 5
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            Select Case giFBodySide
                                Case 1
                                    SsTopPt.X = FSideWaist.X + 1
                                Case Else
                                    SsTopPt.X = FSideWaist.X - 1
                            End Select
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                    End Select
                Case 7
                    Select Case udtStyle.WaistFit
                        Case 3
                            SsTopPt.X = FSideWaist.X
                            SsTopPt.Y = FSideWaist.Y + dWaistHeight
                        Case Else
                            ' Mirrors FFacingPt across the side waist level and levels CfTopPt to
                            ' it.
                            SsTopPt.X = FFacingPt.X
                            SsTopPt.Y = FFacingPt.Y + (FSideWaist.Y - FFacingPt.Y) * 2
                            CfTopPt.Y = SsTopPt.Y
                    End Select
            End Select
        End If
        ' LClosure 6/16 shifts the side top by the placket width.
        Select Case udtStyle.LClosure
            Case 6, 16
                'need to allow for the placket width
                Locate(SsTopPt, CfTopPt, -dPlacketWidth, SsTopPt)
        End Select
        ' The waistline is a marking, the side edge is a marking for LClosure 15 and a cut line
        ' otherwise, and then the top edge is drawn.
        DrawMarkings(CfWaistPt, FSideWaist)
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        If udtStyle.LClosure = 15 Then
            DrawMarkings(FSideWaist, SsTopPt)
        Else
            AddLineBP(FSideWaist, SsTopPt)
        End If
        AddLineBP(CfTopPt, SsTopPt)
        Select Case udtStyle.LWaist
            Case 1
                DrawMarkings(CfMidPt, SsMidPt)
            ' LWaist 3 draws the half-height fold, then resets the shared mid points to 0.5 above
            ' the waist and draws a second fold.
            Case 3
                DrawMarkings(CfMidPt, SsMidPt)
                'shift to waistband folded dart
                SsMidPt.X = FSideWaist.X
                SsMidPt.Y = FSideWaist.Y + 0.5
                CfMidPt.X = CfWaistPt.X
                CfMidPt.Y = CfWaistPt.Y + 0.5
                DrawMarkings(CfMidPt, SsMidPt)
        End Select
        ' The center edge is always a solid line on the pocket piece.
        AddLineBP(CfWaistPt, CfTopPt)
    End Sub

    ''' <summary>
    ''' Draws a 2-unit button placket beside the front side seam, from the hip up to the strip top.
    ''' It reads the shared CfTopPt, so a front casing routine must have set it first. It overwrites
    ''' the shared SsTopPt and dWaistHeight.
    ''' </summary>
    Friend Sub FrontSideButtonClosure(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        ' Draw button closure on Front pattern piece.
        ' FSideWaist - waistline position of right body side.
        'Locate the outer edge of the waistband/facing.
        Dim dPlacketWidth As Double = 0
        Dim PlacketTopPt, PlacketWaistPt, PlacketHipPt As Point2d
        dPlacketWidth = 2
        ' Strip height from LWaist. Values other than 1 and 3 give 0, so the placket top lies on
        ' the waistline.
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select
        ' A level side top is the default and is replaced below when the waist is sloped or
        ' HemlineSweep is 2.
        SsTopPt.X = FSideWaist.X
        SsTopPt.Y = FSideWaist.Y + dWaistHeight
        ' Sloped or swept: SsTopPt comes from Locate and LinePt. The placket corners are moved by
        ' -2 along the lines toward CfTopPt and CfWaistPt.
        If udtSetting.CfDrop <> udtSetting.SsDrop Or udtStyle.HemlineSweep = 2 Then
            Locate(FSideWaist, CfWaistPt, dWaistHeight, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dWaistHeight, gdRAngle, SsTopPt)
            Locate(SsTopPt, CfTopPt, -dPlacketWidth, PlacketTopPt)
            Locate(FSideWaist, CfWaistPt, -dPlacketWidth, PlacketWaistPt)
        Else
            ' Level case: the placket edge is 2 units in -X from the side waist. For example, side
            ' X 10 gives 8 at both the waist and the top.
            PlacketTopPt.X = FSideWaist.X - dPlacketWidth
            PlacketTopPt.Y = FSideWaist.Y + dWaistHeight
            PlacketWaistPt.X = FSideWaist.X - dPlacketWidth
            PlacketWaistPt.Y = FSideWaist.Y
        End If
        ' HemlineSweep 2 turns the placket's hip corner off the hip-to-waist line with gdRAngle.
        ' Otherwise the corner is straight below the placket waist corner, at hip level.
        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, dPlacketWidth, PlacketHipPt)
            LinePt(FSideHip, PlacketHipPt, dPlacketWidth, gdRAngle, PlacketHipPt)
        Else
            PlacketHipPt.X = PlacketWaistPt.X
            PlacketHipPt.Y = FSideHip.Y
        End If
        'draw front side seam front left side
        AddLineBP(PlacketWaistPt, PlacketTopPt)
        AddLineBP(PlacketHipPt, PlacketWaistPt)
        AddLineBP(FSideHip, PlacketHipPt)
        AddLineBP(SsTopPt, PlacketTopPt)
    End Sub

    ''' <summary>
    ''' Draws a 4-unit button placket beside the back side seam with a fold marking at half width.
    ''' It reads the shared CbTopPt from an earlier back casing call and overwrites SsTopPt and
    ''' dWaistHeight.
    ''' </summary>
    Friend Sub BackSideButtonClosure(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        ' Draw button closure.
        ' BSideWaist - waistline position of right body side.
        'Locate the outer edge of the waistband/facing.
        Dim dPlacketWidth As Double = 0
        Dim PlacketTopPt, PlacketWaistPt, PlacketHipPt As Point2d
        dPlacketWidth = 4
        ' Strip height from LWaist, 0 for values other than 1 and 3.
        Select Case udtStyle.LWaist
            Case 1
                dWaistHeight = udtSetting.WaistbandWidth * 2
            Case 3
                dWaistHeight = udtSetting.WaistbandWidth + 0.5
            Case Else
                dWaistHeight = 0
        End Select
        SsTopPt.X = BSideWaist.X
        SsTopPt.Y = BSideWaist.Y + dWaistHeight
        ' Sloped or swept: SsTopPt comes from Locate and LinePt with -gdRAngle. Both placket
        ' corners are moved by -4 along the lines toward CbTopPt and CbWaistPt.
        If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.HemlineSweep = 2 Then
            Locate(BSideWaist, CbWaistPt, dWaistHeight, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dWaistHeight, -gdRAngle, SsTopPt)
            Locate(SsTopPt, CbTopPt, -dPlacketWidth, PlacketTopPt)
            Locate(BSideWaist, CbWaistPt, -dPlacketWidth, PlacketWaistPt)
        Else
            ' Level case: the top corner is 4 units in +X. The waist corner still comes from
            ' Locate along the waist.
            PlacketTopPt.X = BSideWaist.X + dPlacketWidth
            PlacketTopPt.Y = BSideWaist.Y + dWaistHeight
            Locate(BSideWaist, CbWaistPt, -dPlacketWidth, PlacketWaistPt)
        End If
        ' HemlineSweep 2 turns the hip corner with -gdRAngle. Otherwise it sits straight below the
        ' placket waist corner at hip level.
        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, dPlacketWidth, PlacketHipPt)
            LinePt(BSideHip, PlacketHipPt, dPlacketWidth, -gdRAngle, PlacketHipPt)
        Else
            PlacketHipPt.X = PlacketWaistPt.X
            PlacketHipPt.Y = BSideHip.Y
        End If
        AddLineBP(PlacketHipPt, PlacketTopPt)
        AddLineBP(BSideHip, PlacketHipPt)
        'draw the placket fold markings
        LocateMid(PlacketHipPt, BSideHip, P0)
        LocateMid(BSideWaist, PlacketWaistPt, P1)
        LocateMid(SsTopPt, PlacketTopPt, P2)
        DrawMarkings(P0, P1)
        DrawMarkings(P2, P1)
        AddLineBP(SsTopPt, PlacketTopPt)
    End Sub

    ''' <summary>
    ''' Draws the front side seam placket strip from waist to hem, its index marking, and, for
    ''' straight hems, a hemline seam box. It sets the shared HemAllowance. Briefs stop after the
    ''' hem line.
    ''' </summary>
    Friend Sub FrontSideseamPlacket(ByVal FSideWaist As Point2d, ByVal FSideHem As Point2d)
        ' Draw front side index number and side seam line.
        Dim dFPlacketWidth As Double
        Dim TempPt1, TempPt2 As Point2d
        ' Placket width as in the casing routines, e.g. 0.5*2 + 0.375 + 0.625 = 2.0.
        dFPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
        ' The hem allowance is SeamAll when a hem treatment is set (PantsHemline for pants,
        ' HemlineTreatment for others), otherwise the full HemWidth.
        Select Case giGarmentType
            Case gtPants
                If udtStyle.PantsHemline > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
            Case Else
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select
        TempPt1.X = FSideWaist.X - dFPlacketWidth
        TempPt1.Y = FSideWaist.Y
        ' LWaist 2 or 6, or a top garment, draws the waist segment across the placket. Both tests
        ' can be true, in which case the segment is drawn twice.
        Select Case udtStyle.LWaist
            Case 2, 6
                AddLineBP(TempPt1, FSideWaist)
        End Select
        If giGarmentType = gtTop Then
            AddLineBP(TempPt1, FSideWaist)
        End If
        ' The hem-end corner is found by Locate from the hem toward the waist and a +gdRAngle
        ' turn, so it follows the side seam's direction at the hem.
        Locate(FSideHem, FSideWaist, dFPlacketWidth, TempPt2)
        LinePt(FSideHem, TempPt2, dFPlacketWidth, gdRAngle, TempPt2)
        AddLineBP(TempPt1, TempPt2)
        'draw indices
        dpP0.X = FSideWaist.X - dFPlacketWidth / 2
        dpP0.Y = FSideWaist.Y
        LocateMid(FSideHem, TempPt2, dpP1)
        DrawMarkings(dpP0, dpP1)
        Select Case udtStyleText.LStyle
            Case "Briefs"
                AddLineBP(FSideHem, TempPt2)
                Exit Sub
        End Select
        ' A center extension, hemline treatment or swept hem closes the placket at the hem with a
        ' line.
        If udtSetting.CfExtension <> 0 Or udtStyle.HemlineTreatment > 0 Or udtStyle.HemlineSweep = 2 Then
            AddLineBP(FSideHem, TempPt2)
        End If
        ' A straight hem with no center extension and a nonzero seam allowance gets a hemline seam
        ' box. It is a vertical from the hem to HemAllowance below, at X = hem X - width -
        ' SeamAll, and a horizontal at that depth back to the hem X. For example, hem X 10, width
        ' 2.0 and SeamAll 0.625 give X 7.375.
        If udtSetting.CfExtension = 0 And udtStyle.HemlineSweep = 1 And udtSetting.SeamAll > 0 Then
            dpP0.X = FSideHem.X - dFPlacketWidth - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - dFPlacketWidth - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y - HemAllowance
            dpP1.X = FSideHem.X - dFPlacketWidth - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Back counterpart of the side seam placket, mirrored to +X and keyed to CbExtension. It also
    ''' sets HemAllowance and stops early for Briefs.
    ''' </summary>
    Friend Sub BackSideseamPlacket(ByVal BSideWaist As Point2d, ByVal BSideHem As Point2d)
        ' Draw back side index number and side seam line.
        Dim dFPlacketWidth As Double
        Dim TempPt1, TempPt2 As Point2d
        ' Same width formula as the front placket, two button widths plus 0.375 plus SeamAll.
        dFPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
        Select Case giGarmentType
            Case gtPants
                If udtStyle.PantsHemline > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
            Case Else
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select
        TempPt1.X = BSideWaist.X + dFPlacketWidth
        TempPt1.Y = BSideWaist.Y
        ' The hem-end corner is turned with -gdRAngle, mirroring the front.
        Locate(BSideHem, BSideWaist, dFPlacketWidth, TempPt2)
        LinePt(BSideHem, TempPt2, dFPlacketWidth, -gdRAngle, TempPt2)
        Select Case udtStyle.LWaist
            Case 2, 6
                AddLineBP(TempPt1, BSideWaist)
        End Select
        If giGarmentType = gtTop Then
            AddLineBP(TempPt1, BSideWaist)
        End If
        AddLineBP(TempPt1, TempPt2)
        'draw indices
        dpP0.X = BSideWaist.X + dFPlacketWidth / 2
        dpP0.Y = BSideWaist.Y
        LocateMid(BSideHem, TempPt2, dpP1)
        DrawMarkings(dpP0, dpP1)
        Select Case udtStyleText.LStyle
            Case "Briefs"
                AddLineBP(BSideHem, TempPt2)
                Exit Sub
        End Select
        ' A back extension, hemline treatment or swept hem closes the placket at the hem.
        If udtSetting.CbExtension <> 0 Or udtStyle.HemlineTreatment > 0 Or udtStyle.HemlineSweep = 2 Then
            AddLineBP(BSideHem, TempPt2)
        End If
        ' The hem seam box is mirrored to X = hem X + width + SeamAll, e.g. 10 + 2.0 + 0.625 =
        ' 12.625, and drops HemAllowance below the hem.
        If udtSetting.CbExtension = 0 And udtStyle.HemlineSweep = 1 And udtSetting.SeamAll > 0 Then
            dpP0.X = BSideHem.X + dFPlacketWidth + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = dpP0.X
            dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y - HemAllowance
            dpP1.X = BSideHem.X + dFPlacketWidth + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Draws a 1-unit placket along the front side from waist to hip. It overwrites the shared
    ''' SsTopPt with the placket's waist corner, which sits at waist level, not at the strip top.
    ''' </summary>
    Friend Sub FrontSidePlacketClosure(ByVal CfWaistPt As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d)
        ' Draws front pattern placket closure.
        ' FSideWaist - Waistline of front body side.
        Dim dPlacketWidth As Double = 0
        Dim TempPt1, TempPt2 As Point2d
        dPlacketWidth = 1
        ' Sloped or swept: SsTopPt comes from Locate 1 unit toward the hip and a -gdRAngle turn.
        ' Otherwise it is 1 unit in -X at waist level.
        If udtSetting.CfDrop <> udtSetting.SsDrop Or udtStyle.HemlineSweep = 2 Then
            Locate(FSideWaist, FSideHip, dPlacketWidth, SsTopPt)
            LinePt(FSideWaist, SsTopPt, dPlacketWidth, -gdRAngle, SsTopPt)
        Else
            SsTopPt.X = FSideWaist.X - dPlacketWidth
            SsTopPt.Y = FSideWaist.Y
        End If
        ' The hip corner follows the same rule, turned with +gdRAngle for swept hems or placed 1
        ' unit in -X at hip level.
        If udtStyle.HemlineSweep = 2 Then
            Locate(FSideHip, FSideWaist, dPlacketWidth, TempPt1)
            LinePt(FSideHip, TempPt1, dPlacketWidth, gdRAngle, TempPt1)
        Else
            TempPt1.X = FSideHip.X - dPlacketWidth
            TempPt1.Y = FSideHip.Y
        End If
        'draw side  placket right front
        AddLineBP(SsTopPt, FSideWaist)
        ' WaistFit 1 with an unswept hem draws the placket edge as an arc through a point 0.25
        ' above the hip corner. Other cases use a straight line.
        Select Case udtStyle.WaistFit
            Case 1
                Select Case udtStyle.HemlineSweep
                    Case 2
                        AddLineBP(SsTopPt, TempPt1)
                    Case Else
                        'draw a 1" arc representing the side seam hem position
                        TempPt2.X = FSideHip.X - dPlacketWidth
                        TempPt2.Y = FSideHip.Y + 0.25
                        AddArcBP(SsTopPt, TempPt2, TempPt1)
                End Select
            Case Else
                AddLineBP(SsTopPt, TempPt1)
        End Select
        ' Closes the placket across the hip.
        AddLineBP(FSideHip, TempPt1)
    End Sub

    ''' <summary>
    ''' Back version of the side placket, 2 units wide in +X. It also overwrites SsTopPt with the
    ''' waist-level corner.
    ''' </summary>
    Friend Sub BackSidePlacketClosure(ByVal CbWaistPt As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d)
        ' Draws back pattern placket closure.
        ' BSideWaist - Waistline of back body side.
        Dim dPlacketWidth As Double = 0
        Dim TempPt1, TempPt2 As Point2d
        dPlacketWidth = 2
        ' Sloped or swept: SsTopPt comes from Locate toward the hip and a +gdRAngle turn,
        ' mirroring the front.
        If udtSetting.CbDrop <> udtSetting.SsDrop Or udtStyle.HemlineSweep = 2 Then
            Locate(BSideWaist, BSideHip, dPlacketWidth, SsTopPt)
            LinePt(BSideWaist, SsTopPt, dPlacketWidth, gdRAngle, SsTopPt)
        Else
            SsTopPt.X = BSideWaist.X + dPlacketWidth
            SsTopPt.Y = BSideWaist.Y
        End If
        ' The hip corner is turned with -gdRAngle for swept hems, otherwise 2 units in +X at hip
        ' level.
        If udtStyle.HemlineSweep = 2 Then
            Locate(BSideHip, BSideWaist, dPlacketWidth, TempPt1)
            LinePt(BSideHip, TempPt1, dPlacketWidth, -gdRAngle, TempPt1)
        Else
            TempPt1.X = BSideHip.X + dPlacketWidth
            TempPt1.Y = BSideHip.Y
        End If
        ' The arc's middle point is set before the choice, 0.25 above the hip corner position.
        TempPt2.X = BSideHip.X + dPlacketWidth
        TempPt2.Y = BSideHip.Y + 0.25
        'draw side  placket right back
        AddLineBP(SsTopPt, BSideWaist)
        ' WaistFit 1 with an unswept hem uses the arc edge; other cases use a straight line.
        Select Case udtStyle.WaistFit
            Case 1
                Select Case udtStyle.HemlineSweep
                    Case 2
                        AddLineBP(SsTopPt, TempPt1)
                    Case Else
                        'draw a 1" arc representing the side seam hem position
                        AddArcBP(SsTopPt, TempPt2, TempPt1)
                End Select
            Case Else
                AddLineBP(SsTopPt, TempPt1)
        End Select
        AddLineBP(BSideHip, TempPt1)
    End Sub

    ''' <summary>
    ''' Builds a separate front facing piece from GetKnitSkirtDimensions. The facing lies below the
    ''' waistline, with its top edge FacingWidth down in Y. It is labelled, seamed, separated, and
    ''' then the back facing is drawn. The local CfTopPt and SsTopPt hide the module fields, so this
    ''' routine leaves the shared corners unchanged.
    ''' </summary>
    Friend Sub DrawSkirtFrontFacing()
        'draws the facing for the Skirt front pattern piece
        Dim CfWaistPt As Point2d
        Dim FSideWaist As Point2d
        Dim FSideHip As Point2d
        Dim CfTopPt As Point2d
        Dim SsTopPt As Point2d
        Dim dFNetWidth, dBNetWidth As Double
        ' Only the front waist and hip points are kept; dpP0 takes the back slots.
        Call GetKnitSkirtDimensions(CfWaistPt, dpP0, FSideWaist, dpP0, FSideHip, dpP0, dFNetWidth, dBNetWidth)
        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)
        ' The facing's top edge is FacingWidth in -Y from the center waist, the opposite direction
        ' from the casings' +dWaistHeight.
        CfTopPt.X = CfWaistPt.X
        CfTopPt.Y = CfWaistPt.Y - udtSetting.FacingWidth
        ' LClosure 2 gives a solid center edge; otherwise a marking extended SeamAll beyond both
        ' ends (above the waist and below the top).
        Select Case udtStyle.LClosure
            Case 2
                AddLineBP(CfWaistPt, CfTopPt)
            Case Else
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                dpP1.X = CfTopPt.X
                dpP1.Y = CfTopPt.Y - udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
        End Select
        AddLineBP(CfWaistPt, FSideWaist)
        ' The side corner is placed FacingWidth along the side curve toward the hip. Its Y is then
        ' forced to the center top's Y so the top edge is level.
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y + 0.25
        LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.FacingWidth, SsTopPt)
        SsTopPt.Y = CfTopPt.Y
        ' The side edge is an arc from the side waist through a point 0.25 above the corner,
        ' following the curve rather than a straight cut.
        dpP0.X = SsTopPt.X
        dpP0.Y = SsTopPt.Y + 0.25
        AddArcBP(FSideWaist, dpP0, SsTopPt)
        AddLineBP(CfTopPt, SsTopPt)
        ' The label sits 1 unit inside the side waist X and 0.5 below the waist.
        dpP0.X = FSideWaist.X + 1
        dpP0.Y = CfWaistPt.Y - 0.5
        gsPieceName = "Front Facing"
        DrawText(dpP0, lyFacingFront)
        ' Seams are added only when SeamAll is above 0.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingFront, colFacingFront, True)
        End If
        ' Pants separate the piece at 3 beyond the center waist Y, other garments at (0, 5).
        Select Case giGarmentType
            Case Is = gtPants
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y + 3
            Case Else
                dpP0.X = 0
                dpP0.Y = 5
        End Select
        SeparatePieces(lyFacingFront, dpP0)
        ' The back facing is drawn only through this call, after the front piece is separated.
        DrawSkirtBackFacing()
    End Sub

    ''' <summary>
    ''' Back facing piece, mirroring the front facing. It hangs FacingWidth below the back waist,
    ''' has a curved side edge and is labelled "Back Waistband". The local corner points again leave
    ''' the module fields unchanged.
    ''' </summary>
    Friend Sub DrawSkirtBackFacing()
        'draws the facing for the back pattern piece
        Dim CbWaistPt As Point2d
        Dim BSideWaist As Point2d
        Dim BSideHip As Point2d
        Dim CbTopPt As Point2d
        Dim SsTopPt As Point2d
        Dim dFNetWidth, dBNetWidth As Double
        ' Only the back waist points and back hip are kept; the front slots go into dpP0.
        Call GetKnitSkirtDimensions(dpP0, CbWaistPt, dpP0, BSideWaist, dpP0, BSideHip, dFNetWidth, dBNetWidth)
        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        CbTopPt.X = CbWaistPt.X
        CbTopPt.Y = CbWaistPt.Y - udtSetting.FacingWidth
        ' LClosure 1 gives a solid center back edge; otherwise a marking extended SeamAll beyond
        ' both ends.
        Select Case udtStyle.LClosure
            Case 1
                AddLineBP(CbWaistPt, CbTopPt)
            Case Else
                dpP0.X = CbWaistPt.X
                dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                dpP1.X = CbTopPt.X
                dpP1.Y = CbTopPt.Y - udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
        End Select
        AddLineBP(CbWaistPt, BSideWaist)
        ' The side corner is placed FacingWidth along the back side curve and levelled to the
        ' center top's Y. The side edge is an arc through a point 0.25 above it.
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.FacingWidth, SsTopPt)
        SsTopPt.Y = CbTopPt.Y
        dpP0.X = SsTopPt.X
        dpP0.Y = SsTopPt.Y + 0.25
        AddArcBP(BSideWaist, dpP0, SsTopPt)
        AddLineBP(CbTopPt, SsTopPt)
        ' The label sits 1 unit inside the center back and 0.5 below the waist.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 0.5
        gsPieceName = "Back Waistband"
        DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyFacingBack, colFacingBack, True)
        End If
        ' The separation point's X comes from the back hip. Its Y is 3 beyond the center back
        ' waist for pants and 5 otherwise.
        Select Case giGarmentType
            Case Is = gtPants
                dpP0.X = BSideHip.X
                dpP0.Y = CbWaistPt.Y + 3
            Case Else
                dpP0.X = BSideHip.X
                dpP0.Y = 5
        End Select
        SeparatePieces(lyFacingBack, dpP0)
    End Sub

End Module
