' Works out and draws the front and back armhole curves of a bodice, with each shape chosen by
' udtStyle.ArmholeType and changed by sleeve style, neckline and dart settings. The Calc routines
' place the armhole points and store their lengths in gdFArmTop, gdFArmBot, gdFArmLength and the
' matching back globals without drawing. The Draw routines emit lines and arcs through AddLineBP
' and AddArcBP and record the same globals. CalcArmhole then reads gdFArmLength and gdBArmLength
' to decide whether the armhole must drop, and raises gdCapIncrement on each call.
' CalcFrontShoulderPt must run before CalcBackShoulderPt or the back type 5 armhole, because both
' read gdFShLth.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module modArmholeCalculations
	''' <summary>
	''' Scratch points for the boat neck sleeve curves in the upper armhole routines; each call
	''' overwrites them.
	''' </summary>
	Private P0 As Point2d
	Private P1 As Point2d
	Private P2 As Point2d
	''' <summary>
	''' Holds the shoulder-to-right-dart leg length for back dart style 7 until it is added to
	''' gdBArmTop.
	''' </summary>
	Private LegLength As Double
	''' <summary>
	''' Scratch points for the flared cut-on sleeve routines.
	''' </summary>
	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private dpP2 As Point2d

	''' <summary>
	''' CalcFrontArmhole fills NeckPt and ShoulderPt through CalcFrontShoulderPt. Routines with
	''' parameters of the same names use those parameters instead.
	''' </summary>
	Private NeckPt As Point2d
	Private BNeckPt As Point2d
	Private ShoulderPt As Point2d
	Private UarmMid As Point2d
	''' <summary>
	''' Shared lower-armhole middle point. The lower armhole routines write it through the
	''' GetLowerArmholePoint routines, and DrawFrontArmhole and DrawBackArmhole also assign it.
	''' </summary>
	Private LArmMid As Point2d
	Private ArmscyeTop As Point2d
	Private ArmscyeBottom As Point2d
	''' <summary>
	''' Receive whatever DrawFrontShoulderLine writes back for front armhole type 5.
	''' </summary>
	Private ShoulderRight As Point2d
	Private ShoulderLeft As Point2d


	''' <summary>
	''' Copies FArmDepth into gdpFArmDepth at the end for every ArmholeType, including types with no
	''' branch, for which nothing is drawn.
	''' </summary>
	Friend Sub DrawFrontArmhole(NeckPt As Point2d, ShoulderPt As Point2d, dFChest As Double, ByRef FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)
		Select Case udtStyle.ArmholeType
			' Type 3 draws one arc from the shoulder through a point 0.25 below it to the depth.
			' gdFArmLength comes from that arc alone, not from a top plus a bottom length.
			Case 3
				ArmscyeTop.X = ShoulderPt.X
				ArmscyeTop.Y = ShoulderPt.Y - 0.25
				AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
				gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)
			Case 2
                ' Dart styles 4, 6 and 7 move UarmMid with Locate along shoulder-to-ArmscyeTop by
                ' 0.25 and then shift it 0.06 in X. Style 0 and every unlisted style move
                ' ArmscyeBottom onto ArmscyeTop.
                Select Case udtStyle.FDarts
                    Case 0
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case 5
                        LArmMid.X = ArmscyeBottom.X
                        LArmMid.Y = ArmscyeBottom.Y - 0.25
                    Case 4, 6, 7
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select

                ' The flared path records no armhole length, so gdFArmLength keeps its earlier
                ' value.
                If udtStyle.SleeveStyle = 38 Then   '38 Flared Cut On Sleeve
                        DrawFrontFlaredCutOnSleeve(ShoulderPt, FArmDepth)
                    Else
                        DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                        DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
                    End If
			' Matches type 2 except that dart style 5 changes nothing.
			Case 1
                Select Case udtStyle.FDarts
                    Case 0
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                    Case 5   'NO BOX
                        'do nothing
                    Case 4, 6, 7
                        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
                        UarmMid.X = UarmMid.X + 0.06
                    Case Else
                        ArmscyeBottom.X = ArmscyeTop.X
                        ArmscyeBottom.Y = ArmscyeTop.Y
                End Select

                If udtStyle.SleeveStyle = 38 Then   '38 Flared Cut On Sleeve
                        DrawFrontFlaredCutOnSleeve(ShoulderPt, FArmDepth)
                    Else
                        DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                        DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
                    End If
			' Type 5 puts the shoulder level with the neck at X = -dFChest and joins it to the
			' depth with a straight line.
			Case 5
				ShoulderPt.X = -dFChest
				ShoulderPt.Y = NeckPt.Y
				DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
				AddLineBP(ShoulderPt, FArmDepth)
			' Type 4 skips the dart adjustments and draws the upper and lower curves from the
			' points as given.
			Case 4
				DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
				DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
		End Select
		gdpFArmDepth.X = FArmDepth.X
		gdpFArmDepth.Y = FArmDepth.Y
	End Sub

    ''' <summary>
    ''' The back has no separate armscye bottom, so ArmscyeTop is both the end of the upper curve
    ''' and the start of the lower one.
    ''' </summary>
    Friend Sub DrawBackArmhole(BNeckPt As Point2d, ShoulderPt As Point2d, ByRef BArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d)
        Select Case udtStyle.ArmholeType
            Case 3
                ArmscyeTop.X = ShoulderPt.X
                ArmscyeTop.Y = ShoulderPt.Y - 0.25
                AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
                gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)
            Case 1, 2
                If udtStyle.SleeveStyle = 38 Then   '38 Flared Cut On Sleeve
                    DrawBackFlaredCutOnSleeve(ShoulderPt, BArmDepth)
                Else
                    DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

                    LArmMid.X = ArmscyeTop.X
                    LArmMid.Y = ArmscyeTop.Y - 0.25
                    DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
                End If
            ' Places the back shoulder gdFShLth along +X from the back neck, at the same height,
            ' so the front shoulder length must already be set.
            Case 5
                ShoulderPt.X = BNeckPt.X + gdFShLth
                ShoulderPt.Y = BNeckPt.Y
                DrawBackShoulderLine(BNeckPt, ShoulderPt)
                AddLineBP(ShoulderPt, BArmDepth)
            Case 4
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        End Select
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
    End Sub

	Friend Sub DrawFrontFlaredCutOnSleeve(ShoulderPt As Point2d, FArmDepth As Point2d)
		dpP0.X = ShoulderPt.X - 8
		dpP0.Y = ShoulderPt.Y
		AddLineBP(ShoulderPt, dpP0)
		dpP1.X = dpP0.X
		dpP1.Y = dpP0.Y - 0.25
		AddArcBP(dpP0, dpP1, FArmDepth)
	End Sub
	Friend Sub DrawBackFlaredCutOnSleeve(ShoulderPt As Point2d, BArmDepth As Point2d)
		dpP0.X = ShoulderPt.X + 8
		dpP0.Y = ShoulderPt.Y
		AddLineBP(ShoulderPt, dpP0)
		dpP1.X = dpP0.X
		dpP1.Y = dpP0.Y - 0.25
		AddArcBP(dpP0, dpP1, BArmDepth)
	End Sub
	Friend Sub DrawUpperFrontArmhole(NeckPt As Point2d, ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d)
        ' Boat neck: P0 comes from Locate with -3 along shoulder-to-neck and is offset 0.5 at
        ' -gdRAngle by LinePt. Two arcs leave P0: one to the shoulder through a point nudged 0.05
        ' up, and one to ArmscyeTop through a point nudged 0.05 down.
        If udtStyle.SleeveStyle = 27 Then  '27 Boat Neck Sleeve
            Locate(ShoulderPt, NeckPt, -3, P0)
            Locate(P0, ShoulderPt, 0.5, P1)
            LinePt(P0, P1, 0.5, -gdRAngle, P0)
            Locate(P0, ShoulderPt, 0.25, P1)
            P1.Y = P1.Y + 0.05
            AddArcBP(P0, P1, ShoulderPt)
            Locate(P0, ArmscyeTop, 0.25, P2)
            P2.Y = P2.Y - 0.05
            AddArcBP(P0, P2, ArmscyeTop)
            ' Only the arc from P0 to ArmscyeTop counts toward gdFArmTop.
            gdFArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
        Else
            Select Case udtStyle.ArmholeType
                Case 0  'No Change
                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                Case 1, 2, 4
                    ' FNeckline 22 replaces the arc with a line from ArmscyeTop to gdpFArmscyeInt.
                    ' For these types gdFArmTop still takes the arc length in both branches,
                    ' unlike type 3.
                    Select Case udtStyle.FNeckline
                        Case 22
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                    gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                ' Type 5 draws the curve but leaves gdFArmTop unchanged.
                Case 5
                    Select Case udtStyle.FNeckline
                        Case 22
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                Case 3
                    Select Case udtStyle.FNeckline
                        Case 22
                            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
                            gdFArmTop = LINELENGTH(ArmscyeTop, gdpFArmscyeInt)

                        Case Else
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
            End Select
        End If
    End Sub
	''' <summary>
	''' Draws the lower arc from ArmscyeBottom through the module LArmMid to the depth and marks
	''' ArmscyeBottom with a filled rectangle.
	''' </summary>
	Friend Sub DrawLowerFrontArmhole(ByRef ArmscyeBottom As Point2d, ByRef FArmDepth As Point2d)
		GetFrontLowerArmholePoint(ArmscyeBottom, FArmDepth, LArmMid)
		AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
		gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
		FilledRectangleMarking(ArmscyeBottom)
		' Call DrawUpperFrontArmhole first so that gdFArmTop belongs to the same armhole.
		gdFArmLength = gdFArmTop + gdFArmBot
	End Sub
	Friend Sub DrawUpperBackArmhole(ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d)
		Select Case udtStyle.BNeckline
			' BNeckline 16 draws a straight line from gdpBArmscyeInt to ArmscyeTop but still
			' records the arc length.
			Case 16
				AddLineBP(gdpBArmscyeInt, ArmscyeTop)
				gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Case Else
                If udtStyle.SleeveStyle = 27 Then  '27 Boat Neck Sleeve
                    ' The back boat neck measures from the global gdpBNeckPt and turns by
                    ' +gdRAngle, mirroring the front's -gdRAngle.
                    Locate(ShoulderPt, gdpBNeckPt, -3, P0)
                    Locate(P0, ShoulderPt, 0.5, P1)
                    LinePt(P0, P1, 0.5, gdRAngle, P0)
                    Locate(P0, ShoulderPt, 0.25, P1)
                    P1.Y = P1.Y + 0.05
                    AddArcBP(P0, P1, ShoulderPt)
                    Locate(P0, ArmscyeTop, 0.25, P2)
                    P2.Y = P2.Y - 0.05
                    AddArcBP(P0, P2, ArmscyeTop)  'SleeveCapPt
                    gdBArmTop = LENGTHOFARC(P0, P2, ArmscyeTop)
                Else
                    Select Case udtStyle.ArmholeType
                        Case 0  'No Change
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                        Case 1, 2, 4
                            Select Case udtStyle.BDarts
                                ' Dart style 7 draws two straight legs on either side of the dart
                                ' and sums them, so legs of 2 and 3 give a gdBArmTop of 5. The
                                ' span between the two dart points is not counted.
                                Case 7
                                    AddLineBP(ShoulderPt, gdpRightBackDt)
                                    AddLineBP(gdpLeftBackDt, ArmscyeTop)
                                    LegLength = LINELENGTH(ShoulderPt, gdpRightBackDt)
                                    gdBArmTop = LINELENGTH(gdpLeftBackDt, ArmscyeTop) + LegLength
                                Case 9
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)


                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                                Case Else
                                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                                    gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                            End Select
                        Case 5
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                        Case 3
                            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                            gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
                    End Select
                End If
        End Select
    End Sub
	''' <summary>
	''' Mirrors DrawLowerFrontArmhole but marks the point with a filled circle. gdBArmTop must be
	''' set first.
	''' </summary>
	Friend Sub DrawLowerBackArmhole(ArmscyeTop As Point2d, BArmDepth As Point2d)
		GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
		AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
		gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
		FilledCircleMarking(ArmscyeTop)
		gdBArmLength = gdBArmTop + gdBArmBot
	End Sub
	''' <summary>
	''' Sets DropArmHole to True when the sleeve width implied by the current armhole lengths is
	''' narrower than udtMeas.Bicep.
	''' </summary>
	Friend Sub CalcArmhole(ByRef DropArmHole As Boolean)
		Try

			Dim FrontLength As Double
			Dim BackLength As Double
			Dim FrontMipoint As Double
			Dim FrontWidth As Double
			Dim BackWidth As Double
			Dim RadiusDropArmHole As Double
			Dim SleeveCapCir As Double
			Dim SCP As Double

			' Each type adds cap ease, plus 0.15 for some types, and picks a cap midpoint
			' fraction. Any other type leaves both lengths and the fraction at 0.
			Select Case udtStyle.ArmholeType
				Case 1
					FrontLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
					BackLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
					FrontMipoint = 0.5 - gdCapIncrement
				Case 2
					FrontLength = gdFArmLength + udtSetting.SleeveCapEase
					BackLength = gdBArmLength + udtSetting.SleeveCapEase
					FrontMipoint = 0.4 - gdCapIncrement
				Case 3
					FrontLength = gdFArmLength + udtSetting.SleeveCapEase
					BackLength = gdBArmLength + udtSetting.SleeveCapEase
					FrontMipoint = 0.3 - gdCapIncrement
				Case 7
					FrontLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
					BackLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
					FrontMipoint = 0.7 - gdCapIncrement
				Case 8
					FrontLength = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
					BackLength = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
					FrontMipoint = 0.85 - gdCapIncrement
			End Select

			' gdCapIncrement is subtracted a second time. With an increment of 0.01, type 1 gives
			' 0.5 - 0.01 - 0.01 = 0.48.
			FrontMipoint = FrontMipoint - gdCapIncrement

			' With equal lengths the second branch runs, so RadiusDropArmHole is taken from
			' FrontLength.
			If BackLength > FrontLength Then
				RadiusDropArmHole = (BackLength * FrontMipoint) + udtSetting.SleeveCapHeight
			End If

			If FrontLength >= BackLength Then
				RadiusDropArmHole = (FrontLength * FrontMipoint) + udtSetting.SleeveCapHeight
			End If

			' Example with type 1, arm lengths 9 and 10, ease 0.5, cap height 1 and increment 0:
			' the lengths are 9.65 and 10.65 and the radius is 10.65*0.5+1 = 6.325. FrontWidth =
			' sqrt(113.42-40.01) ≈ 8.568 and BackWidth ≈ 7.288. If the radius exceeds a length,
			' Math.Sqrt returns NaN, every later comparison fails, and DropArmHole ends False.
			FrontWidth = Math.Sqrt((BackLength ^ 2) - (RadiusDropArmHole ^ 2))
			BackWidth = Math.Sqrt((FrontLength ^ 2) - (RadiusDropArmHole ^ 2))
			SleeveCapCir = FrontWidth + BackWidth

			' Continuing the example with SleeveHemCir 12: the cap total of 15.856 exceeds it, so
			' SCP is 12. Had the hem been larger, SCP would be the cap total less 2.
			If SleeveCapCir > udtSetting.SleeveHemCir Then
				SCP = udtSetting.SleeveHemCir
			Else
				SCP = SleeveCapCir - 2
			End If

			Dim SleeveBottomWidth As Double
			' Takes off a fifth of the gap between cap and SCP: 15.856 - 3.856/5 ≈ 15.085. A bicep
			' of 16 then sets DropArmHole True.
			SleeveBottomWidth = (SleeveCapCir - ((SleeveCapCir - SCP) / 5))

			' The next call's midpoint fraction is 0.02 lower, which gives a smaller radius and so
			' wider cap widths.
			gdCapIncrement = gdCapIncrement + 0.01

			If SleeveBottomWidth < udtMeas.Bicep Then
				DropArmHole = True
			Else
				DropArmHole = False
			End If

		Catch ex As Exception
			' Reports the failure under this method's name. If the error occurs before DropArmHole
			' is assigned, it keeps the caller's value.
			Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(ProcName, ex)
		End Try

	End Sub 'CalcArmhole
	''' <summary>
	''' When ChestCir is above 45, puts LArmMid 0.25 in +X from the depth at the depth's height.
	''' Otherwise, including exactly 45, puts it 0.25 below ArmscyeTop. With ChestCir 46 and a depth
	''' of (-5, -8), LArmMid is (-4.75, -8).
	''' </summary>
	Friend Sub GetFrontLowerArmholePoint(ArmscyeTop As Point2d, FArmDepth As Point2d, ByRef LArmMid As Point2d)
		If udtMeas.ChestCir > 45 Then
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
	End Sub
	''' <summary>
	''' Mirrors the front rule but offsets by 0.25 in -X from the back depth.
	''' </summary>
	Friend Sub GetBackLowerArmholePoint(ArmscyeTop As Point2d, BArmDepth As Point2d, ByRef LArmMid As Point2d)
		If udtMeas.ChestCir > 45 Then
            LArmMid.X = BArmDepth.X - 0.25
            LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
	End Sub
	''' <summary>
	''' Places the front points and stores their lengths without drawing. With the shoulder at (-6,
	''' 0), depth Y -8, FChestWidth 1 and FChestLevel 0, UarmMid is (-5.875, -0.75) and ArmscyeTop
	''' is (-6.625, -4).
	''' </summary>
	Friend Sub CalcFrontArmhole(FArmDepth As Point2d, ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef ArmscyeBottom As Point2d)
		CalcFrontShoulderPt(NeckPt, ShoulderPt)
		UarmMid.X = ShoulderPt.X + 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
		' Halfway between the shoulder and depth heights, then raised by FChestLevel.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
		ArmscyeBottom.X = ArmscyeTop.X
		ArmscyeBottom.Y = ArmscyeTop.Y
		GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
		gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
		gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
		gdFArmLength = gdFArmTop + gdFArmBot

	End Sub
	''' <summary>
	''' Back mirror of CalcFrontArmhole, with X offsets reversed and BChestWidth added rather than
	''' subtracted. It also publishes the depth to gdpBArmDepth.
	''' </summary>
	Friend Sub CalcBackArmhole(ShoulderPt As Point2d, BArmDepth As Point2d, ByRef UArmMid As Point2d, ByRef BArmscyeTop As Point2d, ByRef LArmMid As Point2d, ByRef BArmscyeBottom As Point2d)
		gdpBArmDepth.X = BArmDepth.X
		gdpBArmDepth.Y = BArmDepth.Y

		UArmMid.X = ShoulderPt.X - 0.125
		UArmMid.Y = ShoulderPt.Y - 0.75
		BArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth

		BArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
		BArmscyeBottom.X = BArmscyeTop.X
        BArmscyeBottom.Y = BArmscyeTop.Y

        GetBackLowerArmholePoint(BArmscyeTop, BArmDepth, LArmMid)

        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, BArmscyeTop)
		gdBArmBot = LENGTHOFARC(BArmscyeTop, LArmMid, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot
	End Sub
	''' <summary>
	''' Loads the global front neck and shoulder points. A positive ShoulderLength raises the
	''' shoulder 0.25 before Locate moves it by the negated length. gdFShLth records the resulting
	''' neck-to-shoulder length.
	''' </summary>
	Friend Sub CalcFrontShoulderPt(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
		NeckPt.X = gdpFNeckPt.X
		NeckPt.Y = gdpFNeckPt.Y

		ShoulderPt.X = gdpFShldPt.X
		ShoulderPt.Y = gdpFShldPt.Y
		If udtSetting.ShoulderLength > 0 Then
			ShoulderPt.Y = gdpFShldPt.Y + 0.25
		End If

		Locate(ShoulderPt, NeckPt, -(udtSetting.ShoulderLength), ShoulderPt)

		gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

		' Jumper styles move the shoulder again with Locate by 1 and re-measure gdFShLth.
		Select Case udtStyleText.UStyle
			Case "Jumper"
				Locate(ShoulderPt, NeckPt, 1, ShoulderPt)
				gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
		End Select

    End Sub
	''' <summary>
	''' Places the back shoulder with Locate from the back neck toward gdpBShldPt using gdFShLth, so
	''' the front shoulder must be computed first.
	''' </summary>
	Friend Sub CalcBackShoulderPt(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d)
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
	End Sub
End Module
