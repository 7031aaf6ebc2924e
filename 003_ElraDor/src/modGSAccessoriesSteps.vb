' Builds the sewing-steps text for an accessory style by choosing, from the style name in
' udtStyleText.UStyle, which step-writing routine fills the string passed in by reference. Each
' public entry point serves one group of styles. The five "GarmentGuide" entry points other than
' WTD call FillPocketArrays and PocketGuideSheetSteps before dispatching on the style.
' WTDAccessoriesGarmentGuide skips those two calls and only dispatches. Several style names share
' one routine, so a change to a shared routine affects every style and group that reaches it.
#Region "Imports"

Imports System.Data.SqlServerCe

#End Region

Friend Module modGSAccessoriesSteps

#Region "Pattern Making - Children"

    ''' <summary>
    ''' Calls FillPocketArrays, then PocketGuideSheetSteps, then the one style routine selected. All
    ''' three receive or touch sBodyText in that order. A style name that matches no Case gets only
    ''' the pocket steps, and no error is raised.
    ''' </summary>
    Friend Sub PMBAccessoriesGarmentGuide(ByRef sBodyText As String)


        ' FillPocketArrays is called before PocketGuideSheetSteps in every entry point that writes
        ' pocket steps, so any reordering must keep it first.
        FillPocketArrays()
        PocketGuideSheetSteps(sBodyText)
        ' Matching is by exact string under the project's Option Compare setting, so a renamed
        ' style or a spelling change falls through every Case silently. For example, "Sun Hat"
        ' calls SewSunHat, but "Sun hat" calls nothing if comparison is binary.
        Select Case udtStyleText.UStyle
            Case "Bath Wrap" : SewBathWrap(sBodyText)
            Case "Neck Roll" : SewNeckRoll(sBodyText)
            Case "Neck Pillow" : SewNeckPillow(sBodyText)
            Case "Eye Mask" : SewEyeMask(sBodyText)
            Case "Bath Mitt" : SewBathMitt(sBodyText)
            Case "Turban" : SewTurban(sBodyText)
            Case "Evening Gloves" : SewGloves(sBodyText)
            Case "Thumbed Mitts" : SewThumbedMitts(sBodyText)
            Case "Chapel Mitts" : SewChapelMitts(sBodyText)
            ' Both veil shapes share CleanFinishHem, so they get the same finishing text here.
            Case "Oval Veil" : CleanFinishHem(sBodyText)
            Case "Pointed Veil" : CleanFinishHem(sBodyText)
            ' "Brimmed Hat" uses SewBrimmedHat3 and "Shaped Hat" uses SewBrimmedHat1, so the
            ' numeric suffix, not the style name, picks the variant.
            Case "Brimmed Hat" : SewBrimmedHat3(sBodyText)
            Case "Shaped Hat" : SewBrimmedHat1(sBodyText)
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Winter Hat" : SewWinterHat(sBodyText)
            Case "Scalloped Clutch" : SewScallopedClutch(sBodyText)
            Case "Gathered Clutch" : SewGatheredClutch(sBodyText)
            Case "Clam Shell Purse" : SewClamShellPurse(sBodyText)
            Case "Reticule" : SewBarrelReticule(sBodyText)
            ' "Hand Warmer" is routed to SewMuffReticule in every group that lists it.
            Case "Hand Warmer" : SewMuffReticule(sBodyText)
            Case "Garment Bag" : SewGarmentBag(sBodyText)
            Case "Bottle Carrier" : SewBottleCarrier(sBodyText)
        End Select

    End Sub

#End Region

#Region "Pattern Making - Children"

    ''' <summary>
    ''' Same sequence as the other pocket-writing entry points, over this group's style list. Hats,
    ''' mitts, bags and ties reuse the routines shared with the other groups.
    ''' </summary>
    Friend Sub PMCAccessoriesGarmentGuide(ByRef sBodyText As String)


        FillPocketArrays()
        PocketGuideSheetSteps(sBodyText)
        Select Case udtStyleText.UStyle
            Case "Bonnet" : SewBonnet(sBodyText)
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Winter Hat" : SewWinterHat(sBodyText)
            Case "Booties" : SewBooties(sBodyText)
            Case "Thumbed Mitts" : SewThumbedMitts(sBodyText)
            Case "Ruffle Tie" : SewRuffleTie(sBodyText)
            Case "Tied Bow Tie" : SewTiedBowTie(sBodyText)
            Case "Bow Tie" : SewBowTie(sBodyText)
            Case "Cummerbund" : SewCummerbund(sBodyText)
            ' "Scalloped Purse" reuses SewScallopedClutch, which other groups reach through
            ' "Scalloped Clutch", so both names produce the same steps.
            Case "Scalloped Purse" : SewScallopedClutch(sBodyText)
            Case "Bow Top Bag" : SewBowTopBag(sBodyText)
            Case "Hand Warmer" : SewMuffReticule(sBodyText)
            Case "Gadget Case" : SewGadgetCase(sBodyText)
            Case "Bottle Carrier" : SewBottleCarrier(sBodyText)
            Case "Locker Caddy" : SewLockerCaddy(sBodyText)
            Case "Armband Case" : SewArmbandCase(sBodyText)
            Case "Bib" : SewBib(sBodyText)
            Case "Diaper/Diaper Cover" : SewDiapers(sBodyText)
            Case "Disposal Cover" : SewDisposalCover(sBodyText)
            Case "Diaper Bag" : SewDiaperBag(sBodyText)
            Case "Diaper Stacker" : SewDiaperStacker(sBodyText)
            Case "Changing Pad" : SewChangingPad(sBodyText)
            Case "Portable High Chair" : SewPortableHighChair(sBodyText)
            Case "Car Seat Cover" : SewCarSeatCover(sBodyText)
        End Select

    End Sub

#End Region

#Region "Pattern Making - Women & Girls"

    ''' <summary>
    ''' Same pocket-then-style sequence. This style list is a subset of the one in
    ''' PMBAccessoriesGarmentGuide and sends each shared name to the same routine.
    ''' </summary>
    Friend Sub JALTELIXAccessoriesGarmentGuide(ByRef sBodyText As String)


        FillPocketArrays()
        PocketGuideSheetSteps(sBodyText)
        Select Case udtStyleText.UStyle
            Case "Bath Wrap" : SewBathWrap(sBodyText)
            Case "Neck Roll" : SewNeckRoll(sBodyText)
            Case "Neck Pillow" : SewNeckPillow(sBodyText)
            Case "Eye Mask" : SewEyeMask(sBodyText)
            Case "Bath Mitt" : SewBathMitt(sBodyText)
            Case "Turban" : SewTurban(sBodyText)
            Case "Evening Gloves" : SewGloves(sBodyText)
            Case "Thumbed Mitts" : SewThumbedMitts(sBodyText)
            Case "Chapel Mitts" : SewChapelMitts(sBodyText)
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Winter Hat" : SewWinterHat(sBodyText)
            Case "Scalloped Clutch" : SewScallopedClutch(sBodyText)
            Case "Gathered Clutch" : SewGatheredClutch(sBodyText)
            Case "Reticule" : SewBarrelReticule(sBodyText)
            Case "Hand Warmer" : SewMuffReticule(sBodyText)
            Case "Garment Bag" : SewGarmentBag(sBodyText)
            Case "Bottle Carrier" : SewBottleCarrier(sBodyText)
        End Select

    End Sub

#End Region

#Region "Pattern Making - Men & Teens"

    ''' <summary>
    ''' Same pocket-then-style sequence. For example, with UStyle = "Laptop Sleeve", it runs
    ''' FillPocketArrays, then PocketGuideSheetSteps, then SewLaptopSleeve.
    ''' </summary>
    Friend Sub PMTAccessoriesGarmentGuide(ByRef sBodyText As String)


        FillPocketArrays()
        PocketGuideSheetSteps(sBodyText)
        Select Case udtStyleText.UStyle
            Case "Neck Tie" : SewNeckTie(sBodyText)
            Case "Bow Tie" : SewBowTie(sBodyText)
            Case "Tied Bow Tie" : SewTiedBowTie(sBodyText)
            Case "Cummerbund" : SewCummerbund(sBodyText)
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Winter Hat" : SewWinterHat(sBodyText)
            Case "Garment Bag" : SewGarmentBag(sBodyText)
            Case "Laundry Bag" : SewLaundryBag(sBodyText)
            Case "Bottle Carrier" : SewBottleCarrier(sBodyText)
            Case "Locker Caddy" : SewLockerCaddy(sBodyText)
            ' The style name "Chair Caddy" maps to SewArmchairCaddy, so the name and the routine
            ' differ.
            Case "Chair Caddy" : SewArmchairCaddy(sBodyText)
            Case "Armband Case" : SewArmbandCase(sBodyText)
            Case "Laptop Case" : SewLaptopCase(sBodyText)
            Case "Laptop Sleeve" : SewLaptopSleeve(sBodyText)
            Case "Phone/MP3 Case" : SewPhoneCase(sBodyText)
            Case "Gadget Case" : SewGadgetCase(sBodyText)
        End Select

    End Sub

#End Region

#Region "Pattern Making - Home"

    ''' <summary>
    ''' Same pocket-then-style sequence over this group's list, which includes "Yoga Mat Bag" and
    ''' "Laundry Bag" alongside the shared hats and bags.
    ''' </summary>
    Friend Sub PMVAccessoriesGarmentGuide(ByRef sBodyText As String)


        FillPocketArrays()
        PocketGuideSheetSteps(sBodyText)
        Select Case udtStyleText.UStyle
            Case "Bath Wrap" : SewBathWrap(sBodyText)
            Case "Neck Roll" : SewNeckRoll(sBodyText)
            Case "Neck Pillow" : SewNeckPillow(sBodyText)
            Case "Eye Mask" : SewEyeMask(sBodyText)
            Case "Bath Mitt" : SewBathMitt(sBodyText)
            Case "Turban" : SewTurban(sBodyText)
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Winter Hat" : SewWinterHat(sBodyText)
            Case "Thumbed Mitts" : SewThumbedMitts(sBodyText)
            Case "Garment Bag" : SewGarmentBag(sBodyText)
            Case "Bottle Carrier" : SewBottleCarrier(sBodyText)
            Case "Locker Caddy" : SewLockerCaddy(sBodyText)
            Case "Yoga Mat Bag" : SewYogaMatBag(sBodyText)
            Case "Laundry Bag" : SewLaundryBag(sBodyText)
            Case "Armband Case" : SewArmbandCase(sBodyText)
            Case "Hand Warmer" : SewMuffReticule(sBodyText)
        End Select

    End Sub

#End Region

#Region "Wearables"

    ''' <summary>
    ''' Unlike the other entry points, this one does not call FillPocketArrays or
    ''' PocketGuideSheetSteps. The text it produces comes only from the selected style routine, and
    ''' an unmatched style leaves sBodyText as the routine received it.
    ''' </summary>
    Friend Sub WTDAccessoriesGarmentGuide(ByRef sBodyText As String)

        ' This list routes "Reticule" to SewReticule, while the other groups send "Reticule" to
        ' SewBarrelReticule. The same name therefore yields different steps depending on which
        ' entry point runs.
        Select Case udtStyleText.UStyle
            Case "Sun Hat" : SewSunHat(sBodyText)
            Case "Rain Hat" : SewRainHat(sBodyText)
            Case "Oval Veil" : CleanFinishHem(sBodyText)
            Case "Circular Veil" : CleanFinishHem(sBodyText)
            Case "Tailed Cap" : SewTailedCap(sBodyText)
            Case "Mob Cap" : SewMobCap(sBodyText)
            Case "Night Cap" : SewNightCap(sBodyText)
            Case "Pillbox Hat" : SewPillboxHat(sBodyText)
            Case "Fedora" : SewFedora(sBodyText)
            Case "Sailor Cap" : SewSailorCap(sBodyText)
            Case "Beret" : SewBeret(sBodyText)
            Case "Shaped Beret" : SewShapedBeret(sBodyText)
            Case "Chefs Hat" : SewChefsHat(sBodyText)
            Case "Bonnet" : SewBonnet(sBodyText)
            ' One Case clause with two values sends both crown styles to SewCrowns.
            Case "Crown 1", "Crown 2" : SewCrowns(sBodyText)
            Case "Tiara" : SewTiara(sBodyText)
            Case "Envelope Clutch" : SewEnvelopeClutch(sBodyText)
            Case "Gathered Clutch" : SewGatheredClutch(sBodyText)
            Case "Shoulder Bag" : SewShoulderBag(sBodyText)
            Case "Round Bag" : SewRoundBag(sBodyText)
            Case "Torpedo Bag" : SewTorpedoBag(sBodyText)
            Case "Back Pack" : SewBackPack(sBodyText)
            Case "Hand Warmer" : SewMuffReticule(sBodyText)
            Case "Reticule" : SewReticule(sBodyText)
            Case "Chapel Mitts" : SewChapelMitts(sBodyText)
            Case "Bow Tie" : SewBowTie(sBodyText)
            ' "Flower" is matched so that it takes no action and leaves sBodyText unchanged, the
            ' same result as an unlisted style.
            Case "Flower" 'do nothing
            Case "Evening Wrap" : SewEveningWrap(sBodyText)
        End Select

    End Sub

#End Region

End Module
