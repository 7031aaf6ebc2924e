Imports ElraDor.modFunctionCalls
Imports ElraDor.modGlobals
Imports ElraDor.modLayerConstants
Imports ElraDor.modCalculations
Imports ElraDor.modStructures
Imports ElraDor.modMarkings
Imports ElraDor.modText
Imports ElraDor.modPantLengths
Imports ElraDor.modCalcPantDarts


Partial Module modKnitPantStyles


#Region " Variable Declarations "



#End Region

   Friend Sub YokeJeansBack()

      ' IMPORTANT: layer info saved in modText
      gActiveCAD.SetLayer(-1, lyLBack)
      gActiveCAD.SetColor(-1, colLBack)

      GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist,
                        FMidHip, BMidHip, FSideHip, BSideHip,
                        FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
                        FWaist, BWaist, FGrain, BGrain,
                        FHem, BHem, FCrotchExt, BCrotchExt)

      SlackBackPantLength(Ss, Inseam)

      GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem,
                      Ss, Inseam, SsAtKnee, InseamAtKnee)

      ' Start the back waist yoke line at the yoke point on waist
      dpP1.X = BSideHip.X
      dpP1.Y = BSideHip.Y + 0.25
      LocatePtArc(BSideWaist, dpP1, BSideHip, 1.5, YokeSideWaist)

      LegLength = LINELENGTH(CbWaistPt, BMidHip)

      ' Add the back yoke line on left
      Locate(CbWaistPt, BMidHip, LegLength / 3, BackYokePt)
      ' dpP1 still holds the point a quarter above the side hip, used here as the arc's middle
      ' point; it is overwritten just after.
      AddArcBP(BSideHip, dpP1, YokeSideWaist)
      AddLineBP(BackYokePt, YokeSideWaist)
      gdYokeLength = LINELENGTH(BackYokePt, YokeSideWaist)

      ' Next, draw hipline
      ' Add a line to the top of hip
      dpP1.X = BSideHip.X
      dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
      AddLineBP(BSideHip, dpP1)

      FilledRectangleMarking(BSideHip)

      ' Draw the Grainline
      dpP0.X = BSideHip.X - BGrain
      dpP0.Y = BSideHip.Y
      dpP1.X = BSideHip.X - BGrain
      dpP1.Y = Ss.Y + 2
      DrawGrainline(dpP0, dpP1)

      ' DRAW BACK KNEE LINE - IF NEEDED
      If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
         DrawBackKneeline(InseamAtKnee, SsAtKnee)
         gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
      End If

      ' Add the back crotch curve
      AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
      ' LegLength is reused here for the crotch arc length.
      LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

      AddLineBP(BMidHip, BackYokePt)

      ' Crotch length is the straight centre back to mid hip plus the curve.
      gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

      DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

      If udtStyle.PantsHemline = 5 Then
         Select Case udtStyle.PantLegStyle
            Case 2
               dpP0.X = BSideHip.X
               dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)

               dpP1.X = BCrotchPt.X
               dpP1.Y = BCrotchPt.Y
               RolledCuff(dpP0, Ss, dpP1, Inseam)

            Case 1, 4
               ' Cuff ends sit half the hem width plus KneeCir either side of the grainline, at
               ' knee level.
               dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
               dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
               dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
               dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

               StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
         End Select
      Else
         DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
      End If

      ' Other annotations for the back piece
      If udtSetting.SeamAll > 0.0# Then
         AddSeams(lyLBack, colLBack, True)
      End If
      dpP0.X = CbWaistPt.X + 1
      dpP0.Y = CbWaistPt.Y - 7
      gsPieceName = "Back"
      DrawText(dpP0, lyLBack)
      ' separate the pieces
      dpP0.X = FSideHip.X
      dpP0.Y = 0
      SeparatePieces(lyLBack, dpP0)
      ' The yoke reuses BackYokePt, YokeSideWaist and gdYokeLength left by this routine, so it
      ' must run only after the back piece is drafted.
      JeansYoke()

   End Sub
    
   Friend Sub JeansYoke()

      ' IMPORTANT: layer info saved in modText
      GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist,
                        FMidHip, BMidHip, FSideHip, BSideHip,
                        FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
                        FWaist, BWaist, FGrain, BGrain,
                        FHem, BHem, FCrotchExt, BCrotchExt)

      ' calculate the darts on the back waist
      CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)

      ' Yoke goes on its own layer; seams, label and spacing below must use the same 132.
      gActiveCAD.SetLayer(-1, lyYBack)
      gActiveCAD.SetColor(-1, colYBack)

      ' ROTATE back
      dAngle = CalcAngle(DartPt1, RDart1, LDart1)

      AddLineBP(CbWaistPt, BackYokePt)

      ' Because waist was changed, need to change back waist point
      LegLength = LINELENGTH(DartPt1, BSideWaist)
      ' Swings the side waist about the dart point by the dart angle, at its old distance, so the
      ' waist dart is closed out of the yoke.
      LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

      LegLength = LINELENGTH(DartPt1, YokeSideWaist)
      LinePt(DartPt1, YokeSideWaist, LegLength, dAngle, YokeSideWaist)
      ' Pulls the rotated point back along the yoke line to the length measured on the back piece,
      ' so both yoke seams match.
      Locate(BackYokePt, YokeSideWaist, gdYokeLength, YokeSideWaist)
      dpP0.X = CbWaistPt.X + 1.0# / 4.0#
      dpP0.Y = CbWaistPt.Y
      AddArcBP(CbWaistPt, dpP0, BSideWaist)
      ' Measured after the rotation, so this is the back waist with the dart taken out.
      gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

      AddLineBP(BSideWaist, YokeSideWaist)
      AddLineBP(BackYokePt, YokeSideWaist)

      ' Other markings for the back piece

      If udtSetting.SeamAll > 0.0# Then
         AddSeams(lyYBack, colYBack, True)
      End If
      dpP0.X = CbWaistPt.X + 1
      dpP0.Y = CbWaistPt.Y - 1
      gsPieceName = "Jeans Yoke"
      DrawText(dpP0, lyYBack)
      ' separate the pieces
      dpP0.X = FSideHip.X
      dpP0.Y = 3
      SeparatePieces(lyYBack, dpP0)

   End Sub

End Module
