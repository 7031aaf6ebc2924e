''' <summary>
''' The cut list and the steps of the guide sheet for the PMV edition. Its garments are drafted as
''' in the PMB edition, so the cut lists and notions are the PMB ones.
''' </summary>
Module modGSPMVNumToCut

    Friend Sub FillGSPMVArrays(ByRef sBodyText As String)

        Select Case giGarmentType
            Case 1
                PMVFitGarmentGuide(sBodyText)

            Case 2, 3, 4, 5, 7
                FillTopStepsArray()
                SheathGuideSheetSteps(sBodyText)

            Case 6
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)

            Case 8
                FillSkirtsStepsArray()
                SkirtGuideSheetSteps(sBodyText)

            Case 9
                PMVAccessoriesGarmentGuide(sBodyText)
        End Select

    End Sub

    Friend Sub GetPMVNumToCut(ByRef sBodyText As String)

        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)

        Select Case giGarmentType
            Case 1 : GetPMBSlopersNumToCut(sBodyText)
            Case 2 : GetPMBBlousesNumToCut(sBodyText)
            Case 3 : GetPMBDressesNumToCut(sBodyText)
            Case 4 : GetPMBJacketsNumToCut(sBodyText)
            Case 5 : GetPMBJumpsuitsNumToCut(sBodyText)
            Case 6 : GetPMBPantsNumToCut(sBodyText)
            Case 7 : GetPMBSheathsNumToCut(sBodyText)
            Case 8 : GetPMBSkirtsNumToCut(sBodyText)
            Case 9 : GetPMBAccessoriesNumToCut(sBodyText)
        End Select

        GetPMBNotions(sBodyText)

    End Sub

End Module
