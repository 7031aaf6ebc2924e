''' <summary>
''' Builds the notions and "Patterns to Cut" sections for historic garment styles. It hands fixed
''' bullet texts, and some lengths computed from measurements, to list helpers together with the
''' caller's sBodyText, which every helper receives by reference. HistoricGetNotions reads the front
''' and back closure codes in udtStyle and builds a separate notions list for each side that has a
''' mapped code. The four NumToCut subs each select on the style name in udtStyleText.UStyle, and
''' inside a style they branch on udtStyle codes (closures, neck finish, sleeve cuff, collar,
''' hemline sweep, sleeve seam) to choose pieces and counts. Each sub calls InsertImageDivider, then
''' InsertGSHeading, then SetBulletListCounter with the shared sColSpan, and only then passes items;
''' measured values are multiplied by udtGlobal.dUnits before rounding and are labelled with
''' udtGlobal.sUnitsAbr.
''' </summary>
Module modGSHistoricNumToCut

    ''' <summary>
    ''' Column-span value passed as a string to every SetBulletListCounter call in this module, so
    ''' changing it affects the notions lists and all four pattern lists at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Builds up to two notions lists, front first and then back, each holding exactly one item.
    ''' Each closure code is first turned into a finish number, and a finish of 0 skips that side
    ''' completely, divider and heading included. A style with neither closure mapped therefore adds
    ''' nothing. Example: UClosure 3 and BClosure 6 give lFFinish 2 and lBFinish 4. The output is
    ''' then a Front Notions list with a button-size line and a Back Notions list with the hook and
    ''' eye tape line.
    ''' </summary>
    Friend Sub HistoricGetNotions(ByRef sBodyText As String)

        ' Shared by both sections; it is reassigned before each InsertGSHeading call, so the back
        ' heading never inherits the front text.
        Dim sNumToCutHead As String
        ' Front finish number derived from UClosure. It selects which single item the front list
        ' carries, and the value 0 suppresses the front section entirely.
        Dim lFFinish As Integer
        Dim lZipper As Integer
        ' Back finish number derived from BClosure. Unlike the front it can reach 4, which is the
        ' only route to the hook and eye tape item.
        Dim lBFinish As Integer
        Dim lBZipper As Integer

        ' Only UClosure codes 3 and 100 produce a front list. Every other code, including 6, falls
        ' to Case Else and leaves lFFinish at 0.
        Select Case udtStyle.UClosure
            Case 3 'Buttons
                ' Finish 2 leads to the button-size line, which is computed from
                ' udtSetting.ButtonWidth.
                lFFinish = 2
            Case 100 'Velcro
                ' Finish 3 leads to the grommets-and-cording text, which is the item printed for
                ' code 100.
                lFFinish = 3
            Case Else
                ' The explicit reset to 0 keeps the front section off for every unmapped code,
                ' even if lFFinish were reused later.
                lFFinish = 0
        End Select
        ' This Select has no Case Else, so an unmapped BClosure leaves lBFinish at the Integer
        ' default of 0, which skips the back section just as the front's explicit reset does. Code
        ' 6 is mapped only on this side, so a style can get a Back Notions list with no front one.
        Select Case udtStyle.BClosure
            Case 3 'Buttons
                lBFinish = 2
            Case 6 'Zipper and Buttons
                ' Finish 4 on the back prints the hook and eye tape line. The front mapping never
                ' assigns 4, so this text appears only for BClosure 6.
                lBFinish = 4
            Case 100 'Velcro
                lBFinish = 3
        End Select
        'Front Closure Notions
        If lFFinish > 0 Then
            ' Front section order: divider, heading, list counter, one item chosen by lFFinish,
            ' then CreateBulletList. Each side builds its own complete list rather than sharing
            ' one.
            InsertImageDivider()
            sNumToCutHead = "Front Notions"
            ' sBodyText is passed by reference to every helper, so the divider, heading and items
            ' all work on the same caller-owned text in call order.
            InsertGSHeading(sNumToCutHead, sBodyText)
            ' The list counter is set before any item is passed; new items belong after this call
            ' and before CreateBulletList, matching every other list in the module.
            SetBulletListCounter(sColSpan, sBodyText)
            Select Case lFFinish
                Case 1
                    AppendBulletItem("Zipper Length:  " & lZipper & " " & udtGlobal.sUnitsAbr.ToLower(), sBodyText)
                Case 2
                    ' Button size is ButtonWidth scaled by dUnits and rounded to RoundUnits
                    ' decimals, then followed by a space and the lowercased unit abbreviation.
                    ' Example: ButtonWidth 0.5, dUnits 2.5 and RoundUnits 1 give Math.Round(1.25,
                    ' 1) = 1.2, because Math.Round rounds halves to even by default. A RoundUnits
                    ' value outside 0 to 15 makes Math.Round throw ArgumentOutOfRangeException.
                    AppendBulletItem("Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnitsAbr.ToLower(), sBodyText)
                Case 3
                    ' Reached for UClosure 100. The text is fixed and uses no measurement or unit.
                    AppendBulletItem("Grommets and cording for lacing", sBodyText)
                Case 4
                    AppendBulletItem("Hook and eye tape", sBodyText)
            End Select
            ' Closes the front list before the back section opens its own divider and heading.
            CreateBulletList(sBodyText)
        End If
        'Back Closure Notions
        If lBFinish > 0 Then
            ' The back section repeats the front sequence using lBFinish. It runs independently of
            ' the front, so either side, both sides or neither may appear.
            InsertImageDivider()
            sNumToCutHead = "Back Notions"
            ' Same variable as the front heading, overwritten here so the back list is labelled
            ' separately.
            InsertGSHeading(sNumToCutHead, sBodyText)
            SetBulletListCounter(sColSpan, sBodyText)
            Select Case lBFinish
                Case 1
                    AppendBulletItem("Zipper Length:  " & lBZipper & " " & udtGlobal.sUnitsAbr.ToLower(), sBodyText)
                Case 2
                    ' Uses the same ButtonWidth and rounding as the front, so front and back print
                    ' identical sizes when both closures are code 3.
                    AppendBulletItem("Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnitsAbr.ToLower(), sBodyText)
                Case 3
                    ' Reached for BClosure 100, mirroring the front.
                    AppendBulletItem("Grommets and cording for lacing", sBodyText)
                Case 4
                    ' Reachable only through BClosure 6, the one code that maps to finish 4.
                    AppendBulletItem("Hook and eye tape", sBodyText)
            End Select
            ' Closes the back list; nothing else is added to sBodyText by this sub afterwards.
            CreateBulletList(sBodyText)
        End If
    End Sub

    ''' <summary>
    ''' Lists the pieces to cut for the earlier historic styles, chosen by the exact text in
    ''' udtStyleText.UStyle. The heading and list setup always run, and CreateBulletList runs after
    ''' the Select. An unlisted style name therefore still produces a heading followed by a list
    ''' with no items. A String Select Case runs only its first matching Case and never falls
    ''' through, so a style name added to a second Case would never reach it.
    ''' </summary>
    Friend Sub HistoricGetPMB01NumToCut(ByRef sBodyText As String)

        'This sub lists the number of patterns to be cut and what area of each pattern to cut e.g. middle or end of pattern - for each view
        'of the style selected
        Dim sStyle As String

        ' Setup order matches the notions lists: divider, heading, then the list counter with
        ' sColSpan, all before any piece is passed.
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        'All closure pieces are cut on fold (unless lapped).
        'All binding (narrow trim) is cut on bias. 'except where noted otherwise for rings in renaissance
        'Skirts and petticoats are generally cut lengthwise grain
        'Bodice and bodice linings and most other pieces are cut on crosswise grain (unless left/right and not noted as reverse)

        'Cut as fold if no CF Closure, Many straps are cut on the fold, but with straps you should cut it as two separate pieces, unless
        'your example shows otherwise.

        sStyle = udtStyleText.UStyle
        ' Most branches below repeat one recipe. Front and back are "Cut 1 on fold" when their
        ' closure code is 0 and "Cut 2" for any other code. A lace closure facing is added when
        ' either closure is 100. When NeckFinish is 100, neck facings are added whose fold-or-pair
        ' choice follows UClosure alone. The recipe is copied into each Case, so a change to it
        ' must be repeated style by style.
        Select Case sStyle
            Case "Egyptian Sheath"
                ' The front count depends only on UClosure. The value 0 gives one piece on fold,
                ' and every other code, mapped or not, gives two pieces.
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                ' The back count mirrors the front, using BClosure instead.
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                ' This lace facing check has no NeckFinish guard. With NeckFinish 100 and either
                ' closure at 100, both the lace facing and the neck facing are listed for this
                ' style.
                If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                ' Collar, gusset and sash are always listed for this style; whether to make them
                ' is left to the reader by the "if desired" wording rather than by any code.
                AppendBulletItem("Collar: Cut 1 on fold, if desired; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Gusset: Cut 2, if desired", sBodyText)
                AppendBulletItem("Sash: Cut rectangle desired length and width or cut from leather, ribbon, braid, or other trim.", sBodyText)
                ' A single combined neck facing is listed when NeckFinish is 100: 2 on fold for
                ' UClosure 0, otherwise 4. BClosure plays no part, even though the facing covers
                ' the back too.
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' Uses the same front and back rule, but this style has no lace closure facing line at
            ' all. A closure code of 100 only switches the Cut 1/Cut 2 wording here.
            Case "Roman Dalmatic"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                ' The gusset is unconditional and marked optional in its text.
                AppendBulletItem("Gusset: Cut 2, if desired", sBodyText)
                ' The neck facing count again keys on UClosure only: 2 on fold for 0, 4 for any
                ' other code.
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
                ' Gores are listed only for HemlineSweep 100, and the number is left to the
                ' reader.
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
            ' Same items and conditions as Roman Dalmatic. The two Cases are separate copies, so
            ' an edit to one does not reach the other.
            Case "Romanesque Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Gusset: Cut 2, if desired", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
            ' From this style on in this sub, the lace closure facing is guarded by NeckFinish <>
            ' 100, while the neck facing needs NeckFinish = 100. Within each such style the two
            ' facing lines therefore never appear together.
            Case "Byzantine Stola"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                ' Example: NeckFinish 0 with BClosure 100 lists the lace facing and no neck
                ' facing. NeckFinish 100 with BClosure 100 lists only the neck facing.
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' Single combined neck facing, sized by UClosure, as in the earlier styles.
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' Adds sleeve, gather template and binding lines to the shared recipe. Of these only
            ' the armhole template is unconditional.
            Case "11th Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' The four-piece sleeve is listed only for SleeveSeam 100; any other value adds no
                ' sleeve line at all for this style.
                If udtStyle.SleeveSeam = 100 Then AppendBulletItem("Sleeve: Cut 4", sBodyText)
                ' Template length is twice gdFArmLength, scaled by dUnits and converted with CInt,
                ' which rounds halves to even and throws OverflowException beyond the Integer
                ' range. Example: gdFArmLength 9.25 and dUnits 1 give 18.5, which prints as 18.
                ' The unit follows a plain space and is lowercased, like the notions lines.
                AppendBulletItem("Armhole Gather Template: Cut 8 - grosgrain or twill tape - " & CInt(gdFArmLength * 2 * udtGlobal.dUnits) & " " & udtGlobal.sUnitsAbr.ToLower(), sBodyText)
                ' Sleeve binding depends on the exact text of udtStyleText.SleeveStyle, not on a
                ' numeric code, so a different spelling of that name adds nothing.
                If udtStyleText.SleeveStyle = "Sleeve 5" Then AppendBulletItem("Sleeve Binding: Cut 2", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
                ' Gores come last for this style, after the neck facing, so they print at the end
                ' of the list.
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
            ' Uses the same closure, lace and neck facing rules as 11th Gown but lists no sleeve
            ' or template items. Gores come before the neck facing here, so the output order
            ' differs from the gown's.
            Case "11th Tunic"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' From this style on, the neck facing is split into separate front and back lines.
            ' UClosure 0 gives each 1 on fold, and any other code gives each 2, so the totals
            ' still equal the single-facing styles (2 or 4) but spread over two bullets.
            Case "12th Early Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' The four-piece sleeve again depends on SleeveSeam 100.
                If udtStyle.SleeveSeam = 100 Then AppendBulletItem("Sleeve: Cut 4", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Sleeve, skirt, hip belt and both gather templates are listed with no conditions.
            ' These template lines carry no computed length, unlike the 11th Gown armhole
            ' template.
            Case "12th Bliaut 1"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 4", sBodyText)
                ' The skirt line offers the reader either four pieces or two on fold in one fixed
                ' bullet; no code chooses between them.
                AppendBulletItem("Skirt: Cut 4 or cut 2 on fold", sBodyText)
                AppendBulletItem("Hip Belt: Cut 2", sBodyText)
                AppendBulletItem("Armhole Gather Template: Cut 12 - grosgrain or twill tape", sBodyText)
                AppendBulletItem("Hip Gather Template: Cut 4 - grosgrain or twill tape", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Differs from 12th Bliaut 1 by listing a hip girdle instead of the skirt and the hip
            ' gather template.
            Case "12th Bliaut 2"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' Sleeve and armhole template are fixed for this style, as in the other bliauts.
                AppendBulletItem("Sleeve: Cut 4", sBodyText)
                AppendBulletItem("Armhole Gather Template: Cut 12 - grosgrain or twill tape", sBodyText)
                AppendBulletItem("Hip Girdle: Cut 2", sBodyText)
                AppendBulletItem("Hip Belt: Cut 2", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Beyond the shared recipe, this style adds only the sleeve and the armhole template.
            Case "12th Bliaut 3"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 4", sBodyText)
                AppendBulletItem("Armhole Gather Template: Cut 12 - grosgrain or twill tape", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If

            ' Front and back counts are fixed here and ignore both closure codes. The lace facing
            ' and neck facing lines below still read UClosure and BClosure.
            Case "12th Bliaut Corsage"
                'CF, Front, and Back Closures must be done manually
                AppendBulletItem("Corsage Front: Cut 1 on fold", sBodyText)
                ' The corsage back is always two pieces, even when BClosure is 0.
                AppendBulletItem("Corsage Back: Cut 2", sBodyText)
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' The facing pair is still chosen by UClosure, even though the corsage front
                ' itself is always listed on fold.
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Only the shared recipe with split front and back neck facings; no extra pieces.
            Case "12th Late Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Same shared recipe as 12th Late Gown, in a separate copy.
            Case "13th Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Shared recipe plus a sideseam facing, passed last and unconditionally after the neck
            ' facing lines.
            Case "14th Side Lace Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
                ' Listed for every 14th Side Lace Gown, whatever the closure and neck codes.
                AppendBulletItem("Sideseam Facing: Cut 4; Cut 4 interfacing", sBodyText)
            ' Two style names share one Case, so both sideless gown variants produce identical
            ' lists. Giving one of them its own items means splitting the names into separate Case
            ' lines.
            Case "14th Sideless Gown 1", "14th Sideless Gown 2"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Sleeve, lappet facing and fitchets facing are fixed lines, placed between the lace
            ' facing check and the neck facing.
            Case "14th Cotehardie"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Lappet Facing: Cut 2; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Fitchets Facing: Cut 2; Cut 2 interfacing", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' Adds a sleeve and a sleeve-end line chosen by SleeveCuff to the shared recipe.
            Case "14th Kirtle"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                ' SleeveCuff groups: 5, 11, 20 and 22 give a finish with interfacing, 16 a finish
                ' without, 21 a bias hem binding, and 1 and 3 a cuff. Any other value, including
                ' 0, adds no line. The same table is copied into several later styles and must be
                ' edited in each.
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' The collar is always 2 on fold with interfacing. The belt line, whose sizing rule is
            ' written out in words rather than computed, is passed after the neck facing.
            Case "15th Houppelande"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Collar: Cut 2 on fold; Cut 2 interfacing on fold", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)
            ' Front and back are always 2 pieces, whatever the closure codes. This style has no
            ' neck facing line, so NeckFinish only guards the lace facing.
            Case "15th Gown"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 2", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)

                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
                ' Collar, plastron and skirt are fixed and come before the lace facing check, so a
                ' lace facing, when present, prints after the skirt.
                AppendBulletItem("Collar: Cut 4 or Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                AppendBulletItem("Plastron: Cut 1; Cut 1 heavy interfacing or other stiffening", sBodyText)
                AppendBulletItem("Skirt: Cut 2", sBodyText)
                ' Lace facing only when NeckFinish is not 100 and either closure is 100.
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)
            ' Every main piece is paired with a lining. Front and back are fixed at 2 whatever the
            ' closure codes.
            Case "15th Kirtle"
                AppendBulletItem("Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining", sBodyText)
                'Closures need to be done manually
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.NeckFinish <> 100 Then
                        If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    End If
                End If
                ' Side front and side back are passed after the lace facing check, so a lace
                ' facing line, when present, sits between the back and the side pieces.
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Side Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)

                ' Same SleeveCuff table as 14th Kirtle; unlisted codes add no sleeve-end line.
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)

            ' Shared recipe with a fixed single sleeve line and the belt text last.
            Case "15th Late Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' The sleeve line is fixed; SleeveSeam is not consulted for this style.
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)
            ' Front and back form one combined item, 2 on fold for UClosure 0 and 4 otherwise.
            ' BClosure is not read anywhere in this branch, and there is no lace facing line.
            Case "Kalasiris"
                'This one has 3 pieces that are cut on the fold.  Front and back are a width of fabric
                'and then the side bodice wraps around to the side back and it's that piece that's folded in half along the center back
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front/Back: Cut 2 on fold", sBodyText)
                Else
                    AppendBulletItem("Front/Back: Cut 4", sBodyText)
                End If
                ' The sash is listed unconditionally with a written sizing rule.
                AppendBulletItem("Sash: Cut rectangle desired length and width or cut from leather, ribbon, braid, or other trim.", sBodyText)
                ' Single combined neck facing for NeckFinish 100, sized by UClosure as in the
                ' earliest styles.
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' The body is a fixed single piece on fold with lining, whatever the closure codes. A
            ' hood is added for any positive CollarStyle; 0 or a negative value adds none.
            Case "Mantle 1"
                AppendBulletItem("Front/Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Neck Binding: Cut 1 on BIAS", sBodyText)
                If udtStyle.CollarStyle > 0 Then AppendBulletItem("Hood: Cut 2", sBodyText)
            ' Unlike Mantle 1, the body count follows UClosure: 0 gives 1 on fold with lining, and
            ' any other code gives 2 with lining.
            Case "Mantle 2" 'Also called Cappa and Cloak
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front/Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                Else
                    AppendBulletItem("Front/Back: Cut 2; Cut 2 lining", sBodyText)
                End If
                AppendBulletItem("Neck Binding: Cut 1 on BIAS", sBodyText)
                ' The same positive-CollarStyle hood rule as Mantle 1.
                If udtStyle.CollarStyle > 0 Then AppendBulletItem("Hood: Cut 2", sBodyText)
            ' Only the shared recipe with split neck facings.
            Case "Cyclas"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
            ' The front is always 2 pieces; only the back reads its closure code. No facing lines
            ' of any kind are listed.
            Case "Surcote 1"
                AppendBulletItem("Front: Cut 2", sBodyText)
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
            ' Every count is fixed. The bias neck binding is the only conditional line and appears
            ' for NeckFinish 100.
            Case "Surcote 2"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Sleeve Facing: Cut 2; Cut 2 interfacing", sBodyText)
                If udtStyle.NeckFinish = 100 Then AppendBulletItem("Neck Binding: Cut 1 on BIAS", sBodyText)
            ' Uses the single combined neck facing (2 on fold or 4), together with the guarded
            ' lace facing.
            Case "Pellison 1"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' The sleeve is listed only for SleeveSeam 100, and the neck facing uses the split
            ' front and back form.
            Case "Pellison 2"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.SleeveSeam = 100 Then AppendBulletItem("Sleeve: Cut 4", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
        End Select
        ' Runs after the Select for every style, including a name that matched no Case, so in this
        ' sub SetBulletListCounter is always followed by this call.
        CreateBulletList(sBodyText)
    End Sub

    ''' <summary>
    ''' Lists the pieces to cut for the later historic styles and some outer garments, chosen by the
    ''' text in udtStyleText.UStyle. The setup calls match HistoricGetPMB01NumToCut. Unlike that
    ''' sub, nothing is called after the Select, so the sub ends on the last item passed.
    ''' </summary>
    Friend Sub HistoricGetPMB02NumToCut(ByRef sBodyText As String)

        'This sub lists the number of patterns to be cut and what area of each pattern to cut e.g. middle or end of pattern - for each view
        'of the style selected
        Dim sStyle As String

        ' Divider, heading and list counter run before any style is checked, so they appear even
        ' for an unlisted style.
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        'All closure pieces are cut on fold (unless lapped).
        'All binding (narrow trim) is cut on bias. 'except where noted otherwise for rings in renaissance
        'Skirts and petticoats are generally cut lengthwise grain
        'Bodice and bodice linings and most other pieces are cut on crosswise grain (unless left/right and not noted as reverse)

        'Cut as fold if no CF Closure, Many straps are cut on the fold, but with straps you should cut it as two separate pieces, unless
        'your example shows otherwise.

        sStyle = udtStyleText.UStyle

        ' Many styles here list fixed counts and read udtStyle only for the lace closure facing.
        ' 16th Early Gown and the three 19th-century gowns also vary front, back, sleeve, facing
        ' or collar lines by code.
        Select Case sStyle
            ' The front is fixed on fold and the back fixed at 2 whatever the closure codes. The
            ' guarded lace facing near the end is the only conditional line.
            Case "16th Empire Gown"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Upper Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Lower Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cut Out Facing: Cut 4; Cut 4 interfacing", sBodyText)
                AppendBulletItem("Armhole Binding: Cut 2", sBodyText)
                AppendBulletItem("Skirt: Cut 2", sBodyText)
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)
            ' This lace facing has no NeckFinish guard. With NeckFinish 100 and either closure at
            ' 100, both the lace facing and the split neck facings are listed.
            Case "16th Early Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Upper Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Lower Sleeve: Cut 2", sBodyText)
                ' The false sleeve is always 2 on fold, independent of the sleeve codes.
                AppendBulletItem("False Sleeve: Cut 2 on fold", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Front Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Front Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                        AppendBulletItem("Back Neck Facing: Cut 2; cut 2 interfacing", sBodyText)
                    End If
                End If
                AppendBulletItem("Belt: Cut rectangle desired length and twice the desired width plus twice the desired seam allowance or cut from leather, ribbon, braid, or other trim.", sBodyText)
            ' Every line is unconditional, including the lace closure facing, which is listed even
            ' when neither closure code is 100.
            Case "16th Mid Gown"
                AppendBulletItem("Bodice Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Upper Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Lower Sleeve: Cut 4", sBodyText)
                AppendBulletItem("False Under Sleeve: Cut 4 on fold", sBodyText)
                ' Overskirt and underskirt share one bullet. The underskirt alternative is text
                ' for the reader, not a choice made by code.
                AppendBulletItem("Overskirt: Cut 2; Underskirt: Cut 2 (or cut 1 with CF on fold)", sBodyText)
                AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
            ' Side front and back are fixed with lining; only the guarded lace facing is
            ' conditional.
            Case "16th Late Gown"
                AppendBulletItem("Bodice Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Bodice Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Overskirt: Cut 2; Underskirt: Cut 2 (or cut 1 with CF on fold)", sBodyText)
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
            ' No bodice front line is listed. Side front, back and a three-layer stomacher on fold
            ' make up the bodice items, and the lace facing check is the only conditional line.
            Case "17th Early Gown 1"
                AppendBulletItem("Bodice Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Stomacher: Cut 1 on fold; Cut 1 lining on fold; Cut 1 very heavy interfacing (or other stiffener) on fold", sBodyText)
                AppendBulletItem("Front Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Back Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Hanging Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Upper Skirt: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Skirt: Cut 2", sBodyText) 'These gowns usually don't hav the fabric matched over the front opening.  Therefore, there are two skirt pieces to cut.
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If

            ' Entirely fixed: no udtStyle or udtStyleText field is read for this style.
            Case "17th Early Gown 2"
                AppendBulletItem("Bodice Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Bodice Side Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Stomacher: Cut 1 on fold; Cut 1 lining on fold; Cut 1 very heavy interfacing (or other stiffener) on fold", sBodyText)
                AppendBulletItem("Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Skirt: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 2", sBodyText)
            ' Entirely fixed; the skirt is a single piece on fold.
            Case "17th Mid Gown"
                AppendBulletItem("Bodice Front: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Bodice Side Front/Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Skirt: Cut 1 on fold", sBodyText)
            ' Lists the mantua pieces together with a separate bodice, waistband, underskirt and
            ' three-layer stomacher, all at fixed counts.
            Case "17th Mantua"
                AppendBulletItem("Mantua Front: Cut 2", sBodyText)
                AppendBulletItem("Mantua Back: Cut 2", sBodyText)
                AppendBulletItem("Mantua Skirt: Cut 2", sBodyText)
                AppendBulletItem("Back Yoke: Cut 4", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                AppendBulletItem("Bodice Back: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                AppendBulletItem("Underskirt: Cut 2", sBodyText)
                AppendBulletItem("Stomacher: Cut 1 on fold; Cut 1 lining on fold; Cut 1 very heavy interfacing (or other stiffener) on fold", sBodyText)
            ' Fixed counts, with separate lining front and back lines in addition to the lined
            ' outer pieces.
            Case "18th Early Gown"
                AppendBulletItem("Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Back Yoke: Cut 2", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Lining Front: Cut 2", sBodyText)
                AppendBulletItem("Lining Back: Cut 2", sBodyText)
                AppendBulletItem("Stomacher: Cut 1 on fold; Cut 1 lining on fold; Cut 1 very heavy interfacing (or other stiffener) on fold", sBodyText)
            ' The stomacher here is 2 on fold with one interfacing, unlike the three-layer
            ' stomacher of the earlier gowns.
            Case "18th Late Gown"
                AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                AppendBulletItem("Stomacher: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Back: Cut 2", sBodyText)
                AppendBulletItem("Back Yoke: Cut 2", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Sleeve Cuff: Cut 2", sBodyText)
                AppendBulletItem("Lining Front: Cut 2", sBodyText)
                AppendBulletItem("Lining Back: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                AppendBulletItem("Underskirt: Cut 2", sBodyText)
            ' Passes every line to AppendBulletItemArrow with the "blue" argument instead of
            ' AppendBulletItem. This is the only style in this sub that does so.
            Case "18th Chemise Reine"
                AppendBulletItemArrow("blue", "Front/Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Shoulder Strap: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Back Binding: Cut 1 on BIAS", sBodyText)
                AppendBulletItemArrow("blue", "Sleeve: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Bias Binding: Cut for marked casings", sBodyText)
            ' Each closure code drives two lines at once, the fashion piece and its lining. The
            ' value 0 gives both on fold, and any other code gives both as 2.
            Case "19th Early Gown"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Bodice Front: Cut 1 on fold", sBodyText)
                    AppendBulletItem("Lining Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                    AppendBulletItem("Lining Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Bodice Back: Cut 1 on fold", sBodyText)
                    AppendBulletItem("Lining Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Back: Cut 2", sBodyText)
                    AppendBulletItem("Lining Back: Cut 2", sBodyText)
                End If
                ' No NeckFinish guard here, and this style has no neck facing line.
                If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                ' Sleeve lines come from the text SleeveStyle. Gathered, Shirred and Cut on Cuff
                ' share one line; Juliet and Split each give two pieces; Winged gives a sleeve
                ' plus a winged sleeve. Any other name adds no sleeve line.
                Select Case udtStyleText.SleeveStyle
                    Case "Gathered", "Shirred", "Cut on Cuff"
                        AppendBulletItem("Sleeve: Cut 2", sBodyText)
                    Case "Juliet"
                        AppendBulletItem("Upper Sleeve: Cut 2", sBodyText)
                        AppendBulletItem("Lower Sleeve: Cut 2", sBodyText)
                    Case "Split"
                        AppendBulletItem("Front Sleeve: Cut 2", sBodyText)
                        AppendBulletItem("Back Sleeve: Cut 2", sBodyText)
                    Case "Winged"
                        AppendBulletItem("Sleeve Cut 2:", sBodyText)
                        AppendBulletItem("Winged Sleeve: Cut 2", sBodyText)
                End Select
                ' The cuff table runs after the sleeve-style table, so a sleeve-end line always
                ' follows the sleeve lines.
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
                ' Skirt, ruffle collar and belt are fixed and always close the list for this
                ' style.
                AppendBulletItem("Skirt: Cut 2", sBodyText)
                AppendBulletItem("Ruffle Collar: Cut 1 on fold OR use lace or other trim", sBodyText)
                AppendBulletItem("Belt: Cut 1", sBodyText)
            ' UClosure sets both the bodice front and the skirt counts, so a non-zero front
            ' closure also splits the skirt into two pieces.
            Case "19th Mid Gown 1"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Bodice Front: Cut 1 on fold", sBodyText)
                    AppendBulletItem("Skirt: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                    AppendBulletItem("Skirt: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Bodice Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Back: Cut 2", sBodyText)
                End If
                ' The side back is always 2 pieces, regardless of either closure code.
                AppendBulletItem("Bodice Side Back: Cut 2 ", sBodyText)
                ' Neck facings here are listed without checking NeckFinish. Unlike the split
                ' facings in HistoricGetPMB01NumToCut, the back facing follows BClosure rather
                ' than UClosure.
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Neck Facing Front: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                Else
                    AppendBulletItem("Neck Facing Front: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Neck Facing Back: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                Else
                    AppendBulletItem("Neck Facing Back: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' The lace facing is unguarded by NeckFinish, since this style's neck facings are
                ' always listed anyway.
                If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Collar: Cut 2; Cut 1 interfacing", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' UClosure drives three lines at once: bodice front, skirt and flounce. Example:
            ' UClosure 0 lists all three on fold.
            Case "19th Mid Gown 2"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Bodice Front: Cut 1 on fold", sBodyText)
                    AppendBulletItem("Skirt: Cut 1 on fold", sBodyText)
                    AppendBulletItem("Flounce: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                    AppendBulletItem("Skirt: Cut 2", sBodyText)
                    AppendBulletItem("Flounce: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Bodice Back Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Bodice Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Bodice Side: Cut 2 ", sBodyText)
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Neck Facing Front: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                Else
                    AppendBulletItem("Neck Facing Front: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Neck Facing Back: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                Else
                    AppendBulletItem("Neck Facing Back: Cut 2; Cut 2 interfacing", sBodyText)
                End If
                ' CollarStyle 14 gives a two-piece collar with interfacing, and 4 or 12 give one
                ' piece on fold. Any other code lists no collar.
                Select Case udtStyle.CollarStyle
                    Case 14
                        AppendBulletItem("Collar: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 4, 12
                        AppendBulletItem("Collar: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                End Select
                ' The sleeve is fixed; its end line then comes from the shared SleeveCuff table.
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' Closure codes are not read. The bodice back is always on fold and the front always
            ' 2, and the collar codes match 19th Mid Gown 2.
            Case "19th Late Gown"
                AppendBulletItem("Bodice Front: Cut 2", sBodyText)
                AppendBulletItem("Bodice Side Front: Cut 2", sBodyText)
                AppendBulletItem("Bodice Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Bodice Center Panel: Cut 2", sBodyText)
                AppendBulletItem("Bodice Side Back: Cut 2", sBodyText)
                Select Case udtStyle.CollarStyle
                    Case 14
                        AppendBulletItem("Collar: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 4, 12
                        AppendBulletItem("Collar: Cut 1 on fold; Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItem("Sleeve Front: Cut 2", sBodyText)
                AppendBulletItem("Sleeve Back: Cut 2", sBodyText)
                AppendBulletItem("Overskirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Overskirt Back: Cut 2", sBodyText)
                AppendBulletItem("Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Skirt Side Front/Back: Cut 2", sBodyText)
                AppendBulletItem("Skirt Back: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                ' The ruffles are marked optional and sized by the reader; no measurement is
                ' computed for them.
                AppendBulletItem("Ruffles: Cut length and width as desired for overskirt and skirt hemlines (OPTIONAL)", sBodyText)
            ' Fixed counts: 2 body pieces with lining and a bias neck binding, with no hood or
            ' closure options.
            Case "Cloak"
                AppendBulletItem("Front/Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Neck Binding: Cut 1 on BIAS", sBodyText)
            ' Entirely fixed list with separate front facing and front lining lines.
            Case "Surcote 3"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Collar: Cut 2 on fold", sBodyText)
                AppendBulletItem("Upper Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Front Facing: Cut 2", sBodyText)
                AppendBulletItem("Front Lining: Cut 2", sBodyText)
            ' Back and back yoke are on fold with lining; every line is fixed.
            Case "Surcote 4"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Back Yoke: Cut 1 on fold; Cut 1 lining on fold", sBodyText)
                AppendBulletItem("Collar: Cut 2 on fold", sBodyText)
                AppendBulletItem("Upper Sleeve: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Sleeve Epaulettes: Cut 2", sBodyText)
                AppendBulletItem("Front Facing: Cut 2", sBodyText)
                AppendBulletItem("Front Lining: Cut 2", sBodyText)

        End Select

    End Sub

    ''' <summary>
    ''' Lists the pieces to cut for undergarments, corsets, supports, stomachers and pads, chosen by
    ''' the text in udtStyleText.UStyle, and computes most of the module's printed lengths. Those
    ''' branches combine udtLength fields, gdFWaistLength, gdRuffleLength, gdFHemline,
    ''' udtAccess.Circum, udtMeas and udtSetting values, multiply by dUnits, then round to 2 places
    ''' or convert with CInt. As in HistoricGetPMB02NumToCut, nothing is called after the Select.
    ''' </summary>
    Friend Sub HistoricGetPMB03NumToCut(ByRef sBodyText As String)

        'This sub lists the number of patterns to be cut and what area of each pattern to cut e.g. middle or end of pattern - for each view
        'of the style selected
        Dim sStyle As String

        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        ' The style name is read once; each branch below matches it exactly against one or more
        ' literal names.
        sStyle = udtStyleText.UStyle

        'MUST Override some of the GS Closure Settings and do this manually!
        Select Case sStyle
            ' Sleeve and sleeve gusset are always listed, gores only for HemlineSweep 100, and the
            ' single neck facing for NeckFinish 100 with its count set by UClosure.
            Case "Classic Chemise"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Sleeve Gusset: Cut 2", sBodyText)
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
            ' No separate sleeve piece is listed. The gusset is optional, and the sleeve-end line
            ' from the SleeveCuff table comes last.
            Case "Dolman Chemise"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Gusset: Cut 2 (optional)", sBodyText)
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' Neck and shoulder bands are fixed at 4 each with 2 interfacing. No neck facing check
            ' is made for this style.
            Case "Yoked Chemise"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Sleeves: Cut 2 on fold", sBodyText)
                If udtStyle.HemlineSweep = 100 Then AppendBulletItem("Gores: Cut desired number", sBodyText)
                AppendBulletItem("Neck Bands: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Shoulder Bands: Cut 4; Cut 2 interfacing", sBodyText)
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' Sleeve on fold plus the cuff table; no gores or facing checks.
            Case "Raglan Chemise"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Sleeve: Cut 2 on fold", sBodyText)
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' Fold decisions use explicit code lists instead of the 0-only rule: the front is on
            ' fold for UClosure 0, 3, 6 or 100, and the back for BClosure 0, 3 or 100. Example:
            ' BClosure 6 prints "Back: Cut 2", while UClosure 6 still prints a front on fold.
            Case "Shift"
                Select Case udtStyle.UClosure
                    Case 0, 3, 6, 100
                        AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case 0, 3, 100
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                Select Case udtStyle.SleeveCuff
                    Case 5, 11, 20, 22
                        AppendBulletItem("Sleeve Finish: Cut 2; Cut 2 interfacing", sBodyText)
                    Case 16
                        AppendBulletItem("Sleeve Finish: Cut 2", sBodyText)
                    Case 21
                        AppendBulletItem("Sleeve Hem Binding: Cut 2 on BIAS", sBodyText)
                    Case 1, 3
                        AppendBulletItem("Sleeve Cuff: Cut 4; Cut 2 interfacing OR Cut 2 in fur; Cut 2 lining", sBodyText)
                End Select
            ' Front and back follow the 0-only closure rule, each paired with a lining cut the
            ' same way.
            Case "Chemisette"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold; Cut 1 Lining on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2; Cut 2 Lining", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold; Cut 1 Lining on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2; Cut 2 Lining", sBodyText)
                End If
                ' Collar choice reads the text udtStyleText.CollarStyle by name, not the numeric
                ' udtStyle.CollarStyle used by the partlets. An unlisted name adds no collar.
                Select Case udtStyleText.CollarStyle
                    Case "Sewn On Stand"
                        AppendBulletItem("Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    Case "Flat", "Peter Pan", "Scalloped"
                        AppendBulletItem("Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Case "Ruffle"
                        AppendBulletItem("Collar: Cut 1 on fold", sBodyText)
                End Select
            ' Two style names share this Case. The single combined neck facing follows the
            ' NeckFinish 100 rule, sized by UClosure.
            Case "Partlet", "Sleeveless Partlet"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                If udtStyle.NeckFinish = 100 Then
                    If udtStyle.UClosure = 0 Then
                        AppendBulletItem("Neck Facing: Cut 2 on fold; Cut 2 interfacing", sBodyText)
                    Else
                        AppendBulletItem("Neck Facing: Cut 4; cut 4 interfacing", sBodyText)
                    End If
                End If
                ' Collar codes: 2 gives a collar 2 on fold, 3 to 5 a four-piece collar, and 6 a
                ' single piece on fold. Other codes list none.
                Select Case udtStyle.CollarStyle
                    Case 2
                        AppendBulletItem("Collar: Cut 2 on fold; Cut 1 interfacing on fold", sBodyText)
                    Case 3, 4, 5
                        AppendBulletItem("Collar: Cut 4; Cut 2 interfacing", sBodyText)
                    Case 6
                        AppendBulletItem("Collar: Cut 1 on fold", sBodyText)
                End Select
            ' Closure-driven front and back plus a bias neck binding that is always listed.
            Case "Gathered Partlet"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2", sBodyText)
                End If
                AppendBulletItem("Neck Binding: Cut 1 on bias", sBodyText)
            ' Every body piece is three-layered (fabric, lining, interfacing). Tabs and binding
            ' are left to the reader's count and fit.
            Case "16th Early Corset 1"
                AppendBulletItem("Center Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Straps: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Tabs: Cut number desired", sBodyText)
                AppendBulletItem("Bias Binding: Cut to fit after corset is constructed", sBodyText)
            ' Same list as 16th Early Corset 1, kept as a separate copy; edits must be made to
            ' both.
            Case "16th Early Corset 2"
                AppendBulletItem("Center Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Straps: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Tabs: Cut number desired", sBodyText)
                AppendBulletItem("Bias Binding: Cut to fit after corset is constructed", sBodyText)
            ' Three three-layered pieces only, with no straps, tabs or binding lines.
            Case "16th Late Corset"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
            ' Same items as the early 16th-century corsets under a different front label.
            Case "17th Early Corset"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Straps: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Tabs: Cut number desired", sBodyText)
                AppendBulletItem("Bias Binding: Cut to fit after corset is constructed", sBodyText)
            ' Adds a side back and drops straps, tabs and binding.
            Case "17th Late Corset"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Side Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
            ' The longest corset list: five three-layered panels, straps, an optional busk pocket
            ' and binding.
            Case "18th Corset"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Side Back: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Side: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Straps: Cut 2; Cut 2 lining; Cut 2 interfacing", sBodyText)
                AppendBulletItem("Busk Pocket: Cut 1 on fold - OPTIONAL", sBodyText)
                AppendBulletItem("Bias Binding: Cut to fit after corset is constructed", sBodyText)
            ' Lining is offered as optional text. Front and back follow the 0-only closure rule,
            ' and the lace facing keeps the NeckFinish guard.
            Case "Bliaut Corset"
                If udtStyle.UClosure = 0 Then
                    AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold, if desired", sBodyText)
                Else
                    AppendBulletItem("Front: Cut 2; Cut 2 lining if desired", sBodyText)
                End If
                If udtStyle.BClosure = 0 Then
                    AppendBulletItem("Back: Cut 1 on fold; Cut 1 lining on fold, if desired", sBodyText)
                Else
                    AppendBulletItem("Back: Cut 2; Cut 2 lining if desired", sBodyText)
                End If
                If udtStyle.NeckFinish <> 100 Then
                    If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Then AppendBulletItem("Lace Closure Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End If
            ' Single three-layer piece on fold.
            Case "Renaissance Stay"
                AppendBulletItem("Stay: Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
                ' Tabs are listed only when CorsetTabs equals 1 exactly; every other value leaves
                ' them out.
                If udtStyle.CorsetTabs = 1 Then AppendBulletItem("Tabs: Cut number desired", sBodyText)
            ' Eight panel types, each 2 pieces with lining, all fixed.
            Case "Waist Cincher"
                AppendBulletItem("Center Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Mid Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Center Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Mid Side Back: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItem("Side Back: Cut 2; Cut 2 lining", sBodyText)
            ' Fabric is a single piece on fold; the casing and boning lengths below are computed
            ' from measurements.
            Case "Wheel Farthingale"
                AppendBulletItem("Farthingale: Cut 1 on fold", sBodyText)
                ' Waist casing is twice gdFWaistLength plus one seam allowance at each end, scaled
                ' and rounded to 2 places. Example: gdFWaistLength 14, SeamAll 0.625 and dUnits 1
                ' give 28 + 1.25 = 29.25. The "&nbsp;" is the HTML non-breaking space entity, and
                ' sUnitsAbr keeps its case here, unlike the lowercased notions lines.
                AppendBulletItem("Bias Tape for Waist Casing: Cut 1 at " & Math.Round((gdFWaistLength * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The center casing uses CInt on Circum, so it prints as a whole number rounded
                ' half to even. Example: Circum 40.5 with dUnits 1 prints 40.
                AppendBulletItem("Bias Tape for Center Casing: Cut 1 at " & CInt(udtAccess.Circum * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Two bones, each 0.25 shorter than Circum; the offset is subtracted before
                ' scaling. Example: Circum 40 and dUnits 1 give 39.75.
                AppendBulletItem("Boning: Cut 2 at " & Math.Round((udtAccess.Circum - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Four front/back pieces and four yokes. The waist casing uses four times
            ' gdFWaistLength, against two for the wheel farthingale.
            Case "Panier"
                AppendBulletItem("Front/Back: Cut 4", sBodyText)
                AppendBulletItem("Front/Back Yoke: Cut 4", sBodyText)
                AppendBulletItem("Bias Tape for Waist Casing: Cut 1 at " & Math.Round((gdFWaistLength * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' InsertBlankLine separates the boning group from the fabric and casing lines; a
                ' second call separates the bias tape group.
                InsertBlankLine(sBodyText)
                ' Bones for Length1 to Length4 are four times the length minus 0.25. Example:
                ' Length1 10 with dUnits 1 gives 39.75.
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Only this bone drops the factor of 4, so Length5 is used as a single length.
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length5 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                ' Each bias tape is the same quadrupled length plus 2 * SeamAll, with no 0.25
                ' taken off. Example: Length1 10 and SeamAll 0.625 give 41.25, 1.5 longer than the
                ' matching 39.75 bone.
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The Length5 tape is cut 4 times at Length5 plus two seam allowances, matching
                ' the unmultiplied Length5 bone.
                AppendBulletItem("Bias Tape for Boning: Cut 4 at " & Math.Round((udtLength.Length5 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Same pattern as Panier with six lengths. Length1 to Length5 are quadrupled and
            ' Length6 is used once, for both boning and bias tape, and there is no yoke line.
            Case "Hoop Skirt"
                AppendBulletItem("Front/Back: Cut 4", sBodyText)
                AppendBulletItem("Bias Tape for Waist Casing: Cut 1 at " & Math.Round((gdFWaistLength * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Length6 alone is not multiplied, like Length5 in the Panier branch.
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length6 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 4 at " & Math.Round((udtLength.Length6 + udtSetting.SeamAll * 2) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            Case "Pocket Hoop"
                AppendBulletItem("Pocket Hoop: Cut 2", sBodyText)
                AppendBulletItem("Pocket Base: Cut 2", sBodyText)
                ' One bullet offers two alternatives joined by " OR ". The first is two bias
                ' casings at gdFWaistLength plus two seams. The second is a straight-grain
                ' waistband WaistCir + WaistEase + 2 * SeamAll long by 2 * WaistbandWidth + 2 *
                ' SeamAll wide. Example: WaistCir 28, WaistEase 1, SeamAll 0.5, WaistbandWidth 1.5
                ' and dUnits 1 give 30 by 4.
                AppendBulletItem("Bias Tape for Waist Casing: Cut 2 at " & Math.Round((gdFWaistLength + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & _
                                    " OR Waistband: Cut 1 rectangle on straight grain at " & Math.Round((udtMeas.WaistCir + udtSetting.WaistEase + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & _
                                    " by " & Math.Round((udtSetting.WaistbandWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' Three bias tapes and three bones all derive from Length1; the bone is 0.25
                ' shorter and the tape 2 * SeamAll longer.
                AppendBulletItem("Bias Tape for Boning: Cut 3 at " & Math.Round((udtLength.Length1 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 3 at " & Math.Round((udtLength.Length1 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Uses AppendBulletItemArrow throughout. Its lengths are single, not multiplied as in
            ' Panier or Hoop Skirt. Example: Length1 30 gives a 29.75 bone and, with SeamAll 0.5,
            ' a 31 bias tape.
            Case "Crinoline"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Waistband: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back Waistband: Cut 1", sBodyText)
                ' Blank lines split the list into fabric pieces, bones and bias tapes, in that
                ' order.
                InsertBlankLine(sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & Math.Round((udtLength.Length1 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & Math.Round((udtLength.Length2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & Math.Round((udtLength.Length3 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Boning: Cut 1 at " & Math.Round((udtLength.Length4 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length1 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length3 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length4 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
            ' Uses AppendBulletItemArrow throughout, with fixed counts for the skirt panels and
            ' waistband.
            Case "Petticoat"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back Cut 2:", sBodyText)
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                InsertBlankLine(sBodyText)
                ' Ruffle length is Length1 * 2 * RuffleGathers, scaled and passed through CInt, so
                ' it is a whole number. Width is Width1 doubled plus two seam allowances, rounded
                ' to 2 places. Example: Length1 20, RuffleGathers 1.5, Width1 3, SeamAll 0.5 and
                ' dUnits 1 give 60 by 7.
                AppendBulletItemArrow("blue", "Ruffle 1: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length1 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 2: Cut 1 rectangle On straight grain at " & CInt(udtLength.Length2 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 3: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length3 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                AppendBulletItemArrow("blue", "Ruffle 4: Cut 1 rectangle On straight grain at " & CInt(udtLength.Length4 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                ' Ruffle 5 alone takes its width from Width2; Ruffles 1 to 4 all use Width1.
                AppendBulletItemArrow("blue", "Ruffle 5: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length5 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width2 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
                InsertBlankLine(sBodyText)
                ' The bottom ruffle uses gdRuffleLength and udtSetting.RuffleWidth instead of the
                ' udtLength fields, with the same doubling and CInt conversion.
                AppendBulletItemArrow("blue", "Bottom Ruffle Cut 1 rectangle On straight grain at " & CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
            ' A single body line plus one ruffle sized from gdRuffleLength and RuffleWidth, both
            ' through AppendBulletItemArrow.
            Case "Dirndl"
                AppendBulletItemArrow("blue", "Front/Back Cut 2:", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle Cut 1 rectangle On straight grain at " & CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr, sBodyText)
            ' Same ruffle arithmetic as Petticoat but passed to plain AppendBulletItem. The back
            ' here is 2 on fold where Petticoat lists 1.
            Case "Ruffled Petticoat"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 2 on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2", sBodyText)
                AppendBulletItem("Side Back Cut 2:", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Ruffle 1: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length1 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Ruffle 2: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length2 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Ruffle 3: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length3 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Ruffle 4: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length4 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Ruffle 5: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length5 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtLength.Width2 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Bottom Ruffle: Cut 1 rectangle on straight grain at " & CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Front and back petticoat on fold, a two-piece bustle, and three ruffles, bones and
            ' tapes computed from measurements.
            Case "Petticoat Bustle"
                AppendBulletItem("Petticoat Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Petticoat Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Bustle: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                InsertBlankLine(sBodyText)
                ' The back top ruffle width uses RuffleWidth - 1 before doubling. Example:
                ' RuffleWidth 4, SeamAll 0.5 and dUnits 1 give 7, while the other two ruffles give
                ' 9.
                AppendBulletItem("Back Top Ruffle: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length1 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round(((udtSetting.RuffleWidth - 1) * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Back Bottom Ruffle: Cut 1 rectangle on straight grain at " & CInt(udtLength.Length2 * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The front bottom ruffle length comes from gdFHemline, not from a udtLength field
                ' or gdRuffleLength.
                AppendBulletItem("Front Bottom Ruffle: Cut 1 rectangle on straight grain at " & CInt(gdFHemline * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                ' Bustle boning uses Length3 to Length5, doubled minus 0.25. Length1 and Length2
                ' only size the ruffles.
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                ' The tapes match the bones above: the same doubled length plus 2 * SeamAll.
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Bustle on fold and waistband are fixed; the ruffle size is not taken from
            ' measurements.
            Case "Ruffled Bustle"
                AppendBulletItem("Bustle: Cut 2 on fold", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                ' The ruffle size comes from fixed string pairs passed to SetUnitTextPositions
                ' rather than from measurement fields, and the two results are joined by a single
                ' space.
                AppendBulletItem("Ruffle: Cut 8 rectangles on straight grain at " & SetUnitTextPositions("45", "115") & " " & SetUnitTextPositions("10", "25") & "", sBodyText)
            ' The base has fabric on fold plus a stiffener; the ruffle and bindings below are
            ' sized from measurements.
            Case "Ruched Bustle"
                AppendBulletItem("Bustle Base: Cut 2 on fold; Cut 1 on fold interfacing or other stiffener", sBodyText)
                AppendBulletItem("Bustle Top: Cut 1", sBodyText)
                AppendBulletItem("Ruffle: Cut 1 rectangle on straight grain at " & CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The top binding length is Length1 doubled. Its width is the constant 1 scaled by
                ' dUnits, so it changes only with the unit factor.
                AppendBulletItem("Top Bias Binding: Cut 1 rectangle on BIAS at " & Math.Round(udtLength.Length1 * 2 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round(1 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                ' The bias binding and the optional ruffle binding share the same doubled
                ' gdRuffleLength length, and are rounded, not passed through CInt like the ruffle.
                AppendBulletItem("Bias Binding: Cut 1 rectangle on BIAS at " & Math.Round(gdRuffleLength * 2 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round(1 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Binding for Ruffle (OPTIONAL): Cut 1 rectangle on BIAS at " & Math.Round(gdRuffleLength * 2 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round(1 * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
            ' Six bones from Length1 to Length6, each doubled minus 0.25, with matching tapes
            ' doubled plus 2 * SeamAll; the ruffle uses gdRuffleLength.
            Case "Half Bustle"
                AppendBulletItem("Side Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Bustle: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Ruffle: Cut 1 rectangle on straight grain at " & CInt(gdRuffleLength * 2 * udtSetting.RuffleGathers * udtGlobal.dUnits) & "&nbsp;" & udtGlobal.sUnitsAbr & " by " & Math.Round((udtSetting.RuffleWidth * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Boning: Cut 1 at " & Math.Round((udtLength.Length6 * 2 - 0.25) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                InsertBlankLine(sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length1 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length2 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length3 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length4 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length5 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)
                AppendBulletItem("Bias Tape for Boning: Cut 1 at " & Math.Round((udtLength.Length6 * 2 + (udtSetting.SeamAll * 2)) * udtGlobal.dUnits, 2) & "&nbsp;" & udtGlobal.sUnitsAbr & "", sBodyText)

            ' Five stomacher names share one three-layer item. Butterfly Stomacher differs only by
            ' cutting 2 of each instead of 1 on fold.
            Case "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Arrow Stomacher", "Tabbed Stomacher"
                AppendBulletItem("Front: Cut 1 on fold; Cut 1 lining on fold, Cut 1 interlining (stiffener) on fold", sBodyText)
            Case "Butterfly Stomacher"
                AppendBulletItem("Front: Cut 2; Cut 2 lining; Cut 2 interlining (stiffener)", sBodyText)
            ' Fixed two-line list with no measurements.
            Case "Drawers"
                AppendBulletItem("Front/Back: Cut 2", sBodyText)
                AppendBulletItem("Waistband: Cut 1", sBodyText)
            ' Fixed four-line list; no closure or sleeve codes are read.
            Case "Combination"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back Cut 2:", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Panel: Cut 1", sBodyText)
            ' Six pad names share one line, so all of them print the same cut instruction.
            Case "Pad 1", "Pad 2", "Pad 3", "Pad 4", "Pad 5", "Pad 6"
                AppendBulletItem("Pad: Cut 2 on fold", sBodyText)
            Case "Roll Pad"
                AppendBulletItem("Pad: Cut 1", sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' Lists the pieces to cut for headwear, chosen by the text in udtStyleText.UStyle. Every
    ''' branch passes fixed text. After sStyle is set, no udtStyle code or measurement is read. As
    ''' with HistoricGetPMB02NumToCut and HistoricGetPMB03NumToCut, nothing follows the Select.
    ''' </summary>
    Friend Sub HistoricGetPMB04NumToCut(ByRef sBodyText As String)

        'This sub lists the number of patterns to be cut and what area of each pattern to cut e.g. middle or end of pattern - for each view
        'of the style selected
        Dim sStyle As String

        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        ' The only input consulted by this sub; an unlisted name leaves just the heading and list
        ' setup.
        sStyle = udtStyleText.UStyle

        'MUST Override some of the GS Closure Settings and do this manually!
        Select Case sStyle
            ' The Coif 1 and Coif 2 lines separate label and count with " - " rather than the
            ' colon used elsewhere.
            Case "Coif 1"
                AppendBulletItem("Crown - Cut 2; Cut 1 interfacing", sBodyText)
                AppendBulletItem("Coif - Cut 1 on fold; Cut 1 lining on fold; Cut 1 interfacing on fold", sBodyText)
            Case "Coif 2"
                AppendBulletItem("Coif Side - Cut 2", sBodyText)
                AppendBulletItem("Coif Center Panel - Cut 1", sBodyText)
            ' Coif 3 and Coif 4 produce the same single line from separate Cases.
            Case "Coif 3"
                AppendBulletItem("Coif: Cut 1", sBodyText)
            Case "Coif 4"
                AppendBulletItem("Coif: Cut 1", sBodyText)
            Case "Tailed Cap"
                AppendBulletItem("Tailed Cap: Cut 1 on fold", sBodyText)
            Case "Liripipe Hood"
                AppendBulletItem("Hood: Cut 2", sBodyText)
            ' Four single pieces: crown, side, veil and frontlet.
            Case "Hennin"
                AppendBulletItem("Crown: Cut 1", sBodyText)
                AppendBulletItem("Side: Cut 1", sBodyText)
                AppendBulletItem("Veil: Cut 1", sBodyText)
                AppendBulletItem("Frontlet: Cut 1", sBodyText)
            ' Templers and Bucket Templers list identical side and base pieces, each with buckram
            ' and lining, in separate Cases.
            Case "Templers"
                AppendBulletItem("Templer Side: Cut 2; Cut 2 buckram; Cut 2 lining", sBodyText)
                AppendBulletItem("Templer Base: Cut 2; Cut 2 buckram; Cut 2 lining", sBodyText)
            Case "Bucket Templers"
                AppendBulletItem("Templer Side: Cut 2; Cut 2 buckram; Cut 2 lining", sBodyText)
                AppendBulletItem("Templer Base: Cut 2; Cut 2 buckram; Cut 2 lining", sBodyText)
            ' Snood 1 has two bias bindings; Snood 2 replaces the outside binding with an inset.
            Case "Snood 1"
                AppendBulletItem("Snood: Cut 1", sBodyText)
                AppendBulletItem("Outside Binding: Cut 1 on bias", sBodyText)
                AppendBulletItem("Top Binding: Cut 1 on bias", sBodyText)
            Case "Snood 2"
                AppendBulletItem("Snood: Cut 1", sBodyText)
                AppendBulletItem("Inset: Cut 1", sBodyText)
                AppendBulletItem("Top Binding: Cut 1 on bias", sBodyText)
            ' Barbette and Fillet are each one piece on fold.
            Case "Barbette"
                AppendBulletItem("Barbette: Cut 1 on fold", sBodyText)
            Case "Fillet"
                AppendBulletItem("Fillet: Cut 1 on fold", sBodyText)
            ' Wimple and Gorget share one Case and one combined label.
            Case "Wimple", "Gorget"
                AppendBulletItem("Wimple/Gorget: Cut 1", sBodyText)
        End Select

    End Sub

End Module
