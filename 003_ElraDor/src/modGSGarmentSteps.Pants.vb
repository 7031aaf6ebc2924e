' Builds the pants part of a garment guide sheet by appending sewing instructions to one text
' buffer. PantGuideSheetSteps first gets the lower-dart flags from SetLowerDarts and adds the
' pocket steps. It then walks the global step list gsStepList and hands each step name to the
' routine that writes that step. The buffer is passed ByRef through every call, so text builds up
' in step-list order. Step names that match no Case add nothing.
Partial Module modGSGarmentSteps
  ' ***************************************************************
  ' ****  Pants  *****
  ' ***************************************************************
  Friend Sub PantGuideSheetSteps(ByRef sBodyText As String)
    ' All four flags start False and are passed to SetLowerDarts before the loop. Afterwards only
    ' bSkirtLeg and bTrimLeg are read here, by the waist-dart and trouser-pleat steps.
    ' bSplitLining and bTrimNotch are not read again in this method.
    Dim bSkirtLeg As Boolean = False
    Dim bTrimLeg As Boolean = False
    Dim bSplitLining As Boolean = False
    Dim bTrimNotch As Boolean = False

    SetLowerDarts(bSkirtLeg, bSplitLining, bTrimLeg, bTrimNotch)  ' sets lower darts status
    ' Pocket steps are appended before any step-list entry is handled, so pocket text always comes
    ' before the text from the loop.
    PocketGuideSheetSteps(sBodyText)

    ' giArrayCounter is an inclusive upper bound. When it is 3, indices 0 through 3 are visited,
    ' which is four entries. When it is -1, the loop body never runs.
    For X As Integer = 0 To giArrayCounter Step 1
      Dim sStepName As String = gsStepList(X)
      ' Dispatch depends on each name matching a Case literal exactly. A name spelled differently
      ' falls through and writes nothing.
      Select Case sStepName
        Case "Sew Waist Darts"
          SewLowerDarts(bSkirtLeg, bTrimLeg, sBodyText)
        Case "Sew Gored Skirt Seams"
          SewGoredSkirtSeams(sBodyText)
        Case "Sew Box Pleats"
          SewDartedBoxPleats(sBodyText)
        Case "Sew Culotte Pleats"
          SewCulottePleats(sBodyText)
        Case "Sew Pleats"
          SewPleats(sBodyText)
        Case "Sew Trouser Pleats"
          SewTrouserPleats(bTrimLeg, sBodyText)
        Case "Sew Insert Zipper"
          InsertZippers(sBodyText)
        Case "Sew Insert Button Fly"
          SewButtonFly(sBodyText)
        Case "Sew Insert Zipper Fly"
          SewZipperFlyCutOn(sBodyText)
        Case "Sew Attach Buttons"
          AttachButtons(sBodyText)
        Case "Sew Insert Lining"
          SewSkirtPantsLining(sBodyText)
          ' *****   Patterns with Pants critical steps   *****
        Case "Sew Belt Loops"
          SewBeltLoops(sBodyText)
        Case "Sew Bike Pants Padding"
          SewBikePantPadding(sBodyText)
        Case "Sew Booty Shorts"
          SewBootyShorts(sBodyText)
        Case "Sew Button Front Waistband"
          SewButtonFrontWaistband(sBodyText)
        Case "Sew Button Waist Facing"
          SewButtonWaistFacing(sBodyText)
        Case "Sew Chevron Pants"
          SewChevronPants(sBodyText)
        ' The "Sew Convertible Pants" step is written by SewHikingPants.
        Case "Sew Convertible Pants"
          SewHikingPants(sBodyText)
        Case "Sew Dojo Pants"
          SewDojoPants(sBodyText)
        Case "Sew Drawstring Waist"
          SewDrawstringWaist(sBodyText)
        Case "Sew Elastic Waist"
          SewElasticWaist(sBodyText)
        Case "Sew Elastic Back"
          SewElasticFrontOrBack(sBodyText)
        Case "Sew Faced Elastic Waist"
          SewFacedElasticWaist(sBodyText)
        Case "Sew Front Inset Panel"
          SewFrontInsetPanel(sBodyText)
        Case "Sew Gathers"
          SewGathers(sBodyText)
        ' "Sew Jeans Yoke" and "Sew Waist Yokes" both call SewWaistYokes, so either name produces
        ' the same text.
        Case "Sew Jeans Yoke"
          SewWaistYokes(sBodyText)
        Case "Sew Leggings Waist"
          SewLeggingsWaist(sBodyText)
        Case "Sew Ribbing Waist"
          SewRibbingWaist(sBodyText)
        Case "Sew Pant Center Seams"
          SewPantCenterSeams(sBodyText)
        Case "Sew Pant Sideseams"
          SewPantsSideseams(sBodyText)
        Case "Sew Inseam Placket"
          SewInseamPlacket(sBodyText)
        Case "Sew Puzzle Pants"
          SewPuzzlePants(sBodyText)
        Case "Sew Ruching"
          SewRuching(sBodyText)
        Case "Sew Running Shorts"
          SewRunningShorts(sBodyText)
        Case "Sew Sailor Pants Waist Facing"
          SewSailorPantsWaistFacing(sBodyText)
        Case "Sew Skort Panel"
          SewSkortPanel(sBodyText)
        Case "Sew Waistband"
          SewWaistband(sBodyText)
        Case "Sew Waist Facing"
          SewWaistFacing(sBodyText)
        Case "Sew Waist Yokes"
          SewWaistYokes(sBodyText)
        Case "Sew Knit Elastic Waistband"
          SewKnitElasticWaistband(sBodyText)
        ' Several Case lines list two step names, so either spelling runs the same routine.
        Case "Sew Tiered Pants", "Sew Tiered"
          SewTieredPants(sBodyText)
        Case "Sew Leggings", "Sew Tights"  ' Leggings and Tights
          SewTights(sBodyText)
        Case "Sew Wrap Pants"
          SewWrapPants(sBodyText)
        ' Wrap shorts reuse the wrap pants routine rather than a separate one.
        Case "Sew Wrap Shorts"
          SewWrapPants(sBodyText)
          ' *****   Patterns with Pants and Panties critical steps   *****
        Case "Sew Boxers"
          SewBoxers(sBodyText)
        Case "Sew Tap Pants", "Sew Tap Shorts"
          SewTapPants(sBodyText)
        Case "Sew Hemline Treatment"
          SewHemTreatment(sBodyText)
        Case "Sew Tights Hem"
          SewTightsHem(sBodyText)
        Case "Sew Clean Finish Hem"
          CleanFinishHem(sBodyText)
        Case "Sew Folded Hem"
          FoldedHem(sBodyText)
        Case "Sew Hybrid Hem"
          HybridHem(sBodyText)
        Case "Sew String Bikini Panties"
          SewStringPanties(sBodyText)
        Case "Sew Briefs"
          ' The text written for "Sew Briefs" depends on udtGlobal.ProgramFlag. CB, CC, CC2 and
          ' Vendor get SewBriefs. Any other flag gets SewPanties, the same output as a "Sew
          ' Panties" step.
          Select Case udtGlobal.ProgramFlag
            Case ProgramFlag70.CB, ProgramFlag70.CC, ProgramFlag70.CC2, ProgramFlag70.Vendor
              SewBriefs(sBodyText)
            Case Else
              SewPanties(sBodyText)
          End Select
        Case "Sew Crotch Panel"
          SewCrotchPanel(sBodyText)
        Case "Sew Elastic Legs"
          SewElasticLegs(sBodyText)
        Case "Sew Panty Princess Seams"
          SewPantyPrincessSeams(sBodyText)
        Case "Sew Cut Swimwear Elastic"
          CutSwimwearElastic(sBodyText)
        Case "Sew Cut Panty Elastic"
          CutPantyElastic(sBodyText)
        Case "Sew Infant Bloomers"
          SewInfantBloomers(sBodyText)
        Case "Sew One Piece Panties"
          SewOnePiecePanties(sBodyText)
        Case "Sew Two Piece Bloomers"
          SewTwoPcBloomers(sBodyText)
        Case "Sew Panties"
          SewPanties(sBodyText)
      End Select
    Next X
  End Sub
End Module
