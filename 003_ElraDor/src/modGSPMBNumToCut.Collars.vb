' Appends cutting instructions for collar pieces and neck facings to a body text passed by
' reference, choosing each line from the numeric codes in udtStyle and the display names in
' udtStyleText. With a collar code set, it adds the collar pieces first and then, for collar codes
' not in the skip list, front and back facings sized by the closure codes. Without a collar, it
' adds facings only and skips some closure codes and named upper styles. The code calls
' SetBulletListCounter before the AppendBulletItemArrow items and CreateBulletList after them on
' the paths that reach it.
Imports CADEngineCameo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Module modGSPMBNumToCut
    ''' <summary>
    ''' sBodyText is ByRef because InsertNote and the bullet helpers grow the same string in place,
    ''' so text already in it stays ahead of the items added here.
    ''' </summary>
    Friend Sub GetCollarsNumToCut(ByRef sBodyText As String)
        ' The facing label is built once here and reused by every facing line below, so all Front
        ' and Back facing items in one call share the same wording.
        Dim [sTop] As String = "Neck"
        ' When the global combo-facing flag is set, labels read for example "Back Neck/Armhole
        ' Facing" instead of "Back Neck Facing".
        If gbComboFacing = True Then [sTop] = "Neck/Armhole"

        ' A CollarStyle of zero or less takes the Else branch at the end, which lists facings only
        ' and no collar pieces.
        If udtStyle.CollarStyle > 0 Then

            ' The detached-collar note is inserted before the bullet list counter is set, so it
            ' sits above the list rather than inside it.
            Select Case udtStyle.CollarStyle
                Case 52, 53, 54
                    Call InsertNote("The " & udtStyleText.CollarStyle & " collar is a detached collar.", sBodyText)
            End Select

            ' The bullet list is opened here for every collar code. Each item appended below joins
            ' this list until CreateBulletList runs.
            Call SetBulletListCounter(sColSpan, sBodyText)
            ' Picks the collar piece lines for the code. Many cases split a piece into two cut
            ' pieces when BClosure is non-zero, and use a single piece cut on fold when it is
            ' zero.
            Select Case udtStyle.CollarStyle
                Case 3, 23 ' collar/lapel
                    ' Both closure codes must be non-zero for two bias pieces. With UClosure 3 and
                    ' BClosure 0, for example, only one bias piece is listed.
                    If (udtStyle.UClosure > 0 And udtStyle.BClosure > 0) Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on bias", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on bias", sBodyText)
                    End If
                Case 28 ' COLLARLESS
                    Call AppendBulletItemArrow("red", "Revere Facing: Cut 2; Cut 1 interfacing", sBodyText)
                    ' For collarless style 28 the back facing is written here, and code 28 is also
                    ' in the skip list at the third Select, so no second back facing is added
                    ' later.
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                Case 26 ' NOTCHED COLLAR
                    ' For the notched collar, the closure code picks how many collar pieces are
                    ' cut, and LapelStyle 100 then chooses a two-part collar over separate upper
                    ' and under collars.
                    If udtStyle.BClosure > 0 Then
                        ' LapelStyle 100 lists two collar pieces, while every other lapel code
                        ' lists upper collar, under collar and facing as separate lines.
                        Select Case udtStyle.LapelStyle
                            Case 100 ' 2 separate collars
                                Call AppendBulletItemArrow("red", "Notched Collar: Cut 4; Cut 2 interfacing", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Collar Facing: Cut 4; Cut 2 interfacing", sBodyText)
                            Case Else ' all other closures
                                Call AppendBulletItemArrow("red", "Notched Upper Collar: Cut 4; Cut 2 interfacing", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Under Collar: Cut 4", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select
                        ' The back facing for the notched collar is written inside this case,
                        ' which is why code 26 is in the skip list at the third Select.
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Select Case udtStyle.LapelStyle
                            Case 100 ' 2 separate collars
                                Call AppendBulletItemArrow("red", "Notched Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            Case Else ' all other closures
                                Call AppendBulletItemArrow("red", "Notched Upper Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Under Collar: Cut 2", sBodyText)
                                Call AppendBulletItemArrow("red", "Notched Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        End Select
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                Case 27 ' SHAWL
                    Call AppendBulletItemArrow("red", "Shawl Collar Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                Case 41, 50 ' MANDARIN, STANDING COLLAR w/ COLLAR STAND
                    ' With BClosure non-zero, the collar stand count doubles from 2 on fold to 4,
                    ' and its interfacing from 1 on fold to 2.
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2; Cut 1", sBodyText)
                        Call AppendBulletItemArrow("red", "Collar Stand: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                        Call AppendBulletItemArrow("red", "Collar Stand: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                Case 24 ' CRUISE COLLAR
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 - If using ribbing fabric, DO NOT cut on the bias.", sBodyText)
                ' Codes 8, 9 and 29 share one line whose count depends only on BClosure. Only 9
                ' and 29 are in the later skip list, so code 8 also gets front and back facings.
                Case 8, 9, 29 ' hooded collars/cowl neck/DICKEY
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 - If using ribbing fabric, DO NOT cut on the bias.", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on fold - If using ribbing fabric, DO NOT cut on the bias.", sBodyText)
                    End If
                Case 22, 31 ' curved band, modified mandarin
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1", sBodyText)
                Case 33 ' Aaron Neck Band
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2", sBodyText)
                Case 16, 17 ' Stocking Cap, Instep
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Hood: Cut 2", sBodyText)
                Case 10 ' Cowl (detached snood 20140919)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Hood: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Hood Center: Cut 1", sBodyText)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Hood Visor: Cut 2; Cut 1 interfacing", sBodyText)
                Case 32 '  Waterfall 
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on fold", sBodyText)
                Case 12, 35 '  Arrow collar, Flat fitted collar
                    ' This uses the same two-closure test as the bias collars, but without the
                    ' bias wording.
                    If (udtStyle.UClosure > 0 And udtStyle.BClosure > 0) Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1", sBodyText)
                    End If
                Case 42 '  DETACHABLE HOOD
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on fold", sBodyText)
                Case 11 ' tab pitcured in pattern - PLACKET
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Tab Placket: Cut 1; Cut 1 interfacing", sBodyText)
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                Case 13, 14, 18, 19, 43, 61 ' set-in neck band/under style house collar
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                Case 20 ' Edwardian - collar and inset
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Inset: Cut 1; Cut 1 interfacing", sBodyText)
                Case 34 ' Victorian Collar
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                Case 37 ' Hourglass
                    ' Only BClosure 0 gives the single on-fold piece. Any other value, including a
                    ' negative one, lists two pieces.
                    Select Case udtStyle.BClosure
                        Case 0 ' unbuttoned
                            Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2; Cut 2 interfacing", sBodyText)
                    End Select
                ' Codes 52 and 53 reach this case because no earlier case claims them. They also
                ' received the detached-collar note above.
                Case 52, 53 ' Front Shawl/Cardigan collar - cut 4 on back cu strip
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Front Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Back Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                Case 54 ' Tuxedo
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on fold", sBodyText)
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Tie: Cut 1 on fold", sBodyText)
                Case 55, 56, 57 ' Blouson
                    ' The Wrapped End line below is added for Blouson codes whatever the closure
                    ' code is.
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2; Cut 1 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Wrapped End: Cut 2", sBodyText)
                Case 60 ' Side Panel Collar
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2; Cut 2 interfacing", sBodyText)
                Case 59 ' Back Panel Collar
                    Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on fold", sBodyText)
                ' Any collar code not named above, such as 4, 5, 6 or 48, falls here. It gets four
                ' pieces with a back closure, or two on fold without one.
                Case Else
                    If udtStyle.BClosure > 0 Then
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Else
                        Call AppendBulletItemArrow("red", udtStyleText.CollarStyle & " Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    End If
            End Select

            ' This third Select decides whether facings follow the collar pieces, based on the
            ' collar code again.
            Select Case udtStyle.CollarStyle
                ' These collar codes add no facings here. Their cases above either write their own
                ' facings or need none.
                Case 3, 9, 11, 23, 24, 26, 27, 28, 29, 32, 37, 41, 42, 50
                ' For these codes a BClosure of 0 gives a two-piece back facing. In the Case Else
                ' path, BClosure 0 falls to the on-fold facing instead.
                Case 4, 5, 6, 48
                    ' UClosure codes 2, 3, 4 and 17 split the front facing into two pieces. Any
                    ' other code, 0 included, cuts one on fold.
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 17
                            Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select
                    Select Case udtStyle.BClosure
                        ' With collar code 4 and BClosure 0, this yields "Back Neck Facing: Cut 2;
                        ' Cut 2 interfacing".
                        Case 0, 1, 3, 5
                            Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        ' BClosure 2 adds a Neck Gusset line after the split back facing, in both
                        ' this branch and the ones below.
                        Case 2
                            Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            Call AppendBulletItemArrow("red", "Neck Gusset: Cut 1", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    End Select
                Case Else
                    ' UClosure 5 and 8 add no facings at all for these collar codes.
                    Select Case udtStyle.UClosure
                        Case 5, 8 ' unwrapped - leotard/cami
                        Case Else
                            ' This inner Select only sees UClosure values other than 5 and 8. It
                            ' uses the same two-piece front facing set as the collar codes 4, 5, 6
                            ' and 48.
                            Select Case udtStyle.UClosure
                                Case 2, 3, 4, 17
                                    Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                Case Else
                                    Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                            End Select
                            ' Here BClosure 0 and any unlisted value give the on-fold back facing.
                            ' For example, collar code 7 with BClosure 0 lists "Cut 1 on fold".
                            Select Case udtStyle.BClosure
                                Case 1, 3, 5
                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                Case 2
                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                    Call AppendBulletItemArrow("red", "Neck Gusset: Cut 1", sBodyText)
                                Case Else
                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                            End Select
                            ' The list opened at the start of the collar branch is closed here
                            ' after the facings.
                            Call CreateBulletList(sBodyText)
                    End Select
            End Select
        Else
            ' With no collar, UClosure 5 and 8 produce nothing, and no bullet list is opened.
            Select Case udtStyle.UClosure
                Case 5, 8 
                Case Else
                    ' The two Case lines list upper style names that get no facing list. Matching
                    ' is exact string comparison against udtStyleText.UStyle, so a name with
                    ' different spelling or case falls to Case Else.
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest", "Wrap Shirt", "Banded Tank", "Leotard", "Skirted Leotard", "Kimono Robe", "Bolero Vest", "Bolero", "Pinafore Vest", "Bustier", "Victorian", "Scarf Wrap", "Strapped", "Strapless", "Bias Cut Slip", "Off Shoulder", "One Shoulder", "Twist", "Shrug", "Hoodie", "Hooded Wrap", "Bib Top", "Overalls", "Poncho"
                        Case "Bandeau", "Shoulder Cut Out", "Sweatshirt", "Ballerina", "Shoulder Drape", "Yoga Top", "Deco", "Sports Top", "Infinity"
                        Case Else
                            ' The list is opened only after the style-name filter, so filtered
                            ' styles leave sBodyText unchanged.
                            Call SetBulletListCounter(sColSpan, sBodyText)
                            ' This front facing set adds 11, 12 and 13 to the two-piece codes used
                            ' in the collar branch.
                            Select Case udtStyle.UClosure
                                Case 2, 3, 4, 11, 12, 13, 17
                                    Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                Case 0, 1, 6, 100
                                    ' For UClosure 0, 1, 6 or 100 the front neckline decides.
                                    ' Necklines 8, 20 and 33 get no front facing, and the listed
                                    ' ones get two pieces.
                                    Select Case udtStyle.FNeckline
                                        Case 8, 20, 33
                                        Case 9, 10, 15, 18, 29, 40, 45, 46, 50, 51, 56, 59
                                            Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                        Case Else
                                            ' Only this item passes "blue" as the arrow colour.
                                            ' Every other item in the routine passes "red".
                                            Call AppendBulletItemArrow("blue", "Front " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                                    End Select
                                ' Closures such as 7 or 14 add no front facing above, so neckline 29
                                ' gets its two-piece front facing here.
                                Case Else
                                    If udtStyle.FNeckline = 29 Then Call AppendBulletItemArrow("red", "Front " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                            End Select
                            ' Back facing codes here include 6 and 100, unlike the collar branch.
                            ' With BClosure 6, for example, this path lists two pieces, while the
                            ' collar branch lists one on fold.
                            Select Case udtStyle.BClosure
                                Case 1, 3, 5, 6, 100
                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                Case 2
                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                    Call AppendBulletItemArrow("red", "Neck Gusset: Cut 1", sBodyText)
                                Case Else
                                    ' When BClosure has no split rule, the back neckline decides.
                                    ' Neckline 19 gets no back facing, and the listed necklines
                                    ' get two pieces.
                                    Select Case udtStyle.BNeckline
                                        Case 19
                                        Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42
                                            Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 2; Cut 2 interfacing", sBodyText)
                                        Case Else
                                            Select Case udtStyle.UClosure
                                                ' unwrapped
                                                Case 5, 8
                                                Case Else
                                                    ' Any other back neckline gets the single on-fold
                                                    ' back facing, such as BClosure 0 with BNeckline 1.
                                                    Call AppendBulletItemArrow("red", "Back " & [sTop] & " Facing: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                                            End Select
                                    End Select
                            End Select
                            ' This closes the list opened just after the style-name filter, after
                            ' the front and back facing items.
                            Call CreateBulletList(sBodyText)
                    End Select
            End Select
        End If
    End Sub

End Module
