' Builds the ordered list of sewing steps for infant and toddler garments in the shared gsStepList
' array, with giArrayCounter holding the index of the last filled slot. Pants-type styles and
' skirts are handed to their own fillers, which return early. Every other style resets several
' hem, length, seam and lining settings, then gets a pleat step, a style-specific sequence of
' inline appends and GetGS helper calls, and finally a button step chosen from the closure codes.
' The order of appends and calls within each branch sets the order of the steps.
Partial Module modGSArrays
    Friend Sub FillToddlersStepsArray(ByRef sBodyText As String)

        ' sBodyText is used only by the two delegated fillers. The Exit Sub after each one skips
        ' everything below, including the array reset and the button step, so those fillers must
        ' build the whole list themselves.
        Select Case udtStyleText.UStyle
            Case "Briefs", "Bloomers", "Classic Pants", "Pants", "Culottes", "Jeans", "Panel Pants", "Skort", "Sweat Pants", "Tights"
                FillToddlersPantsStepsArray(sBodyText)
                Exit Sub
            Case "Skirt"
                FillToddlersSkirtStepsArray(sBodyText)
                Exit Sub
            Case Else
                ' These defaults overwrite values left from a previously chosen style, so every
                ' branch below starts from the same base. Some branches then change them again:
                ' the waisted dresses set ULength, and Dress Shirt sets HemShape to 2.
                udtStyle.HemShape = 1
                udtStyle.ULength = 0
                gbGSWaistSeam = False
                gbGSFCenterSeam = False
                gbGSBCenterSeam = False
                udtStyle.Lining = 1
        End Select
        ' Starting at -1 means the first increment writes slot 0. ReDim without Preserve discards
        ' any earlier steps and gives 101 slots, 0 through 100. A style whose steps go past index
        ' 100 would raise an index-out-of-range error.
        giArrayCounter = -1
        ReDim gsStepList(100)
        ' The sleeve flag is read once here. Jumpsuit, Leotard and Crawler branch on it, and
        ' Bolero forces it to False before calling GetGSSleeves.
        gbShirtSleeve = GetGSShirtSleeve()

        ' FillPocketArrays runs after the counter is reset and before any step is appended here.
        FillPocketArrays()

        ' This step is added before every style-specific step, so pleats are always listed first
        ' when either pleat flag is set.
        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        Select Case udtStyleText.UStyle
            Case "Yoked Dress"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoke Seams"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()
            Case "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                ' This inner select overrides the ULength default of 0. Two Piece Dress becomes 1,
                ' Empire Waist becomes 3 and Drop Waist becomes 4. The three styles then share an
                ' identical step sequence.
                Select Case udtStyleText.UStyle
                    Case "Two Piece Dress"
                        udtStyle.ULength = 1
                    Case "Empire Waist Dress"
                        udtStyle.ULength = 3
                    Case "Drop Waist Dress"
                        udtStyle.ULength = 4
                End Select
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()
            Case "Princess"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()
            ' Raglan calls neither GetGSShoulderSeams nor GetGSSleeves. Its raglan step stands in
            ' for both and is placed after the closures.
            Case "Raglan"
                GetGSToddlerClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Raglan Seams"
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSHem()
            Case "Tank"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Armholes"
                GetGSHem()
            Case "Kimono"
                ' An infant kimono reduces to one combined sewing step plus the hem. The toddler
                ' kimono follows the general bodice sequence instead.
                If giGarmentType = gtInfants Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Infant Kimono"
                    GetGSHem()
                Else
                    GetGSToddlerClosures()
                    GetGSShoulderSeams()
                    GetGSSideseams()
                    If udtStyle.CollarStyle > 0 Then GetGSCollars()
                    GetGSNecklines()
                    GetGSSleeves()
                    GetGSHem()
                End If
            Case "Bunting", "Shirt", "Tee Shirt", "Sweatshirt", "One Piece Dress"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()
            Case "Jumper"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Armholes"
                GetGSHem()
            Case "Bolero"
                ' Bolero clears the sleeve flag before GetGSSleeves, overriding the value read
                ' from GetGSShirtSleeve. It gets no hem or closure step.
                gbShirtSleeve = False
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bolero"
                GetGSSleeves()
            Case "Cape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Cape"
                GetGSToddlerClosures()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSHem()
            Case "Capelet"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Capelet"
                GetGSToddlerClosures()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSHem()
            Case "Dress Shirt"
                gbGSIsSeamHem = True
                udtStyle.HemShape = 2
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoke Seams"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                ' When there is no collar, a clean-finish neckline step replaces the
                ' GetGSNecklines call. The branch ends with a clean-finish hem step instead of
                ' calling GetGSHem.
                If udtStyle.CollarStyle = 0 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                End If
                GetGSSleeves()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
            ' Shrug, and Vest below, add a single step, so their list holds at most a pleat step,
            ' this step and the button step.
            Case "Shrug"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Shrug"
            Case "Sundress"
                Select Case giGarmentType
                    ' Infant sundresses overwrite both neckline codes and their display text with
                    ' "Straight" before the closure helper runs. Toddler sundresses skip closures
                    ' and use a casing and tie. Both paths end with GetGSHem.
                    Case gtInfants
                        udtStyle.FNeckline = 22
                        udtStyleText.FNeckline = "Straight"
                        udtStyle.BNeckline = 16
                        udtStyleText.BNeckline = "Straight"
                        GetGSToddlerClosures()
                        GetGSSideseams()
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Make Straps"
                    Case Else
                        GetGSSideseams()
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Neckline Casing"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Sundress Tie"
                End Select
                GetGSHem()
            Case "Tie Top"
                GetGSToddlerClosures()
                GetGSSideseams()
                GetGSNecklines()
                GetGSHem()
            Case "Vest"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Classic Vest"
            Case "Sleeper"
                GetGSToddlerClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Raglan Seams"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Toddler Jumpsuit Sideseams"
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSHem()
            Case "Jumpsuit"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                ' When the shirt-sleeve flag is set, the underarm is sewn as a sleeve seam.
                ' Otherwise the jumpsuit side seam step is used. Leotard repeats this choice.
                If gbShirtSleeve Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Sleeve Seam"
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Jumpsuit Sideseams"
                End If
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()
            Case "Playsuit"
                GetGSToddlerClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Toddler Jumpsuit Sideseams"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Make Straps"
                GetGSHem()
            Case "Overalls"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Overalls"
                GetGSHem()
            Case "Leotard"
                GetGSToddlerClosures()
                GetGSShoulderSeams()
                If gbShirtSleeve Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Sleeve Seam"
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Jumpsuit Sideseams"
                End If
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                ' A LeotardLegStyle of 5 omits the elastic-leg step. Leotard never calls GetGSHem,
                ' so this is its last style-specific step.
                If udtStyle.LeotardLegStyle <> 5 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Elastic Legs"
                End If
            Case "Crawler"
                GetGSToddlerClosures()
                ' Crawler calls GetGSShoulderSeams only in the shirt-sleeve case. Without sleeves,
                ' the jumpsuit side seam step takes the place of both seams.
                If gbShirtSleeve Then
                    GetGSShoulderSeams()
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Sleeve Seam"
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Toddler Jumpsuit Sideseams"
                End If
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Crawler"
        End Select
        ' This runs for every style not delegated above, including any style that matches no case,
        ' so the buttons step is always last. For example, a Tank with UClosure 4 ends with "Sew
        ' Attach Buttons" after its hem.
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.BClosure = 3 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If
    End Sub
End Module
