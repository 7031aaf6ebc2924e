' Builds the sleeve part of a cutting list by appending bulleted lines to a text buffer that the
' caller passes in. A single routine reads the shared style codes (udtStyle) and their display
' text (udtStyleText) and derives how many pieces of each main part to cut. It then emits bullets
' for the sleeve body, lining, gusset, cuff, placket and any lower-sleeve treatment.
' SetBulletListCounter is called before any item is appended, and CreateBulletList is called last.
' Nothing is written when neither the sleeve style nor the cuff code is positive, or when sleeve
' style 1 coincides with gbComboFacing.
Partial Module modGSPMBNumToCut

#Region "Sleeves"

    '*******************************************************************************************************
    'Computes and returns a string of the number of base pieces to be cut
    'for the sleeves, sleeve facing, and sleeve band
    '
    'Created:   3/07
    '*******************************************************************************************************
    Friend Sub GetSleevesNumToCut(ByRef sBodyText As String)

        ' Count shared by most bullets below, set before its first use. With "One Shoulder" it is
        ' 2 for style 4 and 1 otherwise; for any other style text it is 4 for styles 4, 7, 31 and
        ' 48 and 2 for all others.
        Dim iNumToCut As Integer = 0
        Dim sSleeveCuff As String
        Dim sSleeveTrim As String

        ' Front facings are in the body... NO Sleeves
        If udtStyle.SleeveStyle = 1 And gbComboFacing Then Exit Sub

        ' A positive cuff code alone is enough to build the list. With SleeveStyle 0 the inner
        ' Case Else still writes a standard sleeve line, cut 2, or cut 1 under "One Shoulder".
        If udtStyle.SleeveStyle > 0 Or udtStyle.SleeveCuff > 0 Then

            'Get number to cut
            If udtStyleText.UStyle = "One Shoulder" Then
                ' Example: One Shoulder with style 4 gives 2, so the Front and Back lines later
                ' read "Cut 2" rather than the 4 that style 4 would get otherwise.
                If udtStyle.SleeveStyle = 4 Then
                    iNumToCut = 2
                Else
                    iNumToCut = 1
                End If
            Else
                ' Example: style 48 outside One Shoulder gives 4, so the Case Else line reads
                ' "Sleeve: Cut 4".
                Select Case udtStyle.SleeveStyle
                    Case 4, 7, 31, 48
                        iNumToCut = 4
                    Case Else
                        iNumToCut = 2
                End Select
            End If


            'Sleeve or Sleeve Trim
            Select Case udtStyle.SleeveStyle
                ' These styles write no sleeve-piece bullet, and they start the list only when a
                ' cuff is present.
                Case 22, 23, 27
                    If udtStyle.SleeveCuff > 0 Then
                        SetBulletListCounter(sColSpan, sBodyText)
                    End If
                Case Else
                    ' Starts the bullet list that every item below is appended to, before
                    ' CreateBulletList closes it.
                    SetBulletListCounter(sColSpan, sBodyText)

                    Select Case udtStyle.SleeveStyle
                        ' Four separate panels, each using the derived count, so a
                        ' non-One-Shoulder style 100 gives four lines of "Cut 2".
                        Case 100
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Upper Front Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Lower Front Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Upper Back Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Lower Back Sleeve: Cut " & iNumToCut, sBodyText)

                        ' Fixed counts for armhole facings. This case is reached only when
                        ' gbComboFacing is False, because the early exit handles the other case.
                        Case 1
                            AppendBulletItemArrow("green", "Armhole Facing Front: Cut 2; Cut 2 interfacing", sBodyText)
                            AppendBulletItemArrow("green", "Armhole Facing Back: Cut 2; Cut 2 interfacing", sBodyText)

                        ' Fixed count of 2 whatever iNumToCut holds.
                        Case 37
                            AppendBulletItemArrow("green", "Short Flange Sleeve: Cut 2", sBodyText)
                            AppendBulletItemArrow("green", "Armhole Binding: Cut 2", sBodyText)

                        Case 25
                            AppendBulletItemArrow("green", "Ruffle Sleeve: Cut 2", sBodyText)
                            AppendBulletItemArrow("green", "Armhole Binding: Cut 2", sBodyText)

                        ' The text hard-codes 4, which matches iNumToCut outside One Shoulder,
                        ' where it would be 1.
                        Case 7, 31
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Sleeve: Cut 4", sBodyText)

                        Case 47
                            ' Left and right pieces are listed separately, each with the full
                            ' derived count.
                            AppendBulletItemArrow("green", "Shaped Two Piece Left Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", "Shaped Two Piece Right Sleeve: Cut " & iNumToCut, sBodyText)

                        Case 16
                            AppendBulletItemArrow("green", "Two Piece Upper Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", "Two Piece Under Sleeve: Cut " & iNumToCut, sBodyText)

                            ' Lining pieces appear only when Lining is 2, and they use a fixed
                            ' count of 2 instead of iNumToCut.
                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Upper Sleeve: Cut 2 in lining", sBodyText)
                            End If

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Under Sleeve: Cut 2 in lining", sBodyText)
                            End If

                        Case 33, 34
                            ' Three-panel sleeve: front, mid and back, each with the derived
                            ' count.
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Front Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Mid Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Back Sleeve: Cut " & iNumToCut, sBodyText)

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Front Sleeve: Cut 2 in lining", sBodyText)
                            End If

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Mid Sleeve: Cut 2 in lining", sBodyText)
                            End If

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Back Sleeve: Cut 2 in lining", sBodyText)
                            End If

                        Case 4, 6, 9, 17, 32
                            'One Shoulder has Front only, but it needs 2 because it's not reversable and can be a left or a right
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Front Sleeve: Cut " & iNumToCut, sBodyText)
                            ' For style 4 this gives 4 front and 4 back normally, or 2 each under
                            ' One Shoulder.
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Back Sleeve: Cut " & iNumToCut, sBodyText)

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Front Sleeve: Cut 2 in lining", sBodyText)
                            End If

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Back Sleeve: Cut 2 in lining", sBodyText)
                            End If

                        Case 14, 19, 30, 35
                            ' Upper and lower sleeve sections for these styles, followed by
                            ' optional lining at a fixed count of 2.
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Upper Sleeve: Cut " & iNumToCut, sBodyText)
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Lower Sleeve: Cut " & iNumToCut, sBodyText)

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Upper Sleeve: Cut 2 in lining", sBodyText)
                            End If

                            If udtStyle.Lining = 2 Then
                                AppendBulletItemArrow("green", "Lower Sleeve: Cut 2 in lining", sBodyText)
                            End If

                        Case 21
                            ' Raglan sub-style picks one-piece or front/back pieces. Any other
                            ' RaglanStyle value writes no raglan line.
                            Select Case udtStyle.RaglanStyle
                                Case 1, 3
                                    AppendBulletItemArrow("green", "Raglan Sleeve: Cut " & iNumToCut, sBodyText)
                                Case 2
                                    AppendBulletItemArrow("green", "Raglan Sleeve Front: Cut " & iNumToCut, sBodyText)
                                    AppendBulletItemArrow("green", "Raglan Sleeve Back: Cut " & iNumToCut, sBodyText)
                            End Select

                        Case Else
                            ' Use the standard sleeve text
                            AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Sleeve: Cut " & iNumToCut, sBodyText)
                            ' Unlike the named styles above, the standard lining line repeats
                            ' iNumToCut instead of a fixed 2.
                            If udtStyle.Lining = 2 Then AppendBulletItemArrow("green", udtStyleText.SleeveStyle & " Sleeve: Cut " & iNumToCut & " in lining", sBodyText)

                    End Select
            End Select

            If udtStyle.SleeveGusset Then
                ' The gusset count is fixed at 2 and is independent of style.
                AppendBulletItemArrow("green", "Sleeve Gusset: Cut 2", sBodyText)
            End If

            'Sleeve Cuff 
            If udtStyle.SleeveCuff > 0 Then
                ' Special case for French Cuff
                If udtStyle.SleeveCuff <> 7 Then
                    ' Cuff code 7 is excluded by the check above and gets no line here, as does
                    ' any code not listed.
                    Select Case udtStyle.SleeveCuff
                        Case 1, 2, 4, 9, 11, 12, 13, 14, 15, 19, 22
                            ' Cuff, facing and interfacing go into one bullet, for example "X
                            ' Sleeve Cuff: Cut 2; Sleeve Cuff Facing: Cut 2; Cut 2 interfacing".
                            sSleeveCuff = udtStyleText.SleeveCuff & " Sleeve Cuff: "
                            sSleeveCuff = sSleeveCuff & "Cut " & iNumToCut & "; "
                            sSleeveCuff = sSleeveCuff & "Sleeve Cuff Facing: "
                            sSleeveCuff = sSleeveCuff & "Cut " & iNumToCut & "; "
                            sSleeveCuff = sSleeveCuff & "Cut " & iNumToCut & " interfacing"
                            AppendBulletItemArrow("green", sSleeveCuff, sBodyText)

                        Case 3, 5, 6, 8, 10, 16, 17, 18
                            AppendBulletItemArrow("green", udtStyleText.SleeveCuff & " Sleeve Cuff: Cut " & iNumToCut, sBodyText)

                        Case 25
                            ' Fixed 4 regardless of the derived count.
                            AppendBulletItemArrow("green", udtStyleText.SleeveCuff & " Sleeve Cuff: Cut 4", sBodyText)
                    End Select
                End If

            End If

            'Sleeve Placket
            If udtStyle.SleevePlacket > 0 Then
                ' Placket uses its own display text and the shared count.
                sSleeveTrim = udtStyleText.SleevePlacket & " Sleeve Placket: "
                sSleeveTrim = sSleeveTrim & "Cut " & iNumToCut
                AppendBulletItemArrow("green", sSleeveTrim, sBodyText)
            End If

            ' Treatments are chosen by their display text, not a numeric code. Their bullets start
            ' with a space and carry no style prefix.
            Select Case udtStyleText.SleeveTreatment
                Case "Back Flounce Inset", "Back Ruffle Inset", "Inset Gathers", "Inset Pleats", "Dart Seam Flounce", "Dart Seam Ruffle"
                    AppendBulletItemArrow("green", " Inset: Cut " & iNumToCut, sBodyText)

                Case "Back Wing Inset"
                    ' Twice the shared count: with iNumToCut 2 this writes "Inset: Cut 4".
                    AppendBulletItemArrow("green", " Inset: Cut " & (iNumToCut * 2), sBodyText)

                Case "Band with Flounce"
                    AppendBulletItemArrow("green", " Lower Sleeve: Cut " & iNumToCut, sBodyText)
                    AppendBulletItemArrow("green", " Flounce: Cut " & iNumToCut, sBodyText)
                Case "Band with Ruffle"
                    AppendBulletItemArrow("green", " Lower Sleeve: Cut " & iNumToCut, sBodyText)
                    AppendBulletItemArrow("green", " Ruffle: Cut " & iNumToCut, sBodyText)

                Case "Chevron"
                    AppendBulletItemArrow("green", "Sections 1 - 5  Cut " & iNumToCut, sBodyText)

                Case "Diamond Inset", "Teardrop Inset"
                    AppendBulletItemArrow("green", " Lower Sleeve: Cut " & iNumToCut, sBodyText)
                    AppendBulletItemArrow("green", " Inset: Cut " & iNumToCut, sBodyText)

                ' These shaped hems add only a separate lower-sleeve piece.
                Case "Flared Slit", "Pointed", "Rounded", "Stepped"
                    AppendBulletItemArrow("green", " Lower Sleeve: Cut " & iNumToCut, sBodyText)

                Case "Low Puff"
                    AppendBulletItemArrow("green", " Lower Sleeve: Cut " & iNumToCut, sBodyText)
                    AppendBulletItemArrow("green", " Band: Cut " & iNumToCut, sBodyText)
                Case "Tie Opening"
                    AppendBulletItemArrow("green", " Tie: Cut " & iNumToCut, sBodyText)
            End Select

            ' Closes the list that was started by SetBulletListCounter above.
            CreateBulletList(sBodyText)

        End If

    End Sub

#End Region

End Module
