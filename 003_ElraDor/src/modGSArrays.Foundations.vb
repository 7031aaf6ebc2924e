' Builds the ordered list of sewing-step names for a foundation garment from the chosen style in
' udtStyleText, with some choices also read from udtStyle and udtSetting. The routine resets the
' shared counter giArrayCounter and reallocates the shared gsStepList, then appends each step by
' first incrementing the counter and then writing at that index. Afterwards the filled entries run
' from 0 to giArrayCounter, and the counter stays at -1 when the style matches no case.
Partial Module modGSArrays

    Friend Sub FillFoundationStepsArray()

        ' Starting at -1 lets the first pre-increment write index 0.
        giArrayCounter = -1

        ' ReDim without Preserve discards steps from any earlier call, and its 101 slots (0 to
        ' 100) leave plenty of room for the seven steps at most that are added below.
        ReDim gsStepList(100)

        ' Each style string must match a case exactly, and any style not listed adds no steps.
        Select Case udtStyleText.UStyle
            Case "Underwire Bra", "Unwired Bra"

                ' Any lower band other than "Partial Band", including an empty value, falls
                ' through to the full-band step.
                Select Case udtStyleText.BraLowerBand
                    Case "Partial Band"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Partial Band Bra"
                    Case Else
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Full Band Bra"
                End Select

            Case "Full Coverage Bra"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Full Coverage Bra"
            Case "Longline Bra"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Longline Bra"
            Case "Seamless Bra"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Seamless Bra"
            Case "Pasties"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pasties"
            Case "Decollete"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew String Bikini"
            Case "Bustier"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew PMV Bustier"
            Case "16th Early Corset 1", "16th Early Corset 2", "17th Corset 1",
                 "18th Corset"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Historic Corsets"
            Case "16th Late Corset"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew 16th Late Corset"
            Case "17th Corset 2"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew 17th Corset 2"
            Case "Corset Stay 1", "Corset Stay 2", "Renaissance Stay"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Renaissance Stay"
            Case "Bra Top Corset"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bra Top Corset"
            Case "Waist Cincher"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Waist Cincher"
            ' Teddy adds three steps, at indices 0, 1 and 2.
            Case "Teddy"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Teddy"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Make Straps"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Adjustable Straps"
            Case "Body Shaper"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Shelf Bra"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Body Shaper"
                ' The crotch panel is added only when both tests pass, so CrotchPanel True with
                ' LeotardLegStyle 5 skips it and "Sew Bodice Elastic" moves from index 3 to index
                ' 2.
                If udtStyle.CrotchPanel = True And udtStyle.LeotardLegStyle <> 5 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Crotch Panel"
                End If
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bodice Elastic"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Elastic Legs"
                ' A StretchType above zero picks elastic straps, and zero or below picks plain
                ' straps, so "Sew Adjustable Straps" ends the list at index 6, or at 5 when the
                ' crotch panel is skipped.
                If udtSetting.StretchType > 0 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Make Elastic Straps"
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Make Straps"
                End If
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Adjustable Straps"
        End Select
    End Sub

End Module
