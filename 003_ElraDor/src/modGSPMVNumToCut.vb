''' <summary>
''' The cut list and the steps of the guide sheet for the PMV edition. Its garments are drafted as
''' in the PMB edition, so the cut lists and notions are the PMB ones.
''' </summary>
Module modGSPMVNumToCut

    Friend Sub FillGSPMVArrays(ByRef sBodyText As String)

        Select Case giGarmentType
            Case gtSloper
                PMVFitGarmentGuide(sBodyText)

            Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                FillTopStepsArray()
                SheathGuideSheetSteps(sBodyText)

            Case gtPants
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)

            Case gtSkirt
                FillSkirtsStepsArray()
                SkirtGuideSheetSteps(sBodyText)

            Case gtAccessories
                PMVAccessoriesGarmentGuide(sBodyText)
        End Select

    End Sub

    Friend Sub GetPMVNumToCut(ByRef sBodyText As String)

        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)

        Select Case giGarmentType
            Case gtSloper : GetPMBSlopersNumToCut(sBodyText)
            Case gtTop : GetPMBBlousesNumToCut(sBodyText)
            Case gtDress : GetPMBDressesNumToCut(sBodyText)
            Case gtJacket : GetPMBJacketsNumToCut(sBodyText)
            Case gtJumpsuit : GetPMBJumpsuitsNumToCut(sBodyText)
            Case gtPants : GetPMBPantsNumToCut(sBodyText)
            Case gtSheath : GetPMBSheathsNumToCut(sBodyText)
            Case gtSkirt : GetPMBSkirtsNumToCut(sBodyText)
            Case gtAccessories : GetPMBAccessoriesNumToCut(sBodyText)
        End Select

        GetPMBNotions(sBodyText)

    End Sub

End Module
