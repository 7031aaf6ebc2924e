' Turns a garment's ordered step list into guide-sheet text by sending each step name to its own
' writing routine. SheathGuideSheetSteps first runs the upper and lower dart setup routines on two
' groups of four shared flags declared outside this method. It then runs the pocket steps and
' walks gsStepList from index 0 to giArrayCounter. Each recognised name calls one routine and
' hands it the same sBodyText by reference, so all steps work on one shared string in list order.
' The setup calls handle the dart and princess flags before the dart, princess and pleat steps
' receive them.
Friend Partial Module modGSGarmentSteps


    ''' <summary>
    ''' Builds the guide text in place. sBodyText is passed ByRef and forwarded to every routine, so
    ''' whatever each routine does to it is seen by the caller and by the steps that follow.
    ''' gsStepList and giArrayCounter must be filled before this is called, because the loop reads
    ''' both and nothing here sets them.
    ''' </summary>
    Friend Sub SheathGuideSheetSteps(ByRef sBodyText As String)
        ' Runs before PocketGuideSheetSteps and the loop. Any change it makes to bMakeDarts,
        ' bMakePrincess, bBMakeDarts or bBMakePrincess is therefore in place before
        ' SewActivewearPrincessSeams, SewUpperDarts and SewPrincessSeams are handed those flags.
        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        ' The same arrangement applies to the lower flags, which the waist-dart and trouser-pleat
        ' steps receive later. Moving either setup call below the loop would let those steps see
        ' the flags as they were before setup.
        SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

        ' Pocket steps have no case label below. They run once here, unconditionally and ahead of
        ' every listed step, so their output comes first in call order whatever the list contains.
        PocketGuideSheetSteps(sBodyText)

        ' The upper bound is inclusive, so giArrayCounter is the last index and not a count. With
        ' giArrayCounter = 2 the loop reads entries 0, 1 and 2, so gsStepList needs at least three
        ' elements or indexing fails. A value of -1 skips the loop entirely. Steps run in list
        ' order, not in the order of the cases below.
        For i = 0 To giArrayCounter

            ' Each entry must match a label character for character, and under the default binary
            ' comparison letter case matters too. An entry matching no label, such as "Sew Side
            ' Seams" for the "Sew Sideseams" label, falls through silently and calls nothing. A
            ' name listed twice runs its routine twice. For example, entries "Sew Shoulder Seams"
            ' then "Sew Sideseams" call SewShoulderSeams and then SewSideSeams.
            Select Case gsStepList(i)

                Case "Sew Activewear Top"
                    SewActivewearTop(sBodyText)
                ' This routine takes the text first and the two upper princess flags after it, the
                ' reverse of the argument order SewPrincessSeams uses further down.
                Case "Sew Activewear Top Princess Seams"
                    SewActivewearPrincessSeams(sBodyText, bMakePrincess, bBMakePrincess)
                Case "Sew Activewear Skirt"
                    SewActivewearSkirt(sBodyText)
                Case "Sew Bike Shirt"
                    SewBikeShirt(sBodyText)
                Case "Sew Bike Pants Padding"
                    SewBikePantPadding(sBodyText)
                Case "Sew Chevron Pants"
                    SewChevronPants(sBodyText)
                Case "Sew Culotte Pleats"
                    SewCulottePleats(sBodyText)
                Case "Sew Puzzle Pants"
                    SewPuzzlePants(sBodyText)
                Case "Sew Ruching"
                    SewRuching(sBodyText)
                Case "Sew Tiered Pants"
                    SewTieredPants(sBodyText)
                Case "Sew Briefs"
                    SewBriefs(sBodyText)
                Case "Sew Booty Shorts"
                    SewBootyShorts(sBodyText)
                Case "Sew Make Straps"
                    MakeStyleStraps(sBodyText)
                Case "Sew Adjustable Straps"
                    MakeAdjustableStraps(sBodyText)
                Case "Sew Make Halter Ties"
                    MakeHalterTies(sBodyText)
                Case "Sew Make Surplice Belt"
                    MakeSurpliceBelt(sBodyText)
                Case "Make Belt"
                    SewBelt(sBodyText)
                Case "Sew Sundress Tie"
                    MakeSundressTie(sBodyText)
                Case "Sew Inseam Placket"
                    SewInseamPlacket(sBodyText)
                ' Armhole facings share SleeveGuideSheet with the "Sew Sleeves" and "Sew Sleeves -
                ' No Vent" labels, so any of these names gives that routine's call. Listing more
                ' than one of them calls it more than once.
                Case "Sew Armhole Facings"
                    SleeveGuideSheet(sBodyText)
                ' Flags come before the text here: bMakeDarts and bBMakeDarts as prepared at the
                ' start, then sBodyText. The princess flags are not passed to this step.
                Case "Sew Upper Darts"
                    SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)
                Case "Sew Attach Buttons"
                    AttachButtons(sBodyText)
                Case "Sew Button Placket"
                    SewButtonPlacket(sBodyText)
                Case "Sew Hidden Placket"
                    SewHiddenPlacket(sBodyText)
                Case "Sew Asian"
                    SewAsianSheath(sBodyText)
                Case "Sew Ballerina"
                    SewBallerina(sBodyText)
                Case "Sew Crossover"
                    SewCrossover(sBodyText)
                Case "Sew Bra Top"
                    SewBraTop(sBodyText)
                Case "Sew Belted Sheath"
                    SewBeltedSheath(sBodyText)
                Case "Sew Bias Cut Slip"
                    SewBiasCutSlip(sBodyText)
                Case "Sew Chemise Reine"
                    SewChemiseReine(sBodyText)
                Case "Sew Kimono Robe"
                    SewKimonoRobe(sBodyText)
                Case "Sew Yoked Chemise"
                    HistoricSewYokedChemise(sBodyText)
                Case "Sew PMB Bustier"
                    SewPMBBustier(sBodyText)
                Case "Sew Upper Center Seams"
                    SewUpperCenterSeams(sBodyText)
                Case "Sew Center Pleats"
                    SewCenterPleats(sBodyText)
                Case "Sew Sheath Kick Pleat"
                    SewSheathKickPleat(sBodyText)
                Case "Sew Banded Tank"
                    SewBandedTank(sBodyText)
                Case "Sew Blazer"
                    SewBlazer(sBodyText)
                Case "Sew Bolero"
                    SewBolero(sBodyText)
                Case "Sew Bolero Vest"
                    SewBoleroVest(sBodyText)
                Case "Sew Classic Vest"
                    SewClassicVest(sBodyText)
                Case "Sew Pinafore Vest"
                    SewPinaforeVest(sBodyText)
                Case "Sew Pinafore"
                    SewPinafore(sBodyText)
                Case "Sew Crossed Panel"
                    SewCrossedPanel(sBodyText)
                Case "Sew Crossover Wrap"
                    SewCrossoverWrap(sBodyText)
                Case "Sew Deco Cape"
                    SewDecoCape(sBodyText)
                Case "Sew Deco Top"
                    SewDecoTop(sBodyText)
                ' This label and the jumpsuit label below both route to SewDolmanGusset, so the
                ' two names make the same call with the same argument.
                Case "Sew Dolman Gusset"
                    SewDolmanGusset(sBodyText)
                Case "Sew Jumpsuit Dolman Gusset"
                    SewDolmanGusset(sBodyText)
                Case "Sew Jumpsuit Sideseams"
                    SewJumpsuitSideseams(sBodyText)
                Case "Sew Formal Vest"
                    SewFormalVest(sBodyText)
                Case "Sew Front Zipper For Lining"
                    SewFrontZipperForLining(sBodyText)
                Case "Sew Gathers"
                    SewGathers(sBodyText)
                Case "Sew Infinity"
                    SewInfinity(sBodyText)
                ' Insert and lapped zippers both call InsertZippers. Only sBodyText is passed, so
                ' the label chosen here does not reach that routine as an argument.
                Case "Sew Insert Zipper"
                    InsertZippers(sBodyText)
                Case "Sew Lapped Zipper"
                    InsertZippers(sBodyText)
                Case "Sew Inset Yoke"
                    SewInsetYoke(sBodyText)
                Case "Sew Jacket Waistband"
                    SewJacketWaistband(sBodyText)
                Case "Sew Jeans Jacket"
                    SewJeansJacket(sBodyText)
                Case "Sew Jeans Jacket Waistband for Zipper"
                    SewJeansJacketWaistbandForZipper(sBodyText)
                Case "Sew Jeans Jacket Zipper"
                    SewJeansJacketZipper(sBodyText)
                Case "Sew Classic Lining"
                    SewClassicJacketLining(sBodyText)
                Case "Sew Midriff"
                    SewMidriff(sBodyText)
                Case "Sew Mock Wrap"
                    SewMockWrap(sBodyText)
                Case "Sew Neck Gusset"
                    SewNeckGusset(sBodyText)
                Case "Sew Mondrian"
                    SewMondrian1(sBodyText)
                Case "Sew Overalls"
                    SewOveralls(sBodyText)
                Case "Sew Peplum"
                    SewPeplumSeams(sBodyText)
                Case "Sew Pleated Sheath"
                    SewPleatedSheath(sBodyText)
                ' Passes bMakePrincess and bBMakePrincess before the text, unlike the activewear
                ' princess case near the top, which puts the text first.
                Case "Sew Princess Seams"
                    SewPrincessSeams(bMakePrincess, bBMakePrincess, sBodyText)
                Case "Sew Inset Panel"
                    SewInsetPanelStyle(sBodyText)
                Case "Sew Puzzle Top"
                    SewPuzzleTop(sBodyText)
                Case "Sew Raglan Seams"
                    SewRaglanSeams(sBodyText)
                Case "Sew Ribbing Inset"
                    SewRibbingInset(sBodyText)
                Case "Sew Shoulder Cut Out"
                    SewShoulderCutOut(sBodyText)
                Case "Sew Shoulder Drape"
                    SewShoulderDrapeTop(sBodyText)
                Case "Sew Shoulder Seams"
                    SewShoulderSeams(sBodyText)
                Case "Sew Sideseams"
                    SewSideSeams(sBodyText)
                Case "Sew Sideseam Placket"
                    SewSidePlacketTop(sBodyText)
                Case "Sew Tail Coat"
                    SewTailcoatPeplum(sBodyText)
                Case "Sew Clean Finish Armholes"
                    CleanFinishArmholes(sBodyText)
                Case "Sew Bound Armholes"
                    BoundArmholes(sBodyText)
                Case "Sew Sleeve Hem Shape"
                    SewSleeveHemShape(sBodyText)
                Case "Sew Sleeve Placket"
                    SewSleevePlacket(sBodyText)
                Case "Sew Sleeve Cuffs"
                    SewSleeveCuffs(sBodyText)
                Case "Sew Sleeve Seam"
                    SewShirtSleeveSeam(sBodyText)
                Case "Sew Sleeves"
                    SleeveGuideSheet(sBodyText)
                Case "Sew Sleeves - No Vent"
                    SleeveGuideSheet(sBodyText)
                Case "Sew Sleeves - Closed Vent"

                Case "Sew Sleeves - Open Vent"

                Case "Sew Yoke Seams"
                    SewYokeSeams(sBodyText)
                Case "Sew Strapless Sheath Lining"
                    SewStraplessSheathLining(sBodyText)
                Case "Sew Swing Cape"
                    SewSwingCape(sBodyText)
                Case "Sew Trench Coat"
                    SewTrenchCoat(sBodyText)
                Case "Sew Twist Top"
                    SewTwistTop(sBodyText)
                Case "Sew Victorian"
                    SewVictorian(sBodyText)
                Case "Sew Waist Casing"
                    SewShirtCasing(sBodyText)
                Case "Sew Waistband Top"
                    SewWaistbandTop(sBodyText)
                Case "Sew Bodice Waistline"
                    SewBodiceWaistlineSeams(sBodyText)
                ' A Case line can list several labels. "Sew Wrap Shirt" and "Sew Yoga Top" both
                ' call SewYogaTop, just as "Sew Leggings" and "Sew Tights" share SewTights further
                ' down.
                Case "Sew Wrap Shirt", "Sew Yoga Top"
                    SewYogaTop(sBodyText)
                Case "Sew Yoked Swing"
                    SewYokedSwing(sBodyText)
                Case "Sew Shrug"
                    SewShrug(sBodyText)
                Case "Sew Hoodie"
                    SewHoodie(sBodyText)
                Case "Sew Hooded Wrap"
                    SewHoodedWrap(sBodyText)
                Case "Sew Layered Cape"
                    SewLayeredCape(sBodyText)
                Case "Sew Pleated Capelet"
                    SewPleatedCape(sBodyText)
                Case "Sew Petal Capelet"
                    SewPetalCape(sBodyText)
                Case "Sew Poncho"
                    SewPoncho(sBodyText)
                Case "Sew Cape"
                    SewCape(sBodyText)
                Case "Sew Capelet"
                    SewCapelet(sBodyText)
                Case "Sew Evening Cloak"
                    SewEveningCloak(sBodyText)
                Case "Sew Bound Neckline"
                    SewBindingCollar(sBodyText)
                ' Neckline and collar labels each map to a separate routine, and "Sew Bound
                ' Neckline" reaches SewBindingCollar rather than NecklineGuideSheet. If a label
                ' here changes, list entries written with the old text no longer match and those
                ' steps are skipped.
                Case "Sew No Facing Collar Binding"
                    SewNoFacingCollarBinding(sBodyText)
                Case "Sew Neckline"
                    NecklineGuideSheet(sBodyText)
                Case "Sew Neckline Casing"
                    SewNecklineCasing(sBodyText)
                Case "Sew Clean Finish Neckline"
                    CleanFinishNeckline(sBodyText)
                Case "Sew Clean Finish Back Neckline"
                    CleanFinishBackNeckline(sBodyText)
                Case "Sew Clean Finish Front Opening"
                    CleanFinishOpening(sBodyText)
                Case "Sew Center Placket"
                    CleanFinishCenterPlacket(sBodyText)
                Case "Sew Collar"
                    CollarGuideSheet(sBodyText)
                Case "Sew No Facing Collar"
                    NoFacingCollarGuideSheet(sBodyText)
                ' Waist darts receive the lower flag pair handled by SetLowerDarts at the start,
                ' in the same flags-then-text order as SewUpperDarts.
                Case "Sew Waist Darts"
                    SewLowerDarts(bMakeLowerDarts, bBMakeLowerDarts, sBodyText)
                Case "Sew Skirt Sideseams"
                    SewSkirtSideseams(sBodyText)
                ' Trouser pleats receive bBMakeLowerDarts alone; bMakeLowerDarts is not passed to
                ' this routine.
                Case "Sew Trouser Pleats"
                    SewTrouserPleats(bBMakeLowerDarts, sBodyText)
                Case "Sew Box Pleats"
                    SewDartedBoxPleats(sBodyText)
                Case "Sew Gored Skirt Seams"
                    SewGoredSkirtSeams(sBodyText)
                Case "Sew Circle Skirt"
                    SewCircleSkirt(sBodyText)
                Case "Sew Waist Yokes"
                    SewYokedSkirt(sBodyText)
                Case "Sew Jeans Yoke"
                    SewJeansYoke(sBodyText)
                Case "Sew Knife Pleats Skirt"
                    SewKnifePleatsSkirt(sBodyText)
                Case "Sew Slinky Skirt"
                    SewSlinkySkirt(sBodyText)
                Case "Sew Flounced Skirt"
                    SewFlouncedSkirt(sBodyText)
                Case "Sew Inset Panel Skirt"
                    SewInsetHemSkirt(sBodyText)
                Case "Sew Tiered Skirt"
                    SewTieredSkirt(sBodyText)
                Case "Sew Asymmetrical Skirt"
                    SewAsymmetricalSkirt(sBodyText)
                Case "Sew Chevron Skirt"
                    SewChevronSkirt(sBodyText)
                Case "Sew Draped Skirt"
                    SewDropDrapedSkirt(sBodyText)
                Case "Sew Wrap Skirt"
                    SkirtWrapFront(sBodyText)
                Case "Sew Eight Panel Skirt"
                    SewEightPanelSkirt(sBodyText)
                Case "Sew Bubble Skirt"
                    SewBubbleSkirt(sBodyText)
                ' The plain "Sew Pleats" label is separate from the knife, box, center and trouser
                ' pleat labels above, each of which calls its own routine.
                Case "Sew Pleats"
                    SewPleats(sBodyText)
                Case "Sew Hemline Treatment"
                    SewHemTreatment(sBodyText)
                Case "Sew Clean Finish Hem"
                    CleanFinishHem(sBodyText)
                Case "Sew Fishtail Hem"
                    SewFishtailHem(sBodyText)
                Case "Sew Folded Hem"
                    FoldedHem(sBodyText)
                Case "Sew Hem Round Front"
                    SewRoundFrontHem(sBodyText)
                Case "Sew Hem Round Side"
                    SewRoundSideHem(sBodyText)
                Case "Sew Hem Weskit"
                    SewWeskitHem(sBodyText)
                Case "Sew Hybrid Hem"
                    HybridHem(sBodyText)
                Case "Sew Hem VFront and VBack"
                    SewVFrontVBackHem(sBodyText)
                Case "Sew Detached Train"
                    SewDetachedTrain(sBodyText)
                ' Toddler and infant labels have routines separate from the adult seam labels of
                ' similar wording. A list must use these exact "Sew Toddler" forms to reach them;
                ' an adult label calls the adult routine instead.
                Case "Sew Toddler Center Front Seam"
                    SewToddlerCenterFrontSeam(sBodyText)
                Case "Sew Toddler Center Back Seam"
                    SewToddlerCenterBackSeam(sBodyText)
                Case "Sew Toddler Center Seams"
                    SewToddlerCenterSeams(sBodyText)
                Case "Sew Toddler Pants Center Seams"
                    SewToddlerPantCenterSeams(sBodyText)
                Case "Sew Toddler Jumpsuit Sideseams"
                    SewToddlerJumpsuitSideseams(sBodyText)
                Case "Sew Toddler Skirt Sideseams"
                    SewToddlerSkirtSideseams(sBodyText)
                Case "Sew Toddler Gored Seams"
                    SewToddlerPrincessSeams(sBodyText)
                Case "Sew Toddler Sleeve Seam"
                    SewToddlerShirtSleeveSeam(sBodyText)
                Case "Sew Infant Bloomers"
                    SewInfantBloomers(sBodyText)
                Case "Sew Footies"
                    SewHemFooties(sBodyText)
                Case "Sew Infant Kimono"
                    SewInfantKimono(sBodyText)
                Case "Sew Crawler"
                    SewInfantCrawler(sBodyText)
                Case "Sew Waistband"
                    SewWaistband(sBodyText)
                Case "Sew Drawstring Waist"
                    SewDrawstringWaist(sBodyText)
                Case "Sew Elastic Waist"
                    SewElasticWaist(sBodyText)
                Case "Sew Ribbing Waist"
                    SewRibbingWaist(sBodyText)
                Case "Sew Crotch Panel"
                    SewCrotchPanel(sBodyText)
                Case "Sew Elastic Legs"
                    SewElasticLegs(sBodyText)
                Case "Sew Leggings", "Sew Tights"
                    SewTights(sBodyText)
                Case "Sew Tights Waistband"
                    SewTightsWaistband(sBodyText)
                Case "Sew Tights Hem"
                    SewTightsHem(sBodyText)
                Case "Sew Skort Panel"
                    SewSkortPanel(sBodyText)
                Case "Sew Pant Center Seams"
                    SewPantCenterSeams(sBodyText)
                Case "Sew Pant Sideseams"
                    SewPantsSideseams(sBodyText)
                ' This is the last label. There is no Case Else, so when no label matches, the
                ' loop simply moves on to the next entry without reporting the unknown name.
                Case "Sew Two Piece Bloomers"
                    SewTwoPcBloomers(sBodyText)
            End Select
        Next

    End Sub

End Module
