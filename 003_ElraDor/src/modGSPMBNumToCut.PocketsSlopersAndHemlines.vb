' Builds the "number to cut" instructions for pockets and flaps, sloper pieces, and hemlines. It
' reads the current style's numeric selections from modStructures.udtStyle and their display text
' from modStructures.udtStyleText, then appends HTML bullet items to the caller's body text. Each
' procedure uses the same three-step sequence from modGSHTML: SetBulletListCounter starts a list,
' AppendBulletItemArrow adds blue arrow items, and CreateBulletList ends it. The body text is
' passed ByRef and is only appended to, so sections appear in the order the caller invokes these
' procedures.
Partial Module modGSPMBNumToCut

#Region " Pockets/Flaps "
    ''' <summary>
    ''' Emits at most one bullet list covering every pocket slot: slots 1–4 are pockets, slots 5–8
    ''' are flaps, and LPocket is handled separately with piece counts specific to its type. Nothing
    ''' is written when every slot value is zero or less.
    ''' </summary>
    Friend Sub GetPocketsNumToCut(ByRef sBodyText As String)

        ' Shared by the two loops and the LPocket section; each branch assigns it before reading
        ' it, so a value left from an earlier slot is never the one tested.
        Dim sPocket As String = ""

        ' This condition must stay identical to the one that closes the list at the end of the
        ' procedure; if the two differ, a list is started without being ended or ended without
        ' being started.
        If (modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Or
        modStructures.udtStyle.Pocket5 > 0 Or modStructures.udtStyle.Pocket6 > 0 Or modStructures.udtStyle.Pocket7 > 0 Or modStructures.udtStyle.Pocket8 > 0 Or
        modStructures.udtStyle.LPocket > 0) Then
            'Cut The Following Pattern Pieces:
            modGSHTML.SetBulletListCounter(sColSpan, sBodyText)
        End If

        ' Once any of slots 1–4 is above zero, all four slots are visited, and a slot is skipped
        ' only by its text, not by its number. For example, Pocket1 = 2 with text "Cargo" and
        ' Pocket2 = 0 with text "No Pocket" yields the single item "Cargo Pocket: Cut number
        ' desired", plus items for slots 3 and 4 unless their text is also "No Pocket".
        If modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Then

            'Cut #1 - #4 Pockets, Fac, Int, Fstr
            For iArrayCount As Integer = 1 To 4

                ' Maps the loop index to the matching text field, because the slots are separate
                ' members rather than an indexed array.
                Select Case iArrayCount
                    Case 1
                        sPocket = modStructures.udtStyleText.Pocket1
                    Case 2
                        sPocket = modStructures.udtStyleText.Pocket2
                    Case 3
                        sPocket = modStructures.udtStyleText.Pocket3
                    Case 4
                        sPocket = modStructures.udtStyleText.Pocket4
                End Select

                If sPocket = "No Pocket" Then Continue For

                ' The slot text is matched exactly against the cases below and is also the prefix
                ' of every item, so "Banded" produces "Banded Pocket: ...".
                Select Case sPocket

                    ' Gusset and Banded pockets produce two items each: the pocket with its band,
                    ' then an optional flap.
                    Case "Gusset",
                        "Banded"
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut number desired; Pocket Band: Cut same number as pocket", sBodyText)
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket Flap - Optional: Cut number desired", sBodyText)
                    Case "Gathered"
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut number desired; Pocket Lining: Cut same number as pocket", sBodyText)
                    Case "Zip Patch"
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut number desired; Pocket Facing: Cut same number as pocket", sBodyText)
                    Case "Patch",
                        "Chevron",
                        "Pleated",
                        "Tucked",
                        "Bellows",
                        "Accordion",
                        "Box",
                        "Jeans",
                        "Cargo"
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut number desired", sBodyText)
                    Case "Hoodie"
                        ' The hoodie pocket count depends on the closure code. Codes 0 and 6 give
                        ' one piece cut on the fold. Every other code, including values outside
                        ' the table below, gives two pieces.
                        Select Case modStructures.udtStyle.UClosure
                            'UClosure      Style 
                            '0     Pull On
                            '1     Zipper
                            '2     Snaps
                            '3     Buttons
                            '4     Hook & Eye
                            '5     Lacing
                            '6     Toggle
                            '7     Velcro
                            Case 0, 6  'Pull On
                                Call modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut 1 on fold; Facing: Cut 1 on fold, if a lined pocket is desired", sBodyText)
                            Case Else
                                Call modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut 2; Facing: Cut 2, if a lined pocket is desired", sBodyText)
                        End Select
                    ' Any pocket text not named above falls here and gets the generic pocket,
                    ' facing and interfacing line rather than being skipped.
                    Case Else
                        modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut number desired; Facing: cut same number as pockets; Interfacing: Cut same number as pockets, if desired", sBodyText)

                End Select
            Next

        End If

        ' Flap slots 5–8 are gated and visited like slots 1–4, but every flap type gets the same
        ' wording; only the text "No Flap" suppresses a slot.
        If modStructures.udtStyle.Pocket5 > 0 Or modStructures.udtStyle.Pocket6 > 0 Or modStructures.udtStyle.Pocket7 > 0 Or modStructures.udtStyle.Pocket8 > 0 Then

            'Cut #5 - #8 Pockets, Fac, Int, Fstr
            For iArrayCount As Integer = 5 To 8

                Select Case iArrayCount
                    Case 5
                        sPocket = modStructures.udtStyleText.Pocket5
                    Case 6
                        sPocket = modStructures.udtStyleText.Pocket6
                    Case 7
                        sPocket = modStructures.udtStyleText.Pocket7
                    Case 8
                        sPocket = modStructures.udtStyleText.Pocket8
                End Select

                If sPocket = "No Flap" Then Continue For

                ' The flap text becomes the prefix, so text "Cargo" yields "Cargo Flap: Cut number
                ' desired; ...".
                modGSHTML.AppendBulletItemArrow("blue", sPocket & " Flap: Cut number desired; Facing: cut same number as pockets; Interfacing: Cut same number as pockets, if desired", sBodyText)

            Next

        End If

        ' The left pocket has no loop and no fallback case. Text that matches none of the cases
        ' below adds nothing, even though the list was already opened because LPocket is above
        ' zero.
        If modStructures.udtStyle.LPocket > 0 Then

            'Cut Left Pocket, LPBag, Fac, Int

            sPocket = modStructures.udtStyleText.LPocket

            Select Case sPocket
                Case "Inset",
                    "Zip Pouch"
                    ' Inset and Zip Pouch pockets are cut in pairs, so the count is given per
                    ' pocket rather than as a fixed total.
                    Call modGSHTML.AppendBulletItemArrow("blue", sPocket & " Pocket: Cut 2 for each number of pockets desired", sBodyText)
                Case "Welt"
                    Call modGSHTML.AppendBulletItemArrow("blue", sPocket & " Welt: Cut number desired; Pocket Bag: Cut same number as welt", sBodyText)
                Case "Front Hip"
                    Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.LPocket & " Pocket: Cut 2; Facing: Cut 2 if lined pocket is desired", sBodyText)
                Case "Slash"
                    ' Slash is the only left-pocket type that lists a bag, a welt and interfacing,
                    ' with fixed counts of 4, 2 and 2.
                    Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.LPocket & " Pocket Bag: Cut 4; Welt: Cut 2; Interfacing: Cut 2", sBodyText)
                Case "Inseam"
                    Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.LPocket & " Pocket: Cut 4", sBodyText)
                Case "Control",
                    "Trouser",
                    "Scoop",
                    "Western",
                    "Jeans"
                    Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.LPocket & " Pocket: Cut 2; Pocket Bag: Cut 2", sBodyText)
            End Select

        End If

        'End the bullet list
        If modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Or
        modStructures.udtStyle.Pocket5 > 0 Or modStructures.udtStyle.Pocket6 > 0 Or modStructures.udtStyle.Pocket7 > 0 Or modStructures.udtStyle.Pocket8 > 0 Or
        modStructures.udtStyle.LPocket > 0 Then
            ' Closes the list opened at the top under the same condition, so sBodyText ends with a
            ' complete list.
            Call modGSHTML.CreateBulletList(sBodyText)
        End If

    End Sub
#End Region

#Region " Slopers "
    ''' <summary>
    ''' Writes a fixed set of pieces for the selected fitting garment or sloper, chosen by its style
    ''' text.
    ''' </summary>
    Friend Sub GetPMBSlopersNumToCut(ByRef sBodyText As String)

        ' Unlike the other procedures, this list is opened unconditionally, so a style text that
        ' matches no case below still produces an opened and closed list with no items.
        modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

        Select Case modStructures.udtStyleText.UStyle
            Case "Fitting Dress"
                Call modGSHTML.AppendBulletItemArrow("blue", "Dress Front: Cut 1 on fold", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Dress Back: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Dress Sleeve: Cut 2", sBodyText)
            Case "Bodice Sloper"
                Call modGSHTML.AppendBulletItemArrow("blue", "Bodice Front: Cut 1 on fold", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Bodice Back: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Bodice Sleeve: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
            Case "Strapless Fitting Dress"
                Call modGSHTML.AppendBulletItemArrow("blue", "Strapless Front: Cut 1 on fold", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Strapless Side Front: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Strapless Back: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Strapless Side Back: Cut 2", sBodyText)
            Case "Fitting Pants"
                Call modGSHTML.AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Pants Waistband: Cut 1", sBodyText)
            Case "Fitting Skirt"
                Call modGSHTML.AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                Call modGSHTML.AppendBulletItemArrow("blue", "Skirt Waistband: Cut 1", sBodyText)
            Case Else

        End Select

        Call modGSHTML.CreateBulletList(sBodyText)

    End Sub
#End Region

#Region " Hemlines and Hemline Treatments "
    ''' <summary>
    ''' Writes up to two separate lists. The first is for the hemline or hemline treatment, chosen
    ''' by garment type. The second is for the fishtail hem shape, which is checked for every
    ''' garment type.
    ''' </summary>
    Friend Sub GetHemlinesNumToCut(ByRef sBodyText As String)

        ' Pants and Jeans use the numeric PantsHemline code; every other garment type uses the
        ' HemlineTreatment text instead.
        Select Case modGlobals.giGarmentType
            Case modEnumerations.Garment.Pants,
            modEnumerations.Garment.Jeans

                If modStructures.udtStyle.PantsHemline > 0 Then

                    modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

                    ' Cases here are numeric codes. A positive code not listed, or code 5 with its
                    ' empty case, adds no item, yet the list is still opened and closed. For
                    ' example, PantsHemline = 5 produces an empty list.
                    Select Case modStructures.udtStyle.PantsHemline
                        ' Codes 2, 4, 6, 8 and 100 share a fixed count of two, and the wording
                        ' comes from the matching text field.
                        Case 2, 4, 6, 8, 100
                            'Plain Hem (no facing pattern piece)/Diamond1
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.PantsHemline & " Hemline: Cut 2", sBodyText)
                        ' Facing (3) and cuff (7) leave the count to the user.
                        Case 3
                            'Facing
                            '*** From the cut list for Facing Pants
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.PantsHemline & " Hemline: Cut Number Desired", sBodyText)
                        Case 7
                            'Cuff
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.PantsHemline & " Hemline: Cut Number Desired", sBodyText)
                        Case 5

                    End Select

                    Call modGSHTML.CreateBulletList(sBodyText)

                End If

            Case Else

                ' The numeric value gates this section, but the case is chosen by the text. A
                ' positive value paired with unlisted text gives an empty list.
                If modStructures.udtStyle.HemlineTreatment > 0 Then

                    modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

                    Select Case modStructures.udtStyleText.HemlineTreatment

                        Case "Ruffle"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut 4 or Cut 2 on fold", sBodyText)
                        Case "Flounce",
                            "Graduated"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut 1", sBodyText)
                        Case "Scallops",
                            "Points"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut Number Desired", sBodyText)
                        Case "Handkerchief"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut 4", sBodyText)
                        Case "Godets"
                            ' Godets is the only treatment whose item is prefixed with the
                            ' GodetStyle text instead of the treatment name.
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.GodetStyle & " Godet: Cut Desired Number", sBodyText)
                        Case "Ribbing"
                            ' Ribbing ends its item with "Ribbing" rather than "Hemline".
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Ribbing: Cut 1 on fold", sBodyText)
                        Case "Band"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut 1", sBodyText)
                        Case "Pleats"
                            Call modGSHTML.AppendBulletItemArrow("blue", modStructures.udtStyleText.HemlineTreatment & " Hemline: Cut 2", sBodyText)

                    End Select

                    Call modGSHTML.CreateBulletList(sBodyText)

                End If

        End Select

        ' This check runs after the garment-type Select Case for every garment type. A pants
        ' garment with this shape therefore gets its hemline list followed by a separate fishtail
        ' list.
        If modStructures.udtStyle.HemShape = 10 Then

            'Fishtail Hem Front and Back
            Call modGSHTML.SetBulletListCounter(sColSpan, sBodyText)

            ' Front and back are always listed together, two pieces each.
            Call modGSHTML.AppendBulletItemArrow("blue", "Fishtail Front: Cut 2", sBodyText)
            Call modGSHTML.AppendBulletItemArrow("blue", "Fishtail Back: Cut 2", sBodyText)

            Call modGSHTML.CreateBulletList(sBodyText)

        End If

    End Sub
#End Region

End Module
