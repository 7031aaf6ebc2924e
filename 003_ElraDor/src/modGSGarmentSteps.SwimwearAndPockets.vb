' Goes through the guide-sheet step list in order, from index 0 through giArrayCounter, and calls
' the sewing routine that matches each step name. Every routine gets the same sBodyText by
' reference, so it can change the shared text. Steps run in the order they appear in the list. The
' list and its counter must be filled before either dispatcher runs. One dispatcher handles
' swimwear steps and the other handles pocket steps. Each ignores names it does not match, so one
' list can hold steps for several dispatchers.
Partial Module modGSGarmentSteps
    Friend Sub SwimwearGuideSheetSteps(ByRef sBodyText As String)

        ' The upper bound is inclusive because giArrayCounter holds the index of the last stored
        ' step, not a count. Builders raise it before each store. If the counter is below zero, no
        ' step runs.
        For i As Integer = 0 To giArrayCounter
            ' Names must match these literals exactly. Any other entry, such as "Sew Insert
            ' Zipper" from the closure builder, falls through with no action.
            Select Case gsStepList(i)
                Case "Sew Leotard Skirt"
                    SewLeotardSkirt(sBodyText)
                Case "Sew Skirted Leotard Seams"
                    SewSkirtedLeotardShoulderSideSeams(sBodyText)
                Case "Sew Skirted Leotard Waistline"
                    SewLeotardSkirtedWaistline(sBodyText)
                Case "Sew Crotch Panel"
                    SewCrotchPanel(sBodyText)
                Case "Sew Elastic Legs"
                    SewElasticLegs(sBodyText)
                Case "Sew Shelf Bra"
                    SewShelfBra(sBodyText)
                Case "Sew Princess Seams"
                    SewSwimwearPrincessSeams(sBodyText)
                Case "Sew Panty Princess Seams"
                    SewPantyPrincessSeams(sBodyText)
                Case "Sew Make Elastic Straps"
                    MakeElasticStraps(sBodyText)
                Case "Sew Bodice Elastic"
                    SewBodiceElastic(sBodyText)
                Case "Sew Attach Swimwear Lining"
                    AttachSwimwearLining(sBodyText)
                Case "Sew Make Straps"
                    MakeStyleStraps(sBodyText)
                Case "Sew Adjustable Straps"
                    MakeAdjustableStraps(sBodyText)
                Case "Sew Ballerina Swimsuit"
                    SewBallerinaSwimsuit(sBodyText)
                Case "Sew Tank"
                    SewTankSwimsuit(sBodyText)
                Case "Sew Bandeau"
                    SewBandeauSwimsuit(sBodyText)
                Case "Sew Inset Bra Top"
                    SewInsetBraTop(sBodyText)
                Case "Sew Gathered Band"
                    SewGatheredBand(sBodyText)
                Case "Sew Horizontal Band"
                    SewHorizontalBra(sBodyText)
                Case "Sew Seamless"
                    SewSeamlessBikini(sBodyText)
                Case "Sew String Bikini"
                    SewStringBikini(sBodyText)
                Case "Sew Panties"
                    SewPanties(sBodyText)
                Case "Sew String Bikini Panties"
                    SewStringPanties(sBodyText)
                Case "Sew Shorty"
                    SewShorty(sBodyText)
                Case "Sew Tights Hem"
                    SewTightsHem(sBodyText)
                Case "Sew Tights Waistband"
                    SewTightsWaistband(sBodyText)
            End Select
        Next i

    End Sub
    Friend Sub PocketGuideSheetSteps(ByRef sBodyText As String)

        ' When the pocket flag is False, nothing is added, even if the list holds pocket names.
        If gbGSPocket = False Then Exit Sub

        For i As Integer = 0 To giArrayCounter

            ' Matching relies on the exact names stored in gsStepList, such as "Welt Lower" or
            ' "Tab Flap". A near variant is skipped silently.
            Select Case gsStepList(i)
                Case "Accordion"
                    SewAccordionPocket(sBodyText)
                Case "Banded"
                    SewBandedPocket(sBodyText)
                Case "Baseball"
                    SewBaseballPocket(sBodyText)
                Case "Bellows"
                    SewBellowsPocket(sBodyText)
                Case "Box"
                    SewBoxPocket(sBodyText)
                Case "Gathered"
                    SewGatheredPocket(sBodyText)
                Case "Gusset"
                    SewGussetPocket(sBodyText)
                Case "Hoodie"
                    SewHoodiePocket(sBodyText)
                ' These three names share one routine, and the step name is passed along so the
                ' routine can receive it.
                Case "Patch", "Chevron", "Jeans"
                    SewPatchPocket(gsStepList(i), sBodyText)
                ' Both pleat orientations call the same routine, and the name is not passed, so
                ' nothing here tells the routine which orientation was chosen.
                Case "Pleated Horizontal", "Pleated Vertical"
                    SewPleatedPocket(sBodyText)
                Case "Tucked"
                    SewTuckedPocket(sBodyText)
                Case "Zip Patch"
                    SewZipPatchPocket(sBodyText)
                ' These nine shapes share SewLinedPocket, and no name is passed to it.
                Case "Cargo", "Angled", "Tulip", "Round", "Slant", "Scalloped", "Pointed", "Diamond", "Tab"
                    SewLinedPocket(sBodyText)
                ' The flap routine is called with a style word, which is the step name without "
                ' Flap". Pleated and Tucked below follow the same pattern.
                Case "Bellows Flap"
                    SewPocketFlap("Bellows", sBodyText)
                Case "Pleated Flap"
                    SewPocketFlap("Pleated", sBodyText)
                Case "Tucked Flap"
                    SewPocketFlap("Tucked", sBodyText)

                Case "Angled Flap", "Diamond Flap", "Pointed Flap", "Round Flap", "Scalloped Flap", "Tab Flap", "Triangle Flap", "Tulip Flap", "Chevron Flap", "Rectangle Flap"
                    ' These ten flap names use the call that takes only the body text.
                    SewPocketFlap(sBodyText)
                Case "Control Lower"
                    SewControlPocket(sBodyText)
                Case "Front Hip Lower"
                    SewFrontHipPocket(sBodyText)
                Case "Inseam Lower"
                    SewInseamPocket(sBodyText)
                Case "Inset Lower"
                    SewInsetPocket(sBodyText)
                Case "Jeans Lower"
                    SewJeansPocket(sBodyText)
                Case "Scoop Lower"
                    SewScoopPocket(sBodyText)
                Case "Slash Lower"
                    SewSlashPocket(sBodyText)
                Case "Trouser Lower"
                    SewTrouserPocket(sBodyText)
                Case "Welt Lower"
                    SewWeltPocket(sBodyText)
                Case "Western Lower"
                    SewWesternPocket(sBodyText)
                Case "Zip Pouch Lower"
                    SewZipPouchPocket(sBodyText)
            End Select
        Next i

    End Sub
End Module
