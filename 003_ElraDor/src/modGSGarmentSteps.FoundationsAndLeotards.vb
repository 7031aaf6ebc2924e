' Turns the shared step list into guide-sheet instructions for foundation garments and leotards.
' Each Sub walks gsStepList from index 0 through giArrayCounter and matches each step name against
' its cases. For every match it calls step routines, passing the same sBodyText by reference, so
' their changes carry to later calls and back to the caller. The text follows the order of the
' step list rather than the order of the cases, and names with no matching case are skipped. Bra
' cases also read udtStyle to add optional pieces and choose closures.
Partial Module modGSGarmentSteps
Friend Sub FoundationGuideSheetSteps(ByRef sBodyText As String)
Dim i As Integer

   ' The upper bound is inclusive, so giArrayCounter must be the last filled index. A value of -1
   ' runs no steps, and a value past the array's upper bound throws. A repeated step name repeats
   ' its text.
   For i = 0 To giArrayCounter
      Select Case gsStepList(i)

         Case "Sew Bra Fitting Tips"
            Call FittingBras(sBodyText)

         ' The sequence is built in sewing order: frame and elastic first, then cups stitched,
         ' then the optional pocket and underlay, then cups and underwires inserted, then straps,
         ' with closures last.
         Case "Sew Full Band Bra"
            Call ConstructingBras(sBodyText)
            Call AttachingBraElastic(sBodyText)
            Call FullBandBraCenterPieceAndBack(sBodyText)
            Call StitchingBraCups(sBodyText)
            ' The two flags are independent. When both are true, the mastectomy pocket comes
            ' before the nursing underlay.
            If udtStyle.Mastectomy = True Then Call SewMastectomyPocket(sBodyText)
            If udtStyle.NursingStyle = True Then Call SewNursingBraUnderlay(sBodyText)
            Call InsertFullBandBraCups(sBodyText)
            Call InsertFullBandUnderwires(sBodyText)
            Call MakeStyleStraps(sBodyText)
            Call MakeAdjustableStraps(sBodyText)
            Call AttachBraStraps(sBodyText)
            ' Closure text is added only when BraClosure is 1, 2 or 4. Any other value, such as 0
            ' or 3, leaves the closure step out.
            Select Case udtStyle.BraClosure
               Case 1, 2, 4
                  Call AttachFoundationClosures(sBodyText)
            End Select
         
         Case "Sew Partial Band Bra"
            Call ConstructingBras(sBodyText)
            Call AttachingBraElastic(sBodyText)
            Call PartialBandBraCenterPieceAndBack(sBodyText)
            Call StitchingBraCups(sBodyText)
            If udtStyle.Mastectomy = True Then Call SewMastectomyPocket(sBodyText)
            If udtStyle.NursingStyle = True Then Call SewNursingBraUnderlay(sBodyText)
            Call AttachPartialBandBraCups(sBodyText)
            Call InsertPartialBandUnderwires(sBodyText)
            Call MakeStyleStraps(sBodyText)
            Call MakeAdjustableStraps(sBodyText)
            Call AttachBraStraps(sBodyText)
            Select Case udtStyle.BraClosure
               Case 1, 2, 4
                  Call AttachFoundationClosures(sBodyText)
            End Select

         ' Unlike the band bras, this case has no nursing option, and the mastectomy pocket comes
         ' before the main construction routine.
         Case "Sew Full Coverage Bra"
            Call ConstructingBras(sBodyText)
            Call AttachingBraElastic(sBodyText)
            If udtStyle.Mastectomy = True Then Call SewMastectomyPocket(sBodyText)
            Call SewFullCoverageBra(sBodyText)
            Call MakeStyleStraps(sBodyText)
            Call MakeAdjustableStraps(sBodyText)
            Call AttachBraStraps(sBodyText)
            Select Case udtStyle.BraClosure
               Case 1, 2, 4
                  Call AttachFoundationClosures(sBodyText)
            End Select

         ' The longline case always adds closures, whatever BraClosure holds.
         Case "Sew Longline Bra"
            Call SewLonglineBra(sBodyText)
            Call MakeStyleStraps(sBodyText)
            Call MakeAdjustableStraps(sBodyText)
            Call AttachBraStraps(sBodyText)
            Call AttachFoundationClosures(sBodyText)

         Case "Sew Seamless Bra"
            Call SewSeamlessBra(sBodyText)

         Case "Sew Pasties"
            Call SewPasties(sBodyText)

         Case "Sew Decollete"
            Call SewDecollete(sBodyText)

         Case "Sew Teddy"
            Call SewTeddy(sBodyText)

         Case "Sew Body Shaper"
            Call SewBodyShaper(sBodyText)

         Case "Sew Crotch Panel"
            Call SewCrotchPanel(sBodyText)

         Case "Sew Elastic Legs"
            Call SewElasticLegs(sBodyText)

         Case "Sew Shelf Bra"
            Call SewShelfBra(sBodyText)

         Case "Sew Princess Seams"
            Call SewSwimwearPrincessSeams(sBodyText)

         Case "Sew Make Elastic Straps"
            Call MakeElasticStraps(sBodyText)

         ' These strap steps call the same routines the bra cases already call. A list holding
         ' both a bra step and one of these steps produces that strap text twice.
         Case "Sew Make Straps"
            Call MakeStyleStraps(sBodyText)

         Case "Sew Adjustable Straps"
            Call MakeAdjustableStraps(sBodyText)

         Case "Sew Bodice Elastic"
            Call SewBodiceElastic(sBodyText)

         Case "Sew Historic Corsets"
            Call SewCorset1(sBodyText)

         Case "Sew 16th Late Corset"
            Call Sew16thLateCorset(sBodyText)

         Case "Sew 17th Corset 2"
            Call SewSeventeenCorset2(sBodyText)


         Case "Sew PMV Bustier"
            Call SewPMVBustier(sBodyText)

         Case "Sew Renaissance Stay"
            Call HistoricSewRenaissanceStay(sBodyText)

         ' Straps are only made adjustable and attached here. MakeStyleStraps is not called for
         ' this style.
         Case "Sew Bra Top Corset"
            Call SewBraTopCorset(sBodyText)
            Call MakeAdjustableStraps(sBodyText)
            Call AttachBraStraps(sBodyText)

         Case "Sew String Bikini"
            Call SewStringBikini(sBodyText)

         Case "Sew Waist Cincher"
            Call HistoricSewWaistCincher(sBodyText)

      End Select

   Next

End Sub

''' <summary>
''' Pocket instructions always come first, before any leotard step, wherever pockets appear in the
''' step list.
''' </summary>
Friend Sub LeotardGuideSheetSteps(ByRef sBodyText As String)
Dim i As Integer

   Call PocketGuideSheetSteps(sBodyText)

   For i = 0 To giArrayCounter
      Select Case gsStepList(i)
         Case "Sew Leotard Center Seams"
            Call SewLeotardCenterSeams(sBodyText)
            
         Case "Sew Leotard Shoulder and Side Seams"
            Call SewLeotardShoulderSideSeams(sBodyText)
            


         Case "Sew Shoulder Seams"
            Call SewLeotardShoulderSeams(sBodyText)



         Case "Sew Skirted Leotard Seams"
            Call SewSkirtedLeotardShoulderSideSeams(sBodyText)


         Case "Sew Leotard Panties"
            Call SewLeotardPanties(sBodyText)

         Case "Sew Leotard Skirt"
            Call SewLeotardSkirt(sBodyText)


         Case "Sew Leotard Bodice Waistline"
            Call SewLeotardBodiceWaistline(sBodyText)

         Case "Sew Skirted Leotard Waistline"
            Call SewLeotardSkirtedWaistline(sBodyText)

         Case "Sew Clean Finish Armholes"
            Call CleanFinishArmholes(sBodyText)

         Case "Sew Bound Armholes"
            Call BoundArmholes(sBodyText)

         Case "Sew Sleeve Hem Shape"
            Call SewSleeveHemShape(sBodyText)

         Case "Sew Sleeve Placket"
            Call SewSleevePlacket(sBodyText)

         Case "Sew Sleeve Cuffs"
            Call SewSleeveCuffs(sBodyText)

         Case "Sew Sleeve Seam"
            Call SewShirtSleeveSeam(sBodyText)

         ' Both sleeve names call SleeveGuideSheet, so this loop makes no distinction between the
         ' vented and no-vent steps.
         Case "Sew Sleeves"
            Call SleeveGuideSheet(sBodyText)

         Case "Sew Sleeves - No Vent"
            Call SleeveGuideSheet(sBodyText)

         Case "Sew Clean Finish Front Opening"
            Call CleanFinishOpening(sBodyText)

         Case "Sew Bound Neckline"
            Call SewBindingCollar(sBodyText)


         Case "Sew No Facing Collar Binding"
            Call SewNoFacingCollarBinding(sBodyText)

         Case "Sew Neckline"
            Call NecklineGuideSheet(sBodyText)

         Case "Sew Clean Finish Neckline"
            Call CleanFinishNeckline(sBodyText)

         Case "Sew Clean Finish Back Neckline"
            Call CleanFinishBackNeckline(sBodyText)

         Case "Sew Collar"
            Call CollarGuideSheet(sBodyText)

         Case "Sew No Facing Collar"
            Call NoFacingCollarGuideSheet(sBodyText)

         Case "Sew Neck Gusset"
            Call SewNeckGusset(sBodyText)

         Case "Sew Center Placket"
            Call CleanFinishCenterPlacket(sBodyText)


         Case "Sew Clean Finish Hem"
            Call CleanFinishHem(sBodyText)

         Case "Sew Gathers"
            Call SewGathers(sBodyText)

         ' Both zipper names call InsertZippers with nothing else passed, so any difference in the
         ' text has to come from state that routine reads.
         Case "Sew Insert Zipper"
            Call InsertZippers(sBodyText)


         Case "Sew Lapped Zipper"
            Call InsertZippers(sBodyText)

         ' In the foundation loop this same name calls SewSwimwearPrincessSeams, so the text
         ' depends on which of the two Subs processes the list.
         Case "Sew Princess Seams"
            Call SewLeotardPrincessSeams(sBodyText)

         Case "Sew Raglan Seams"
            Call SewRaglanSeams(sBodyText)

         Case "Sew Waist Casing"
            Call SewShirtCasing(sBodyText)

         Case "Sew Yoke Seams"
            Call SewYokeSeams(sBodyText)

         ' These four steps call the same routines as the matching names in
         ' FoundationGuideSheetSteps.
         Case "Sew Crotch Panel"
            Call SewCrotchPanel(sBodyText)

         Case "Sew Elastic Legs"
            Call SewElasticLegs(sBodyText)

        
         Case "Sew Make Elastic Straps"
            Call MakeElasticStraps(sBodyText)

         Case "Sew Bodice Elastic"
            Call SewBodiceElastic(sBodyText)

         Case "Sew Cut Leotard Elastic"
            Call CutLeotardElastic(sBodyText)

      End Select

   Next

End Sub


End Module
