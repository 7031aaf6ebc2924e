' Builds the skirt portion of a garment guide sheet by passing one text buffer, sBodyText, by
' reference through a series of sewing-step procedures. SkirtGuideSheetSteps first hands four dart
' flags to SetLowerDarts, then runs the pocket steps, then walks the shared gsStepList from index
' 0 through giArrayCounter and calls the procedure that matches each step label. The guide sheet's
' step order therefore comes from the order of gsStepList. Pockets always come before any listed
' step. Only SewTrouserPleats and SewLowerDarts receive any of the dart flags.
Partial Module modGSGarmentSteps

    '----------------------------------------------------------------------------------------
    'SkirtGuideSheetSteps(sBodyText)
    'calls the sewing procedures for the skirt selected
    '----------------------------------------------------------------------------------------
    Friend Sub SkirtGuideSheetSteps(ByRef sBodyText As String)
        'coming in we need to doublecheck for drafting of lower darts
        Dim bLowerDartPatternLoaded As Boolean = False
        ' All four flags start False, so whatever SewTrouserPleats and SewLowerDarts later see
        ' depends on what SetLowerDarts does with them.
        Dim bUpperDartPatternLoaded As Boolean = False
        Dim bDartApplyToLining As Boolean = False
        Dim bDartFrontOnly As Boolean = False

        ' This call must come before the loop because the loaded-pattern flags it is given are
        ' read later by the trouser pleat and waist dart cases.
        SetLowerDarts(bLowerDartPatternLoaded, bDartApplyToLining, bUpperDartPatternLoaded, bDartFrontOnly)

        'sew the pocket first
        PocketGuideSheetSteps(sBodyText)
        ' The bound is inclusive, so giArrayCounter is treated as the index of the last step, not
        ' a count. For example, with a value of 2 the loop runs for indexes 0, 1 and 2. With a
        ' value of -1 the loop body never runs and only the pocket steps are added.
        For idx As Integer = 0 To giArrayCounter
            ' A label must match a Case string exactly as written to produce a step. There is no
            ' Case Else, so an unmatched label adds nothing and raises no error. A label that
            ' appears twice in the list runs its procedure twice.
            Select Case gsStepList(idx)
                Case "Sew Attach Buttons" : AttachButtons(sBodyText)
                Case "Sew Center Pleats" : SewCenterPleats(sBodyText)
                Case "Sew Waist Yokes" : SewWaistYokes(sBodyText)
                ' Trouser pleats read the upper-dart flag, so how they are sewn can depend on the
                ' upper-dart state left by SetLowerDarts.
                Case "Sew Trouser Pleats" : SewTrouserPleats(bUpperDartPatternLoaded, sBodyText)
                Case "Sew Box Pleats" : SewDartedBoxPleats(sBodyText)
                Case "Sew Pleats" : SewPleats(sBodyText)
                ' Waist darts take both loaded-pattern flags, so this step depends on the
                ' SetLowerDarts call made before the loop.
                Case "Sew Waist Darts" : SewLowerDarts(bLowerDartPatternLoaded, bUpperDartPatternLoaded, sBodyText)
                Case "Sew Gathers" : SewGathers(sBodyText)
                Case "Sew Gored Skirt Seams" : SewGoredSkirtSeams(sBodyText)
                ' This label calls the same procedure as "Sew Waist Yokes", so a jeans yoke gets
                ' the same instructions as a waist yoke.
                Case "Sew Jeans Yoke" : SewWaistYokes(sBodyText)
                Case "Sew Skirt Center Front Seam" : SewSkirtCenterFrontSeam(sBodyText)
                Case "Sew Skirt Center Back Seam" : SewSkirtCenterBackSeam(sBodyText)
                Case "Sew Skirt Sideseams" : SewSkirtSideseams(sBodyText)
                Case "Sew Insert Lining" : SewSkirtPantsLining(sBodyText)
                Case "Sew Bubble Skirt" : SewBubbleSkirt(sBodyText)
                Case "Sew Belt Loops" : SewBeltLoops(sBodyText)
                Case "Sew Skirt Button Front" : SkirtButtonFront(sBodyText)
                Case "Sew Skirt Wrap Front" : SkirtWrapFront(sBodyText)
                Case "Sew Insert Zipper" : InsertZippers(sBodyText)
                Case "Sew Insert Zipper Fly" : SewZipperFlyCutOn(sBodyText)
                Case "Sew Insert Button Fly" : SewButtonFly(sBodyText)
                Case "Sew Yoked Skirt" : SewYokedSkirt(sBodyText)
                Case "Sew Asymmetrical Skirt" : SewAsymmetricalSkirt(sBodyText)
                Case "Sew Chevron Skirt" : SewChevronSkirt(sBodyText)
                Case "Sew Puzzle Skirt" : SewPuzzleSkirt(sBodyText)
                Case "Sew Cabana Skirt" : SewCabanaSkirt(sBodyText)
                Case "Sew Slash Waist Skirt" : SewSlashWaistSkirt(sBodyText)
                Case "Sew Circle Skirt" : SewCircleSkirt(sBodyText)
                Case "Sew Knife Pleats Skirt" : SewKnifePleatsSkirt(sBodyText)
                Case "Sew Slinky Skirt" : SewSlinkySkirt(sBodyText)
                Case "Sew Front Inset Panel" : SewFrontInsetPanel(sBodyText)
                Case "Sew Inset Panel Skirt" : SewInsetHemSkirt(sBodyText)
                Case "Sew Tiered Skirt" : SewTieredSkirt(sBodyText)
                Case "Sew Sarong Skirt" : SewSarongSkirt(sBodyText)
                Case "Sew Paper Bag Skirt" : SewPaperBagSkirt(sBodyText)
                Case "Sew Eight Panel Skirt" : SewEightPanelSkirt(sBodyText)
                Case "Sew Flounced Skirt" : SewFlouncedSkirt(sBodyText)
                Case "Sew Ruching" : SewRuching(sBodyText)
                Case "Sew Shirred Skirt" : SewShirredSkirt(sBodyText)
                Case "Sew Inseam Placket" : SewInseamPlacket(sBodyText)
                Case "Sew Button Front Waistband" : SewButtonFrontWaistband(sBodyText)
                Case "Sew Waistband" : SewWaistband(sBodyText)
                Case "Sew Elastic Waistband" : SewElasticWaistband(sBodyText)
                Case "Sew Knit Elastic Waistband" : SewKnitElasticWaistband(sBodyText)
                ' Two labels share one procedure here. A high waist step is written with the same
                ' waist facing instructions.
                Case "Sew Waist Facing", "Sew High Waist" : SewWaistFacing(sBodyText)
                Case "Sew Button Waist Facing" : SewButtonWaistFacing(sBodyText)
                Case "Sew Elastic Waist" : SewElasticWaist(sBodyText)
                Case "Sew Drawstring Waist" : SewDrawstringWaist(sBodyText)
                Case "Sew Ribbing Waist" : SewRibbingWaist(sBodyText)
                Case "Sew Elastic Front Or Back" : SewElasticFrontOrBack(sBodyText)
                Case "Sew Faced Elastic Waist" : SewFacedElasticWaist(sBodyText)
                Case "Sew Hemline Treatment" : SewHemTreatment(sBodyText)
                Case "Sew Clean Finish Hem" : CleanFinishHem(sBodyText)
                Case "Sew Fishtail Hem" : SewFishtailHem(sBodyText)
                Case "Sew Folded Hem" : FoldedHem(sBodyText)
                Case "Sew Hem Round Front" : SewRoundFrontHem(sBodyText)
                Case "Sew Hem Round Side" : SewRoundSideHem(sBodyText)
                Case "Sew Hem Weskit" : SewWeskitHem(sBodyText)
                Case "Sew Hybrid Hem" : HybridHem(sBodyText)
                Case "Sew Hem VFront and VBack" : SewVFrontVBackHem(sBodyText)
                Case "Sew Detached Train" : SewDetachedTrain(sBodyText)
                Case "Sew Frilled Petticoat" : SewFrilledPetticoat(sBodyText)
                Case "Sew Dirndl" : SewDirndlSkirt(sBodyText)
                Case "Sew Crinoline" : SewCrinoline(sBodyText)
                Case "Sew Hoop Skirt" : SewHoopPetticoat(sBodyText)

            End Select
        Next idx

    End Sub

End Module
