' Draws the front and back pattern pieces of each sheath style into the active CAD drawing, with
' one Friend Sub per style or half. Each routine sets the layer, color and body side, then gets
' fin lengths and the front and back chest, waist and hip widths from the calculation modules. It
' builds neck, shoulder, armhole, dart and side-seam points, draws lines and arcs, and passes the
' result to the waist-dart, skirt, seam, text and piece-separation routines. Points and lengths
' live in module-level fields shared by every routine, so a value left by one call is what the
' next call finds. Most front routines store gdFSideseamLength, which the back routines use
' through CalcBackArmDepth for non-straight fits, so a front is drawn before its back;
' SheathBallerinaFront calls its back itself.
Option Strict Off
Option Explicit On

Module modSheathStyles
	'=========================================================================================
	' Module modSheathStyles
	'=========================================================================================
	'
	' Draws the sheath style pattern pieces.
	'
	'=========================================================================================


	Private BWaistDartPt As modStructures.Point2d
	''' <summary>
	''' Only the cowl and mock-wrap fronts set this point. The cowl copies the neck point mirrored
	''' across center front, 3 lower for ciCowlNeck33. The mock wrap uses it as the control point of
	''' the crossing neckline arc and later negates its X for the upper front.
	''' </summary>
	Private CfNeckPt As modStructures.Point2d
	Private SideFrontFinLength As Double
	Private SideBackFinLength As Double

	''' <summary>
	''' The fields below are working points and lengths shared by all routines in the module. Each
	''' routine reassigns what it needs, but any field it does not reassign keeps what the previous
	''' routine left. Several routines also negate fields in place, so what a routine reads depends
	''' on the order in which routines run.
	''' </summary>
	Dim BArmDepth As modStructures.Point2d
	Dim BNeckPt As modStructures.Point2d
	Dim FSideHem As modStructures.Point2d
	Dim BSideHem As modStructures.Point2d
	Dim FSideHip As modStructures.Point2d
	Dim BSideHip As modStructures.Point2d
	Dim BUDartPoint As modStructures.Point2d
	Dim DartPt As modStructures.Point2d
	Dim FArmDepth As modStructures.Point2d
	Dim ArmscyeTop As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	Dim ShoulderLeft As modStructures.Point2d
	Dim ShoulderRight As modStructures.Point2d
	Dim NeckPt As modStructures.Point2d
	Dim ShoulderPt As modStructures.Point2d
	Dim LArmMid As modStructures.Point2d
	Dim UarmMid As modStructures.Point2d
	Dim SideDartAngle As Double
	Dim SideDartCenter As modStructures.Point2d
	Dim SideDartPt As modStructures.Point2d
	Dim WaistDartPt As modStructures.Point2d
	Dim WaistDartCenter As modStructures.Point2d
	Dim SideTop As modStructures.Point2d
	Dim SideBottom As modStructures.Point2d
	Dim WaistLeftDart As modStructures.Point2d
	Dim WaistRightDart As modStructures.Point2d
	Dim SideAtArm As modStructures.Point2d
	''' <summary>
	''' Back chest width from GetChest. Back halves are measured from center back at X =
	''' -gdBodyWidth, so the back arm point sits BChest to its right. With gdBodyWidth 10 and BChest
	''' 4 it lands at X = -6, and the reflected half's arm point at X = -14.
	''' </summary>
	Dim BChest As Double
	Dim BSideWaist As modStructures.Point2d
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	Dim FChest As Double
	''' <summary>
	''' Most routines set this to half the center-back measurement Cb (16 gives 8). It serves as the
	''' first back arm-depth height and as the back label offset. ChemiseReine uses two thirds of Cf
	''' instead, and SheathMockWrapFront adjusts whatever value it finds here.
	''' </summary>
	Dim Depth As Double
	Dim FWaist As Double
	Dim FSideWaist As modStructures.Point2d
	Dim FUDartPoint As modStructures.Point2d
	''' <summary>
	''' Takes the return of gActiveCAD.Last. The glEHandle0 passed to that call is then handed to
	''' SetDoNotCopyXData, so the two calls must stay right after the entity they are meant to mark.
	''' </summary>
	Dim bReturnVal As Boolean = False
	Dim LegLength As Double
	Dim Int1 As modStructures.Point2d
	Dim Int2 As modStructures.Point2d
	Dim P0 As modStructures.Point2d
	Dim P1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim P3 As modStructures.Point2d
	Dim P4 As modStructures.Point2d
	Dim P5 As modStructures.Point2d
	Dim P6 As modStructures.Point2d
	Dim P7 As modStructures.Point2d
	Dim FrontFinLength As Double
	Dim BackFinLength As Double
	Dim FHip As Double
	Dim BHip As Double
	Dim dAngle As Double
	Dim MidChest As modStructures.Point2d
	Dim SideBottomLength As Double
	Dim SideTopLength As Double
	''' <summary>
	''' Bust cup adjustment from BustCupAdjustment. Front routines raise the arm-depth point by
	''' twice this value, so 0.25 lifts it 0.5. It is also passed to DrawBustPt, the neckline
	''' helpers and CalcNeckShoulderPoints.
	''' </summary>
	Dim BustAdj As Double
	Dim BWaist As Double
	Dim HemAllowance As Double
	Dim ShldNeck As modStructures.Point2d
	Dim BShldArm As modStructures.Point2d
	Dim MidShlth As modStructures.Point2d
	Dim FExtension As Double
	Dim BExtension As Double
	Dim BWDart As Double
	Dim FLDartPoint As modStructures.Point2d
	''' <summary>
	''' R-prefixed front points belong to the opposite half, made by negating X about center front
	''' at X = 0. L-prefixed back points belong to the second back half, made by reflecting about
	''' center back: X = -(gdBodyWidth + (gdBodyWidth - |x|)).
	''' </summary>
	Dim RNeckPt As modStructures.Point2d
	Dim RShoulderPt As modStructures.Point2d
	Dim LNeckPt As modStructures.Point2d
	Dim LShoulderPt As modStructures.Point2d
	Dim RFArmDepth As modStructures.Point2d
	Dim RFSideWaist As modStructures.Point2d
	Dim RBArmDepth As modStructures.Point2d
	Dim RBSideWaist As modStructures.Point2d
	Dim LBArmDepth As modStructures.Point2d
	Dim LBSideWaist As modStructures.Point2d
	Dim RArmscyeTop As modStructures.Point2d
	Dim LArmscyeTop As modStructures.Point2d
	Dim RArmscyeBottom As modStructures.Point2d
	Dim LArmscyeBottom As modStructures.Point2d
	Dim RUArmMid As modStructures.Point2d
	Dim LUArmMid As modStructures.Point2d
	Dim RLArmMid As modStructures.Point2d
	Dim LLArmMid As modStructures.Point2d
	Dim RFUDartPoint As modStructures.Point2d


	''' <summary>
	''' Draws one front half with side seam, darts and skirt, then seams and label. The side bust
	''' dart is calculated before the neckline because DrawNecklineFront needs SideDartAngle. The
	''' neck and shoulder globals are read only after that call. The side-seam length stored here is
	''' what the back routines match.
	''' </summary>
	Friend Sub SheathFront()
		'=========================================================================================
		' SUB NAME:     SheathFront()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the front of the sheath.
		'=========================================================================================

		Try

			' The right-front body side is set before any helper draws, so the dart, skirt and
			' seam helpers called below all run with this setting.
			modGlobals.giFBodySide = modFBPieceConstants.ciRight
			' Layer and color are set before anything is added, so every entity from this routine
			' lands on the front layer until a helper changes it.
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' Calculate body and skirt fin lengths
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			' FUDartPoint is the apex for SideDartAngle and for the upper front darts; FLDartPoint
			' is not read again in this routine.
			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(
				SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			' SideDartAngle comes from CalcAngle on the dart apex FUDartPoint and the two
			' side-dart leg points. It feeds both the neckline and CalcUpperFrontDarts, so it must
			' be computed before either call.
			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			Depth = modStructures.udtMeas.Cb / 2

			' The arm point is raised after CalcSheathSideBustDart has placed the dart legs, so
			' SideTop and SideBottom stay where they were while the armhole and upper side seam
			' start higher. BustAdj 0.25 lifts the point by 0.5.
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			' Draws the front neckline for this half. It takes the dart angle, fin length, bust
			' adjustment and hem allowance, so it must follow those calculations, and it precedes
			' the reads of gdpFNeckPt and gdpFShldPt.
			modNecklines.DrawNecklineFront(
				SideDartAngle, FrontFinLength, BustAdj, HemAllowance, modLayerConstants.lyUFront, modLayerConstants.colUFront)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y
			' NeckPt and ShoulderPt are copied field by field, so changing them below leaves
			' gdpFNeckPt and gdpFShldPt as they were. Only a positive ShoulderLength nudges the
			' shoulder 0.25 higher before the Locate pivot; zero or negative settings start from
			' the global point unchanged.
			If modStructures.udtSetting.ShoulderLength > 0 Then
				ShoulderPt.Y = modGlobals.gdpFShldPt.Y + 0.25 ' Modify a bit to clean up intersection
			End If

			'----------------------------------------------------------------------------------
			' Pivot the shoulder line by the shoulder_slope
			' Coordinate system still maintained Y+ up neg +
			'
			modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

			' gdFShLth stores the front shoulder length after the pivot. SheathBallerinaBack,
			' SheathShoulderCutOutBack and SheathShoulderDrapeBack use it to rebuild their back
			' shoulder lines, so this value must exist before they run.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			' Upper armhole guide point: 0.125 toward center front and 0.75 below the shoulder.
			' Front halves lie on negative X, so a shoulder at (-7, 16) gives (-6.875, 15.25).
			UarmMid.Y = ShoulderPt.Y - 0.75

			' ArmscyeTop.X equals shoulder X + 0.375 - FChestWidth, so a wider chest setting moves
			' it further out.
			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' ArmscyeTop.Y is halfway between the shoulder and arm-depth heights, plus
			' FChestLevel. A shoulder at Y 16 and an arm depth at Y 8 with level 0 give Y 12.
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			' LArmMid sits 0.25 below ArmscyeTop on the same X, as the middle point of the lower
			' armhole arc.
			LArmMid.Y = ArmscyeTop.Y - 0.25
			' FDarts 4 to 7 put an upper dart into the shoulder or armhole, so CalcUpperFrontDarts
			' fills the shoulder gap points and moves the armscye points apart. Any other value
			' leaves the armhole without a gap.
			Select Case udtStyle.FDarts

				Case 4 To 7

					modDrawBodiceDarts.CalcUpperFrontDarts(
						NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft,
						ArmscyeTop, ArmscyeBottom)


				Case Else
					' With the bottom equal to the top, DrawFrontArmhole and DrawFrontUpperDarts
					' receive a zero-width armhole opening.
					ArmscyeBottom.X = ArmscyeTop.X
					ArmscyeBottom.Y = ArmscyeTop.Y

			End Select

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			' Sloper garments get two horizontal markings from center front: one at arm-depth
			' height out to FArmDepth, and one along the waist line at Y = 0 out to FSideWaist.
			If modGlobals.giGarmentType = gtSloper Then ' Single front marking and front waist mark
				dpP0.X = 0.0#
				dpP0.Y = FArmDepth.Y
				modMarkings.DrawMarkings(dpP0, FArmDepth)

				dpP0.X = 0.0#
				dpP0.Y = 0.0#
				modMarkings.DrawMarkings(dpP0, FSideWaist)

			End If


			' ShoulderRight and ShoulderLeft are the edges of the shoulder dart gap when
			' CalcUpperFrontDarts has run for FDarts 4 to 7.
			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

			' Draws the upper darts from the apex FUDartPoint to the side dart legs and to the
			' shoulder or armhole gap points computed above.
			modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

			' For the two U-shape bust dart types the side seam is broken at the side dart. The
			' routine draws arm depth to SideTop and SideBottom to side waist, and the stored seam
			' length is the sum of those two lines without the dart opening.
			Select Case udtStyle.FDarts

				Case modDartConstants.ciBUdartUShape_R, modDartConstants.ciBUdartUShape_xL

					'---------------------------------------------------------------------------------------
					' R Dart from Bottom of Dart Point down to Waist (L Dart)
					' De Winter Type R Dart, R Dart is similar to the C Dart, except that the
					'    vertical (R Dart) leg of the dart just goes straight down to the waist.
					'
					modFunctionCalls.AddLineBP(FArmDepth, SideTop)
					' A straight fit moves the waist point under SideBottom, so the lower side
					' seam drops vertically from the dart leg.
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
					End If

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					' Example: 3.0 above the dart and 5.5 below store 8.5 in gdFSideseamLength.
					' CalcBackArmDepth uses this to set the back arm depth.
					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength


				Case Else

					' The length is measured before the straight-fit branch may move FSideWaist,
					' so it records the seam from the arm point to the calculated side waist.
					gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

					' For a straight fit the side-waist point moves to the arm-depth X. Only a
					' leotard gets a vertical seam drawn down to the waist. Then every garment has
					' the point lifted to arm-depth height, so the skirt routine below starts from
					' the arm point.
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = FArmDepth.X
						If modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
							modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
						End If
						FSideWaist.Y = FArmDepth.Y
					End If

					' The bodice side seam from arm depth to waist is drawn in this branch only
					' for mermaid or asymmetric side sweeps with a non-straight fit, or for the
					' trapeze sweep with a fitted or baseball waist. Other sweeps draw no such
					' seam here.
					Select Case udtStyle.HemlineSweep

						Case modHemlineConstants.ciMermaidCurveSide, modHemlineConstants.ciAsymmetricSide

							' Sweep fin length equals waist length in height
							If Not udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
								modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
							End If

						Case modHemlineConstants.ciTrapezeCurveForm

							If (udtStyle.WaistFit = modGarmentSpecs.ciFittedWaistLine) Or (udtStyle.WaistFit = modGarmentSpecs.ciBaseballWaistLine) Then
								modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
							End If

					End Select

			End Select

			' Torso waist darts are added only when the style asks for at least one front torso
			' dart.
			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			' Leotards get no skirt; every other garment continues the side and hem from
			' FSideWaist using the front hip width.
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Write text on pattern
			dpP0.X = FArmDepth.X + 4.0#
			dpP0.Y = FArmDepth.Y
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

		Catch ex As Exception
			' GeneralError receives the method name and the exception. Drawing stops at the
			' failing step, and entities added before it remain in the drawing.
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws one back half, then label and piece separation. For non-straight fits, and for a
	''' straight fit with darts, the back arm depth comes from CalcBackArmDepth using the front's
	''' gdFSideseamLength, so the front must be drawn first. There is no Try block, so exceptions
	''' reach the caller.
	''' </summary>
	Friend Sub SheathBack()
		'=========================================================================================
		' SUB NAME:     SheathBack()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the back of the sheath.
		'=========================================================================================

		' Back layer
		modGlobals.gActiveCAD.SetLayer(-1, lyUBack)
		' The layer above is set by number, and it is set again to lyUBack further down before the
		' shoulder line.
		modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' The first back half is drawn with the left body side, and the helpers below run under
		' this setting.
		modGlobals.giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		' GetBackSideWaist places the back side-waist point from the back chest, waist and hip
		' widths just returned.
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		' Starting back arm depth: X lies BChest inside center back, e.g. gdBodyWidth 10 and
		' BChest 4 give -6, and Y is half of Cb. The height is replaced below.
		BArmDepth.Y = Depth

		'----------------------------------------------------------------------------------
		' Create a 4" extension outside of the neckline
		Dim dpCenter As modStructures.Point2d
		Dim dCB As Double

		' Only a yoke style draws its own back neckline and center-back closure here, with a back
		' extension from GetExtensions. DrawNecklineBack below runs for every style.
		If modStructures.udtStyle.FYoke Then
			dCB = modStructures.udtMeas.Cb
			GetExtensions(0, BExtension)

			' Draw the back neckline
			modNecklineShapesBack.DrawBackNeckline(BackFinLength, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			' After the yoke neckline calls the back layer and color are set again, so later
			' entities land on the back layer whatever those calls left active.
			modNecklineClosuresBack.DrawCenterBack(BackFinLength, HemAllowance, BExtension, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			' Back layer
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
			gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		End If

		' A straight fit without front darts copies the front arm-depth height. A straight fit
		' with darts and every other fit call CalcBackArmDepth with the front side-seam length so
		' the back side seam matches it.
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			If udtStyle.FDarts = modDartConstants.ciNoDarts Then
				BArmDepth.Y = modGlobals.gdpFArmDepth.Y
			Else
				modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
			End If
		Else
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		' The layer and color are set again right after this call, before the shoulder line, so
		' the back layer is active when the back neck and shoulder globals are used.
		modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, modLayerConstants.lyUBack, modLayerConstants.colUBack)

		modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' dpCenter is a field-by-field copy of the back neck point; drawing from it leaves
		' gdpBNeckPt as it was.
		dpCenter.X = modGlobals.gdpBNeckPt.X
		dpCenter.Y = modGlobals.gdpBNeckPt.Y

		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		modDrawShoulderlines.DrawBackShoulderLine(dpCenter, ShoulderPt)

		' Calculate the armhole mid point
		UarmMid.X = ShoulderPt.X - 0.125
		' Back upper armhole guide: 0.125 toward center back and 0.75 below the shoulder. This
		' mirrors the front offsets, because the back half lies to the right of center back at X =
		' -gdBodyWidth.
		UarmMid.Y = ShoulderPt.Y - 0.75

		' ArmscyeTop.X equals shoulder X - 0.375 + BChestWidth. The height is halfway between
		' shoulder and back arm depth, plus BChestLevel; a shoulder at Y 16 and arm depth at Y 8
		' give 12.
		ArmscyeTop.X = UarmMid.X - 0.25 + modStructures.udtSetting.BChestWidth
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + modStructures.udtSetting.BChestLevel

		' Draws the back armhole from the neck and shoulder points through UarmMid and ArmscyeTop
		' down to the back arm point.
		modArmholeCalculations.DrawBackArmhole(dpCenter, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

		' Draw side seam line to waist
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit handles the back side waist like the front: the X moves under the arm
			' point, a leotard gets a vertical seam line, and then the point rises to arm-depth
			' height so the skirt starts there.
			BSideWaist.X = BArmDepth.X
			If modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
			End If
			BSideWaist.Y = BArmDepth.Y
		End If

		' The bodice side seam is drawn here only for the same sweep and fit pairs as the front,
		' so both halves of the side seam appear or are left out together.
		Select Case udtStyle.HemlineSweep

			Case modHemlineConstants.ciMermaidCurveSide, modHemlineConstants.ciAsymmetricSide

				' Sweep fin length equals waist length in height
				If Not udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
					modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
				End If

			Case modHemlineConstants.ciTrapezeCurveForm

				If (udtStyle.WaistFit = modGarmentSpecs.ciFittedWaistLine) Or (udtStyle.WaistFit = modGarmentSpecs.ciBaseballWaistLine) Then
					modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
				End If

		End Select

		' Sloper backs get horizontal markings from center back to the arm point and from center
		' back to the side waist, each at that point's own height.
		If modGlobals.giGarmentType = gtSloper Then ' Single back marking and back waist mark
			dpP0.X = -modGlobals.gdBodyWidth
			dpP0.Y = BArmDepth.Y
			modMarkings.DrawMarkings(dpP0, BArmDepth)
			dpP0.X = -modGlobals.gdBodyWidth
			dpP0.Y = BSideWaist.Y
			modMarkings.DrawMarkings(dpP0, BSideWaist)
		End If

		' Back torso waist darts are drawn only when the style asks for at least one.
		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			' The back skirt continues from BSideWaist with the back hip width; leotards skip it.
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' The back label sits 3 in from center back and 2 above Depth; e.g. gdBodyWidth 10 and Cb
		' 16 give (-7, 10).
		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' GetSeparatePiecesBackOffset supplies the offset that SeparatePieces applies to the back
		' layer. Its X is kept in gdBackXOffset for later placement.
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		modGlobals.gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws the cowl front. The right half is built as in the plain front but without the shoulder
	''' pivot. The left half reuses the same module points after negating their X in place, so
	''' anything read after the flip sees left-half values. The routine then adds the cowl neck legs
	''' with their facing arcs and a diagonal grainline.
	''' </summary>
	Friend Sub SheathCowlFront()
		'=========================================================================================
		' SUB NAME:     SheathCowlFront()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the front of the cowl sheath.
		'=========================================================================================
		Dim CowlWaistPt As New modStructures.Point2d
		' This local dpP1 hides the module field of the same name inside this routine, so the
		' grainline and cowl-leg work below leaves the shared field untouched.
		Dim dpP1 As New modStructures.Point2d

		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			' Depth is set as in the other routines but is not used again in this one.
			Depth = modStructures.udtMeas.Cb / 2

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			' SideDartAngle is measured before the neckline call, which needs it.
			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj,
											HemAllowance, modLayerConstants.lyUFront, modLayerConstants.colUFront)

			' The front layer and color are set again after the neckline call, so the shoulder and
			' armhole entities land on the front layer.
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			' Unlike SheathFront, this routine applies no ShoulderLength nudge or pivot, so the
			' shoulder point is used exactly as the neckline routines left it.
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 0.25

			' ArmscyeBottom starts equal to ArmscyeTop before CalcCowlUpperFrontDarts, which
			' receives both points along with the dart apex and angle.
			ArmscyeBottom.X = ArmscyeTop.X
			ArmscyeBottom.Y = ArmscyeTop.Y

			' gdFShLth here is the unpivoted neck-to-shoulder length; it later becomes LegLength
			' for both cowl legs.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			modDrawBodiceDarts.CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ArmscyeTop,
							ArmscyeBottom)

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			' The armhole is drawn as two pieces: shoulder to ArmscyeBottom through UarmMid, then
			' ArmscyeBottom down to the arm point.
			modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)

			modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

			' The side seam runs straight from the arm point to the side waist for every dart and
			' fit setting in this routine.
			modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

			' The side seam just added is the entity whose handle is marked with
			' SetDoNotCopyXData.
			bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(modGlobals.glEHandle0)

			' The stored front side-seam length is the straight arm-to-waist distance used by the
			' back routines.
			modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			' Write text on pattern
			dpP0.X = FArmDepth.X + 6.0#
			' The label sits 6 in from the arm point toward center front, at ArmscyeTop height.
			dpP0.Y = ArmscyeTop.Y
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			' For a corset with ULength 4 the skirt is drawn, and any other corset closes with a
			' waist line to center front. A leotard gets that closing line only for
			' ciSkirtUGather_Dash. All other garments get the skirt.
			Select Case modGlobals.giGarmentType

				Case modGarmentConstants.iCorset

					Select Case udtStyle.ULength

						Case 4
							modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)

						Case Else

							' Extend the line out to the center front line
							dpP0.X = 0
							dpP0.Y = FSideWaist.Y
							' The closing line runs horizontally from center front at X = 0 to the
							' side waist at waist height.
							AddLineBP(dpP0, FSideWaist)

					End Select

				Case modGarmentConstants.iLeotard
					If udtStyle.ULength = modHemlineConstants.ciSkirtUGather_Dash Then

						' Extend the line out to the center front line
						dpP0.X = 0
						dpP0.Y = FSideWaist.Y
						AddLineBP(dpP0, FSideWaist)
					End If

				Case Else
					modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)

			End Select

			' From here the left half is drawn: the body side switches, and the shared points are
			' flipped across center front below.
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			modMarkings.DrawBustPt(BustAdj)

			' ciCowlNeck20 mirrors the right neck point across center front. ciCowlNeck33 mirrors
			' it and drops it 3, so that neck point becomes (-NeckPt.X, NeckPt.Y - 3). No other
			' neckline assigns CfNeckPt here.
			Select Case udtStyle.FNeckline

				Case modSheathNecklineConstants.ciCowlNeck20
					CfNeckPt.X = -NeckPt.X
					CfNeckPt.Y = NeckPt.Y

				Case modSheathNecklineConstants.ciCowlNeck33
					CfNeckPt.X = -NeckPt.X
					CfNeckPt.Y = NeckPt.Y - 3

			End Select
			' CowlWaistPt takes the mirrored shoulder point. It is the outer end of the left
			' shoulder line and the start of the left armhole arc.
			CowlWaistPt.X = -ShoulderPt.X

			CowlWaistPt.Y = ShoulderPt.Y

			' These points are negated in place to move them to the left half. The skirt, darts
			' and side seam drawn after this use the flipped values, and no right-half copy is
			' kept.
			ArmscyeBottom.X = -ArmscyeBottom.X
			FArmDepth.X = -FArmDepth.X
			FSideWaist.X = -FSideWaist.X
			WaistRightDart.X = -WaistRightDart.X
			WaistLeftDart.X = -WaistLeftDart.X
			WaistDartPt.X = -WaistDartPt.X
			WaistDartCenter.X = -WaistDartCenter.X
			FUDartPoint.X = -FUDartPoint.X
			UarmMid.X = -UarmMid.X

			' For a chest circumference above 45 the lower armhole guide sits 0.25 toward center
			' front from the arm point, at its height. Otherwise it sits 0.25 below ArmscyeBottom,
			' on the same X.
			If udtMeas.ChestCir > 45 Then
				LArmMid.X = FArmDepth.X - 0.25
				LArmMid.Y = FArmDepth.Y
			Else
				LArmMid.X = ArmscyeBottom.X
				LArmMid.Y = ArmscyeBottom.Y - 0.25
			End If

			' The left shoulder line runs from the mirrored neck point to the mirrored shoulder
			' point, with the dart gap fields as CalcCowlUpperFrontDarts left them.
			modDrawShoulderlines.DrawFrontShoulderLine(CfNeckPt, CowlWaistPt, ShoulderRight, ShoulderLeft)

			' The left armhole uses two arcs, shoulder to ArmscyeBottom and ArmscyeBottom to arm
			' point, and a filled rectangle notch is placed at ArmscyeBottom.
			modFunctionCalls.AddArcBP(CowlWaistPt, UarmMid, ArmscyeBottom)

			modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

			modMarkings.FilledRectangleMarking(ArmscyeBottom)

			modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' The torso darts are drawn again, now under the left body side and with the
				' flipped points.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' A marking joins the right neck point to the left cowl neck point across center
			' front.
			modMarkings.DrawMarkings(NeckPt, CfNeckPt)

			' The cowl legs take the length of the front shoulder line measured earlier.
			LegLength = modGlobals.gdFShLth

			dpP1.X = NeckPt.X - LegLength
			' dpP1 is a horizontal reference LegLength out from NeckPt at the same height.
			dpP1.Y = NeckPt.Y

			' CalcAngle measures the shoulder line against that horizontal reference, both taken
			' from NeckPt.
			dAngle = modCalculations.CalcAngle(NeckPt, dpP1, ShoulderPt)

			' LinePt gets the negated angle and the shoulder length, and P0 becomes the free end
			' of the right cowl leg drawn next.
			modCalculations.LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)

			modFunctionCalls.AddLineBP(P0, NeckPt)

			dpP0.X = -0.25
			' The facing arc runs from the leg end through a point 0.25 right of center front (X =
			' -0.25) to center front. Both points sit twice FacingWidth above the neck point, so
			' FacingWidth 2 puts them 4 higher.
			dpP0.Y = NeckPt.Y + (modStructures.udtSetting.FacingWidth * 2)
			dpP1.X = 0.0#
			dpP1.Y = NeckPt.Y + (modStructures.udtSetting.FacingWidth * 2)
			modFunctionCalls.AddArcBP(P0, dpP0, dpP1)

			' The left leg repeats the construction from the left neck point, with the horizontal
			' reference pointing the other way (+LegLength).
			dpP1.X = CfNeckPt.X + LegLength
			dpP1.Y = CfNeckPt.Y
			dAngle = modCalculations.CalcAngle(CfNeckPt, dpP1, CowlWaistPt)

			modCalculations.LinePt(CfNeckPt, dpP1, LegLength, -dAngle, P0)

			modFunctionCalls.AddLineBP(P0, CfNeckPt)

			dpP0.X = 0.25
			' The left facing arc uses the mirrored control offset, 0.25 on the left side of
			' center front, and the same doubled FacingWidth height above the left neck point.
			dpP0.Y = CfNeckPt.Y + (modStructures.udtSetting.FacingWidth * 2)
			dpP1.X = 0.0#
			dpP1.Y = CfNeckPt.Y + (modStructures.udtSetting.FacingWidth * 2)
			modFunctionCalls.AddArcBP(P0, dpP0, dpP1)
			'-----------------------------------------------------------------------
			' Add center front grainline to the front facings
			'
			dpP0.X = -(FChest - 2.0#)
			' Grainline start: 2 less than FChest out on the right side, 1 above the waist line.
			dpP0.Y = 1
			dpP1.X = FChest + 2.0#
			dpP1.Y = 1
			' LinePt rebuilds dpP1 from dpP0 and the horizontal reference using length -(FChest *
			' 2) and -DEG2RAD(-45), which is 45 degrees in radians, so the grainline runs on the
			' diagonal across the facing.
			modCalculations.LinePt(dpP0, dpP1, -(FChest * 2), -modCalculations.DEG2RAD(-45), dpP1)
			' Both grainline ends shift 1 to the left before drawing.
			dpP0.X = dpP0.X + 1.0#
			dpP1.X = dpP1.X + 1.0#
			modMarkings.DrawGrainline(dpP0, dpP1)

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				' Seams cover both halves at once, since both were drawn on the front layer.
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws both halves of a one-piece front. The right half follows SheathFront. The left half
	''' uses mirrored copies kept in the R-prefixed fields, its own neckline from
	''' DrawRightFrontNeckline, and its own darts and skirt. The side dart legs are negated in
	''' place, so after the mirror step they describe the left half only.
	''' </summary>
	Friend Sub SheathFrontBothSides()
		'=========================================================================================
		' SUB NAME:     SheathFrontBothSides()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws both sides of the front of the sheath.
		'=========================================================================================
		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' The right half is drawn first under the right body side; the side switches to left
			' before the mirrored half.
			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			Depth = modStructures.udtMeas.Cb / 2

			' The bust adjustment raises only the arm point, after the side dart has been placed,
			' so BustAdj 0.25 lifts it 0.5 while SideTop and SideBottom stay put.
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			modNecklines.DrawNecklineFront(
				SideDartAngle, FrontFinLength, BustAdj, HemAllowance, modLayerConstants.lyUFront, modLayerConstants.colUFront)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y
			If modStructures.udtSetting.ShoulderLength > 0 Then
				' Only a positive ShoulderLength moves the shoulder 0.25 higher before the pivot
				' below.
				ShoulderPt.Y = modGlobals.gdpFShldPt.Y + 0.25 ' Modify a bit to clean up intersection
			End If

			'----------------------------------------------------------------------------------
			' Pivot the shoulder line by the shoulder_slope
			' Coordinate system still maintained Y+ up neg +
			'
			modCalculations.Locate(ShoulderPt, NeckPt, -modStructures.udtSetting.ShoulderLength, ShoulderPt)

			' The pivoted shoulder length goes to gdFShLth for the back routines.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' Same armscye placement as SheathFront: halfway between shoulder and arm depth
			' heights, shifted by FChestLevel, and 0.375 - FChestWidth across from the shoulder.
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 0.25
			Select Case udtStyle.FDarts

				' FDarts 4 to 7 compute the upper dart gap at the shoulder or armhole; other
				' values give coinciding armscye points.
				Case 4 To 7

					modDrawBodiceDarts.CalcUpperFrontDarts(
						NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft,
						ArmscyeTop, ArmscyeBottom)


				Case Else
					ArmscyeBottom.X = ArmscyeTop.X
					ArmscyeBottom.Y = ArmscyeTop.Y

			End Select

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			' The right shoulder line is drawn with the dart gap edges ShoulderRight and
			' ShoulderLeft.
			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

			modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
				ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

			' For ciBUdartUShape_R and ciBUdartUShape_xL a straight fit moves the waist point onto
			' SideBottom in both X and Y. The lower seam line then has zero length, and the stored
			' length is the upper part only, e.g. 3.0 + 0 = 3.0.
			Select Case udtStyle.FDarts

				Case modDartConstants.ciBUdartUShape_R

					'---------------------------------------------------------------------------------------
					' R Dart from Bottom of Dart Point down to Waist (L Dart)
					' De Winter Type R Dart, R Dart is similar to the C Dart, except that the
					'    vertical (R Dart) leg of the dart just goes straight down to the waist.
					'

					' Draw the waist line
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					' The stored length leaves out the dart opening between SideTop and
					' SideBottom.
					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				' This case draws the same two seam parts as the R case and stores their sum the
				' same way.
				Case modDartConstants.ciBUdartUShape_xL

					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				' Without a U-shape bust dart, a straight fit only moves the waist point's X under
				' the arm point, so a vertical side seam is still drawn to waist height.
				Case Else
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = FArmDepth.X
					End If

					modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

					modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' Torso darts for the right half, drawn before the body side switches.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				' The right skirt continues from FSideWaist; its position is set by the dart case
				' above.
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' Everything from here belongs to the left half.
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			' The left neckline comes from DrawRightFrontNeckline and uses the same bust
			' adjustment, dart angle and fin length as the right.
			modNecklineShapesFront.DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)

			' Front neck point
			RNeckPt.X = -NeckPt.X
			' Mirroring negates X about center front and keeps Y, e.g. a neck point at X -3
			' becomes X 3.
			RNeckPt.Y = NeckPt.Y

			' Front shoulder point in bound with the neckhole
			RShoulderPt.X = -ShoulderPt.X
			RShoulderPt.Y = ShoulderPt.Y

			RArmscyeTop.X = -ArmscyeTop.X
			RArmscyeTop.Y = ArmscyeTop.Y

			' The mirrored bottom armscye point is set equal to the mirrored top, so the left
			' armhole has no dart gap even when the right half had one.
			RArmscyeBottom.X = RArmscyeTop.X
			RArmscyeBottom.Y = RArmscyeTop.Y

			RFArmDepth.X = -FArmDepth.X
			RFArmDepth.Y = FArmDepth.Y

			' Front side seam point
			RFSideWaist.X = -FSideWaist.X
			RFSideWaist.Y = FSideWaist.Y

			' Front upper dart point
			RFUDartPoint.X = -FUDartPoint.X
			RFUDartPoint.Y = FUDartPoint.Y

			RUArmMid.X = -UarmMid.X
			RUArmMid.Y = UarmMid.Y

			RLArmMid.X = -LArmMid.X
			RLArmMid.Y = LArmMid.Y

			' The side dart legs are negated in place rather than copied, so from here they
			' describe only the left side dart.
			SideTop.X = -SideTop.X

			SideBottom.X = -SideBottom.X

			SideDartPt.X = -SideDartPt.X

			SideDartCenter.X = -SideDartCenter.X

			' The left shoulder line reuses ShoulderRight and ShoulderLeft from the right half.
			modDrawShoulderlines.DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)

			' The left armhole uses the mirrored neck, shoulder, guide and armscye points, with
			' the same FChest.
			modArmholeCalculations.DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, RFArmDepth, RUArmMid, RArmscyeTop, RArmscyeBottom)

			modMarkings.DrawBustPt(BustAdj)

			Select Case udtStyle.FDarts

				' Only the U-shape bust darts draw a left upper dart and a broken side seam; other
				' dart types get one straight left side seam.
				Case modDartConstants.ciBUdartUShape_R, modDartConstants.ciBUdartUShape_xL

					' The dart routine gets the global neck point with the mirrored apex and
					' mirrored side dart legs.
					modDrawBodiceDarts.DrawFrontUpperDarts(
						modGlobals.gdpFNeckPt, RFUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, RArmscyeTop, RArmscyeBottom,
						SideDartCenter, SideDartPt, RFArmDepth)

					modFunctionCalls.AddLineBP(RFArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, RFSideWaist)


				Case Else

					' Without a U-shape bust dart the left side seam runs straight from the
					' mirrored arm point to the mirrored waist point.
					modFunctionCalls.AddLineBP(RFArmDepth, RFSideWaist)

			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' The torso darts run a second time, now under the left body side.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				' The left skirt starts from the mirrored side-waist point.
				modSheathSkirts.DrawSheathFrontSkirt(RFSideWaist, FHip)
			End If

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Write text on pattern
			dpP0.X = FArmDepth.X + 4.0#
			dpP0.Y = FArmDepth.Y
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

			' Front layer
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws both halves of a one-piece back. The first half uses the usual shoulder line and
	''' armhole helpers. The second half reflects the neck, shoulder and side points about center
	''' back at X = -gdBodyWidth and draws its own lines and skirt. The separation offset is chosen
	''' by hemline sweep. There is no Try block, so exceptions reach the caller.
	''' </summary>
	Friend Sub SheathBackBothSides()
		'=========================================================================================
		' SUB NAME:     SheathBackBothSides()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws both sides of the back of the sheath.
		'=========================================================================================

		' Back layer
		modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		modGlobals.giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		' The back side waist is placed from the back chest, waist and hip widths before any
		' straight-fit override.
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		' Starting back arm point: BChest inside center back at half of Cb; the height is replaced
		' below.
		BArmDepth.Y = Depth

		'----------------------------------------------------------------------------------
		' Create a 4" extension outside of the neckline
		Dim dpCenter As modStructures.Point2d
		Dim dCB As Double
		dCB = modStructures.udtMeas.Cb
		' As in SheathBack, only yoke styles draw a separate back neckline and center back,
		' followed by a reset to the back layer.
		If modStructures.udtStyle.FYoke Then
			GetExtensions(0, BExtension)

			' Draw the back neckline
			modNecklineShapesBack.DrawBackNeckline(BackFinLength, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			modNecklineClosuresBack.DrawCenterBack(BackFinLength, HemAllowance, BExtension, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			' Back layer
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
			gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		End If

		' A straight fit copies the front arm-depth height whatever the dart setting. Other fits
		' size the back arm depth from the front side-seam length.
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		' Draw side seam line to waist
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' For a straight fit the side waist sits directly under the arm point on the waist
			' line Y = 0, so the seam drawn below is a full vertical line.
			BSideWaist.X = BArmDepth.X
			BSideWaist.Y = 0.0#
		End If


		' Back neckpoint
		dpCenter.X = modGlobals.gdpBNeckPt.X
		dpCenter.Y = modGlobals.gdpBNeckPt.Y

		' Back shoulder point
		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		' The back shoulder line runs from the back neck global to the back shoulder global.
		modDrawShoulderlines.DrawBackShoulderLine(dpCenter, ShoulderPt)

		' Calculate the armhole mid point
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + modStructures.udtSetting.BChestWidth
		' Back armscye top: BChestWidth - 0.375 across from the shoulder, halfway down to arm
		' depth, plus BChestLevel.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + modStructures.udtSetting.BChestLevel

		'-----------------------------------------------------------------------
		' **** Draw the back armhole curve ****
		'
		modArmholeCalculations.DrawBackArmhole(dpCenter, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)


		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			BSideWaist.X = BArmDepth.X
		End If

		' In this routine the first half's side seam is drawn for every fit and sweep.
		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		' Same garment choice as the cowl front. A corset with ULength 4 and any non-corset,
		' non-leotard garment get a skirt. Other corsets, and leotards with ciSkirtUGather_Dash,
		' close along the waist to center back at X = -gdBodyWidth.
		Select Case modGlobals.giGarmentType

			Case modGarmentConstants.iCorset
				Select Case udtStyle.ULength

					Case 4
						modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)

					Case Else
						' Corset extend the line out to the center back line
						dpP0.X = -modGlobals.gdBodyWidth
						dpP0.Y = BSideWaist.Y
						AddLineBP(dpP0, BSideWaist)

				End Select

			Case modGarmentConstants.iLeotard

				If udtStyle.ULength = modHemlineConstants.ciSkirtUGather_Dash Then
					' Leotard extend the line out to the center back line
					dpP0.X = -modGlobals.gdBodyWidth
					dpP0.Y = BSideWaist.Y
					AddLineBP(dpP0, BSideWaist)
				End If

			Case Else
				modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)

		End Select


		' Reflected half. Its arm point mirrors the first one about center back: gdBodyWidth 10
		' and BChest 4 give -14 against -6.
		modGlobals.giBBodySide = modBBPieceConstants.ciRight
		LBArmDepth.X = -(modGlobals.gdBodyWidth + BChest)

		LBArmDepth.Y = BArmDepth.Y
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			LBSideWaist.X = LBArmDepth.X
		Else
			' For a non-straight fit the reflected side waist sits BHip - 0.75 beyond center back;
			' gdBodyWidth 10 and BHip 5 give X -14.25.
			LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))
		End If

		LBSideWaist.Y = BSideWaist.Y

		' Reflection about X = -gdBodyWidth. A neck point at X -8 is 2 right of center back, so it
		' maps to -(10 + 8) = -18, 2 beyond the reflected side... that is, -(10 + (10 - 8)) = -12,
		' 2 left of center back.
		LNeckPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(dpCenter.X)))

		LNeckPt.Y = dpCenter.Y

		LShoulderPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(ShoulderPt.X)))

		LShoulderPt.Y = ShoulderPt.Y

		' On the reflected half the offsets change sign: +0.125 for the upper guide and +0.25 +
		' BChestWidth for the armscye top, mirroring the first half. The armscye height is copied
		' from the first half.
		LUArmMid.X = LShoulderPt.X + 0.125
		LUArmMid.Y = LShoulderPt.Y - 0.75

		LArmscyeTop.X = LUArmMid.X + 0.25 + modStructures.udtSetting.BChestWidth
		LArmscyeTop.Y = ArmscyeTop.Y

		' The reflected shoulder is a plain line instead of a DrawBackShoulderLine call.
		modFunctionCalls.AddLineBP(LNeckPt, LShoulderPt)

		modArmholeCalculations.DrawBackArmhole(LNeckPt, LShoulderPt, LBArmDepth, LUArmMid, LArmscyeTop)

		modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			' The reflected skirt starts from LBSideWaist with the same back hip width.
			modSheathSkirts.DrawSheathBackSkirt(LBSideWaist, BHip)
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		' The label stays on the first half, 3 in from center back and 2 above Depth.
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' The separation offset depends on the sweep: mermaid and asymmetric side sweeps shift by
		' -FHip, and the trapeze sweep shifts by -5 times HemFlare, so flare 2 gives -10.
		Select Case udtStyle.HemlineSweep

			Case modHemlineConstants.ciMermaidCurveSide, modHemlineConstants.ciAsymmetricSide

				dpP0.X = -FHip
				dpP0.Y = 0.0#

			Case modHemlineConstants.ciTrapezeCurveForm
				dpP0.X = -udtSetting.HemFlare * 5
				dpP0.Y = 0.0#

		End Select

		' Separate the pieces
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' gdBackXOffset keeps the X offset used for this separation.
		modGlobals.gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws the ballerina front. The right half has the usual shoulder, armhole, upper darts, side
	''' seam and skirt. The left half has no shoulder or armhole: one arc runs from the right neck
	''' point down to a point a third of the side seam along. The routine then calls
	''' SheathBallerinaBack, which uses gdFShLth and gdFSideseamLength stored here.
	''' </summary>
	Friend Sub SheathBallerinaFront()
		'=========================================================================================
		' SUB NAME:     SheathBallerinaFront()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the front of the ballerina sheath, then its back.
		'=========================================================================================

		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			' Get the Front and Back Fin length and return the gdBodyWaistLen value
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			' Here the bust adjustment comes before the front dart points, the reverse of
			' SheathFront; the two calls feed separate fields.
			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			Depth = modStructures.udtMeas.Cb / 2

			' The arm point rises by twice the bust adjustment after the side dart is placed.
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			' This early straight-fit move puts the waist under SideBottom. It is overridden
			' before the side seam is drawn, where the waist X moves under the arm point instead.
			If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
				FSideWaist.X = SideBottom.X
			End If

			'----------------------------------------------------------------------------------
			' Calculate the neckline
			modNecklineCalculations.CalcNeckline()

			' Calculate the neck shoulder points
			modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

			' Neck and shoulder points come from CalcNeckline and CalcNeckShoulderPoints here, not
			' from DrawNecklineFront.
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y
			' Only a positive ShoulderLength nudges the shoulder 0.25 higher before the pivot.
			If modStructures.udtSetting.ShoulderLength > 0 Then
				ShoulderPt.Y = modGlobals.gdpFShldPt.Y + 0.25 ' Modify a bit to clean up intersection
			End If

			'----------------------------------------------------------------------------------
			' Pivot the shoulder line by the shoulder_slope
			' Coordinate system still maintained Y+ up neg +
			'
			modCalculations.Locate(ShoulderPt, NeckPt, -modStructures.udtSetting.ShoulderLength, ShoulderPt)

			' The pivoted shoulder length stored here is what SheathBallerinaBack gives its back
			' shoulder.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' Armscye top: halfway between the shoulder and arm depth heights, plus FChestLevel,
			' and FChestWidth - 0.375 out from the shoulder.
			ArmscyeTop.Y = ShoulderPt.Y -
							((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 0.25
			Select Case udtStyle.FDarts

				' Here the upper darts take FDarts 4 to 6, the three constants, not the range 4 to 7
				' used elsewhere.
				Case modDartConstants.ciUdartUShape, modDartConstants.ciUdartUShapeAvg, modDartConstants.ciUdartUShapeAlt
					' These three dart styles fill the shoulder and armhole gap points; other
					' styles give an armhole with no gap.
					modDrawBodiceDarts.CalcUpperFrontDarts(
						NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop,
						ArmscyeBottom)

				Case Else
					ArmscyeBottom.X = ArmscyeTop.X
					ArmscyeBottom.Y = ArmscyeTop.Y

			End Select

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

			modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop,
				ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)


			' For a straight fit the waist point moves under the arm point, giving a vertical side
			' seam.
			If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
				FSideWaist.X = FArmDepth.X
			End If

			modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

			' The side-seam length stored here is used below for the left-half arc and by the
			' back's arm-depth calculation.
			gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			' Write text on pattern
			dpP0.X = -3.0#
			' The front label is anchored 3 right of center front, at arm-depth height.
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, modLayerConstants.lyUFront)

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' Left half: only the points it needs are mirrored across center front.
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			RArmscyeTop.X = -ArmscyeTop.X

			RFArmDepth.X = -FArmDepth.X
			RFArmDepth.Y = FArmDepth.Y

			RFSideWaist.X = -FSideWaist.X
			RFSideWaist.Y = FSideWaist.Y

			RUArmMid.X = -UarmMid.X

			RLArmMid.X = -LArmMid.X

			' Make the ballerina straight from the armscye point
			modCalculations.Locate(RFSideWaist, RFArmDepth, gdFSideseamLength / 3, RFArmDepth)
			' The arc control point sits 0.25 toward center front and 0.05 above the new side
			' point, and the arc runs from the right neck point. Its length becomes gdFNeckLength.
			dpP0.X = RFArmDepth.X - 0.25
			dpP0.Y = RFArmDepth.Y + 0.05
			modFunctionCalls.AddArcBP(NeckPt, dpP0, RFArmDepth)
			gdFNeckLength = modCalculations.LENGTHOFARC(NeckPt, dpP0, RFArmDepth)

			' The left side seam runs from the relocated point down to the mirrored waist.
			modFunctionCalls.AddLineBP(RFArmDepth, RFSideWaist)

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				' The left skirt starts from the mirrored waist point.
				modSheathSkirts.DrawSheathFrontSkirt(RFSideWaist, FHip)
			End If

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Make the back
			modSheathStyles.SheathBallerinaBack()

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws the ballerina back to match its front. The first half gets a shoulder line resized to
	''' the front shoulder length, an armhole, side seam and skirt. The reflected half gets a single
	''' arc from the back neck point to a point a third along its side seam. There is no Try block
	''' of its own.
	''' </summary>
	Friend Sub SheathBallerinaBack()
		'=========================================================================================
		' SUB NAME:     SheathBallerinaBack()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the back of the ballerina sheath.
		'=========================================================================================

		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' The first back half uses the left body side.
		giBBodySide = modBBPieceConstants.ciLeft

		' Get the Front and Back Fin length and return the gdBodyWaistLen value
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		' A straight fit copies the front arm-depth height; other fits size it from the front
		' side-seam length.
		If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			'--------------------------------------------------------------------------------------
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		' Locate gets the back neck point, the back shoulder point and the front shoulder length
		' gdFShLth. Its result replaces ShoulderPt, so the back shoulder line takes the front's
		' length.
		modCalculations.Locate(modGlobals.gdpBNeckPt, ShoulderPt, modGlobals.gdFShLth, ShoulderPt)
		' The global back neck point itself is lowered 0.25, after the shoulder has been located.
		' The shoulder line, the armhole and the later arc all start from this lowered point, and
		' any later reader of gdpBNeckPt sees it too.
		gdpBNeckPt.Y = gdpBNeckPt.Y - 0.25
		modFunctionCalls.AddLineBP(gdpBNeckPt, ShoulderPt)

		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + modStructures.udtSetting.BChestWidth
		' Back armscye top: BChestWidth - 0.375 across from the shoulder, halfway down to arm
		' depth, plus BChestLevel.
		ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + modStructures.udtSetting.BChestLevel

		modArmholeCalculations.DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

		' Draw side seam line to waist
		If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			BSideWaist.X = BArmDepth.X
		End If

		' The first half's side seam is drawn for every fit.
		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		'----------------------------------------------------------------------------------------
		' Make the back left

		'----------------------------------------------------------------------------------
		giBBodySide = modBBPieceConstants.ciRight

		' Reflected arm point: gdBodyWidth 10 and BChest 4 give -14.
		LBArmDepth.X = -(modGlobals.gdBodyWidth + BChest)

		LBArmDepth.Y = BArmDepth.Y

		' A straight fit puts the reflected waist under the arm point. A fitted waist uses BHip -
		' 0.75 past center back when there are back torso darts, otherwise BWaist. A baseball
		' waist uses BHip - 0.75. With gdBodyWidth 10 and BWaist 4 the X is -14.
		If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			LBSideWaist.X = LBArmDepth.X

		Else
			' For any other waist style
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciFittedWaistLine

					If modStructures.udtStyle.NumBTorsoDarts > 0 Then
						LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))
					Else
						LBSideWaist.X = -(modGlobals.gdBodyWidth + BWaist)
					End If

				Case modGarmentSpecs.ciBaseballWaistLine
					LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))

			End Select
		End If
		' The reflected waist height copies the first half's side-waist height.
		LBSideWaist.Y = BSideWaist.Y

		' Locate gets the reflected side waist, the reflected arm point and a third of the front
		' side-seam length, and its result replaces LBArmDepth, as on the front.
		modCalculations.Locate(LBSideWaist, LBArmDepth, gdFSideseamLength / 3, LBArmDepth)
		' The control point is 0.25 right of the new side point and 0.05 above it. The arc runs
		' from the lowered global back neck point, and its length becomes gdBNeckLength.
		dpP0.X = LBArmDepth.X + 0.25
		dpP0.Y = LBArmDepth.Y + 0.05
		modFunctionCalls.AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
		gdBNeckLength = modCalculations.LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)

		' The reflected side seam runs from the relocated point to the reflected waist.
		modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(LBSideWaist, BHip)
		End If

		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		' The label sits 3 in from center back and 2 above Depth.
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		' The separation offset comes from GetSeparatePiecesBackOffset, and its X is kept in
		' gdBackXOffset.
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws the infinity piece as a rectangle from center front X = 0 out to side X = -(FChest + 3
	''' + BustRadius), and from the waist line Y = 0 up to Y = 70. FChest 9 and BustRadius 1.5 put
	''' the side at -13.5. Two neck markings, a label, seams and separation follow, plus belts for
	''' the side-panel length. There is no Try block.
	''' </summary>
	Friend Sub InfinitySheathFront()
		'=========================================================================================
		' SUB NAME:     InfinitySheathFront()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the infinity sheath piece.
		'=========================================================================================
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
		gActiveCAD.SetColor(-1, modLayerConstants.colUFront)
		' The front body side is set before drawing, as in the other fronts.
		giFBodySide = modFBPieceConstants.ciRight

		' Calculate chest and hip sizes for the front and back panels
		modDartCalculations.GetChest(FChest, BChest)

		' FChest and FHip are fetched; only FChest, with BustRadius, sets the piece width.
		modDartCalculations.GetHip(FHip, BHip)

		FSideWaist.X = -(FChest + 3.0# + modStructures.udtMeas.BustRadius)
		FSideWaist.Y = 0.0#

		' Center line
		dpP0.X = 0.0#
		dpP0.Y = 0.0#
		dpP1.X = 0.0#
		dpP1.Y = 70.0#
		' The center-front edge runs from the waist line up to Y = 70.
		modFunctionCalls.AddLineBP(dpP0, dpP1)

		bReturnVal = gActiveCAD.Last(glEHandle0)

		' The center-front line is the entity marked with SetDoNotCopyXData.
		modAAConvertXData.SetDoNotCopyXData(glEHandle0)

		' Left side of the pattern
		dpP0.X = 0.0#
		dpP0.Y = 0.0#
		' Bottom, side and top edges close the rectangle with the center line.
		modFunctionCalls.AddLineBP(dpP0, FSideWaist)

		dpP0.X = FSideWaist.X
		dpP0.Y = 70.0#
		modFunctionCalls.AddLineBP(dpP0, FSideWaist)

		dpP0.X = FSideWaist.X
		dpP0.Y = 70.0#
		dpP1.X = 0.0#
		dpP1.Y = 70.0#
		modFunctionCalls.AddLineBP(dpP0, dpP1)

		' Draw the first marking on the front neck of the pattern.
		dpP0.X = -4.0#
		' The front neck marking is vertical, 4 in from center front, from Y 0 to Y 3.
		dpP0.Y = 0.0#
		dpP1.X = -4.0#
		dpP1.Y = 3.0#
		modMarkings.DrawMarkings(dpP0, dpP1)

		' Draw the first marking on the back neck of the pattern.
		dpP0.X = -3.0#
		' The back neck marking is vertical, 3 in from center front, from Y 0 to Y 5.
		dpP0.Y = 0.0#
		dpP1.X = -3.0#
		dpP1.Y = 5.0#
		modMarkings.DrawMarkings(dpP0, dpP1)

		'-----------------------------------------------------------------------
		' Write text on pattern
		dpP0.X = -5.0#
		' The label sits 5 in from center front and 10 up.
		dpP0.Y = 10.0#
		modGlobals.gsPieceName = "Infinity"
		modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

		'---------------------------------------------------------------------------------------
		' Bodice Seamlines for sewing
		'
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			' Front Seamlines for sewing
			modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
		End If

		'----------------------------------------------------------------------------------------------
		' Separate the piece for output
		dpP0.X = 0.0#
		' The piece shifts 4 up when separated.
		dpP0.Y = 4.0#
		modMarkings.SeparatePieces(modLayerConstants.lyUFront, dpP0)

		' Only the side-panel length adds the belt front and back from modPeplumStyles, after this
		' piece is separated.
		If modStructures.udtStyle.ULength = modHemlineConstants.ciSkirtUSidePanel Then
			modPeplumStyles.BeltFront()
			modPeplumStyles.BeltBack()
		End If

	End Sub


	''' <summary>
	''' Splits the front into five pieces, each on its own layer. The top section covers both
	''' shoulders and upper armholes and closes with a V to the mirrored dart apex. The middle left
	''' and right sections carry the lower armholes and side seams down to a shared point
	''' FLDartPoint. The lower left and right sections run from the waist over the hip to the hem.
	''' Each piece gets its own grainline, label, seams and separation offset.
	''' </summary>
	Friend Sub SheathPuzzleFront()
		'=========================================================================================
		' SUB NAME:     SheathPuzzleFront()
		'
		' Written On:   April 30, 2022
		' Purpose:      Draws the front sections of the sheath puzzle.
		'=========================================================================================
		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			' Get the Front and Back Fin length and return the gdBodyWaistLen value
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			Depth = modStructures.udtMeas.Cb / 2

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


			' Apply the bust cup adjustment
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			' SideDartAngle is measured after the arm point has been raised; only the dart legs
			' and apex enter it.
			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			' The mirrored dart apex is the bottom of the top section's V and the top of the
			' shared seam between the middle sections.
			RFUDartPoint.X = -FUDartPoint.X ' Move the dart point to the left side
			RFUDartPoint.Y = FUDartPoint.Y

			' Both lower-left side points sit at X = -FHip.
			FSideHip.X = -FHip
			FSideHem.X = FSideHip.X
			' When the hip depth reaches the fin length, the hip point goes 1 above the hem:
			' FinLength 20 puts the hip at Y -19 and the hem at -20. Otherwise the hip is at
			' -HipDepth.
			If udtSetting.HipDepth >= udtSetting.FinLength Then
				FSideHip.Y = -((udtSetting.FinLength) - 1)
				FSideHem.Y = -(udtSetting.FinLength)
			Else
				FSideHip.Y = -udtSetting.HipDepth
				FSideHem.Y = -(udtSetting.FinLength)
			End If

			'----------------------------------------------------------------------------------
			' Points for the lower sections

			Dim dpFSideHip As New modStructures.Point2d
			Dim dpFSideHipSt As New modStructures.Point2d
			Dim dpFSideHipEnd As New modStructures.Point2d
			Dim dpFSideHem As New modStructures.Point2d
			Dim dpFLSideHem As New modStructures.Point2d
			Dim dpFRSideHem As New modStructures.Point2d

			' Mid point of the left side hip arc
			With dpFSideHipSt
				.X = -FHip
				' Control point for the left hip arc: 0.25 above hip level, at the hip X.
				.Y = FSideHip.Y + 0.25
			End With

			' Right side hip point
			With dpFSideHipEnd
				.X = FHip
				' Right hip point: the left one mirrored to X = FHip at the same height.
				.Y = FSideHip.Y
			End With

			' Mid point of the right side hip arc
			With dpFSideHip
				.X = dpFSideHipEnd.X
				' Control point for the right hip arc, also 0.25 above hip level.
				.Y = dpFSideHipSt.Y
			End With

			' Right side hem point
			With dpFSideHem
				.X = dpFSideHipEnd.X
				' Right hem point at the mirrored hip X.
				.Y = FSideHem.Y
			End With

			' Hem point of the lower left section
			With dpFLSideHem
				' The two lower sections part 1 on either side of the mirrored dart X at the hem,
				' so their shared seam fans out from FLDartPoint to a 2-wide gap at the hem.
				.X = RFUDartPoint.X - 1
				.Y = FSideHem.Y
			End With

			' Hem point of the lower right section
			With dpFRSideHem
				.X = RFUDartPoint.X + 1
				.Y = FSideHem.Y
			End With

			' The front neckline is drawn for this half, then DrawRightFrontNeckline draws the
			' other half.
			modNecklines.DrawNecklineFront(
				SideDartAngle, FrontFinLength, BustAdj, HemAllowance, modLayerConstants.lyUFront, modLayerConstants.colUFront)


			'----------------------------------------------------------------------------------
			' Shoulder Left neck and shoulder points
			modNecklineShapesFront.DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y

			RNeckPt.X = -NeckPt.X
			' The mirrored neck and shoulder points are copied before the ShoulderLength nudge and
			' pivot below, so only the original side's shoulder is pivoted.
			RNeckPt.Y = NeckPt.Y

			RShoulderPt.X = -ShoulderPt.X
			RShoulderPt.Y = ShoulderPt.Y


			If modStructures.udtSetting.ShoulderLength > 0 Then
				ShoulderPt.Y = modGlobals.gdpFShldPt.Y + 0.25 ' Modify a bit to clean up intersection
			End If
			modCalculations.Locate(ShoulderPt, NeckPt, -modStructures.udtSetting.ShoulderLength, ShoulderPt)
			' gdFShLth measures the pivoted side's shoulder.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' Armscye top: halfway between shoulder and arm depth heights, plus FChestLevel, and
			' FChestWidth - 0.375 out from the shoulder.
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 0.25

			If modStructures.udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
				' For a straight fit the side waist moves under the arm point before it is
				' mirrored.
				FSideWaist.X = FArmDepth.X
			End If

			RArmscyeTop.X = -ArmscyeTop.X
			RArmscyeTop.Y = ArmscyeTop.Y

			RFArmDepth.X = -FArmDepth.X
			RFArmDepth.Y = FArmDepth.Y

			RFSideWaist.X = -FSideWaist.X
			RFSideWaist.Y = FSideWaist.Y

			RUArmMid.X = -UarmMid.X
			RUArmMid.Y = UarmMid.Y

			RLArmMid.X = -LArmMid.X
			RLArmMid.Y = LArmMid.Y

			' LegLength is the height from the dart apex up to the armscye top. FLDartPoint is
			' placed that far below the waist line at the mirrored apex X, e.g. ArmscyeTop.Y 12
			' and apex Y 9 give a point at Y -3.
			LegLength = ArmscyeTop.Y - FUDartPoint.Y

			FLDartPoint.X = RFUDartPoint.X
			FLDartPoint.Y = -LegLength

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modDrawShoulderlines.DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)

			' The top section's upper armhole on the original side; its arc length goes to
			' gdFArmTop.
			modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
			' The armhole arc just added is the entity marked with SetDoNotCopyXData.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)
			gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

			modFunctionCalls.AddArcBP(RShoulderPt, RUArmMid, RArmscyeTop)

			' The two lines from each armscye top to the mirrored apex close the top section in a
			' V.
			modFunctionCalls.AddLineBP(ArmscyeTop, RFUDartPoint)

			modFunctionCalls.AddLineBP(RFUDartPoint, RArmscyeTop)

			dpP0.X = 0.0#
			' The grainline runs down center front from 1 below the neck depth (Cf - FNeckDepth -
			' 1), 4 long.
			dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth - 1.0#
			dpP1.X = dpP0.X
			dpP1.Y = dpP0.Y - 4.0#
			modMarkings.DrawGrainline(dpP0, dpP1)

			' Write text on pattern
			dpP0.X = ArmscyeTop.X + 6.0#
			' The top-section label sits 6 toward center from the armscye top.
			dpP0.Y = ArmscyeTop.Y
			modGlobals.gsPieceName = "Top Section"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

			' Middle Left Front layer
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUSFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)
			' The middle left piece redraws the V edge on its own layer so each piece has a closed
			' outline; the redrawn edge is the one marked with SetDoNotCopyXData.
			modFunctionCalls.AddLineBP(ArmscyeTop, RFUDartPoint)

			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)

			modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			' gdFArmLength is the sum of the upper and lower armhole arcs, e.g. 4.5 + 3.0 = 7.5.
			gdFArmLength = gdFArmTop + gdFArmBot

			modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
			' The side-seam length is stored from the arm point to the side waist.
			gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			' The middle left piece closes from the side waist down to FLDartPoint and back up to
			' the apex.
			modFunctionCalls.AddLineBP(FSideWaist, FLDartPoint)

			modFunctionCalls.AddLineBP(RFUDartPoint, FLDartPoint)

			dpP0.X = -3.0#
			dpP0.Y = FArmDepth.Y - 1.0#
			dpP1.X = dpP0.X
			dpP1.Y = FSideWaist.Y + 1.0#
			' The grainline runs vertically 3 right of center front, from 1 below arm depth to 1
			' above the waist.
			modMarkings.DrawGrainline(dpP0, dpP1)

			dpP0.X = ArmscyeTop.X + 2.0#
			dpP0.Y = ArmscyeTop.Y - 4.0#
			modGlobals.gsPieceName = "Middle Left Section"
			modText.DrawText(dpP0, modLayerConstants.lyUSFront)

			' Middle Right Front layer
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUSSFront)
			' Middle right piece: the same outline built from the mirrored points.
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSSFront)

			modFunctionCalls.AddLineBP(RFUDartPoint, RArmscyeTop)
			' The V edge redrawn for this piece is the one marked with SetDoNotCopyXData.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)

			modFunctionCalls.AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)

			modFunctionCalls.AddLineBP(RFArmDepth, RFSideWaist)

			modFunctionCalls.AddLineBP(FLDartPoint, RFSideWaist)

			modFunctionCalls.AddLineBP(RFUDartPoint, FLDartPoint)

			dpP0.X = RFArmDepth.X - 3.0#
			dpP0.Y = FArmDepth.Y - 1.0#
			dpP1.X = dpP0.X
			dpP1.Y = FSideWaist.Y + 1.0#
			' The grainline runs vertically 3 in from the mirrored arm point.
			modMarkings.DrawGrainline(dpP0, dpP1)

			dpP0.X = RArmscyeTop.X - 2.0#
			dpP0.Y = RArmscyeTop.Y - 4.0#
			modGlobals.gsPieceName = "Middle Right Section"
			modText.DrawText(dpP0, modLayerConstants.lyUSSFront)


			' Lower Left Front layer
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUCFront)
			gActiveCAD.SetColor(-1, modLayerConstants.colUCFront)
			' Fitted and baseball waists curve from the waist to the hip through the control point
			' 0.25 above hip level; other fits use a straight line.
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciFittedWaistLine, modGarmentSpecs.ciBaseballWaistLine
					modFunctionCalls.AddArcBP(FSideWaist, dpFSideHipSt, FSideHip)

				Case Else
					modFunctionCalls.AddLineBP(FSideWaist, FSideHip)

			End Select

			modFunctionCalls.AddLineBP(FSideHip, FSideHem)
			' The hip-to-hem side line is the entity marked with SetDoNotCopyXData.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)

			modFunctionCalls.AddLineBP(dpFLSideHem, FSideHem)
			modFunctionCalls.AddLineBP(FSideWaist, FLDartPoint)

			' The lower left piece closes from its hem point up to FLDartPoint, which it shares
			' with the middle sections.
			modFunctionCalls.AddLineBP(FLDartPoint, dpFLSideHem)

			dpP0.X = FSideWaist.X + 1.0#
			dpP0.Y = FSideWaist.Y - 2.0#
			dpP1.X = dpP0.X
			dpP1.Y = dpFLSideHem.Y + 1.0#
			' The grainline runs 1 in from the side waist, from 2 below the waist down to 1 above
			' the hem.
			modMarkings.DrawGrainline(dpP0, dpP1)

			dpP0.X = FSideHip.X + 3.0#
			dpP0.Y = FSideWaist.Y - 4.0#
			modGlobals.gsPieceName = "Lower Left Section"
			modText.DrawText(dpP0, modLayerConstants.lyUCFront)

			' Lower Right Front layer
			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyLFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

			' The lower right piece repeats the waist-to-hip choice on the mirrored side.
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciFittedWaistLine, modGarmentSpecs.ciBaseballWaistLine
					modFunctionCalls.AddArcBP(RFSideWaist, dpFSideHip, dpFSideHipEnd)

				Case Else
					modFunctionCalls.AddLineBP(RFSideWaist, dpFSideHipEnd)

			End Select

			modFunctionCalls.AddLineBP(dpFSideHipEnd, dpFSideHem)
			bReturnVal = gActiveCAD.Last(glEHandle0)
			' The right hip-to-hem line is the entity marked with SetDoNotCopyXData.
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)

			modFunctionCalls.AddLineBP(dpFRSideHem, dpFSideHem)

			modFunctionCalls.AddLineBP(FLDartPoint, RFSideWaist)
			' Both lower pieces hang from FLDartPoint, so the lines to their hem points form the
			' fanned seam between them.
			modFunctionCalls.AddLineBP(FLDartPoint, dpFRSideHem)

			dpP0.X = RFSideWaist.X - 1.0#
			dpP0.Y = RFSideWaist.Y - 2.0#
			dpP1.X = dpP0.X
			dpP1.Y = dpFRSideHem.Y + 1.0#
			modMarkings.DrawGrainline(dpP0, dpP1)

			dpP0.X = dpFSideHipEnd.X - 3.0#
			dpP0.Y = FSideWaist.Y - 4.0#
			modGlobals.gsPieceName = "Lower Right Section"
			modText.DrawText(dpP0, modLayerConstants.lyLFront)

			'---------------------------------------------------------------------------------------
			' Seamlines for sewing
			'

			' Top front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				' Seams are added layer by layer, one call per piece, each under the same leotard
				' and SeamAll test.
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Middle left front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUSFront, modLayerConstants.colUSFront, True)
			End If

			' Middle right front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUSSFront, modLayerConstants.colUSSFront, True)
			End If

			' Lower left front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUCFront, modLayerConstants.colUCFront, True)
			End If

			' Lower right front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyLFront, modLayerConstants.colLFront, True)
			End If

			dpP0.X = 0.0#
			dpP0.Y = 8.0#
			' Separation offsets spread the pieces: the top moves 8 up, the middle pieces 3 left
			' and right and 4 up, the lower pieces 3 left and right and 1 down.
			modMarkings.SeparatePieces(modLayerConstants.lyUFront, dpP0)

			dpP0.X = -3.0#
			dpP0.Y = 4.0#
			modMarkings.SeparatePieces(modLayerConstants.lyUSFront, dpP0)

			dpP0.X = 3.0#
			dpP0.Y = 4.0#
			modMarkings.SeparatePieces(modLayerConstants.lyUSSFront, dpP0)

			dpP0.X = -3.0#
			dpP0.Y = -1.0#
			modMarkings.SeparatePieces(modLayerConstants.lyUCFront, dpP0)

			dpP0.X = 3.0#
			dpP0.Y = -1.0#
			modMarkings.SeparatePieces(modLayerConstants.lyLFront, dpP0)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws both halves of the puzzle back. The first half follows the usual back construction.
	''' The second half reflects the global neck and shoulder points about center back and draws its
	''' own shoulder, armhole, side seam and skirt, then label, seams and separation. There is no
	''' Try block.
	''' </summary>
	Friend Sub SheathPuzzleBack()
		'=========================================================================================
		' SUB NAME:     SheathPuzzleBack()
		'
		' Written On:   August 19, 2022
		' Purpose:      To create the back of the sheath puzzle
		'=========================================================================================
		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		'----------------------------------------------------------------------------------
		' Create a 4" extension outside of the neckline
		Dim dpCenter As modStructures.Point2d
		Dim dCB As Double
		dCB = modStructures.udtMeas.Cb
		' Only yoke styles draw a separate back neckline and center back here, followed by a reset
		' to the back layer.
		If modStructures.udtStyle.FYoke Then
			GetExtensions(0, BExtension)

			' Draw the back neckline
			modNecklineShapesBack.DrawBackNeckline(BackFinLength, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			modNecklineClosuresBack.DrawCenterBack(BackFinLength, HemAllowance, BExtension, modLayerConstants.lyUBack, modLayerConstants.colUBack)

			' Back layer
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
			gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		End If

		' A straight fit copies the front arm-depth height; other fits size it from the front
		' side-seam length.
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		' Draw side seam line to waist
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' For a straight fit the side waist moves under the arm point but keeps its height, so
			' a vertical seam is drawn down to it.
			BSideWaist.X = BArmDepth.X
		End If

		' Back neckpoint
		dpCenter.X = modGlobals.gdpBNeckPt.X
		dpCenter.Y = modGlobals.gdpBNeckPt.Y

		' Back shoulder point
		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		modDrawShoulderlines.DrawBackShoulderLine(dpCenter, ShoulderPt)

		' Calculate the armhole mid point
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		' Back armscye top: BChestWidth - 0.375 across from the shoulder, halfway down to arm
		' depth, plus BChestLevel.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

		' Draw the back armhole curve ****
		modArmholeCalculations.DrawBackArmhole(dpCenter, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

		' The first half's side seam is drawn for every fit and sweep.
		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		'----------------------------------------------------------------------------------
		' Make the other half
		giBBodySide = modBBPieceConstants.ciRight

		' Reflected arm point: gdBodyWidth 10 and BChest 4 give -14.
		LBArmDepth.X = -(modGlobals.gdBodyWidth + BChest)
		LBArmDepth.Y = BArmDepth.Y

		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit puts the reflected waist under its arm point; other fits place it
			' BHip - 0.75 past center back.
			LBSideWaist.X = LBArmDepth.X
		Else
			' For any other waist style
			LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))
		End If
		LBSideWaist.Y = BSideWaist.Y

		' dpCenter is reused for the reflected neck point. Only its X is recomputed from the
		' global neck point, so its Y stays the first half's back neck height.
		dpCenter.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(modGlobals.gdpBNeckPt.X)))

		' The reflected shoulder is computed from the global shoulder point, with its Y taken from
		' that point.
		ShoulderPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(modGlobals.gdpBShldPt.X)))
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		LUArmMid.X = ShoulderPt.X + 0.125
		LUArmMid.Y = ShoulderPt.Y - 0.75

		LArmscyeTop.X = LUArmMid.X + 0.25 + udtSetting.BChestWidth
		' The reflected upper guide and armscye top use positive offsets, mirroring the first
		' half, and share its armscye height.
		LArmscyeTop.Y = ArmscyeTop.Y

		' The reflected shoulder is a straight line from the reflected neck point.
		modFunctionCalls.AddLineBP(dpCenter, ShoulderPt)

		modArmholeCalculations.DrawBackArmhole(dpCenter, ShoulderPt, LBArmDepth, LUArmMid, LArmscyeTop)

		modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(LBSideWaist, BHip)
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' Write text on pattern
		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		' The label sits 3 in from center back and 2 above Depth.
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' The separation X offset is kept in gdBackXOffset.
		gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws the front with one shoulder cut out. The right half is built as usual, but its neck
	''' end moves along the shoulder line, so the stored shoulder length shrinks. The left half has
	''' no shoulder: a neckline arc runs from the right neck point to the mirrored armscye top. A
	''' separate front strap on lyUSFront fills the cut between the mirrored shoulder and armhole.
	''' </summary>
	Friend Sub SheathShoulderCutOutFront()
		'=========================================================================================
		' SUB NAME:     SheathShoulderCutOutFront()
		'
		' Written On:   March 21, 2011
		' Revised On:   August 6, 2012
		' Purpose:      Draws the front of the shoulder cut out sheath and its front strap.
		'=========================================================================================

		Try
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			giFBodySide = modFBPieceConstants.ciRight

			' Calculate body and skirt fin lengths
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			' The dart apex is fetched first; it is mirrored below before the upper darts are
			' computed.
			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			' Calculate the bust cup adjustment
			modDartCalculations.BustCupAdjustment(BustAdj)

			' Calculate chest, waist and hip sizes
			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the front neckline to shoulder point
			modNecklineCalculations.CalcNeckline()

			' Find the front neck to shoulder point
			modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

			' Calculate the side bust dart
			Depth = modStructures.udtMeas.Cb / 2
			' Depth is set here and the side bust dart is computed after the neckline points,
			' unlike SheathFront.
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			' The arm point rises by twice the bust adjustment after the side dart is placed.
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y
			' Only a positive ShoulderLength nudges the shoulder 0.25 higher before the pivot.
			If modStructures.udtSetting.ShoulderLength > 0 Then
				ShoulderPt.Y = modGlobals.gdpFShldPt.Y + 0.25 ' Modify a bit to clean up intersection
			End If
			modCalculations.Locate(ShoulderPt, NeckPt, -modStructures.udtSetting.ShoulderLength, ShoulderPt)

			' Locate the midpoint on the shoulder line
			modCalculations.LocateMid(ShoulderPt, NeckPt, NeckPt)
			' NeckPt has just been replaced by the LocateMid result between ShoulderPt and NeckPt.
			' So gdFShLth runs from that point to the shoulder, and SheathShoulderCutOutBack and
			' the strap below use this length.
			modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' Armscye top: halfway between shoulder and arm depth heights, plus FChestLevel, and
			' FChestWidth - 0.375 out from the shoulder.
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 0.25

			RArmscyeTop.X = -ArmscyeTop.X
			RArmscyeTop.Y = ArmscyeTop.Y

			RArmscyeBottom.X = RArmscyeTop.X
			' The mirrored points are copied before CalcUpperFrontDarts runs, so the mirrored
			' bottom armscye point stays equal to the mirrored top even when the right half gets a
			' dart gap.
			RArmscyeBottom.Y = RArmscyeTop.Y

			RFArmDepth.X = -FArmDepth.X
			RFArmDepth.Y = FArmDepth.Y

			RFSideWaist.X = -FSideWaist.X
			RFSideWaist.Y = FSideWaist.Y

			RFUDartPoint.X = -FUDartPoint.X
			RFUDartPoint.Y = FUDartPoint.Y

			RUArmMid.X = -UarmMid.X
			RUArmMid.Y = UarmMid.Y

			RLArmMid.X = -LArmMid.X
			RLArmMid.Y = LArmMid.Y

			' FDarts 4 to 7 compute the shoulder and armhole dart gap on the right half; other
			' values give coinciding armscye points.
			Select Case udtStyle.FDarts

				Case 4 To 7

					modDrawBodiceDarts.CalcUpperFrontDarts(
						NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft,
						ArmscyeTop, ArmscyeBottom)


				Case Else
					ArmscyeBottom.X = ArmscyeTop.X
					ArmscyeBottom.Y = ArmscyeTop.Y

			End Select

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

			modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

			' For both U-shape bust dart types, a straight fit moves the waist onto SideBottom in
			' X and Y. The lower seam then has zero length, and the stored length is the upper
			' part only.
			Select Case udtStyle.FDarts

				Case modDartConstants.ciBUdartUShape_R

					'---------------------------------------------------------------------------------------
					' R Dart from Bottom of Dart Point down to Waist (L Dart)
					' De Winter Type R Dart, R Dart is similar to the C Dart, except that the
					'    vertical (R Dart) leg of the dart just goes straight down to the waist.
					'
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				Case modDartConstants.ciBUdartUShape_xL

					'---------------------------------------------------------------------------------------
					' L Dart from Top of Dart Point across to ArmHole, then down to Waist (C Dart)
					' De Winter Type L Dart
					'
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				' Without a U-shape bust dart, a straight fit moves only the waist X under the arm
				' point, and one side seam is drawn and measured.
				Case Else
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = FArmDepth.X
					End If

					modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

					modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				' The right skirt continues from FSideWaist.
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' Left half from here: the side dart legs are negated in place and the mirrored neck
			' and shoulder points are set for the strap.
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			RNeckPt.X = -NeckPt.X
			RNeckPt.Y = NeckPt.Y

			RShoulderPt.X = -ShoulderPt.X
			RShoulderPt.Y = ShoulderPt.Y

			SideTop.X = -SideTop.X
			SideBottom.X = -SideBottom.X

			SideDartPt.X = -SideDartPt.X

			SideDartCenter.X = -SideDartCenter.X

			'****************************************************************
			' Draw the neckline across to the armhole
			dpP0.X = RArmscyeTop.X - 0.25
			dpP0.Y = RArmscyeTop.Y
			' The left neckline is one arc from the right half's moved neck point through a
			' control 0.25 toward center from the mirrored armscye top, ending at that point.
			modFunctionCalls.AddArcBP(NeckPt, dpP0, RArmscyeTop)
			' The neckline arc just added is the entity marked with SetDoNotCopyXData.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)
			modMarkings.FilledRectangleMarking(RArmscyeTop)
			' gdFNeckLength is this arc's length, and a filled rectangle notches its end at the
			' armscye top.
			gdFNeckLength = modCalculations.LENGTHOFARC(NeckPt, dpP0, RArmscyeTop)

			' The left lower armhole runs from the mirrored armscye top down to the mirrored arm
			' point.
			modFunctionCalls.AddArcBP(RArmscyeTop, RLArmMid, RFArmDepth)

			' Draws the bust point
			modMarkings.DrawBustPt(BustAdj)

			Select Case udtStyle.FDarts

				' For U-shape bust darts the left side seam is broken at the dart. A straight fit
				' moves the waist onto SideBottom and draws no lower seam line; other fits draw
				' SideBottom to the mirrored waist.
				Case modDartConstants.ciBUdartUShape_R, modDartConstants.ciBUdartUShape_xL

					modDrawBodiceDarts.DrawFrontUpperDarts(
						modGlobals.gdpFNeckPt, RFUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, RArmscyeTop, RArmscyeBottom,
						SideDartCenter, SideDartPt, RFArmDepth)

					modFunctionCalls.AddLineBP(RFArmDepth, SideTop)

					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						RFSideWaist.X = SideBottom.X
						RFSideWaist.Y = SideBottom.Y
					Else
						modFunctionCalls.AddLineBP(SideBottom, RFSideWaist)
					End If

				Case Else

					' Other dart types draw one straight left side seam.
					modFunctionCalls.AddLineBP(RFArmDepth, RFSideWaist)
			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' The torso darts run a second time, now under the left body side.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(RFSideWaist, FHip)
			End If


			'****************************************************************
			' Draw the straps
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUSFront)
			' The front strap goes on its own layer: the mirrored upper armhole, the mirrored
			' shoulder line, and a lower edge that follows the neckline curve.
			gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)

			modFunctionCalls.AddArcBP(RShoulderPt, RUArmMid, RArmscyeTop)

			modFunctionCalls.AddLineBP(RShoulderPt, RNeckPt)

			dpP0.X = RArmscyeTop.X - 0.25
			dpP0.Y = RArmscyeTop.Y
			' LocatePtArc gets the neckline arc's end, control and neck points and the shoulder
			' length gdFShLth; P0 is its result.
			modFunctionCalls.LocatePtArc(RArmscyeTop, dpP0, NeckPt, gdFShLth, P0)

			' The strap's lower edge reuses the neckline arc's control point, running from P0 to
			' the armscye top. A filled rectangle notch there matches the one on the front.
			modFunctionCalls.AddArcBP(P0, dpP0, RArmscyeTop)

			modMarkings.FilledRectangleMarking(RArmscyeTop)

			' The strap closes with a line from P0 back to the mirrored neck point.
			modFunctionCalls.AddLineBP(P0, RNeckPt)

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'

			' Front layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				' Seams are added separately for the front layer and the strap layer.
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Front strap layer
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUSFront, modLayerConstants.colUSFront, True)
			End If

			' Write text on pattern
			dpP0.X = FArmDepth.X + 4.0#
			' The front label sits 4 in from the arm point at arm-depth height.
			dpP0.Y = FArmDepth.Y
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

			' Write text on pattern
			dpP0.X = RNeckPt.X + 0.25
			' The strap label sits 0.25 right of and 1 below the mirrored neck point.
			dpP0.Y = RNeckPt.Y - 1
			modGlobals.gsPieceName = "Front Strap"
			modText.DrawText(dpP0, modLayerConstants.lyUSFront)

			' Separate the pieces
			dpP0.X = 0
			dpP0.Y = 3
			' Only the strap is separated here, 3 upward.
			modMarkings.SeparatePieces(modLayerConstants.lyUSFront, dpP0)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try
	End Sub


	''' <summary>
	''' Draws the back with one shoulder cut out. The first half's shoulder is resized to the
	''' front's stored length and gets the usual armhole, side seam and skirt. On the reflected half
	''' the shoulder is replaced by a neckline arc from the back neck point to the reflected armscye
	''' top. A back strap on lyUSBack fills the cut. There is no Try block.
	''' </summary>
	Friend Sub SheathShoulderCutOutBack()
		'=========================================================================================
		' SUB NAME:     SheathShoulderCutOutBack()
		'
		' Written On:   March 21, 2011
		' Revised On:   August 6, 2012
		' Purpose:      Draws the back of the shoulder cut out sheath and its back strap.
		'=========================================================================================
		Dim dpBNeckPt As modStructures.Point2d
		Dim dCB As Double

		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		modGlobals.giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		dCB = modStructures.udtMeas.Cb

		'**************************************************************************************
		' Calculate the back armdepth
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit copies the front arm-depth height; other fits size it from the front
			' side-seam length.
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y ' Back Armdepth is same as the front
		Else
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		'----------------------------------------------------------------------------------
		' Create the neck shoulder line
		'
		' Back neckpoint
		dpBNeckPt.X = modGlobals.gdpBNeckPt.X
		dpBNeckPt.Y = modGlobals.gdpBNeckPt.Y

		' Back shoulder point
		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		' Locate gets the back shoulder point, the back neck point and gdFShLth, and its result
		' replaces dpBNeckPt, so the back neck end moves to match the front's shortened shoulder.
		modCalculations.Locate(ShoulderPt, dpBNeckPt, gdFShLth, dpBNeckPt)
		modFunctionCalls.AddLineBP(dpBNeckPt, ShoulderPt)

		'----------------------------------------------------------------------------------
		' Calculate the armhole mid point
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		' Back armscye top: BChestWidth - 0.375 across from the shoulder, halfway down to arm
		' depth, plus BChestLevel.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

		' Draw the back armhole curve ****
		modArmholeCalculations.DrawBackArmhole(dpBNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

		' Draw side seam line to waist
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' For a straight fit the side waist moves under the arm point.
			BSideWaist.X = BArmDepth.X
		End If

		' Mermaid and asymmetric side sweeps always draw the first half's side seam. The trapeze
		' sweep draws it for fitted and baseball waists; otherwise it moves the waist point onto
		' the arm point so the skirt starts there. Other sweeps draw no seam here.
		Select Case udtStyle.HemlineSweep

			Case modHemlineConstants.ciMermaidCurveSide, modHemlineConstants.ciAsymmetricSide

				modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

			Case modHemlineConstants.ciTrapezeCurveForm
				If (udtStyle.WaistFit = modGarmentSpecs.ciFittedWaistLine) Or (udtStyle.WaistFit = modGarmentSpecs.ciBaseballWaistLine) Then
					modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
				Else
					BSideWaist.X = BArmDepth.X
					BSideWaist.Y = BArmDepth.Y
				End If
		End Select

		'----------------------------------------------------------------------------------
		' Draw the back waist darts
		'----------------------------------------------------------------------------------
		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		'----------------------------------------------------------------------------------
		' Set the body side
		modGlobals.giBBodySide = modBBPieceConstants.ciRight

		'----------------------------------------------------------------------------------
		LBArmDepth.X = -(modGlobals.gdBodyWidth + BChest)

		' Reflected arm point: gdBodyWidth 10 and BChest 4 give -14.
		LBArmDepth.Y = BArmDepth.Y


		' A straight fit puts the reflected waist onto the reflected arm point itself, in X and Y.
		' Other fits follow the fitted and baseball rules and take their height from the first
		' half's side waist.
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			LBSideWaist.X = LBArmDepth.X
			LBSideWaist.Y = LBArmDepth.Y
		Else

			' For any other waist style
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciFittedWaistLine

					If udtStyle.NumBTorsoDarts > 0 Then
						LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))
					Else
						LBSideWaist.X = -(modGlobals.gdBodyWidth + BWaist)
					End If

				Case modGarmentSpecs.ciBaseballWaistLine
					LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))

			End Select

			LBSideWaist.Y = BSideWaist.Y

		End If

		' Neck and shoulder are reflected about center back from the moved neck point and the
		' shoulder point.
		LNeckPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(dpBNeckPt.X)))

		LNeckPt.Y = dpBNeckPt.Y

		LShoulderPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(ShoulderPt.X)))

		LShoulderPt.Y = ShoulderPt.Y

		LUArmMid.X = LShoulderPt.X + 0.125
		LUArmMid.Y = LShoulderPt.Y - 0.75

		' The reflected upper guide and armscye top use positive offsets and the first half's
		' armscye height. LLArmMid sits 0.25 below the armscye top.
		LArmscyeTop.X = LUArmMid.X + 0.25 + udtSetting.BChestWidth
		LArmscyeTop.Y = ArmscyeTop.Y

		LLArmMid.X = LArmscyeTop.X
		LLArmMid.Y = LArmscyeTop.Y - 0.25


		' Draw the neckline across to the armhole
		dpP0.X = LArmscyeTop.X + 0.25
		dpP0.Y = LArmscyeTop.Y
		' The cut-out neckline runs from the moved back neck point through a control 0.25 right of
		' the reflected armscye top, ending at that point.
		modFunctionCalls.AddArcBP(dpBNeckPt, dpP0, LArmscyeTop)
		' The neckline arc just added is the entity marked with SetDoNotCopyXData.
		bReturnVal = gActiveCAD.Last(glEHandle0)
		modAAConvertXData.SetDoNotCopyXData(glEHandle0)
		modMarkings.FilledCircleMarking(LArmscyeTop)
		' The back neckline arc length goes to gdBNeckLength; a filled circle notches the armscye
		' top, and the strap repeats the same notch.
		gdBNeckLength = modCalculations.LENGTHOFARC(dpBNeckPt, dpP0, LArmscyeTop)

		' The reflected lower armhole and side seam follow.
		modFunctionCalls.AddArcBP(LArmscyeTop, LLArmMid, LBArmDepth)


		modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)

		' Draw the darts
		If udtStyle.NumBTorsoDarts > 0 Then
			' The back darts run a second time, now under the right body side.
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(LBSideWaist, BHip)
		End If


		' Draw the back strap
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUSBack)
		' The back strap goes on its own layer: the reflected shoulder line and upper armhole,
		' then a lower edge along the neckline curve.
		gActiveCAD.SetColor(-1, modLayerConstants.colUSBack)

		modFunctionCalls.AddLineBP(LNeckPt, LShoulderPt)

		modFunctionCalls.AddArcBP(LShoulderPt, LUArmMid, LArmscyeTop)

		modMarkings.FilledCircleMarking(LArmscyeTop)

		dpP0.X = LArmscyeTop.X + 0.25
		dpP0.Y = LArmscyeTop.Y
		' LocatePtArc gets the neckline arc's points and the front shoulder length, and P0 is its
		' result.
		modFunctionCalls.LocatePtArc(LArmscyeTop, dpP0, dpBNeckPt, gdFShLth, P0)

		' The strap's lower edge reuses the neckline control point, running from the armscye top
		' to P0, and closes with a line to the reflected neck point.
		modFunctionCalls.AddArcBP(LArmscyeTop, dpP0, P0)

		modFunctionCalls.AddLineBP(P0, LNeckPt)

		' Write text on pattern
		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		' The back label sits 3 in from center back and 2 above Depth.
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' Write text on pattern
		dpP0.X = LShoulderPt.X + 0.25
		' The strap label sits 0.25 right of and 1 below the reflected shoulder point.
		dpP0.Y = LShoulderPt.Y - 1
		modGlobals.gsPieceName = "Back Strap"
		modText.DrawText(dpP0, modLayerConstants.lyUSBack)

		' Add the seamlines
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' Seams are added separately for the back layer and the strap layer.
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUSBack, modLayerConstants.colUSBack, True)
		End If

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' The back X offset is kept in gdBackXOffset.
		modGlobals.gdBackXOffset = dpP0.X

		' The strap is separated with the same X offset as the back but a Y of 3.
		dpP0.Y = 3
		modMarkings.SeparatePieces(modLayerConstants.lyUSBack, dpP0)

	End Sub


	''' <summary>
	''' Draws a front whose shoulder line runs level from the neck point past the shoulder by
	''' SleeveLength, so the sleeve part is cut with the bodice. The side drops straight from that
	''' end to Y 5, then curves or runs to the side waist. On the left half a neckline arc runs from
	''' the right neck point to the mirrored arm point, followed by the side seam, darts and skirt.
	''' </summary>
	Friend Sub SheathShoulderDrapeFront()
		'=========================================================================================
		' SUB NAME:     SheathShoulderDrapeFront()
		'
		' Written On:   August 9, 2014
		' Purpose:      Allows the sleeve to hang down on the side of the arm like the off the shoulder
		'					cowl neck sleeve
		'=========================================================================================
		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			' Calculate body and skirt fin lengths
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			' Here the bust adjustment comes before the front dart points.
			modDartCalculations.BustCupAdjustment(BustAdj)

			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the front and back neckline points for the x and y axis
			modNecklineCalculations.CalcNeckline()

			' Calculate the neck shoulder points
			modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

			' Depth is set as in the other routines.
			Depth = modStructures.udtMeas.Cb / 2

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			' Apply the bust cup adjustment
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y

			' Draws the bust point
			modMarkings.DrawBustPt(BustAdj)

			' Draw the shoulder line
			ShoulderPt.X = modGlobals.gdpFShldPt.X - modStructures.udtSetting.SleeveLength
			' The new shoulder end lies SleeveLength beyond the original shoulder X, at neck
			' height. A shoulder at X -7 and SleeveLength 10 give X -17.
			ShoulderPt.Y = modGlobals.gdpFNeckPt.Y
			modFunctionCalls.AddLineBP(modGlobals.gdpFNeckPt, ShoulderPt)
			' The level shoulder line just added is the entity marked with SetDoNotCopyXData.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			modAAConvertXData.SetDoNotCopyXData(glEHandle0)

			' Determine the cowl neckline shoulder length
			gdFShLth = modCalculations.LINELENGTH(gdpFNeckPt, ShoulderPt)
			' The level line's length is stored as both the front shoulder length and the sleeve
			' overarm length.
			gdSleeveOverarmLength = gdFShLth

			' LegLength is the original neck-to-shoulder distance.
			LegLength = modCalculations.LINELENGTH(gdpFNeckPt, gdpFShldPt)
			' Locate places P0 from the neck point along the new line using LegLength, and P1
			' using SleeveLength less 2. Each gets a filled circle, and the drape back marks the
			' same distances.
			modCalculations.Locate(gdpFNeckPt, ShoulderPt, LegLength, P0)
			modMarkings.FilledCircleMarking(P0)
			modCalculations.Locate(gdpFNeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength - 2.0#, P1)
			modMarkings.FilledCircleMarking(P1)

			' Draw the side line to the waist
			dpP0.X = ShoulderPt.X
			' The side drops vertically from the shoulder end to Y 5.
			dpP0.Y = 5.0#
			modFunctionCalls.AddLineBP(ShoulderPt, dpP0)
			dpP0.X = ShoulderPt.X
			dpP0.Y = 5.0#
			dpP1.X = ShoulderPt.X + 0.25
			dpP1.Y = 5.0#
			' If that point already shares the side-waist X, the side continues as a line.
			' Otherwise an arc runs to the side waist through a control 0.25 toward center front.
			' The test is exact equality of Doubles.
			If dpP0.X = FSideWaist.X Then
				modFunctionCalls.AddLineBP(dpP0, FSideWaist)
			Else
				modFunctionCalls.AddArcBP(dpP0, dpP1, FSideWaist)
			End If

			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' Left half from here, mirrored across center front.
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			RNeckPt.X = -NeckPt.X
			RNeckPt.Y = NeckPt.Y

			' Front shoulder point in bound with the neckhole
			RShoulderPt.X = -ShoulderPt.X
			RShoulderPt.Y = ShoulderPt.Y

			RArmscyeTop.X = -ArmscyeTop.X
			RArmscyeTop.Y = ArmscyeTop.Y

			RArmscyeBottom.X = RArmscyeTop.X
			RArmscyeBottom.Y = RArmscyeTop.Y

			RFArmDepth.X = -FArmDepth.X
			RFArmDepth.Y = FArmDepth.Y

			' Front side seam point
			RFSideWaist.X = -FSideWaist.X
			RFSideWaist.Y = FSideWaist.Y

			' Front upper dart point
			RFUDartPoint.X = -FUDartPoint.X
			RFUDartPoint.Y = FUDartPoint.Y

			RUArmMid.X = -UarmMid.X
			RUArmMid.Y = UarmMid.Y

			RLArmMid.X = -LArmMid.X
			RLArmMid.Y = LArmMid.Y

			' The side dart legs are negated in place for the left dart and side seam.
			SideTop.X = -SideTop.X

			SideBottom.X = -SideBottom.X

			SideDartPt.X = -SideDartPt.X

			SideDartCenter.X = -SideDartCenter.X

			dpP0.X = RFArmDepth.X - 0.25
			' The left neckline arc runs from the right neck point through a control 0.25 toward
			' center from the mirrored arm point, ending there. Its length becomes gdFNeckLength.
			dpP0.Y = RFArmDepth.Y

			modFunctionCalls.AddArcBP(NeckPt, dpP0, RFArmDepth)
			gdFNeckLength = modCalculations.LENGTHOFARC(NeckPt, dpP0, RFArmDepth)

			' Draws the bust
			modMarkings.DrawBustPt(BustAdj)

			Select Case udtStyle.FDarts

				' For U-shape bust darts the left side seam is broken at the dart, and the stored
				' length is the sum of both parts; otherwise one straight seam is drawn and
				' measured.
				Case modDartConstants.ciBUdartUShape_R, modDartConstants.ciBUdartUShape_xL

					modDrawBodiceDarts.DrawFrontUpperDarts(modGlobals.gdpFNeckPt, RFUDartPoint, SideTop, SideBottom, ShoulderLeft,
							ShoulderRight, RArmscyeTop, RArmscyeBottom, SideDartCenter, SideDartPt, RFArmDepth)

					modFunctionCalls.AddLineBP(RFArmDepth, SideTop)

					LegLength = modCalculations.LINELENGTH(RFArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, RFSideWaist)
					gdFSideseamLength =
						LegLength + modCalculations.LINELENGTH(SideBottom, RFSideWaist)

				Case Else

					modFunctionCalls.AddLineBP(RFArmDepth, RFSideWaist)
					gdFSideseamLength = modCalculations.LINELENGTH(RFArmDepth, RFSideWaist)

			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' The torso darts run a second time, now under the left body side.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				' The left skirt starts from the mirrored side waist.
				modSheathSkirts.DrawSheathFrontSkirt(RFSideWaist, FHip)
			End If

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Write text on pattern
			dpP0.X = FArmDepth.X + 4.0#
			' The label sits 4 in from the arm point at arm-depth height.
			dpP0.Y = FArmDepth.Y
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try
	End Sub


	''' <summary>
	''' Draws the back for the shoulder drape. The back shoulder line is made level at neck height
	''' and resized to the front shoulder length, with the same two circle marks. The side drops to
	''' Y 5 and then runs to the side waist. The reflected half is a neckline arc from the back neck
	''' point to the reflected arm point plus its side seam and skirt. There is no Try block.
	''' </summary>
	Friend Sub SheathShoulderDrapeBack()
		'=========================================================================================
		' SUB NAME:     SheathShoulderDrapeBack()
		'
		' Written On:   August 9, 2014
		' Purpose:      Draws the back of the shoulder drape sheath.
		'=========================================================================================
		Dim dpBNeckPt As modStructures.Point2d
		Dim dCB As Double

		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		dCB = modStructures.udtMeas.Cb

		'----------------------------------------------------------------------------------
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit copies the front arm-depth height; other fits size it from the front
			' side-seam length.
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			'--------------------------------------------------------------------------------------
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		' Back neckpoint
		dpBNeckPt.X = modGlobals.gdpBNeckPt.X
		dpBNeckPt.Y = modGlobals.gdpBNeckPt.Y

		' Back shoulder point
		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		' The global back shoulder point is set to neck height, so the shoulder located next lies
		' on a level line. Later readers of gdpBShldPt see the changed height.
		gdpBShldPt.Y = gdpBNeckPt.Y

		' Draw the shoulder line
		modCalculations.Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
		' Locate gets the back neck point, the levelled shoulder point and the front's gdFShLth,
		' so the back shoulder line has the front's length; its result replaces ShoulderPt.
		modFunctionCalls.AddLineBP(gdpBNeckPt, ShoulderPt)

		' Mark the cowl neckline shoulder length
		LegLength = modCalculations.LINELENGTH(gdpFNeckPt, gdpFShldPt)
		modCalculations.Locate(gdpBNeckPt, ShoulderPt, LegLength, P0)
		modMarkings.FilledCircleMarking(P0)
		modCalculations.Locate(gdpBNeckPt, ShoulderPt, modStructures.udtSetting.SleeveLength - 2.0#, P1)
		modMarkings.FilledCircleMarking(P1)

		' Draw the side line to the waist
		dpP1.X = ShoulderPt.X
		dpP1.Y = 5.0#
		' The vertical drop from the shoulder end to Y 5 is the entity marked with
		' SetDoNotCopyXData.
		modFunctionCalls.AddLineBP(ShoulderPt, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		modAAConvertXData.SetDoNotCopyXData(glEHandle0)
		dpP0.X = ShoulderPt.X
		dpP0.Y = 5.0#
		dpP1.X = ShoulderPt.X - 0.25
		dpP1.Y = 5.0#
		' If the drop ends at the side-waist X, a line continues down. Otherwise an arc runs
		' through a control 0.25 toward center back. The test is exact equality of Doubles.
		If dpP0.X = BSideWaist.X Then
			modFunctionCalls.AddLineBP(dpP0, BSideWaist)
		Else
			modFunctionCalls.AddArcBP(dpP0, dpP1, BSideWaist)
		End If

		'----------------------------------------------------------------------------------
		' Draw the darts
		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		'----------------------------------------------------------------------------------
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		'----------------------------------------------------------------------------------
		' Make the other half
		giBBodySide = modBBPieceConstants.ciRight

		' Make the back side line
		LBArmDepth.X = -(modGlobals.gdBodyWidth + BChest)
		' Reflected arm point: gdBodyWidth 10 and BChest 4 give -14.
		LBArmDepth.Y = BArmDepth.Y

		' A straight fit puts the reflected waist under the arm point; other fits place it BHip -
		' 0.75 past center back.
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			LBSideWaist.X = LBArmDepth.X

		Else
			' For any other waist style
			LBSideWaist.X = -(modGlobals.gdBodyWidth + (BHip - 0.75))

		End If
		LBSideWaist.Y = BSideWaist.Y

		LNeckPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(dpBNeckPt.X)))

		LNeckPt.Y = dpBNeckPt.Y
		LShoulderPt.X = -(modGlobals.gdBodyWidth + (modGlobals.gdBodyWidth - Math.Abs(ShoulderPt.X)))

		LShoulderPt.Y = ShoulderPt.Y
		LUArmMid.X = LShoulderPt.X + 0.125
		LUArmMid.Y = LShoulderPt.Y - 0.75

		LArmscyeTop.X = LUArmMid.X + 0.25 + udtSetting.BChestWidth
		LArmscyeTop.Y = ArmscyeTop.Y

		' The reflected neckline arc runs from the back neck point through a control 0.25 toward
		' center back from the reflected arm point, ending there. Its length becomes
		' gdBNeckLength.
		dpP0.X = LBArmDepth.X + 0.25
		dpP0.Y = LBArmDepth.Y

		modFunctionCalls.AddArcBP(dpBNeckPt, dpP0, LBArmDepth)
		gdBNeckLength = modCalculations.LENGTHOFARC(dpBNeckPt, dpP0, LBArmDepth)

		' Draw the side seam line
		modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(LBSideWaist, BHip)
		End If

		' Add the seamlines
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' Write text on pattern
		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		' The label sits 3 in from center back and 2 above Depth.
		dpP0.Y = Depth + 2
		modGlobals.gsPieceName = "Back"
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' The back X offset is kept in gdBackXOffset.
		modGlobals.gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws one back half for the tank. Its armhole is built from two arcs that meet at a point
	''' halfway down and halfway across, not from the DrawBackArmhole helper. The side seam, darts,
	''' skirt, seams, label and separation follow. There is no Try block.
	''' </summary>
	Friend Sub SheathTankBack()
		'=========================================================================================
		' SUB NAME:     SheathTankBack()
		'
		' Written On:   07/17/2022
		' Purpose:      Draws the back of the tank sheath.
		'=========================================================================================
		Dim dpCenter As modStructures.Point2d

		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		'----------------------------------------------------------------------------------
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit copies the front arm-depth height; other fits size it from the front
			' side-seam length.
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			'--------------------------------------------------------------------------------------
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If


		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' For a straight fit the side waist moves under the arm point but keeps its height, so
			' a vertical seam is drawn down to it.
			BSideWaist.X = BArmDepth.X
		End If

		' The back neckline is drawn first, then the back layer is set again before the shoulder
		' line.
		modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, modLayerConstants.lyUBack, modLayerConstants.colUBack)

		modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Back neckpoint
		dpCenter.X = modGlobals.gdpBNeckPt.X
		dpCenter.Y = modGlobals.gdpBNeckPt.Y

		' Back shoulder point
		ShoulderPt.X = modGlobals.gdpBShldPt.X
		ShoulderPt.Y = modGlobals.gdpBShldPt.Y

		modDrawShoulderlines.DrawBackShoulderLine(dpCenter, ShoulderPt)

		' Calculate the armhole mid point
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + modStructures.udtSetting.BChestWidth
		' ArmscyeTop is computed here as in the other backs but is not passed to the tank armhole
		' arcs below.
		ArmscyeTop.Y = ShoulderPt.Y -
				((ShoulderPt.Y - BArmDepth.Y) / 2) + modStructures.udtSetting.BChestLevel

		' Locate the mid point of the armhole
		dpP0.X = ShoulderPt.X
		dpP0.Y = BArmDepth.Y
		' P0 starts as the midpoint between the shoulder and the point straight below it at
		' arm-depth height.
		modCalculations.LocateMid(ShoulderPt, dpP0, P0)

		dpP0.X = -modGlobals.gdBodyWidth
		dpP0.Y = BArmDepth.Y
		' P1 is the midpoint between center back and the arm point on the arm-depth line.
		modCalculations.LocateMid(dpP0, BArmDepth, P1)

		' P0 takes P1's X. With gdBodyWidth 10, arm X -6, shoulder Y 16 and arm Y 8, the meeting
		' point is (-8, 12).
		P0.X = P1.X


		dpP0.X = ShoulderPt.X - 0.5
		dpP0.Y = ShoulderPt.Y - 0.5
		' The upper arc runs from the shoulder through a control 0.5 left of and 0.5 below it to
		' the meeting point; its length goes to gdBArmTop.
		modFunctionCalls.AddArcBP(ShoulderPt, dpP0, P0)
		gdBArmTop = modCalculations.LENGTHOFARC(ShoulderPt, dpP0, P0)


		dpP0.X = BArmDepth.X - 0.25
		dpP0.Y = BArmDepth.Y
		' The lower arc runs from the meeting point through a control 0.25 toward center back from
		' the arm point. gdBArmLength is the sum of both arcs, e.g. 4 + 3.5 = 7.5.
		modFunctionCalls.AddArcBP(P0, dpP0, BArmDepth)
		gdBArmBot = modCalculations.LENGTHOFARC(P0, dpP0, BArmDepth)

		gdBArmLength = gdBArmTop + gdBArmBot

		' The side seam is drawn for every fit.
		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

		' Draw the darts
		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		' Add the seamlines
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		dpP0.X = -(modGlobals.gdBodyWidth - 1)
		' The label sits 1 in from center back at arm-depth height.
		dpP0.Y = BArmDepth.Y
		modGlobals.gsPieceName = "Back"
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' The back X offset is kept in gdBackXOffset.
		modGlobals.gdBackXOffset = dpP0.X

	End Sub


	''' <summary>
	''' Draws the bandeau front, which has no shoulder or armhole. The top edge is a level line at a
	''' raised arm depth, the center front comes from DrawAlternateCenterFront, and the side dart,
	''' side seam, torso darts and skirt follow as in the other fronts. Collar styles 12, 22 and 23
	''' put the top edge at arm depth; others add a 1 step above it.
	''' </summary>
	Friend Sub SheathBandeauFront()
		'=========================================================================================
		' SUB NAME:     SheathBandeauFront()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the front of the bandeau sheath.
		'=========================================================================================
		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' Body side in symmetry
			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			' The front and back extensions passed here go to the center-front and center-back
			' closure helpers; SheathBandeauBack passes the same BExtension field.
			modNecklineCalculations.GetExtensions(FExtension, BExtension)

			' Calculate body and skirt fin lengths
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			' Calculate the bust cup adjustment
			modDartCalculations.BustCupAdjustment(BustAdj)

			' Get the front dart points
			modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' Calculate the side bust dart
			modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

			' SideDartAngle is measured before the arm point moves below.
			SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

			' The arm point moves 0.5 toward center front and rises 2 x BustAdj + 0.5; BustAdj
			' 0.25 lifts it 1.0 in all.
			FArmDepth.X = FArmDepth.X + 0.5
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) + 0.5

			' Draw the center front line
			Dim dpCenter As modStructures.Point2d

			dpCenter.X = 0
			' The center-front closure starts at arm-depth height for collar styles 12, 22 and 23
			' and 1 higher for the others, matching the top edge drawn next.
			Select Case udtStyle.CollarStyle
				Case 12, 22, 23
					dpCenter.Y = FArmDepth.Y

				Case Else
					dpCenter.Y = FArmDepth.Y + 1

			End Select

			' The center-front closure takes the top point, fin length, front extension and hem
			' allowance.
			modNecklineClosuresFront.DrawAlternateCenterFront(
				dpCenter, FrontFinLength, FExtension, HemAllowance, modLayerConstants.lyUFront, modLayerConstants.colUFront)


			' Draws the bust
			modMarkings.DrawBustPt(BustAdj)

			' Draw Front bandeau line across the top of the pattern
			Select Case udtStyle.CollarStyle

				' These collar styles draw the top edge straight from center front to the arm
				' point.
				Case 12, 22, 23
					dpP0.X = 0
					dpP0.Y = FArmDepth.Y
					modFunctionCalls.AddLineBP(dpP0, FArmDepth)

				' Other styles draw the top edge 1 above arm depth, drop 1 at the side to the arm
				' point, and mark the arm-depth line from center front.
				Case Else
					dpP0.X = 0
					dpP0.Y = FArmDepth.Y + 1
					dpP1.X = FArmDepth.X
					dpP1.Y = FArmDepth.Y + 1
					modFunctionCalls.AddLineBP(dpP0, dpP1)

					dpP0.X = FArmDepth.X
					dpP0.Y = FArmDepth.Y + 1
					modFunctionCalls.AddLineBP(dpP0, FArmDepth)

					dpP0.X = 0
					dpP0.Y = FArmDepth.Y
					modMarkings.DrawMarkings(dpP0, FArmDepth)
			End Select

			' Both branches end with dpP0 on center front at arm-depth height, so gdFNeckLength is
			' the top edge width. An arm point at X -8.5 gives 8.5.
			modGlobals.gdFNeckLength = modCalculations.LINELENGTH(dpP0, FArmDepth)

			modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
				ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

			' The side-seam cases match SheathShoulderCutOutFront: U-shape bust darts split the
			' seam at the dart and sum its two parts, and a straight fit moves the waist onto
			' SideBottom.
			Select Case udtStyle.FDarts

				Case modDartConstants.ciBUdartUShape_R

					'---------------------------------------------------------------------------------------
					' R Dart from Bottom of Dart Point down to Waist (L Dart)
					' De Winter Type R Dart, R Dart is similar to the C Dart, except that the
					'    vertical (R Dart) leg of the dart just goes straight down to the waist.
					'
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				Case modDartConstants.ciBUdartUShape_xL

					'---------------------------------------------------------------------------------------
					' L Dart from Top of Dart Point across to ArmHole, then down to Waist (C Dart)
					' De Winter Type L Dart
					'
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = SideBottom.X
						FSideWaist.Y = SideBottom.Y
					End If

					modFunctionCalls.AddLineBP(FArmDepth, SideTop)

					modFunctionCalls.AddLineBP(SideBottom, FSideWaist)

					SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)

					SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)

					modGlobals.gdFSideseamLength = SideTopLength + SideBottomLength

				' Other dart types draw one seam; a straight fit moves only the waist X under the
				' arm point.
				Case Else
					'----------------------------------------------------------------------------------------
					If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
						FSideWaist.X = FArmDepth.X
					End If

					modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

					modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			End Select

			' Draws middle front waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				' Torso darts follow when the style asks for at least one front dart.
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			' Write text on pattern
			dpP0.X = FArmDepth.X + 4.0#
			' The label sits 4 in from the arm point and 2 below it.
			dpP0.Y = FArmDepth.Y - 2
			modGlobals.gsPieceName = "Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyUFront)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub


	''' <summary>
	''' Draws the bandeau back to match the front: a level top edge at the back arm depth, a center
	''' back from DrawAlternateCenterBack, the side seam, darts, skirt, seams, label and separation.
	''' Collar styles 12, 22 and 23 again put the top at arm depth and others 1 above. There is no
	''' Try block.
	''' </summary>
	Friend Sub SheathBandeauBack()
		'=========================================================================================
		' SUB NAME:     SheathBandeauBack()
		'
		' Written On:   February 16, 2021
		' Purpose:      Draws the back of the bandeau sheath.
		'=========================================================================================

		' Back layer
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUBack)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		' Body side in symmetry
		giBBodySide = modBBPieceConstants.ciLeft

		' Calculate body and skirt fin lengths
		modSheathHemlineShapes.GetSkirtFinLength(
			FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		modDartCalculations.GetChest(FChest, BChest)

		modDartCalculations.GetWaist(FWaist, BWaist)

		modDartCalculations.GetHip(FHip, BHip)
		modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'----------------------------------------------------------------------------------
		Depth = modStructures.udtMeas.Cb / 2

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest)

		BArmDepth.Y = Depth

		'----------------------------------------------------------------------------------
		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' A straight fit copies the front arm-depth height; other fits size it from the front
			' side-seam length.
			BArmDepth.Y = modGlobals.gdpFArmDepth.Y
		Else
			'--------------------------------------------------------------------------------------
			' For any other waist style
			modDartCalculations.CalcBackArmDepth(modGlobals.gdFSideseamLength, BSideWaist, BArmDepth)
		End If

		'----------------------------------------------------------------------------------
		BArmDepth.X = -(modGlobals.gdBodyWidth - BChest + 0.5)
		Dim dpCenter As modStructures.Point2d

		' BArmDepth has just moved 0.5 toward center back, after its height was set, matching the
		' front's 0.5 shift. gdBodyWidth 10 and BChest 4 give -6.5. The closure starts on center
		' back at X = -gdBodyWidth.
		dpCenter.X = -modGlobals.gdBodyWidth
		Select Case udtStyle.CollarStyle
			Case 12, 22, 23
				dpCenter.Y = BArmDepth.Y

			Case Else
				dpCenter.Y = BArmDepth.Y + 1

		End Select

		' BExtension is not set in this routine; the value passed is whatever the module field
		' holds, and SheathBandeauFront passes this field to GetExtensions.
		modNecklineClosuresBack.DrawAlternateCenterBack(
			dpCenter, BackFinLength, HemAllowance, BExtension, modLayerConstants.lyUBack, modLayerConstants.colUBack)


		Select Case udtStyle.CollarStyle
			Case 12, 22, 23

				dpP0.X = -modGlobals.gdBodyWidth
				dpP0.Y = BArmDepth.Y
				modFunctionCalls.AddLineBP(dpP0, BArmDepth)

			Case Else

				dpP0.X = -modGlobals.gdBodyWidth
				dpP0.Y = BArmDepth.Y + 1
				dpP1.X = BArmDepth.X
				dpP1.Y = BArmDepth.Y + 1
				modFunctionCalls.AddLineBP(dpP0, dpP1)

				dpP1.X = BArmDepth.X
				dpP1.Y = BArmDepth.Y + 1
				modFunctionCalls.AddLineBP(BArmDepth, dpP1)

				dpP0.X = -modGlobals.gdBodyWidth
				dpP0.Y = BArmDepth.Y
				modMarkings.DrawMarkings(dpP0, BArmDepth)
		End Select

		' In both branches dpP0 ends on center back at arm-depth height, so gdBNeckLength is the
		' back top edge width, e.g. -10 to -6.5 gives 3.5.
		gdBNeckLength = modCalculations.LINELENGTH(dpP0, BArmDepth)

		If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
			' For a straight fit the side waist moves under the shifted arm point.
			BSideWaist.X = BArmDepth.X
		End If

		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

		' Make the middle back waist darts
		If udtStyle.NumBTorsoDarts > 0 Then
			modSheathWaistDarts.SheathBackWaistDarts()
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
			modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip)
		End If

		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUBack, modLayerConstants.colUBack, True)
		End If

		' Write text on pattern
		dpP0.X = -(modGlobals.gdBodyWidth - 3)
		' The label sits 3 in from center back and 2 below arm depth.
		dpP0.Y = BArmDepth.Y - 2
		modGlobals.gsPieceName = "Back"
		modText.DrawText(dpP0, modLayerConstants.lyUBack)

		' Separate the pieces
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modLayerConstants.lyUBack, dpP0)
		' The back X offset is kept in gdBackXOffset.
		modGlobals.gdBackXOffset = dpP0.X
	End Sub


	''' <summary>
	''' Draws the chemise as one combined front and back piece laid side by side. Its outer edges
	''' sit 1.5 times gdBodyWidth beyond center front and beyond the arm point, since CROSSWIDTH 6
	''' times a quarter gives 1.5. Both armholes meet at the shared arm point. The routine then
	''' draws a shoulder strap piece on lyUCFront and adds a back binding facing and the chemise
	''' sleeve, each separated on its own layer. There is no Try block.
	''' </summary>
	Friend Sub ChemiseReine()
		'=========================================================================================
		' SUB NAME:     ChemiseReine()
		'
		' Written On:   April 4, 2022
		' Purpose:      Draws the chemise front/back piece, its shoulder strap, binding and sleeve.
		'=========================================================================================
		Const CROSSWIDTH As Double = 6.0#

		' These locals hide the module fields of the same names inside this routine, so the shared
		' neck points are left untouched.
		Dim BNeckPt As modStructures.Point2d
		Dim LNeckPt As modStructures.Point2d
		Dim LSideWaist As modStructures.Point2d
		Dim RSideWaist As modStructures.Point2d
		Dim RNeckPt As modStructures.Point2d
		Dim dpP3 As modStructures.Point2d
		Dim DBodyWidth As Double

		DBodyWidth = modStructures.udtMeas.Cb

		'----------------------------------------------------------------------------------
		modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
		modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

		' Calculate chest sizes for the front and back panels
		modDartCalculations.GetChest(FChest, BChest)

		' The hem line sits FinLength below the waist line at Y = 0; FinLength 30 gives Y -30.
		FrontFinLength = -udtSetting.FinLength

		' Depth is two thirds of Cf here (18 gives 12), and the arm point sits Armdrop below it at
		' X = -FChest.
		Depth = modStructures.udtMeas.Cf / 3 * 2

		FArmDepth.X = -FChest
		FArmDepth.Y = Depth - modStructures.udtSetting.Armdrop

		' Front base neck point
		LNeckPt.X = (modGlobals.gdBodyWidth * 0.25) * CROSSWIDTH
		LNeckPt.Y = modStructures.udtMeas.Cf - modStructures.udtSetting.FNeckDepth

		' Front hem point
		LSideWaist.X = LNeckPt.X
		' The front hem point lies straight below the front edge.
		LSideWaist.Y = FrontFinLength

		' Back base neck point
		RSideWaist.X = FArmDepth.X - (modGlobals.gdBodyWidth * 0.25) * CROSSWIDTH
		RSideWaist.Y = modStructures.udtMeas.Cb - modStructures.udtSetting.BNeckDepth

		' Back hem point
		RNeckPt.X = RSideWaist.X
		' The far hem point drops TrainLength more than the front hem; fin 30 and train 5 give Y
		' -35.
		RNeckPt.Y = FrontFinLength - udtSetting.TrainLength

		'***********************************************************************
		FSideHem.X = FArmDepth.X
		' FSideHem lies under the arm point at front hem height, and the two hem arcs meet between
		' it and the far hem point.
		FSideHem.Y = LSideWaist.Y

		modNecklineCalculations.CalcNeckline()

		' Find the front neck to shoulder point
		modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

		' Calculate the front armhole points
		modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)

		' Calculate the back armhole points
		modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, BNeckPt, LArmMid, BNeckPt)

		' Both top corners are lined up with ArmscyeTop height: the back strap point, and the far
		' edge top. The front edge top sits 3 lower.
		BNeckPt.Y = ArmscyeTop.Y

		RSideWaist.Y = BNeckPt.Y

		LNeckPt.Y = ArmscyeTop.Y - 3

		' The front edge is a drawn line from the front edge top to its hem point.
		modFunctionCalls.AddLineBP(LNeckPt, LSideWaist)

		' The far edge is a marking, not a line. With seams on, two more markings extend it
		' SeamAll above and below.
		modMarkings.DrawMarkings(RSideWaist, RNeckPt)

		If udtSetting.SeamAll > 0 Then
			dpP0.X = RSideWaist.X
			dpP0.Y = RSideWaist.Y + udtSetting.SeamAll
			modMarkings.DrawMarkings(RSideWaist, dpP0)

			dpP0.X = RNeckPt.X
			dpP0.Y = RNeckPt.Y - udtSetting.SeamAll
			modMarkings.DrawMarkings(RNeckPt, dpP0)
		End If

		' Top of strap
		dpP0.X = LNeckPt.X - 0.25
		' The front top edge arcs from the front edge top through a control 0.25 inward to
		' ArmscyeTop.
		dpP0.Y = LNeckPt.Y
		modFunctionCalls.AddArcBP(LNeckPt, dpP0, ArmscyeTop)

		' Draw the strap
		modFunctionCalls.LocatePtArc(ArmscyeTop, dpP0, LNeckPt, modStructures.udtSetting.StrapWidth, dpP0)
		modMarkings.FilledRectangleMarking(dpP0)

		' Draw the front shoulder line to the back point
		modFunctionCalls.AddLineBP(RSideWaist, BNeckPt)

		' Mark the back low strap point
		dpP0.X = BNeckPt.X - modStructures.udtSetting.StrapWidth
		' The back low strap point is notched with a filled circle StrapWidth left of BNeckPt.
		dpP0.Y = BNeckPt.Y
		modMarkings.FilledCircleMarking(dpP0)

		' Draw the armhole line
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		' The front armhole runs from ArmscyeTop through a guide 0.25 below it to the shared arm
		' point, with a rectangle notch at ArmscyeTop.
		modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

		' Mark the armpoint
		modMarkings.RectangleMarking(ArmscyeTop)

		' Draw the back armhole line
		LArmMid.X = BNeckPt.X
		LArmMid.Y = BNeckPt.Y - 0.25
		' The back armhole runs from BNeckPt through a guide 0.25 below it to the same arm point,
		' with a circle notch at BNeckPt.
		modFunctionCalls.AddArcBP(BNeckPt, LArmMid, FArmDepth)

		' Mark the armpoint
		modMarkings.CircleMarking(BNeckPt)

		'-------------------------------------------------------------------------------
		modFunctionCalls.AddLineBP(LSideWaist, FSideHem)
		' The front hem line ends under the arm point. The hem then curves in two arcs through P0,
		' the LocateMid result between FSideHem and the far hem point, to join the train.
		modCalculations.LocateMid(FSideHem, RNeckPt, P0)

		' Draw the side hem of the back
		dpP0.X = RNeckPt.X + 0.25
		dpP0.Y = RNeckPt.Y
		modFunctionCalls.AddArcBP(RNeckPt, dpP0, P0)

		' Draw the side hem of the front
		dpP0.X = FSideHem.X - 0.25
		dpP0.Y = FSideHem.Y
		modFunctionCalls.AddArcBP(FSideHem, dpP0, P0)

		'************************************************************************
		' Draw the waistline markings
		dpP2.X = LNeckPt.X
		dpP2.Y = 0
		dpP3.X = RSideWaist.X
		dpP3.Y = 0
		' Waist markings run across the whole width at Y 0 and at RaiseWaist, and a rectangle
		' marks Y -2.
		modMarkings.DrawMarkings(dpP2, dpP3)

		dpP2.X = LNeckPt.X
		dpP2.Y = modStructures.udtSetting.RaiseWaist
		dpP3.X = RSideWaist.X
		dpP3.Y = modStructures.udtSetting.RaiseWaist
		modMarkings.DrawMarkings(dpP2, dpP3)

		' Draw the zero marking
		dpP0.X = dpP2.X
		dpP0.Y = -2
		modMarkings.RectangleMarking(dpP0)

		'-----------------------------------------------------------------------
		' Write the pieces for output
		'
		' Write text on pattern
		dpP0.X = FArmDepth.X + 2.0#
		dpP0.Y = FArmDepth.Y
		' The label sits 2 toward the front edge from the arm point, at arm-depth height.
		gsPieceName = "Front/Back"
		DrawStyleText(dpP0, modLayerConstants.lyUFront)
		' The strap piece goes on its own layer.
		gActiveCAD.SetLayer(-1, modLayerConstants.lyUCFront)
		gActiveCAD.SetColor(-1, modLayerConstants.colUCFront)

		' Draw the lines
		dpP0.X = 0
		dpP0.Y = 0
		' Strap length is gdFArmTop + gdBArmTop + 3, e.g. 4.5 + 5.0 + 3 = 12.5. Its ends are
		' notched with a filled circle and a filled rectangle.
		dpP1.X = (gdFArmTop + gdBArmTop) + 3
		dpP1.Y = 0
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		modMarkings.FilledCircleMarking(dpP0)
		modMarkings.FilledRectangleMarking(dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = udtSetting.StrapWidth
		' The strap's end lines rise StrapWidth at X 0 and at the full length.
		modFunctionCalls.AddLineBP(dpP0, dpP1)

		' Far side line for the strap
		dpP0.X = (gdFArmTop + gdBArmTop) + 3
		dpP0.Y = 0
		dpP1.X = (gdFArmTop + gdBArmTop) + 3
		dpP1.Y = udtSetting.StrapWidth
		modFunctionCalls.AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = udtSetting.StrapWidth
		dpP1.X = ((gdFArmTop + gdBArmTop) + 3) / 2
		dpP1.Y = udtSetting.StrapWidth - 0.375
		dpP2.X = (gdFArmTop + gdBArmTop) + 3
		dpP2.Y = udtSetting.StrapWidth
		' The strap's top edge arcs from end to end and dips 0.375 at the middle, which gets a
		' filled rectangle. Its ends get a circle and a rectangle.
		modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
		modMarkings.FilledRectangleMarking(dpP1)
		modMarkings.CircleMarking(dpP0)
		modMarkings.RectangleMarking(dpP2)

		dpP0.X = dpP1.X
		' The strap label sits at mid-length and half the strap width.
		dpP0.Y = udtSetting.StrapWidth / 2
		modGlobals.gsPieceName = "Shoulder Strap"
		modText.DrawText(dpP0, modLayerConstants.lyUCFront)

		'---------------------------------------------------------------------------------------
		' Bodice Seamlines for sewing
		'
		' Front Seamlines for sewing
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
		End If

		' Strap Seamlines for sewing
		If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard And udtSetting.SeamAll > 0 Then
			' Seams are added separately for the main piece and the strap.
			modMarkings.AddSeams(modLayerConstants.lyUCFront, modLayerConstants.colUCFront, True)
		End If


		'** Add the binding facing
		modGlobals.gdFacingWidth = BChest * 2
		modGlobals.gdFacingLength = 1.0#
		modGlobals.gsPieceName = "Back Binding"
		modFacings.GeneralFacing(True, False)

		' The sleeve is drawn by modSleeves.ChemiseSleeve before the pieces are separated.
		modSleeves.ChemiseSleeve()

		' Strap layer
		dpP0.X = 0
		dpP0.Y = 20
		' The strap moves 20 up, the binding 2.5 x BChest left and 20 up, and the sleeve 10 beyond
		' the front edge.
		modMarkings.SeparatePieces(modLayerConstants.lyUCFront, dpP0)


		' Binding layer
		dpP0.X = -(BChest * 2.5)
		dpP0.Y = 20
		modMarkings.SeparatePieces(modLayerConstants.lyFacingFront, dpP0)

		'----------------------------------------------------------------------------------------------
		' Separate the sleeve piece for output
		dpP0.X = LNeckPt.X + 10
		dpP0.Y = 0
		modMarkings.SeparatePieces(modLayerConstants.lySleeve, dpP0)

	End Sub


	''' <summary>
	''' Draws the mock wrap front. The right half gets a shoulder, armhole, side seam, darts and
	''' skirt. The left half gets a crossing neckline arc from the right neck point to a waist
	''' midpoint, plus darts and skirt. A separate upper front piece on lyYFront finds where that
	''' arc crosses center front, stores the crossing in gdpInt1 and marks it on both layers.
	''' </summary>
	Friend Sub SheathMockWrapFront()
		'=========================================================================================
		' SUB NAME:     SheathMockWrapFront()
		'
		' Written On:   April 13, 2022
		' Purpose:      Draws the front and upper front of the mock wrap sheath.
		'=========================================================================================
		Dim dpWaistMid As modStructures.Point2d
		Dim dDepthAdj As Double = 0
		Dim lIntersections As Long = 0

		Try

			modGlobals.gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			modGlobals.giFBodySide = modFBPieceConstants.ciRight

			' Calculate body and skirt fin lengths
			modSheathHemlineShapes.GetSkirtFinLength(
				FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			modDartCalculations.BustCupAdjustment(BustAdj)

			' Calculates the chest, waist, and hip girths for the front and back pattern
			modDartCalculations.GetChest(FChest, BChest)

			modDartCalculations.GetWaist(FWaist, BWaist)

			modDartCalculations.GetHip(FHip, BHip)

			' GetFrontSideWaist places the front side waist from the front chest, waist and hip
			' widths; its height is forced to the waist line below.
			modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			' Depth is read as the module field holds it from an earlier routine. If that was Cb /
			' 2, dDepthAdj is 1 and Depth becomes Cb / 2 - 0.625, e.g. 8 becomes 7.375.
			dDepthAdj = Depth + 1 - modStructures.udtMeas.Cb / 2

			Depth = Depth - (dDepthAdj - 0.375)

			' The side dart angle is zeroed; no side dart is calculated in this routine.
			SideDartAngle = 0

			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			' Locate gets the chest point at (-FChest, Depth), the hip point at fin-length height
			' and Armdrop, and its result is the arm point, which is then raised 0.5.
			modCalculations.Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
			FArmDepth.Y = FArmDepth.Y + 0.5

			' The side waist is forced onto the waist line Y = 0.
			FSideWaist.Y = 0

			' Calculate sideseam length
			gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

			modNecklineCalculations.CalcNeckline()

			' Calculate the neck shoulder points
			modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

			' Front neck point
			NeckPt.X = modGlobals.gdpFNeckPt.X
			NeckPt.Y = modGlobals.gdpFNeckPt.Y

			' Front shoulder point in bound with the neckhole
			ShoulderPt.X = modGlobals.gdpFShldPt.X
			ShoulderPt.Y = modGlobals.gdpFShldPt.Y

			' LNeckPt keeps the right neck point for the center-front crossing search, after
			' NeckPt is negated below.
			LNeckPt.X = NeckPt.X
			LNeckPt.Y = NeckPt.Y

			'----------------------------------------------------------------------------------------
			' Calculate the armhole mid point
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75

			ArmscyeTop.X = UarmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
			' Armscye top: halfway between shoulder and arm depth heights, plus FChestLevel, and
			' FChestWidth - 0.375 out from the shoulder; the bottom point equals it.
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + modStructures.udtSetting.FChestLevel

			ArmscyeBottom.X = ArmscyeTop.X
			ArmscyeBottom.Y = ArmscyeTop.Y

			'-------------------------------------------------------------------------
			' **** Draw the front armhole curve ****
			If modStructures.udtMeas.ChestCir > 45 Then
				LArmMid.X = FArmDepth.X + 0.25
				LArmMid.Y = FArmDepth.Y
			Else
				LArmMid.X = ArmscyeTop.X
				LArmMid.Y = ArmscyeTop.Y - 0.25
			End If

			'----------------------------------------------------------------------------------
			modMarkings.DrawBustPt(BustAdj)

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

			' A straight fit puts the waist onto the arm point and draws no side seam; other fits
			' draw it.
			If udtStyle.WaistFit = modGarmentSpecs.ciStraight Then
				FSideWaist.X = FArmDepth.X
				FSideWaist.Y = FArmDepth.Y
			Else
				modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
			End If

			' Write text on pattern
			dpP0.X = -3.0#
			' The label sits 3 right of center front at arm-depth height.
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, modLayerConstants.lyUFront)

			'---------------------------------------------------------------------------------------
			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If


			If Not modGlobals.giGarmentType = modGarmentConstants.iLeotard Then
				modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)

			End If

			'---------------------------------------------------------------------------------------
			' **** Create the right front ****

			'----------------------------------------------------------------------------------
			modGlobals.giFBodySide = modFBPieceConstants.ciLeft

			modMarkings.DrawBustPt(BustAdj)

			ArmscyeTop.X = -ArmscyeTop.X
			FArmDepth.X = -FArmDepth.X
			FSideWaist.X = -FSideWaist.X
			FUDartPoint.X = -FUDartPoint.X
			UarmMid.X = -UarmMid.X

			'----------------------------------------------------------------------------------
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciStraight
					dpP0.X = FArmDepth.X
					dpP0.Y = 0.0#
					modCalculations.LocateMid(dpP0, FArmDepth, dpWaistMid)

				Case Else
					modCalculations.LocateMid(FSideWaist, FArmDepth, dpWaistMid)
					modFunctionCalls.AddLineBP(dpWaistMid, FSideWaist)
			End Select

			'---------------------------------------------------------------------------------------
			' Add an arc to the center front of the figure
			modCalculations.Locate(NeckPt, ShoulderPt, 0.25, CfNeckPt)
			modCalculations.LinePt(NeckPt, CfNeckPt, 0.25, gdRAngle, CfNeckPt)

			' The crossing neckline arc runs from the still unflipped right neck point to the left
			' waist midpoint.
			modFunctionCalls.AddArcBP(NeckPt, CfNeckPt, dpWaistMid)

			' Draw waist darts
			If udtStyle.NumFTorsoDarts > 0 Then
				modSheathWaistDarts.SheathFrontWaistDarts()
			End If

			' A straight fit starts the left skirt from dpWaistMid; other fits start from the
			' flipped side waist.
			Select Case udtStyle.WaistFit

				Case modGarmentSpecs.ciStraight
					modSheathSkirts.DrawSheathFrontSkirt(dpWaistMid, FHip)

				Case Else
					modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip)
			End Select

			'---------------------------------------------------------------------------------------
			' Front Seamlines for sewing
			'
			If udtSetting.SeamAll > 0 Then
				modMarkings.AddSeams(modLayerConstants.lyUFront, modLayerConstants.colUFront, True)
			End If

			'-----------------------------------------------------------------------
			' (5a) Draw the upper cowl and top armhole curves
			'-----------------------------------------------------------------------
			'
			gActiveCAD.SetLayer(-1, modLayerConstants.lyYFront)
			gActiveCAD.SetColor(-1, modLayerConstants.colYFront)

			' *** Flip the points to the left from center to mirror the right side
			NeckPt.X = -NeckPt.X
			' With the neck and shoulder points flipped, the upper front's shoulder and armhole
			' lie on the left side, alongside the points flipped earlier.
			ShoulderPt.X = -ShoulderPt.X

			LArmMid.X = -LArmMid.X

			'** Draw the neckline going short to the left side

			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)

			modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

			modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

			'-----------------------------------------------------------------------
			' Find where the neckline arc crosses the center front
			dpP1.X = 0.0#
			dpP1.Y = 20
			dpP2.X = 0.0#
			dpP2.Y = -20
			' FindArcInt intersects the vertical line X = 0 (Y 20 to -20) with the crossing arc
			' LNeckPt, CfNeckPt, dpWaistMid. Int1 is the crossing used below, and lIntersections
			' receives the count.
			modFunctionCalls.FindArcInt(dpP1, dpP2, LNeckPt, CfNeckPt,
									dpWaistMid, Int1, dpP0, lIntersections)

			' LegLength is the arc length from the neck point to Int1. LocatePtArc takes 0.25 more
			' along the arc as the control for the lower crossing edge from Int1 to the waist
			' midpoint.
			LegLength = modCalculations.LENGTHOFARC(LNeckPt, CfNeckPt, Int1)

			modFunctionCalls.LocatePtArc(LNeckPt, CfNeckPt, Int1, LegLength + 0.25, dpP0)

			modFunctionCalls.AddArcBP(Int1, dpP0, dpWaistMid)

			' gdpInt1 keeps the crossing point for use outside this routine.
			gdpInt1.X = Int1.X
			gdpInt1.Y = Int1.Y

			' The control point is mirrored across center front, so the upper front's own neckline
			' runs from the flipped neck point to Int1.
			CfNeckPt.X = -CfNeckPt.X
			modFunctionCalls.AddArcBP(NeckPt, CfNeckPt, Int1)

			modMarkings.CircleMarking(Int1)

			' The upper front closes with a line from the flipped arm point to the waist midpoint.
			modFunctionCalls.AddLineBP(FArmDepth, dpWaistMid)


			'--------------------------------------------------------------------------
			gActiveCAD.SetLayer(-1, modLayerConstants.lyUFront)
			gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' Int1 gets a circle marking on the front layer too, so the two pieces line up there;
			' the upper-front layer is then set again.
			modMarkings.CircleMarking(Int1)

			gActiveCAD.SetLayer(-1, modLayerConstants.lyYFront)
			gActiveCAD.SetColor(-1, modLayerConstants.colYFront)


			' Front Border 3 layer for hidden seamlines
			If udtSetting.SeamAll > 0 Then
				' Seams for the upper front depend only on a positive SeamAll.
				modMarkings.AddSeams(modLayerConstants.lyYFront, modLayerConstants.colYFront, True)
			End If

			dpP0.X = 3.0#
			' The upper front label sits 3 right of center front and 3 above arm depth; the piece
			' moves 3 right and 3 up when separated.
			dpP0.Y = FArmDepth.Y + 3.0#
			modGlobals.gsPieceName = "Upper Front"
			modText.DrawStyleText(dpP0, modLayerConstants.lyYFront)

			dpP0.X = 3.0#
			dpP0.Y = 3.0#
			modMarkings.SeparatePieces(modLayerConstants.lyYFront, dpP0)

		Catch ex As Exception
			Dim sProc As String = Reflection.MethodInfo.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProc, ex)
		End Try

	End Sub

End Module
