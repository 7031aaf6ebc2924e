''' <summary>
''' Builds the sewing-step text for four garment guide sheets by turning a step list into calls on
''' step writers. Each routine prepares the module's dart and princess flags where its sheet uses
''' them, and runs PocketGuideSheetSteps. It then walks gsStepList from index 0 through
''' giArrayCounter and dispatches each entry by its text to a writer that gets sBodyText by
''' reference. The generated steps therefore follow the order of gsStepList, and entries a routine
''' does not recognise add nothing. The flags are module-level, so all four routines share them and
''' they keep their values between calls.
''' </summary>
Module modGSCollectionsGarmentSteps

  Dim sFileName As String = ""
  ''' <summary>
  ''' Upper dart and princess flags. PMB05, PMB07 and PMB08 pass them to SetUpperDarts before their
  ''' loops, then hand them to SewUpperDarts and SewPrincessSeams. PMB07 also tests bMakeDarts after
  ''' its Mondrian steps. This module itself never assigns them after their declarations.
  ''' </summary>
  Dim bMakeDarts As Boolean = False
  Dim bMakePrincess As Boolean = False
  Dim bBMakeDarts As Boolean = False
  Dim bBMakePrincess As Boolean = False
  ''' <summary>
  ''' Lower dart and princess flags. Only PMB05 and PMB08 pass them to SetLowerDarts, and only PMB08
  ''' hands any of them on, to SewLowerDarts for its "Sew Waist Darts" step.
  ''' </summary>
  Dim bMakeLowerDarts As Boolean = False
  Dim bBMakeLowerDarts As Boolean = False
  Dim bMakeLowerPrincess As Boolean = False
  Dim bBMakeLowerPrincess As Boolean = False

  ''' <summary>
  ''' Writes the PMB05 steps, whose labels span bodice, sleeve, hem, belt, named style and skirt
  ''' steps. Both flag sets go through their setters before any listed step is dispatched, so the
  ''' dart and princess cases below see them.
  ''' </summary>
  Friend Sub PMB05GuideSheetSteps(ByRef sBodyText As String)

    'PMB05.rtf steps
    SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
    SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

    ' PocketGuideSheetSteps runs before the loop, so anything it adds to sBodyText comes ahead of
    ' every listed step.
    PocketGuideSheetSteps(sBodyText)

    ' giArrayCounter is an inclusive upper bound. A counter of 3 visits indices 0, 1, 2 and 3,
    ' while a counter below 0 skips the loop and leaves only the pocket output.
    For I = 0 To giArrayCounter
      ' Each entry is compared with the case labels below. One that matches none falls through the
      ' Select Case, which has no Case Else, and adds nothing. A label that appears twice in
      ' gsStepList dispatches its writer twice, in list order.
      Select Case gsStepList(I)

        Case "Sew Attach Buttons" : AttachButtons(sBodyText)
        ' Only the first and third upper flags reach SewUpperDarts; the princess pair goes to
        ' SewPrincessSeams on the next case.
        Case "Sew Upper Darts" : SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
        Case "Sew Princess Seams" : SewPrincessSeams(bMakePrincess, bBMakePrincess, sBodyText)
        Case "Sew Upper Center Seams" : SewUpperCenterSeams(sBodyText)
        Case "Sew Shoulder Seams" : SewShoulderSeams(sBodyText)
        Case "Sew Shoulder Dart Gathers" : SewShoulderDartGathers(sBodyText)
        Case "Sew Dolman Gusset" : SewDolmanGusset(sBodyText)
        Case "Sew Sideseams" : SewSideSeams(sBodyText)
        Case "Sew Bodice Waistline" : SewBodiceWaistlineSeams(sBodyText)
        Case "Sew Insert Zipper" : InsertZippers(sBodyText)
        ' Armhole facings share SleeveGuideSheet with both "Sew Sleeves" cases further down, so
        ' three different labels reach that one writer.
        Case "Sew Armhole Facings" : SleeveGuideSheet(sBodyText)
        Case "Sew Bound Neckline" : SewBindingCollar(sBodyText)
        Case "Sew No Facing Collar Binding" : SewNoFacingCollarBinding(sBodyText)
        Case "Sew Neckline" : NecklineGuideSheet(sBodyText)
        Case "Sew Neckline Casing" : SewNecklineCasing(sBodyText)
        Case "Sew Clean Finish Neckline" : CleanFinishNeckline(sBodyText)
        Case "Sew Clean Finish Back Neckline" : CleanFinishBackNeckline(sBodyText)
        Case "Sew Clean Finish Front Opening" : CleanFinishOpening(sBodyText)
        Case "Sew Neck Gusset" : SewNeckGusset(sBodyText)
        Case "Sew Collar" : CollarGuideSheet(sBodyText)
        Case "Sew Clean Finish Armholes" : CleanFinishArmholes(sBodyText)
        Case "Sew Bound Armholes" : BoundArmholes(sBodyText)

        Case "Sew Sleeve Hem Shape" : SewSleeveHemShape(sBodyText)
        Case "Sew Sleeve Placket" : SewSleevePlacket(sBodyText)
        Case "Sew Sleeve Cuffs" : SewSleeveCuffs(sBodyText)
        Case "Sew Sleeve Seam" : SewShirtSleeveSeam(sBodyText)                    ' tap and sew sleeves
        Case "Sew Sleeves" : SleeveGuideSheet(sBodyText)
        Case "Sew Sleeves - No Vent" : SleeveGuideSheet(sBodyText)
        Case "Sew Raglan Seams" : SewRaglanSeams(sBodyText)

        Case "Sew Hemline Treatment" : SewHemTreatment(sBodyText)
        Case "Sew Clean Finish Hem" : CleanFinishHem(sBodyText)
        Case "Sew Folded Hem" : FoldedHem(sBodyText)
        Case "Sew Hybrid Hem" : HybridHem(sBodyText)

        Case "Sew Belt" : SewBelt(sBodyText)

        ' From here the labels are style names rather than "Sew ..." steps, and each maps to its
        ' own style writer.
        Case "Deep Plunge" : SewDeepPlunge(sBodyText)
        Case "Chevron" : SewChevron(sBodyText)
        Case "Curved Yokes" : SewCurvedYokes(sBodyText)
        Case "Deep Vee" : SewDeepVee(sBodyText)
        Case "Diamond Chemise" : SewDiamondChemise(sBodyText)
        Case "Diamond Insets" : SewDiamondInsets(sBodyText)
        Case "Kimono Yoke with Pleats" : SewKimonoYokeWithPleats(sBodyText)
        Case "Oversized Kimono" : SewOversizedKimono(sBodyText)
        Case "Pie Wedge Top" : SewPieWedgeTop(sBodyText)
        Case "Pleated Crossover" : SewPleatedCrossover(sBodyText)
        Case "Princess Pleats" : SewPrincessPleats(sBodyText)
        Case "Princess with Inset Panel" : SewPrincessWithInsetPanel(sBodyText)
        Case "Scoop and Swoop" : SewScoopAndSwoop(sBodyText)
        Case "Square Hemline Top" : SewSquareHemlineTop(sBodyText)
        Case "Teardrop Insets" : SewTeardropInsets(sBodyText)
        Case "X Yoke" : SewXYoke(sBodyText)
        Case "Yoked with Shirring" : SewYokedWithShirring(sBodyText)
        Case "Yoked with Placket" : SewYokedWithPlacket(sBodyText)

        ' Skirt steps keep the "Sew ..." form here. "Sew Wrap Around" uses SewYokedWrapAround, the
        ' same writer PMB06 uses for "Yoked Wrap Around".
        Case "Sew Skirt Sideseams" : SewSkirtSideseams(sBodyText)
        Case "Sew Chevron Skirt" : SewSkirtChevron(sBodyText)
        Case "Sew Circle Skirt" : SewCircleSkirt(sBodyText)
        Case "Sew Gored Skirt Seams" : SewGoredSkirtSeams(sBodyText)
        Case "Sew Gathers" : SewGathers(sBodyText)
        Case "Sew Knife Pleats Skirt" : SewKnifePleatsSkirt(sBodyText)
        Case "Sew Wrap Around" : SewYokedWrapAround(sBodyText)
        Case "Sew Zig Zag Yoke Skirt" : SewSkirtDoubleZigZag(sBodyText)
        Case "Sew Flared Hip Yoke Skirt" : SewSkirtFlaredHipYoke(sBodyText)
        Case "Sew Front Inset Panel Skirt" : SewSkirtFrontInsetPanel(sBodyText)
        Case "Sew Gathered Side Skirt" : SewSkirtGatheredSide(sBodyText)
        Case "Sew Godet Insert Skirt" : SewSkirtGodetInsert(sBodyText)
        Case "Sew Side Inset Panel Skirt" : SewSkirtSidePanelInset(sBodyText)
        Case "Sew Stepped Yoke Skirt" : SewSkirtSteppedYoke(sBodyText)
        Case "Sew W Overlay Skirt" : SewSkirtWOverlay(sBodyText)
        Case "Sew Eight Panel Skirt" : SewSkirtEightPanel(sBodyText)
        Case "Sew Side Pleats Skirt" : SewSkirtSidePleats(sBodyText)
        Case "Sew Side Train Skirt" : SewSkirtSideTrain(sBodyText)

        Case "Sew Fringe" : SewFringedSheath(sBodyText)
        Case "Sew Trims" : SewTrims(sBodyText)
        Case "Sew Pleats" : SewPleats(sBodyText)

      End Select

    Next

  End Sub

  ''' <summary>
  ''' Writes the PMB06 steps, which are skirt-oriented. It calls neither SetUpperDarts nor
  ''' SetLowerDarts and reads none of the module flags, so its output does not depend on what
  ''' earlier calls left in those fields.
  ''' </summary>
  Friend Sub PMB06GuideSheetSteps(ByRef sBodyText As String)

    'PMB06.rtf steps

    PocketGuideSheetSteps(sBodyText)

    For I = 0 To giArrayCounter
      Select Case gsStepList(I)

        ' Both dart flags are passed as literal True here, whereas PMB08 passes the lower flags
        ' prepared by SetLowerDarts.
        Case "Sew Lower Darts" : SewLowerDarts(True, True, sBodyText)
        Case "Sew Skirt Center Back Seam" : SewSkirtCenterBackSeam(sBodyText)


        ' Style labels here use shorter text than PMB05, such as "Zig Zag Yoke" instead of "Sew
        ' Zig Zag Yoke Skirt", and route to a separate set of writers.
        Case "Double U Yoke" : SewDoubleUYokeSkirt(sBodyText)
        Case "Zig Zag Yoke" : SewDoubleZigZagSkirt(sBodyText)
        Case "Flared Hip Yoke" : SewFlaredHipYokeSkirt(sBodyText)
        Case "Front Inset Panel" : SewFrontInsetPanelSkirt(sBodyText)
        Case "Gathered Side" : SewGatheredSideSkirt(sBodyText)
        ' "Inverted Yoke" is routed to the same writer as "Gathered Side".
        Case "Inverted Yoke" : SewGatheredSideSkirt(sBodyText)
        Case "Godet Insert" : SewGodetInsertSkirt(sBodyText)
        ' This label and the six after it, seven in all, are routed to SewStainedGlassOneSkirt.
        Case "Stained Glass One" : SewStainedGlassOneSkirt(sBodyText)
        Case "Stained Glass Two" : SewStainedGlassOneSkirt(sBodyText)
        Case "Steeple" : SewStainedGlassOneSkirt(sBodyText)
        Case "Stepped Panel" : SewStainedGlassOneSkirt(sBodyText)
        Case "Stepped Yoke" : SewStainedGlassOneSkirt(sBodyText)
        Case "Sunburst" : SewStainedGlassOneSkirt(sBodyText)
        Case "X Yoke" : SewStainedGlassOneSkirt(sBodyText)
        Case "U Yoke with Pleat" : SewUYokePleatSkirt(sBodyText)
        Case "Yoked Eight Panel" : SewYokedEightPanel(sBodyText)
        Case "Yoked with Side Pleats" : SewYokedSidePleatsSkirt(sBodyText)
        Case "Yoked with Side Train" : SewYokedSideTrainSkirt(sBodyText)
        Case "Yoked Wrap Around" : SewYokedWrapAround(sBodyText)

        Case "Sew Insert Zipper" : InsertZippers(sBodyText)
        Case "Side Inset Panel" : SewSidePanelInsetSkirt(sBodyText)
        ' In this routine "Sew Sideseams" goes to the skirt side seam writer, while PMB05, PMB07
        ' and PMB08 send the same label to SewSideSeams.
        Case "Sew Sideseams" : SewSkirtSideseams(sBodyText)
        Case "Sew Waistband" : SewWaistband(sBodyText)
        Case "Sew Waist Facing" : SewWaistFacing(sBodyText)
        Case "Sew Waist Elastic Front or Back" : SewElasticFrontOrBack(sBodyText)
        Case "Sew Pleats" : SewPleats(sBodyText)

        Case "Sew Clean Finish Hem" : CleanFinishHem(sBodyText)
        Case "Sew Folded Hem" : FoldedHem(sBodyText)

      End Select

    Next

  End Sub

  ''' <summary>
  ''' Writes the PMB07 steps. Only the upper flags are passed to their setter, and they are the only
  ''' flags this routine's cases read.
  ''' </summary>
  Friend Sub PMB07GuideSheetSteps(ByRef sBodyText As String)

    'PMB07.rtf steps
    SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)

    PocketGuideSheetSteps(sBodyText)

    For I = 0 To giArrayCounter
      Select Case gsStepList(I)

        Case "Sew Upper Darts" : SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
        Case "Sew Princess Seams" : SewPrincessSeams(bMakePrincess, bBMakePrincess, sBodyText)
        Case "Sew Upper Center Seams" : SewUpperCenterSeams(sBodyText)
        Case "Sew Shoulder Seams" : SewShoulderSeams(sBodyText)
        Case "Sew Dolman Gusset" : SewDolmanGusset(sBodyText)
        Case "Sew Sideseams" : SewSideSeams(sBodyText)
        Case "Sew Insert Zipper" : InsertZippers(sBodyText)
        Case "Sew Armhole Facings" : SleeveGuideSheet(sBodyText)
        Case "Sew Bound Neckline" : SewBindingCollar(sBodyText)
        Case "Sew No Facing Collar Binding" : SewNoFacingCollarBinding(sBodyText)
        Case "Sew Neckline" : NecklineGuideSheet(sBodyText)
        Case "Sew Neckline Casing" : SewNecklineCasing(sBodyText)
        Case "Sew Clean Finish Neckline" : CleanFinishNeckline(sBodyText)
        Case "Sew Clean Finish Back Neckline" : CleanFinishBackNeckline(sBodyText)
        Case "Sew Clean Finish Front Opening" : CleanFinishOpening(sBodyText)
        Case "Sew Neck Gusset" : SewNeckGusset(sBodyText)
        Case "Sew Collar" : CollarGuideSheet(sBodyText)
        Case "Sew Clean Finish Armholes" : CleanFinishArmholes(sBodyText)
        Case "Sew Bound Armholes" : BoundArmholes(sBodyText)

        Case "Sew Sleeve Hem Shape" : SewSleeveHemShape(sBodyText)
        Case "Sew Sleeve Placket" : SewSleevePlacket(sBodyText)
        Case "Sew Sleeve Cuffs" : SewSleeveCuffs(sBodyText)
        Case "Sew Sleeve Seam" : SewShirtSleeveSeam(sBodyText)                    ' tap and sew sleeves
        Case "Sew Sleeves" : SleeveGuideSheet(sBodyText)
        Case "Sew Sleeves - No Vent" : SleeveGuideSheet(sBodyText)
        Case "Sew Raglan Seams" : SewRaglanSeams(sBodyText)

        Case "Sew Hemline Treatment" : SewHemTreatment(sBodyText)
        Case "Sew Clean Finish Hem" : CleanFinishHem(sBodyText)
        Case "Sew Folded Hem" : FoldedHem(sBodyText)
        Case "Sew Hybrid Hem" : HybridHem(sBodyText)

        Case "Sew Pleats" : SewPleats(sBodyText)


        ' Numbered style names each map to their own writer, with no label shared between writers.
        Case "Arcs 1" : SewArcs1(sBodyText)
        Case "Asymmetry 1" : SewAsymmetry1(sBodyText)
        Case "Asymmetry 2" : SewAsymmetry2(sBodyText)
        Case "Circles 1" : SewCircles1(sBodyText)
        Case "Crossover 1" : SewCrossover1(sBodyText)
        Case "Crossover 2" : SewCrossover2(sBodyText)
        Case "Diamonds 1" : SewDiamonds1(sBodyText)
        Case "Flower Power 1" : SewFlowerPower1(sBodyText)
        Case "Flower Power 2" : SewFlowerPower2(sBodyText)
        Case "Flower Power 3" : SewFlowerPower3(sBodyText)
        Case "Lightning" : SewLightning(sBodyText)
        ' After the Mondrian writer, upper darts are added only when bMakeDarts is set. This is
        ' separate from any "Sew Upper Darts" entry, so a list holding both reaches SewUpperDarts
        ' twice.
        Case "Mondrian 1" : SewMondrian1(sBodyText) : If bMakeDarts Then SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
        Case "Mondrian 2" : SewMondrian2(sBodyText) : If bMakeDarts Then SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
        Case "Rectangles 1" : SewRectangles1(sBodyText)
        Case "Rectangles 2" : SewRectangles2(sBodyText)
        Case "Squared Away" : SewSquaredAway(sBodyText)
        Case "Triangles 1" : SewTriangles1(sBodyText)


      End Select

    Next

  End Sub


  ''' <summary>
  ''' Writes the PMB08 steps, the widest label set in the module. Its labels cover closures, straps
  ''' and halter ties, waist finishes, skirts, and named tunic and pants styles. Both flag sets go
  ''' through their setters before the pocket steps and the loop.
  ''' </summary>
  Friend Sub PMB08GuideSheetSteps(ByRef sBodyText As String)

    SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
    SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)
    PocketGuideSheetSteps(sBodyText)

    For I = 0 To giArrayCounter
      Select Case gsStepList(I)

        ' Some writers also take the sheet code as a second argument. It is passed as the literal
        ' "PMB08", so each of those calls names this sheet.
        Case "Sew Katori Seams" : SewKatoriSeams(sBodyText, "PMB08")
        Case "Sew Attach Buttons" : AttachButtons(sBodyText)
        Case "Sew Attach Closure" : AttachClosure(sBodyText)

        ' Upper darts and princess seams read the same flag fields as in PMB05 and PMB07.
        Case "Sew Upper Darts" : SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
        ' "Sew Waist Darts" passes the plain and second lower dart flags to SewLowerDarts, unlike
        ' PMB06, which passes True for both.
        Case "Sew Waist Darts" : SewLowerDarts(bMakeLowerDarts, bBMakeLowerDarts, sBodyText)
        Case "Sew Princess Seams" : SewPrincessSeams(bMakePrincess, bBMakePrincess, sBodyText)
        Case "Sew Upper Center Seams" : SewUpperCenterSeams(sBodyText)
        Case "Sew Shoulder Seams" : SewShoulderSeams(sBodyText)
        Case "Sew Shoulder Dart Gathers" : SewShoulderDartGathers(sBodyText)
        Case "Sew Dolman Gusset" : SewDolmanGusset(sBodyText)
        Case "Sew Sideseams" : SewSideSeams(sBodyText)
        Case "Sew Bodice Waistline" : SewBodiceWaistlineSeams(sBodyText)
        Case "Sew Insert Zipper" : InsertZippers(sBodyText)
        Case "Sew Armhole Facings" : SleeveGuideSheet(sBodyText)
        Case "Sew Sideseam Slits" : SewSideseamSlits(sBodyText)
        Case "Sew Pleats" : SewPleats(sBodyText)

        ' Shoulder seams and sideseams each have two labels here. The "Collections" variants go to
        ' separate writers that also receive the sheet code.
        Case "Sew Collections Shoulder Seams" : SewCollectionsShoulderSeams(sBodyText, "PMB08")
        Case "Sew Collections Sideseams" : SewCollectionsSheathSideseams(sBodyText, "PMB08")

        Case "Sew Bound Neckline" : SewBindingCollar(sBodyText)
        Case "Sew No Facing Collar Binding" : SewNoFacingCollarBinding(sBodyText)
        Case "Sew Neckline" : NecklineGuideSheet(sBodyText)
        Case "Sew Neckline Casing" : SewNecklineCasing(sBodyText)
        Case "Sew Clean Finish Neckline" : CleanFinishNeckline(sBodyText)
        Case "Sew Clean Finish Back Neckline" : CleanFinishBackNeckline(sBodyText)
        Case "Sew Clean Finish Front Opening" : CleanFinishOpening(sBodyText)
        Case "Sew Neck Gusset" : SewNeckGusset(sBodyText)
        Case "Sew Collar" : CollarGuideSheet(sBodyText)
        Case "Sew Make Straps" : MakeStyleStraps(sBodyText)
        Case "Sew Adjustable Straps" : MakeAdjustableStraps(sBodyText)
        Case "Sew Make Halter Ties" : MakeHalterTies(sBodyText)

        Case "Sew Clean Finish Armholes" : CleanFinishArmholes(sBodyText)
        Case "Sew Bound Armholes" : BoundArmholes(sBodyText)

        Case "Sew Sleeve Hem Shape" : SewSleeveHemShape(sBodyText)
        Case "Sew Sleeve Placket" : SewSleevePlacket(sBodyText)
        Case "Sew Sleeve Cuffs" : SewSleeveCuffs(sBodyText)
        Case "Sew Sleeve Seam" : SewShirtSleeveSeam(sBodyText)
        Case "Sew Sleeves" : SleeveGuideSheet(sBodyText)
        ' Sleeve gusset text comes from HistoricSewSleeveGusset, a writer no other routine in this
        ' module calls.
        Case "Sew Sleeve Gusset" : HistoricSewSleeveGusset(sBodyText)
        Case "Sew Sleeves - No Vent" : SleeveGuideSheet(sBodyText)
        Case "Sew Raglan Seams" : SewRaglanSeams(sBodyText)

        Case "Sew Hemline Treatment" : SewHemTreatment(sBodyText)
        Case "Sew Clean Finish Hem" : CleanFinishHem(sBodyText)
        Case "Sew Folded Hem" : FoldedHem(sBodyText)
        Case "Sew Hybrid Hem" : HybridHem(sBodyText)

        Case "Sew Circle Skirt" : SewCircleSkirt(sBodyText)
        Case "Sew Skirt Sideseams" : SewSkirtSideseams(sBodyText)

        Case "Sew Waistband" : SewWaistband(sBodyText)
        Case "Sew Waist Facing" : SewWaistFacing(sBodyText)
        Case "Sew Waist Elastic Front or Back" : SewElasticFrontOrBack(sBodyText)

        Case "Sew Eight Panel Skirt" : SewEightPanelSkirt(sBodyText)
        Case "Sew Elastic Waist" : SewElasticWaist(sBodyText)
        Case "Sew Waistband For Elastic" : SewWaistbandForElastic(sBodyText)
        Case "Sew Drawstring Waistband" : SewDrawstringWaistband(sBodyText)
        Case "Sew Drawstring Waist" : SewDrawstringWaist(sBodyText)

        Case "Sew Kameez Tunic" : SewKameezTunic(sBodyText)
        Case "Sew Kameez Tunic Sideseams" : SewKameezSideseamsTunic(sBodyText)
        Case "Sew Kaftan Asymmetrical" : SewKaftanAsymmetrical(sBodyText)
        ' The pants writers below differ in their arguments: SewPMB08Pants and the Salwaar case
        ' get the sheet code, while the dhoti and tulip writers take only sBodyText.
        Case "Sew PMB08 Pants" : SewPMB08Pants(sBodyText, "PMB08")
        Case "Sew Dhoti Pants" : SewDhotiPants(sBodyText)
        ' "Sew Salwaar Pants" goes to the yoked pants writer rather than SewPMB08Pants.
        Case "Sew Salwaar Pants" : SewPMB08YokedPants(sBodyText, "PMB08")
        Case "Sew Tulip Pants" : SewTulipPants(sBodyText)

      End Select

    Next

  End Sub

End Module
