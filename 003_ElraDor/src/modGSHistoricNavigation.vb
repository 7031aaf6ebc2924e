''' <summary>
''' Adds guide-sheet step names to the shared gsStepList, based on the closure, neckline and hem
''' codes in udtStyle. Each add raises giArrayCounter first and then stores, so the counter always
''' ends on the last filled index. The order of adds sets the order in which the dispatchers later
''' run the steps. No bounds check is made, so the array must have room for every step that could be
''' added.
''' </summary>
Module modGSHistoricNavigation
    Friend Sub GetGSHistoricClosures()

        'Sets up the Guide Sheet steps based on the Front and Back Closures.

        Select Case udtStyle.UClosure
            Case 5
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Button Placket"
            Case 2
                ' When ZipperType is 2, the center-seam step is left out. The zipper step below is
                ' still added.
                If udtSetting.ZipperType <> 2 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                End If
            Case Else
                ' BClosure is checked here only when UClosure is neither 5 nor 2.
                Select Case udtStyle.BClosure
                    Case 1
                        ' In a single-line If, both statements after Then are conditional, so the
                        ' counter rises only when a step is stored.
                        If udtSetting.ZipperType <> 2 Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                    Case Else
                End Select
        End Select
        ' This test is separate from the Select above. For example, UClosure 2 with ZipperType 2
        ' yields only "Sew Insert Zipper".
        If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
        If udtStyle.UClosure = 17 Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Front Opening"
        If udtStyle.BClosure = 2 Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Neck Gusset"

        'Historic closures and their lining interface 
        If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then
            ' Lining 2 takes precedence over the closure step. When NeckFinish is 100, this block
            ' adds no step.
            If udtStyle.Lining = 2 Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Center Seams"
            ElseIf udtStyle.NeckFinish <> 100 Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Lace Closure"
            End If
        End If
        ' UClosure 100 passes both this test and the one above, so both blocks run for it.
        If udtStyle.UClosure = 100 Or udtStyle.BClosure = 6 Then
            If udtStyle.Lining = 2 Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Center Seams"
            ElseIf udtStyle.NeckFinish <> 100 Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hook Closure"
            End If
        End If


    End Sub
    Friend Sub GetGSHistoricNecklines()

        'Sets up the Guide Sheet steps based on the Neckline.

        Select Case udtStyle.NeckFinish
            Case 0
                ' A clean-finish neckline is added only when CollarStyle is 0. Other NeckFinish
                ' codes add nothing.
                If udtStyle.CollarStyle = 0 Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
            Case 100
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Historic Neckline"
        End Select

    End Sub
    Friend Sub GetGSHistoricHem()


        'Sets up the Guide Sheet steps based on the Hemline.

        If udtStyle.HemlineTreatment > 0 Then
            ' Any positive HemlineTreatment replaces the shape-based hem steps. Exiting here keeps
            ' a second hem step from being added.
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"
            Exit Sub
        End If
        ' When HemShape is 10, no hem step is added.
        If udtStyle.HemShape = 10 Then Exit Sub
        Select Case udtStyle.HemShape
            ' Only HemShape 1 produces a hem step. For example, a non-Circle LStyle with
            ' gbGSIsSeamHem False gives "Sew Folded Hem". A Circle LStyle gives a clean-finish hem
            ' whatever the flag says.
            Case 1
                Select Case udtStyleText.LStyle

                    Case "Circle"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                    Case Else
                        If gbGSIsSeamHem = True Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Folded Hem"
                        End If
                End Select
            Case Else
        End Select

    End Sub
End Module
