' Builds the construction-step text for the selected historic garment's guide sheet by sending
' each label in the global step list to the sewing routine for that step. HistoricGuideSheetSteps
' first runs the upper and lower dart setup on the shared flag variables. It then runs the steps
' common to all pockets, and only after that walks the list, so anything the pocket routine does
' comes before every listed step. The single sBodyText string is passed ByRef into every call, so
' one body of text is shared across the routines and returned to the caller. Output order follows
' the order of gsStepList, not the order of the Case branches below.
Imports DevExpress.XtraRichEdit
Imports System.Data.SqlServerCe
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Drawing.Printing

Partial Module modGSGarmentSteps

    '---------------------------------------------------------------------------
    ' HISTORIC GUIDE SHEETS
    '---------------------------------------------------------------------------
    Friend Sub HistoricGuideSheetSteps(ByRef sBodyText As String)
        '-----------------------------------------------------------------------
        ' Print out or hide using text the construction steps for the selected
        ' historic garment.
        '-----------------------------------------------------------------------
        ' GATHER THE SELECTED HISTORIC STYLE
        '-----------------------------------------------------------------------
        ' THESE PARAMETERS SHOULD HAVE BEEN CHOSEN AND SET EARLIER...
        SetHistoricUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        ' Of these four lower flags, only bMakeLowerDarts and bBMakeLowerDarts are handed on, to
        ' SewLowerDarts; the lower princess flags are not read by any step below. Both dart setup
        ' calls have to stay ahead of the loop so the dart and princess steps see whatever those
        ' calls did to the flags.
        SetHistoricLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

        '-----------------------------------------------------------------------
        ' DEAL WITH THINGS COMMON TO ALL POCKETS.
        '-----------------------------------------------------------------------
        PocketGuideSheetSteps(sBodyText)

        '-----------------------------------------------------------------------
        ' WALK THE STEP LIST FOR THE SELECTED STYLE...
        '-----------------------------------------------------------------------
        For I As Integer = 0 To giArrayCounter
            ' The loop runs from index 0 through giArrayCounter inclusive, so gsStepList must hold
            ' at least giArrayCounter + 1 entries. A counter of -1 runs no steps at all. There is
            ' no Case Else, so a label that matches none of the literals below adds nothing and
            ' raises no error. Each stored label must match a literal here, spelling included, or
            ' its step is silently dropped.
            Select Case gsStepList(I)
                ' Unlike most steps, this one receives two of the princess flags passed to
                ' SetHistoricUpperDarts rather than only the text.
                Case "Sew Princess Seams"
                    SewPrincessSeams(bMakePrincess, bBMakePrincess, sBodyText)

                Case "Sew Raglan Seams"
                    SewRaglanSeams(sBodyText)

                ' Gets the same two upper dart flags that went through SetHistoricUpperDarts
                ' before the loop, so a change in that setup changes this step's output.
                Case "Sew Upper Darts"
                    SewUpperDarts(bMakeDarts, bBMakeDarts, sBodyText)

                ' Uses the lower dart pair only; the lower princess pair set up above is not
                ' passed here.
                Case "Sew Lower Darts"
                    SewLowerDarts(bMakeLowerDarts, bBMakeLowerDarts, sBodyText)

                Case "Sew Gathers"
                    SewGathers(sBodyText)

                ' This label and the "Historic Bodice Waistline Seams" label just below route to
                ' different routines, so they are not interchangeable in a step list.
                Case "Sew Bodice Waistline"
                    SewBodiceWaistlineSeams(sBodyText)

                Case "Sew Historic Bodice Waistline Seams"
                    HistoricSewWaistline(sBodyText)

                Case "Sew Pleats"
                    SewPleats(sBodyText)

                Case "Sew Attach Buttons"
                    AttachButtons(sBodyText)

                Case "Sew Attach Eyelets and Hooks"
                    AttachEyeletsAndHooks(sBodyText)

                Case "Sew Lace Closure"
                    HistoricSewFacedLacingClosure(sBodyText)

                Case "Sew Hook Closure"
                    HistoricSewFacedHookClosure(sBodyText)

                Case "Sew Lined Lace Closure"
                    HistoricSewLinedLacingClosure(sBodyText)

                Case "Sew Lined Hook Closure"
                    HistoricSewLinedHookClosure(sBodyText)

                Case "Sew Button Placket"
                    SewButtonPlacket(sBodyText)

                Case "Sew Hidden Placket"
                    SewHiddenPlacket(sBodyText)

                Case "Sew Sideseam Placket"
                    SewSidePlacketTop(sBodyText)

                Case "Sew Clean Finish Front Opening"
                    CleanFinishOpening(sBodyText)

                ' This label and "Sew Lapped Zipper" both call InsertZippers with only the text.
                ' Any difference between a plain and a lapped zipper has to come from state that
                ' InsertZippers reads itself, not from which label was matched.
                Case "Sew Insert Zipper"
                    InsertZippers(sBodyText)

                Case "Sew Lapped Zipper"
                    InsertZippers(sBodyText)

                Case "Sew Neck Gusset"
                    SewNeckGusset(sBodyText)

                ' Hands the whole neckline to a single historic neckline routine, separate from
                ' the specific neckline finishes listed below it.
                Case "Sew Historic Neckline"
                    NecklineGuideSheet(sBodyText)

                Case "Sew Slit Neck Facing"
                    SewSlitNecklineFacing(sBodyText)

                ' The bound neckline label is served by the collar binding routine, not by a
                ' routine named for necklines.
                Case "Sew Bound Neckline"
                    SewBindingCollar(sBodyText)

                Case "Sew Binding with Ties"
                    HistoricSewBindingWithTies(sBodyText)

                Case "Sew Binding with Gathers"
                    HistoricSewBindingForGathers(sBodyText)

                Case "Sew No Facing Collar Binding"
                    SewNoFacingCollarBinding(sBodyText)

                Case "Sew Neckline Casing"
                    SewNecklineCasing(sBodyText)

                Case "Sew Clean Finish Neckline"
                    CleanFinishNeckline(sBodyText)

                Case "Sew Clean Finish Back Neckline"
                    CleanFinishBackNeckline(sBodyText)

                ' A general historic collar routine, distinct from the detached collar step that
                ' follows.
                Case "Sew Historic Collar"
                    HistoricCollarGuideSheet(sBodyText)

                Case "Sew Detached Collar"
                    SewDetachedCollar(sBodyText)

                Case "Sew Center Pleats"
                    SewCenterPleats(sBodyText)

                Case "Sew Upper Center Seams"
                    HistoricSewCenterFrontSeams(sBodyText)

                Case "Sew Jumpsuit Center Seams"
                    HistoricSewJumpsuitCenterSeams(sBodyText)

                Case "Sew Shoulder and Sideseams"
                    HistoricSewShoulderSideSeams(sBodyText)

                Case "Sew Shoulder Seams"
                    HistoricSewShoulderSeams(sBodyText)

                ' Three separate seam labels (shoulder and sideseams together, shoulder only,
                ' sideseams only) map to three routines. A list should carry either the combined
                ' label or the separate ones, or the same seams may be written twice.
                Case "Sew Sideseams"
                    HistoricSewSideSeams(sBodyText)

                Case "Sew Side and Undearm Seams"
                    HistoricSewSideUndearmSeams(sBodyText)

                Case "Sew Jumpsuit Sideseams"
                    SewJumpsuitSideseams(sBodyText)

                Case "Sew Drawers Inseam"
                    SewDrawersInseam(sBodyText)

                Case "Sew Historic Skirt Seams"
                    HistoricSewSkirtSeams(sBodyText)

                Case "Sew Clean Finish Armholes"
                    CleanFinishArmholes(sBodyText)

                Case "Sew Bound Armholes"
                    BoundArmholes(sBodyText)

                Case "Sew Sleeve Hem Shape"
                    SewSleeveHemShape(sBodyText)

                Case "Sew Sleeve Placket"
                    SewSleevePlacket(sBodyText)

                ' The plain cuff label and "Sew Historic Sleeve Cuffs" go to different routines,
                ' so the label chosen decides which cuff text appears.
                Case "Sew Sleeve Cuffs"
                    SewSleeveCuffs(sBodyText)

                Case "Sew Sleeve Hem Facing"
                    SewSleeveHemFacing(sBodyText)

                Case "Sew Historic Sleeve Cuffs"
                    HistoricSewSleeveCuffs(sBodyText)

                Case "Sew Sleeve Seam"
                    SewShirtSleeveSeam(sBodyText)

                ' The generic sleeve label uses the historic sleeve routine rather than any of the
                ' named sleeve styles below.
                Case "Sew Sleeves"
                    HistoricSleeveGuideSheet(sBodyText)

                Case "Sew Clean Finish Sleeve Hem"
                    HistoricCleanFinishSleeveHem(sBodyText)

                Case "Sew Sleeve Gusset"
                    HistoricSewSleeveGusset(sBodyText)

                Case "Sew Sewn On Sleeves"
                    HistoricSewnOnSleevesSeams(sBodyText)

                Case "Sew Pinned On Sleeves"
                    HistoricPinnedOnSleevesSeams(sBodyText)

                Case "Sew Chemise Sleeve"
                    HistoricChemiseSleeveGuideSheet(sBodyText)

                Case "Sew Historic Sleeve 5"
                    HistoricSewSleeve5(sBodyText)

                Case "Sew Bound Sleeve Hem"
                    BoundSleeveHem(sBodyText)

                Case "Sew Two Pc Houppelande Sleeve"
                    HistoricSewTwoPcHouppelandeSleeve(sBodyText)

                Case "Sew Cut Out Sleeve 1"
                    HistoricSewCutOutSleeve1(sBodyText)

                ' This label and "Sew Hanging Sleeve" further down both call
                ' HistoricSewHangingSleeve. A list holding both labels runs that routine twice.
                Case "Sew Hanglng Sleeve"
                    HistoricSewHangingSleeve(sBodyText)

                Case "Sew Gathered Mantua Sleeve"
                    HistoricSewGatheredMantuaSleeve(sBodyText)

                Case "Sew Surcote 4 Sleeves"
                    HistoricSewSurcote4Sleeves(sBodyText)

                Case "Sew Padded Sleeve Roll"
                    HistoricPaddedSleeveRoll(sBodyText)

                Case "Sew Hanging Sleeve"
                    HistoricSewHangingSleeve(sBodyText)

                ' The gores label is served by HistoricSewGodets, while the "Sew Godets" label
                ' below uses the skirt godet insert routine instead.
                Case "Sew Historic Gores"
                    HistoricSewGodets(sBodyText)

                Case "Sew Godets"
                    SewGodetInsertSkirt(sBodyText)

                ' Several hem labels follow, each with its own routine. Only the one whose label
                ' is in the step list contributes, and it runs at the point where that label sits
                ' in the list.
                Case "Sew Hemline Treatment"
                    SewHemTreatment(sBodyText)

                Case "Sew Clean Finish Hem"
                    CleanFinishHem(sBodyText)

                ' Handles sleeve and hem finishing in one call, separate from the individual
                ' sleeve hem and hem labels above.
                Case "Sew Clean Finish Sleeve and Hem"
                    HistoricCleanFinishSleeveAndHem(sBodyText)

                Case "Sew Fishtail Hem"
                    SewFishtailHem(sBodyText)

                Case "Sew Folded Hem"
                    FoldedHem(sBodyText)

                Case "Sew Hybrid Hem"
                    HybridHem(sBodyText)

                Case "Sew Waistband"
                    SewWaistband(sBodyText)

                Case "Sew Drawstring Waist"
                    SewDrawstringWaist(sBodyText)

                Case "Sew Elastic Waist"
                    SewElasticWaist(sBodyText)

                Case "Sew Bias Placket"
                    SewBiasPlacket(sBodyText)

                Case "Sew Inseam Placket"
                    SewInseamPlacket(sBodyText)

                Case "Sew Fitchets Facing"
                    HistoricSewFitchetsFacing(sBodyText)

                Case "Sew Plastron"
                    HistoricSewPlastron(sBodyText)

                Case "Sew Surcote Sleeve Facing"
                    HistoricSewSurcoteSleeveFacing(sBodyText)

                ' Whole-garment historic styles start here. Each label runs a single routine for
                ' that named garment rather than being broken into separate step labels.
                Case "Sew Mantle 1"
                    HistoricSewMantle1(sBodyText)

                Case "Sew Mantle 2"
                    HistoricSewMantle2(sBodyText)

                Case "Sew Cloak"
                    HistoricSewCloak(sBodyText)

                Case "Sew Roman Dalmatic"
                    HistoricSewRomanDalmatic(sBodyText)

                Case "Sew 18th Chemise Reine"
                    SewChemiseReine(sBodyText)

                Case "Sew Historic Chemisette"
                    HistoricSewChemisette(sBodyText)

                Case "Sew Yoked Chemise"
                    HistoricSewYokedChemise(sBodyText)

                Case "Sew Bliaut 1"
                    HistoricSewBliaut1(sBodyText)

                Case "Sew Bliaut 2"
                    HistoricSewBliaut2(sBodyText)

                Case "Sew Hip Girdle"
                    HistoricSewHipGirdle(sBodyText)

                Case "Sew 17th Early Gown 1"
                    Historic17thEarlyGown1(sBodyText)

                Case "Sew Mantua"
                    HistoricSewMantua(sBodyText)

                Case "Sew 19th Early Gown"
                    HistoricSew19thEarlyGown(sBodyText)

                ' The lining for this gown has its own label. It only appears if that label is in
                ' the list, and it is placed wherever the list puts it relative to the gown step.
                Case "Sew 19th Early Gown Lining"
                    HistoricSew19thEarlyGownLining(sBodyText)

                Case "Sew 18th Early Gown"
                    HistoricSew18thEarlyGown(sBodyText)

                Case "Sew 18th Late Gown"
                    HistoricSew18thLateGown(sBodyText)

                Case "Sew Surcote 4"
                    HistoricSewSurcote4(sBodyText)

                Case "Sew Combination"
                    HistoricSewCombination(sBodyText)

                Case "Sew Side Lace Gown"
                    HistoricSewSideLaceGown(sBodyText)

                Case "Sew Historic Partlet"
                    HistoricSewPartlet(sBodyText)

                Case "Sew Evening Cloak"
                    SewEveningCloak(sBodyText)

                Case "Sew Pads"
                    HistoricSewPads(sBodyText)

                Case "Sew Roll Pad"
                    HistoricSewRollPads(sBodyText)

                Case "Sew Stomacher"
                    HistoricSewStomacher(sBodyText)

                ' A general lining attachment step, independent of the gown-specific lining label
                ' above.
                Case "Sew Historic Lining"
                    HistoricAttachLining(sBodyText)

                Case "Sew Make Straps"
                    MakeStyleStraps(sBodyText)

                ' The corset labels map to routines whose names differ from the labels: the
                ' general historic corset label runs SewCorset1, "Corset 3" runs Sew16thLateCorset
                ' and "Corset 2" runs SewSeventeenCorset2.
                Case "Sew Historic Corsets"
                    SewCorset1(sBodyText)

                Case "Sew Corset 3"
                    Sew16thLateCorset(sBodyText)

                Case "Sew Corset 2"
                    SewSeventeenCorset2(sBodyText)

                Case "Sew Renaissance Stay"
                    HistoricSewRenaissanceStay(sBodyText)

                Case "Sew Bliaut Corset"
                    HistoricSewBliautCorset(sBodyText)

                Case "Sew Bra Top Corset"
                    ' The only label that runs more than one routine. It builds the corset body,
                    ' then makes the adjustable straps, then attaches them, and that order keeps
                    ' strap making ahead of strap attachment in the text.
                    SewBraTopCorset(sBodyText)
                    MakeAdjustableStraps(sBodyText)
                    AttachBraStraps(sBodyText)

                Case "Sew Waist Cincher"
                    HistoricSewWaistCincher(sBodyText)

                ' The skirt labels that follow each run their own routine. The plain circle skirt
                ' and the two historic circle skirt variants are kept separate.
                Case "Sew Triangle Skirt"
                    HistoricSewTriangleSkirt(sBodyText)

                Case "Sew Circle Over Skirt"
                    HistoricSewCircleOverSkirt(sBodyText)

                Case "Sew Circle Skirt with Tie Waist"
                    HistoricSewCircleSkirtWithTieWaist(sBodyText)

                Case "Sew Circle Skirt"
                    SewCircleSkirt(sBodyText)

                ' The late gown skirt label is served by the overskirt routine.
                Case "Sew 19th Late Gown Skirt"
                    HistoricSewOverSkirt(sBodyText)

                ' The understructure labels that follow (farthingale, panier, bustles, hoops,
                ' crinoline) each map to one routine and take only the shared text.
                Case "Sew Wheel Farthingale"
                    HistoricSewWheelFarthingale(sBodyText)

                Case "Sew Panier"
                    HistoricSewPanier(sBodyText)

                Case "Sew Half Bustle"
                    HistoricSewHalfBustle(sBodyText)

                Case "Sew Hoop Skirt"
                    HistoricSewHoopSkirt(sBodyText)

                Case "Sew Petticoat Bustle"
                    HistoricSewPetticoatBustle(sBodyText)

                Case "Sew Frilled Petticoat"
                    SewFrilledPetticoat(sBodyText)

                Case "Sew Pocket Hoop"
                    HistoricSewPocketHoop(sBodyText)

                Case "Sew Ruched Bustle"
                    HistoricSewRuchedBustle(sBodyText)

                Case "Sew Ruffled Bustle"
                    HistoricSewRuffledBustle(sBodyText)

                Case "Sew Crinoline"
                    SewCrinoline(sBodyText)

                Case "Sew Dirndl"
                    SewDirndlSkirt(sBodyText)

                ' The only label in this list that does not begin with "Sew"; it must be stored
                ' exactly as written here to reach SewBelt.
                Case "Make Belt"
                    SewBelt(sBodyText)

            End Select
        Next I
    End Sub

End Module
