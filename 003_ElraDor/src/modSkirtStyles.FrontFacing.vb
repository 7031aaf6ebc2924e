' Drafts the front wrap facing piece for a skirt and marks a crotch tuck on a front piece.
' SkirtFrontFacing first sets the facing layer and colour, then adjusts the side hem point for the
' hemline sweep style. It then draws the outline for the chosen wrap shape, and finally adds the
' grainline, label, seams and the piece offset. Both routines write into the shared scratch points
' dpP0, dpP1, dpP2 and P0 rather than locals, so each drawing step must set every coordinate it
' relies on before calling a draw routine. Some branches deliberately read a value that an earlier
' step left in these points.
Partial Module modSkirtStyles

  Friend Sub SkirtFrontFacing(ByVal CfWaistPt As Point2d, ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal FExtension As Double)

    Dim Radian As Double = 0

    'Set layer to Marking layer color
    gActiveCAD.SetLayer(-1, lyFacingFront)
    gActiveCAD.SetColor(-1, colFacingFront)

    If udtStyleText.SkirtWrapShape = "Straight" Then Exit Sub

    'Get front hemline points
    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

    'ACCOUNT FOR VARIOUS
    Select Case udtStyle.HemlineSweep
      Case 2  'SWEEP
        ' Pass 2 (sweep) changes FSideHem by pulling the side hem out from the hip. It does this
        ' at the angle returned for the HemFlare setting, measured against a vertical line at X =
        ' -BustPoint running from waist height to hem height.
        Call modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        dpP0.X = -udtMeas.BustPoint : dpP0.Y = CfWaistPt.Y
        dpP1.X = dpP0.X : dpP1.Y = FSideHem.Y
        'GETS THE ANGLE FROM THE CF EXTENDED TO FSIDEHEM
        Radian = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
        'FIND FACING SIDE HEM POINT AT REQUIRED ANGLE AND LENGTH
        Call LinePt(FSideHip, FSideHem, udtSetting.HipDepth, -Radian, FSideHem)
      Case 3
        ' For pass 3, FSideHem.Y is set to 0 and X is shifted one unit further negative. FSideHem
        ' is ByVal, so these changes only affect the drawing below.
        FSideHem.X = FSideHem.X - 1 'ANY # WILL WORK AS LONG AS IT DOESN'T CROSS X AXIS
        FSideHem.Y = 0
    End Select

    'DRAWS NOTCHES
    Select Case udtStyle.SkirtWrapShape
      ' Shape 4 puts the facing's centre edge at X = -1 instead of 0. It runs from the waist down
      ' to FacingWidth above the hem.
      Case 4  'Facing length is greater than matching front
        dpP0.X = -1 : dpP0.Y = CfWaistPt.Y
        dpP1.X = -1 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
        Call AddLineBP(dpP0, dpP1)

        Select Case udtStyle.HemlineSweep
          Case 2  'SWEEP
            ' With a sweep hem, P0 comes from Locate using the side hem, side hip and facing
            ' width. P0 is the inner end of the facing's side edge, and the inner arc is drawn to
            ' it.
            Call Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)

            Call AddLineBP(P0, FSideHem)

            dpP0.X = -1 : dpP0.Y = CfHem.Y + udtSetting.FacingWidth
            dpP1.X = -4 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
            Call AddArcBP(dpP0, dpP1, P0)

            dpP0.X = CfHem.X - 3 : dpP0.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP0, FSideHem)
          Case 3
            ' dpP1 still holds the centre edge's lower point from just above, so the inner facing
            ' line is horizontal at FacingWidth above the hem. It is set 0.5 further along
            ' negative X than the side hem.
            dpP0.X = FSideHem.X - 0.5
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
          Case Else  '  Straight and Circular
            ' Straight and circular hems join the inner facing line directly above the side hem
            ' point.
            dpP0.X = FSideHem.X
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
        End Select

        ' The waist line runs from the facing's centre edge out to the wrap extension.
        dpP0.X = -1 : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y - 0.25
        dpP2.X = 0 : dpP2.Y = CfHem.Y
        ' The extension edge is an arc. It starts at the waist extension, uses a point 0.25 below
        ' it, and ends on the hem line at X = 0.
        Call AddArcBP(dpP0, dpP1, dpP2)

      Case 6
        ' Shape 6 ignores the hem computed above and puts the side hem at (-FHip, 0). The
        ' extension becomes twice the front dart position.
        Call GetHip(FHip, 0)
        FSideHem.X = -FHip : FSideHem.Y = 0
        FExtension = udtSetting.FDartPosition * 2 'DRAWS DART LINE

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y - 0.25
        Call AddArcBP(dpP0, dpP1, FSideHem)

        dpP0.X = FSideHem.X : dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
        Call AddLineBP(dpP0, FSideHem)
        dpP0.X = FSideHem.X : dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
        dpP1.X = 0 : dpP1.Y = CfWaistPt.Y - 0.25
        dpP2.X = 0 : dpP2.Y = CfWaistPt.Y
        ' The inner curve runs from FacingWidth above the new side hem back to the centre-front
        ' waist, passing the point 0.25 below it.
        Call AddArcBP(dpP0, dpP1, dpP2)

      Case 5
        Dim YCount As Double = 0

        ' dpP1 is set here first because the hem-style branches below read its Y for their inner
        ' facing line.
        dpP1.X = 0 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
        Call AddLineBP(CfWaistPt, dpP1)

        Select Case udtStyle.HemlineSweep
          Case 2
            Call Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)

            Call AddLineBP(P0, FSideHem)

            dpP0.X = 0 : dpP0.Y = CfHem.Y + udtSetting.FacingWidth
            dpP1.X = -3 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
            Call AddArcBP(dpP0, dpP1, P0)

            dpP0.X = CfHem.X - 3 : dpP0.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP0, FSideHem)
          Case 3
            dpP0.X = FSideHem.X - 0.5
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
          Case Else
            dpP0.X = FSideHem.X
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
        End Select

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)

        LegLength = LINELENGTH(CfWaistPt, CfHem)
        ' The centre-front length is split into ten equal steps. For example, a length of 30 gives
        ' steps of 3, and each scallop arc bulges 0.5 past the extension at its half-step point,
        ' 1.5 below its start.
        YCount = LegLength / 10

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y

        For i As Integer = 1 To 10
          dpP1.X = FExtension + 0.5 : dpP1.Y = dpP0.Y - YCount / 2
          dpP2.X = FExtension : dpP2.Y = dpP0.Y - YCount
          Call AddArcBP(dpP0, dpP1, dpP2)

          ' The next scallop starts where this one ended. After ten steps the Y has dropped by the
          ' full length, which lands on CfHem.Y when the centre-front line is vertical with the
          ' hem below the waist.
          dpP0.Y = dpP0.Y - YCount
        Next

        ' A hem line closes the scalloped extension back to the centre-front hem.
        dpP0.X = FExtension : dpP0.Y = CfHem.Y
        Call AddLineBP(CfHem, dpP0)

      Case 2
        dpP0.X = -1 : dpP0.Y = CfWaistPt.Y
        dpP1.X = -1 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
        Call AddLineBP(dpP0, dpP1)

        Select Case udtStyle.HemlineSweep
          Case 2  'SWEEP
            Call Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)

            Call AddLineBP(P0, FSideHem)

            dpP0.X = -1 : dpP0.Y = CfHem.Y + udtSetting.FacingWidth
            dpP1.X = -4 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
            Call AddArcBP(dpP0, dpP1, P0)

            dpP0.X = CfHem.X - 3 : dpP0.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP0, FSideHem)
          Case 3
            dpP0.X = FSideHem.X - 0.5
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
          Case Else
            dpP0.X = FSideHem.X
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
        End Select

        dpP0.X = -1 : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y
        ' Shape 2 closes the extension with a straight diagonal from the waist extension to the
        ' centre-front hem. A short hem segment then returns to the X = -1 centre edge.
        dpP1.X = 0 : dpP1.Y = CfHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = CfHem.Y
        dpP1.X = -1 : dpP1.Y = CfHem.Y
        Call AddLineBP(dpP0, dpP1)

      Case 3   'FACING SAME SHAPE AS SKIRT FRONT, BUT WIDER
        dpP1.X = 0 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
        Call AddLineBP(CfWaistPt, dpP1)

        Select Case udtStyle.HemlineSweep
          Case 2  'SWEEP
            Call Locate(FSideHem, FSideHip, udtSetting.FacingWidth, P0)
            'ADD LINE FROM SKIRT HEM TO FACING HEM & ARC
            Call AddLineBP(P0, FSideHem)

            dpP0.X = 0 : dpP0.Y = CfHem.Y + udtSetting.FacingWidth
            dpP1.X = -3 : dpP1.Y = CfHem.Y + udtSetting.FacingWidth
            Call AddArcBP(dpP0, dpP1, P0)

            dpP0.X = CfHem.X - 3 : dpP0.Y = CfHem.Y
            Call AddArcBP(CfHem, dpP0, FSideHem)
          Case 3
            dpP0.X = FSideHem.X - 0.5
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
          Case Else
            dpP0.X = FSideHem.X
            dpP0.Y = dpP1.Y      'SAME Y VALUE FROM CF LINE
            Call AddLineBP(dpP0, FSideHem)
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, FSideHem)
        End Select

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfWaistPt.Y
        ' The extension edge runs straight down to 3 above the hem. It then curves through a point
        ' 0.25 lower onto the hem line, halfway between centre front and the extension.
        dpP1.X = FExtension : dpP1.Y = CfHem.Y + 3
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfHem.Y + 3
        dpP1.X = FExtension : dpP1.Y = CfHem.Y + 2.75
        dpP2.X = FExtension / 2 : dpP2.Y = CfHem.Y
        Call AddArcBP(dpP0, dpP1, dpP2)

        Call AddLineBP(CfHem, dpP2)

    End Select

    'draws grainline
    dpP0.X = 1 : dpP0.Y = CfWaistPt.Y - 2
    ' The grainline sits at X = 1, from 2 below the waist to 10 above the hem. The label is placed
    ' at its waist end.
    dpP1.X = 1 : dpP1.Y = CfHem.Y + 10
    Call DrawGrainline(dpP0, dpP1)

    dpP0.X = 1 : dpP0.Y = CfWaistPt.Y - 2
    gsPieceName = "Wrap Facing Front"
    Call DrawText(dpP0, lyFacingFront)

    'draws seam allowances
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, True)
    End If
    ' Pants pieces are moved 35 along X and all other garments 20, to keep the facing clear of the
    ' other pieces.
    Select Case giGarmentType
      Case gtPants
        dpP0.X = 35 : dpP0.Y = 0
      Case Else
        dpP0.X = 20 : dpP0.Y = 0
    End Select
    Call SeparatePieces(lyFacingFront, dpP0)
  End Sub

  Friend Sub DrawSkirtCrotchTuck(ByVal CfWaistPt As Point2d, ByVal FSideHip As Point2d)
    ' The tuck centre line is drawn across at hip height, from the centre-front X to the side hip.
    dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y
    Call DrawDartCenter(dpP0, FSideHip)

    ' Two arc markings go 0.5 above and 0.5 below the centre line. Each arc uses a point 0.25
    ' toward negative X and ends at the side hip.
    dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y + 0.5
    dpP1.X = CfWaistPt.X - 0.25 : dpP1.Y = FSideHip.Y + 0.5
    Call DrawArcMarkings(dpP0, dpP1, FSideHip)

    dpP0.X = CfWaistPt.X : dpP0.Y = FSideHip.Y - 0.5
    dpP1.X = CfWaistPt.X - 0.25 : dpP1.Y = FSideHip.Y - 0.5
    Call DrawArcMarkings(dpP0, dpP1, FSideHip)
  End Sub

End Module
