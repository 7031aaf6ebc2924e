''' <summary>
''' Turns the shared style selections held in udtStyle, udtStyleText, udtSetting, udtGlobal and
''' giGarmentType into short text keys: closure abbreviations such as ZIP, SNG and NC, and neckline,
''' hem, sideseam, bodice-length and garment-category names. Each function runs ordered Select Case
''' checks, where an earlier test on style name, garment type or a text value such as "Round" beats
''' the numeric codes tested later, and many fall back to the style text with its spaces removed.
''' Several functions also write module-wide flags: gbGSIsSeamHem, the facing-stitch flags, the
''' center-seam flags and gbGSWaistSeam. GetGSBHemShape reads gbGSIsSeamHem, so GetGSFHemShape and
''' GetGSFrontClosureAbbr must run before it for the back hem to match the current style. Many flags
''' are set only in some branches, so values left by earlier calls can carry over.
''' </summary>
Module modGSFunctions

#Region "************ CommonFunctions****************"
    ''' <summary>
    ''' Lower garments (pants, skirt and the gtPMB06 type) are named by their lower style alone.
    ''' Swimwear and any style whose upper style is "Leotard" join the upper and bodice styles with
    ''' a space, so "Leotard" with bodice "Tank" gives "Leotard Tank". Everything else uses the
    ''' upper style alone.
    ''' </summary>
    Friend Function GetGSStyleName() As String
        Select Case giGarmentType
            Case gtPants, gtSkirt, gtPMB06
                Return udtStyleText.LStyle
        End Select
        If giGarmentType = gtSwimwear Or udtStyleText.UStyle = "Leotard" Then
            Return udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        Else
            Return udtStyleText.UStyle
        End If
    End Function
    ''' <summary>
    ''' Decides whether the sleeve is drafted as a shirt sleeve. The listed sleeve codes return
    ''' False at once, then a chain of overrides returns True. A final group of codes returns the
    ''' shared gbShirtSleeve flag, which this function can raise to True but never lowers, so that
    ''' answer also depends on what earlier code left in the flag. A sleeve code that reaches End
    ''' Function without a Return yields False, the Boolean default.
    ''' </summary>
    Friend Function GetGSShirtSleeve() As Boolean
        'let's determine if we have a shirt sleeve after all therules for where I changed things
        'first let's weed out some sleeves we handle differently
        Select Case udtStyle.SleeveStyle
            Case 0, 1, 3, 4, 7, 8, 10, 11, 13, 14, 15, 16, 17, 18, 19
                Return False
            Case 21, 22, 23, 24, 25, 27, 28, 29, 30, 31, 32, 33, 34, 35, 37
                Return False
            Case 39, 41, 43, 44, 47, 48, 100
                Return False
        End Select
        ' These early Returns answer True without touching gbShirtSleeve, so the flag is only
        ' updated for styles that get past them.
        If gbSmallPatterns = True Then Return True 'shirt sleeve
        If giGarmentType = 14 Then Return True 'shirt sleeve
        If giGarmentType = gtInfants Then Return True 'shirt sleeve
        If udtStyleText.UStyle = "Side Placket" And udtStyle.SleeveStyle > 0 Then Return True 'shirt sleeve
        ' Only raises the shared flag and does not return; the flag matters here only if the
        ' sleeve code reaches the final Select. It also stays True when the next check returns
        ' False for a skirted leotard.
        If udtStyle.LappedShoulder = True Then gbShirtSleeve = True
        'now let's reset to false shirt sleeve is specific sleeve styles
        If udtStyleText.UStyle = "Skirted Leotard" Then Return False
        ' A stretch setting above zero also raises the flag without returning. Example: sleeve
        ' code 2, no lapped shoulder, StretchType 1, ArmholeType 0 leads to flag True,
        ' SetShirtSleeve(True) and a result of True. With StretchType 0 and the flag still False
        ' from before, the result is False.
        If udtSetting.StretchType > 0 Then gbShirtSleeve = True
        If udtStyle.SleeveStyle = 20 Then Return True 'shirt sleeve
        If udtStyle.ArmholeType = 3 Then Return True 'shirt sleeve
        ' The current flag goes to SetShirtSleeve before it is returned, so the callee and the
        ' caller see the same value.
        Select Case udtStyle.SleeveStyle
            Case 2, 5, 6, 7, 9, 11
                SetShirtSleeve(gbShirtSleeve)
                Return gbShirtSleeve
            Case 26, 30, 34, 36, 39, 44, 100
                SetShirtSleeve(gbShirtSleeve)
                Return gbShirtSleeve
        End Select
    End Function
    ''' <summary>
    ''' Style names that mean a loose fit map to "Oversized" before the armhole is read. After that,
    ''' armhole type 3 selects "Tee"; the same armhole type also forces a shirt sleeve in
    ''' GetGSShirtSleeve. Every other armhole gives "SetIn".
    ''' </summary>
    Friend Function GetGSShirtSleeveStyle() As String
        Select Case udtStyleText.UStyle
            Case "Caftan", "Hoodie", "Oversized", "Oversized Shirt", "Casual", "Casual Shirt"
                Return "Oversized"
        End Select
        If udtStyle.ArmholeType = 3 Then
            Return "Tee"
        Else
            Return "SetIn"
        End If

    End Function
    ''' <summary>
    ''' Jumpsuits and activewear answer from their own lists and return before the shared list is
    ''' reached. As a result, "Caftan" gives "Oversized" on a jumpsuit but "Caftan" elsewhere, and
    ''' "Jeans" gives "Classic" in both special types but "Jeans" otherwise.
    ''' </summary>
    Friend Function GetGSStyleForShirtSleeve() As String


        Select Case giGarmentType

            Case gtJumpsuit
                Select Case udtStyleText.UStyle
                    Case "Oversized", "Oversized Shirt", "Casual", "Casual Shirt", "Caftan"
                        Return "Oversized"
                    Case "Leotard"
                        Return "Leotard"
                    Case Else
                        Return "Classic"
                End Select
            Case gtActivewear
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        Return "Leotard"
                    Case "Bodysuit"
                        Return "Classic"
                    Case "Hoodie"
                        Return "Oversized"
                    Case Else
                        Return "Classic"
                End Select

        End Select

        ' Figure out if we're allowing a shirt sleeve or not
        ' see what style we're allowing
        Select Case udtStyleText.UStyle
            Case "Hoodie", "Oversized", "Oversized Shirt", "Casual", "Casual Shirt"
                Return "Oversized"
            Case "Caftan"
                Return "Caftan"
            Case "Jeans"
                Return "Jeans"
            Case Else
                Return "Classic"

        End Select

    End Function

    ''' <summary>
    ''' Returns the front hem key and records in gbGSIsSeamHem whether the hem is seamed;
    ''' GetGSBHemShape reads that flag, so this must run first. Garment types 5 and 14 always set
    ''' the flag and only report "Seam" or an empty key. For other types only the listed
    ''' upper-closure codes produce a shape. Example: UClosure 3 with HemShape 1 gives "Hem" and
    ''' clears the flag, while HemShape 4 gives "Weskit" and sets it.
    ''' </summary>
    Friend Function GetGSFHemShape() As String


        Select Case giGarmentType
            Case 5, 14
                gbGSIsSeamHem = True
                Select Case udtStyle.UClosure
                    Case 3, 4, 11, 12, 13, 17, 100
                        Return "Seam"
                    Case Else
                        Return ""
                End Select
        End Select
        Select Case udtStyle.UClosure
            Case 3, 4, 11, 12, 13, 17, 100
                Select Case udtStyle.HemShape
                    Case 1
                        gbGSIsSeamHem = False
                        Return "Hem"
                    Case 4
                        gbGSIsSeamHem = True
                        Return "Weskit"
                    Case 11
                        gbGSIsSeamHem = True
                        Return "Round"
                    Case 100
                        gbGSIsSeamHem = True
                        Return "RoundSide"
                    Case Else
                        gbGSIsSeamHem = True
                        Return "Seam"
                End Select

            ' Any other upper closure gives no front hem key and sets the flag, so a later
            ' back-hem lookup with HemShape 1 answers "Seam".
            Case Else
                gbGSIsSeamHem = True
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Mirrors the front hem for the back, driven by BClosure; types 5 and 14 use a shorter code
    ''' list that leaves out 4. In the general list only HemShape 1 depends on the front result: if
    ''' gbGSIsSeamHem is False (the front was "Hem") the back is "Hem", otherwise "Seam". HemShape 4
    ''' and 11 give "Hem" here even though the front returned "Weskit" or "Round" for them.
    ''' </summary>
    Friend Function GetGSBHemShape() As String
        Select Case giGarmentType
            Case 5, 14
                Select Case udtStyle.BClosure
                    Case 3, 6, 100
                        Return "Seam"
                    Case Else
                        Return ""
                End Select
        End Select

        Select Case udtStyle.BClosure
            Case 3, 4, 6, 100
                Select Case udtStyle.HemShape
                    Case 1
                        If Not gbGSIsSeamHem Then
                            Return "Hem"
                        Else
                            Return "Seam"
                        End If
                    Case 4
                        Return "Hem"
                    Case 11
                        Return "Hem"
                    Case Else
                        Return "Seam"
                End Select

            ' Back closures not listed leave the Select and reach the empty result below.
            Case Else

        End Select
        Return ""

    End Function

    ''' <summary>
    ''' Builds the front neckline key. A neckline text of "Round" beats everything else. Activewear
    ''' in the Classic, Leotard or Bodysuit styles is decided by bodice style first. Bodices not
    ''' listed there go on to the numeric neckline codes, then to the style names, and last to the
    ''' neckline text with its spaces removed.
    ''' </summary>
    Friend Function GetGSFNeckAbbr() As String



        If udtStyleText.FNeckline = "Round" Then Return "Jewel"

        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyleText.UStyle
                    Case "Classic", "Leotard", "Bodysuit"
                        Select Case udtStyleText.BodiceStyle
                            Case "Halter"
                                Return "StraightVee"
                            ' Bandeau and spaghetti-strap bodices return an empty neckline key
                            ' instead of the neckline text.
                            Case "Bandeau", "Spaghetti Strap"
                                Return ""
                            Case "Classic", "Raglan", "Tank"
                                Return Replace(udtStyleText.FNeckline, " ", "")
                            Case Else

                        End Select
                End Select

        End Select

        Select Case udtStyle.FNeckline
            Case 3, 16
                Return "StraightVee"
            Case 17, 28
                Return "JeweledVee"

            Case 24, 25, 31, 38
                Return "Jewel"

            ' Neckline code 11 depends on the collar: collar style 28 selects "Revere" and every
            ' other collar "Lapel".
            Case 11

                If udtStyle.CollarStyle = 28 Then
                    Return "Revere"
                Else
                    Return "Lapel"
                End If

        End Select


        ' Reached only when no numeric neckline code above matched. Body Shaper and Teddy take
        ' their styleline text instead of the neckline; one-shoulder and off-shoulder sari styles
        ' get their own keys.
        Select Case udtStyleText.UStyle
            Case "Bib Top"
                Return ""

            Case "Body Shaper", "Teddy"
                Return Replace(udtStyleText.Styleline, " ", "")

            Case "Halter", "Sari Blouse Halter"
                Return "StraightVee"

            Case "Sundress", "Sari Blouse Sundress"
                Select Case udtStyle.FNeckline
                    Case 3

                        Return "StraightVee"


                    Case Else
                        Return "Straight"

                End Select

            Case "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                Return "OneShoulder"

            Case "Sari Blouse Off Shoulder"
                Return Replace(udtStyleText.FNeckline, " ", "")

            Case "Ballet"
                Return ""
            Case "Strapless", "Bandeau"
                Return "Straight"
            Case "Strapped"
                Return "Scoop"
            Case "Wrap Dress"
                Return "Surplice"

            Case "Robe"
                Return "Plunge"

            Case Else

                Return Replace(udtStyleText.FNeckline, " ", "")

        End Select

    End Function
    ''' <summary>
    ''' A narrower form of GetGSFNeckAbbr. It keeps the same "Round" rule, the rules for codes
    ''' 17/28, 24/25/31/38 and 11, and the "Wrap Dress" override, but has no activewear or other
    ''' style overrides. Neckline codes 3 and 16 therefore fall through to the space-stripped text
    ''' here instead of "StraightVee".
    ''' </summary>
    Friend Function GetGSFNeckINTAbbr() As String
        If udtStyleText.FNeckline = "Round" Then Return "Jewel"
        Select Case udtStyle.FNeckline
            Case 17, 28
                Return "JeweledVee"

            Case 24, 25, 31, 38
                Return "Jewel"

            Case 11

                If udtStyle.CollarStyle = 28 Then
                    Return "Revere"
                Else
                    Return "Lapel"
                End If

        End Select

        Select Case udtStyleText.UStyle

            Case "Wrap Dress"
                Return "Surplice"

            Case Else

                Return Replace(udtStyleText.FNeckline, " ", "")

        End Select
    End Function
    ''' <summary>
    ''' Back neckline key for the same callers. "Round" text wins first and "Strapless" forces
    ''' "Straight"; other styles map the listed back-neckline codes to fixed keys. Codes 12, 14 and
    ''' 15 have an empty case, so they leave the Select and reach the final Return, which gives the
    ''' same space-stripped text as Case Else.
    ''' </summary>
    Friend Function GetGSBNeckINTAbbr() As String
        If udtStyleText.BNeckline = "Round" Then Return "Jewel"
        Select Case udtStyleText.UStyle
            Case "Strapless"
                Return "Straight"

            Case Else
                Select Case udtStyle.BNeckline
                    Case 17, 43
                        Return "Jewel"
                    Case 4
                        Return "Boat"
                    Case 11
                        Return "BuiltUp"
                    Case 10
                        Return "Funnel"

                    Case 13
                        Return "Sabrina"

                    Case 16
                        Return "Straight"

                    Case 12, 14, 15 'we no longer use a Teardrop, but an actual sweetheart in Classic and rectangle in (10) laceup bra

                    Case Else
                        Return Replace(udtStyleText.BNeckline, " ", "")

                End Select
        End Select
        Return Replace(udtStyleText.BNeckline, " ", "")
    End Function


    ''' <summary>
    ''' Same shape as GetGSBNeckINTAbbr with more style overrides (the one-shoulder styles, Halter
    ''' and Sundress) and with codes 3 and 5 mapped to "StraightVee". Codes 6 to 9, 12, 14 and 15
    ''' likewise fall through to the space-stripped text at the end.
    ''' </summary>
    Friend Function GetGSBNeckAbbr() As String
        If udtStyleText.BNeckline = "Round" Then Return "Jewel"
        Select Case udtStyleText.UStyle
            Case "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                Return "OneShoulder"

            Case "Halter", "Strapless", "Sundress"
                Return "Straight"
            Case Else
                Select Case udtStyle.BNeckline
                    Case 17, 43
                        Return "Jewel"
                    Case 4
                        Return "Boat"
                    Case 11
                        Return "BuiltUp"
                    Case 10
                        Return "Funnel"
                    Case 3, 5
                        Return "StraightVee"
                    Case 13
                        Return "Sabrina"

                    Case 16
                        Return "Straight"

                    Case 6, 7, 8, 9, 12, 14, 15 'we no longer use a Teardrop, but an actual sweetheart in Classic and rectangle in (10) laceup bra,we no longer do a keyholeSweetheart

                    Case Else
                        Return Replace(udtStyleText.BNeckline, " ", "")

                End Select
        End Select
        Return Replace(udtStyleText.BNeckline, " ", "")

    End Function

    ''' <summary>
    ''' Front closure key, with side effects on shared flags. Small-pattern mode maps only three
    ''' groups and, for jumpsuits, marks which center seam is needed: a zipper or codes 3 and 4
    ''' raise the back center-seam flag, anything else the front one. Other garments go through the
    ''' Leotard shortcut or the full mapping below.
    ''' </summary>
    Friend Function GetGSFrontClosureAbbr() As String
        Dim sFClosure As String = ""
        If gbSmallPatterns Then
            Select Case udtStyle.UClosure
                Case 2 'zipper
                    If giGarmentType = gtJumpsuit Then gbGSBCenterSeam = True
                    sFClosure = "ZIP"
                Case 3, 4
                    If giGarmentType = gtJumpsuit Then gbGSBCenterSeam = True
                    sFClosure = "SNG"
                Case Else
                    If giGarmentType = gtJumpsuit Then gbGSFCenterSeam = True
                    sFClosure = "NC" 'no closure
            End Select
        Else 'grown-up
            ' Leotards return here before any facing or hem flag is written, so those flags keep
            ' whatever earlier calls left in them.
            If udtStyleText.UStyle = "Leotard" Then
                If udtStyle.UClosure = 2 Then
                    sFClosure = "ZIP"
                Else
                    sFClosure = "NC"
                End If
                Return sFClosure
            End If
            ' These two Selects are the only places that raise the facing-stitch flags; the back
            ' flag is also lowered for back code 1, and other codes leave both flags unchanged.
            ' The jumpsuit and style checks below run afterwards and override them. Example: a
            ' jumpsuit with UClosure 3 ends with gbGSStitchFFacingHem False and gbGSIsSeamHem
            ' True.
            Select Case udtStyle.UClosure
                Case 3, 4, 11, 12, 17, 100
                    gbGSStitchFFacingHem = True
            End Select
            Select Case udtStyle.BClosure
                Case 1
                    gbGSStitchBFacingHem = False
                Case 3
                    gbGSStitchBFacingHem = True
            End Select
            Select Case giGarmentType
                Case gtJumpsuit
                    gbGSIsSeamHem = True
                    gbGSStitchFFacingHem = False
                    gbGSStitchBFacingHem = False
                Case Else
            End Select
            ' Peplum, Tail Coat and Jeans get the same overrides as jumpsuits, which also
            ' overwrites any gbGSIsSeamHem value that GetGSFHemShape set.
            Select Case udtStyleText.UStyle
                Case "Peplum", "Tail Coat", "Jeans"
                    gbGSIsSeamHem = True
                    gbGSStitchFFacingHem = False
                    gbGSStitchBFacingHem = False
                Case Else
            End Select

            Select Case udtStyle.UClosure
                Case 3, 4, 8, 10, 11, 12, 13, 17
                    sFClosure = "SNG"

                ' Code 5 joins the single-closure group only for jumpsuits and bodysuits; other
                ' garments get "BP".
                Case 5
                    If giGarmentType = gtJumpsuit Or udtStyleText.UStyle = "Bodysuit" Then
                        sFClosure = "SNG"
                    Else
                        sFClosure = "BP" '/ BUTTONS(BP)
                    End If

                Case 2 'zipper
                    sFClosure = "ZIP"
                ' With closure codes 0 and 6, the listed strapless, strapped and one-shoulder
                ' styles report "SIDE" for 6 and "NC" for 0. Every other style ignores which of
                ' the two codes it has and follows gbComboFacing, so UClosure 0 can still give
                ' "SIDE" when that flag is set.
                Case 0, 6 'none
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross", "Halter", "Jumper", "Off Shoulder", "One Shoulder", "Strapped", "Strapless", "Sundress", "Tie Top", "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                            Select Case udtStyle.UClosure
                                Case 6
                                    sFClosure = "SIDE"
                                Case Else
                                    sFClosure = "NC"

                            End Select
                        Case Else

                            If gbComboFacing = True Then
                                sFClosure = "SIDE"
                            Else
                                sFClosure = "NC"
                            End If
                    End Select
                Case 100
                    sFClosure = "SNG"
                ' Closure codes not listed fall back to the front neckline: the listed neckline
                ' codes give "ZIP" and all others an empty key.
                Case Else
                    Select Case udtStyle.FNeckline
                        Case 9, 10, 18, 45, 46, 50, 51, 56, 59
                            sFClosure = "ZIP"
                        Case Else
                            sFClosure = ""


                    End Select
            End Select

        End If 'gbSmallPatterns

        GetGSFrontClosureAbbr = sFClosure
    End Function

    ''' <summary>
    ''' Back closure key. In small-pattern mode it branches on the upper closure, not BClosure, and
    ''' sets a center-seam flag for every garment type: codes 100 and 1 raise the front flag, all
    ''' others the back flag. This module only ever sets the center-seam flags to True, here and in
    ''' GetGSFrontClosureAbbr.
    ''' </summary>
    Friend Function GetGSBackClosureAbbr() As String
        Dim sBClosure As String = ""
        If gbSmallPatterns Then
            Select Case udtStyle.UClosure
                Case 100
                    gbGSFCenterSeam = True
                    sBClosure = "SNG"
                Case 1 'zipper
                    gbGSFCenterSeam = True
                    sBClosure = "ZIP"
                Case Else
                    gbGSBCenterSeam = True
                    sBClosure = "NC" 'no closure
            End Select
        Else

            If udtStyleText.UStyle = "Leotard" Then
                If udtStyle.BClosure = 1 Then
                    sBClosure = "ZIP"
                Else
                    sBClosure = "NC"
                End If
            ElseIf udtStyleText.UStyle = "Bodysuit" Then
                gbGSBCenterSeam = True
                Select Case udtStyle.BClosure
                    Case 5
                        sBClosure = "BO"
                    Case 2
                        sBClosure = "GUS"
                    Case 1 'zipper
                        sBClosure = "ZIP"
                    Case Else
                        gbGSBCenterSeam = True
                        sBClosure = "NC" 'no closure

                End Select
            Else
                Select Case udtStyle.BClosure
                    Case 0

                        sBClosure = "NC" 'no closure
                    Case 3
                        sBClosure = "SNG"
                    Case 1 'zipper
                        sBClosure = "ZIP"
                    Case 2
                        sBClosure = "GUS"

                    Case 4
                        sBClosure = "OVL"

                    Case 100
                        sBClosure = "SNG"
                    Case 6
                        sBClosure = "SNG"

                    ' Code 5 gives "GUS" only for garment type 14; for any other type sBClosure
                    ' keeps its starting empty string.
                    Case 5
                        If giGarmentType = 14 Then
                            sBClosure = "GUS"
                        End If
                    ' When there is no recognised back closure, the back neckline decides: the
                    ' listed codes give "NC" or "ZIP" and the rest an empty key. Example: BClosure
                    ' 7 with BNeckline 24 gives "ZIP".
                    Case Else
                        'we don't have a back closure, but do we need a back neck closure
                        Select Case udtStyle.BNeckline
                            Case 20, 21, 23, 25, 31
                                sBClosure = "NC" 'blank back
                            Case 7, 14, 24, 27, 32, 33, 37, 41, 42
                                sBClosure = "ZIP"
                            Case Else

                                sBClosure = ""

                        End Select

                End Select
            End If
        End If

        GetGSBackClosureAbbr = sBClosure
    End Function


    ''' <summary>
    ''' Works like GetGSFrontClosureAbbr but writes no flags, has no Leotard shortcut, and differs
    ''' in three ways. Code 100 gives "LAC" instead of "SNG". Unlisted styles with code 0 or 6
    ''' always give "NC", whatever gbComboFacing holds. The one-shoulder sari and kaftan styles are
    ''' not in the strapless list.
    ''' </summary>
    Friend Function GetGSCenterFrontClosureAbbr() As String
        Dim sFClosure As String = ""
        If gbSmallPatterns Then
            Select Case udtStyle.UClosure
                Case 2 'zipper
                    sFClosure = "ZIP"
                Case 3, 4
                    sFClosure = "SNG"
                Case Else

                    sFClosure = "NC" 'no closure
            End Select
        Else
            Select Case udtStyle.UClosure
                Case 3, 4, 8, 10, 11, 12, 13, 17
                    sFClosure = "SNG"
                Case 5
                    If giGarmentType = gtJumpsuit Or udtStyleText.UStyle = "Bodysuit" Then
                        sFClosure = "SNG"
                    Else
                        sFClosure = "BP" '/ BUTTONS(BP)
                    End If


                Case 2 'zipper
                    sFClosure = "ZIP"
                Case 0, 6 'none
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross", "Halter", "Jumper", "Off Shoulder", "One Shoulder", "Strapped", "Strapless", "Sundress", "Tie Top"
                            Select Case udtStyle.UClosure
                                Case 6
                                    sFClosure = "SIDE"
                                Case Else
                                    sFClosure = "NC"

                            End Select
                        Case Else
                            sFClosure = "NC"
                    End Select
                Case 100
                    sFClosure = "LAC"
                Case Else
                    Select Case udtStyle.FNeckline
                        Case 9, 10, 18, 45, 46, 50, 51, 56, 59
                            sFClosure = "ZIP"
                        Case Else
                            sFClosure = ""


                    End Select
            End Select
        End If
        GetGSCenterFrontClosureAbbr = sFClosure
    End Function

    ''' <summary>
    ''' Center-back version of GetGSBackClosureAbbr, without the Leotard and Bodysuit branches and
    ''' without flag writes. Here code 100 gives "LAC" and code 6 gives "HKS", where the other
    ''' function returns "SNG" for both. Small-pattern mode reads UClosure, as the other back
    ''' function does.
    ''' </summary>
    Friend Function GetGSCenterBackClosureAbbr() As String
        Dim sBClosure As String = ""


        If gbSmallPatterns Then
            Select Case udtStyle.UClosure
                Case 2 'zipper
                    sBClosure = "ZIP"
                Case 3, 4
                    sBClosure = "SNG"
                Case Else

                    sBClosure = "NC" 'no closure
            End Select
        Else
            Select Case udtStyle.BClosure
                Case 0

                    sBClosure = "NC" 'no closure
                Case 3
                    sBClosure = "SNG"
                Case 1 'zipper
                    sBClosure = "ZIP"
                Case 2
                    sBClosure = "GUS"
                Case 4
                    sBClosure = "OVL"
                Case 100
                    sBClosure = "LAC"
                Case 6
                    sBClosure = "HKS"
                Case 5
                    If giGarmentType = 14 Then
                        sBClosure = "GUS"
                    End If
                Case Else
                    'we don't have a back closure, but do we need a back neck closure
                    Select Case udtStyle.BNeckline
                        Case 20, 21, 23, 25, 31
                            sBClosure = "NC" 'blank back
                        Case 7, 14, 24, 27, 32, 33, 37, 41, 42
                            sBClosure = "ZIP"
                        Case Else

                            sBClosure = ""

                    End Select

            End Select



        End If  'gbSmallPatterns

        GetGSCenterBackClosureAbbr = sBClosure
    End Function

    ''' <summary>
    ''' Only upper closure code 6 has a side zip. Its kind comes from the shared zipper setting,
    ''' where 3 gives "SEP" and any value other than 2 or 3 gives plain "ZIP"; every other closure
    ''' is "NC".
    ''' </summary>
    Friend Function GetGSUpperSideClosureAbbr() As String
        Select Case udtStyle.UClosure
            Case 6
                Select Case udtSetting.ZipperType
                    Case 2    'invisible zip
                        Return "INV"
                    Case 3
                        Return "SEP"
                    Case Else
                        Return "ZIP"
                End Select
            Case Else
                Return "NC"
        End Select

    End Function
    ''' <summary>
    ''' Same mapping as the upper side closure, driven by the lower closure code.
    ''' </summary>
    Friend Function GetGSLowerSideClosureAbbr() As String
        Select Case udtStyle.LClosure
            Case 6
                Select Case udtSetting.ZipperType
                    Case 2    'invisible zip
                        Return "INV"
                    Case 3
                        Return "SEP"
                    Case Else
                        Return "ZIP"
                End Select
            Case Else
                Return "NC"
        End Select

    End Function


    ''' <summary>
    ''' "17th Early Gown 2" always reports a zipper kind, before the lower closure is read.
    ''' Otherwise lower codes 1, 2 and 6 all count as zips and take their kind from ZipperType, code
    ''' 3 gives "SNG", and the rest "NC".
    ''' </summary>
    Friend Function GetGSLowerClosureAbbr() As String
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 2"
                Select Case udtSetting.ZipperType
                    Case 2    'invisible zip
                        Return "INV"
                    Case 3
                        Return "SEP"
                    Case Else
                        Return "ZIP"
                End Select
        End Select
        Select Case udtStyle.LClosure
            Case 1, 2, 6
                Select Case udtSetting.ZipperType
                    Case 2    'invisible zip
                        Return "INV"
                    Case 3
                        Return "SEP"
                    Case Else
                        Return "ZIP"
                End Select
            Case 3
                Return "SNG"
            Case Else
                Return "NC"
        End Select

    End Function

    ''' <summary>
    ''' The listed loose styles are unfitted whatever WaistFit says. Otherwise WaistFit 3 is the
    ''' only unfitted value, and every other value, including 0, reads as "Fitted".
    ''' </summary>
    Friend Function GetGSWaistFit() As String

        Select Case udtStyleText.UStyle
            Case "Bib Top", "Overalls", "Swing", "Tent", "Yoked Swing"
                Return "Unfitted"

        End Select
        Select Case udtStyle.WaistFit
            Case 3


                Return "Unfitted"
        End Select
        Return "Fitted"
    End Function

    ''' <summary>
    ''' Garment category key. gtPMB08 counts as "Dress" only for the listed sari and katori blouses,
    ''' and activewear maps a bodysuit to "Jumpsuit". Any type or style not listed gives an empty
    ''' key.
    ''' </summary>
    Friend Function GetGSGarmentType() As String


        Select Case giGarmentType
            Case gtJumpsuit
                Return "Jumpsuit"
            Case gtPMB08
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"
                        Return "Dress"
                End Select
                Return ""
            Case gtDress
                Return "Dress"
            Case gtActivewear

                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        Return "Leotard"
                    Case "Bodysuit"
                        Return "Jumpsuit"
                    Case Else
                        Return ""
                End Select

            Case gtPants
                Return "Pants"
            Case gtSkirt, gtPMB06
                Return "Skirt"
            Case Else
                Return ""

        End Select
    End Function

    'lower darts 
    Friend Function GetGSLowerDartsGarmentType() As String
        ' Style names are checked first and override the garment type, so a bodysuit counts as
        ' "Pants" here while GetGSGarmentType calls it "Jumpsuit". The two gown styles with an
        ' empty case leave the Select and return an empty key.
        Select Case udtStyleText.UStyle
            Case "Bodysuit"
                Return "Pants"
            Case "Combination"
                Return "Jumpsuit"
            Case "19th Mid Gown 1"
                Return "Dress"
            Case "15th Late Gown", "16th Early Gown"
            Case Else
                Select Case giGarmentType
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Anarkali"
                                Return "Dress"
                        End Select
                        Return ""
                    Case gtDress
                        Return "Dress"
                    Case gtJumpsuit
                        Return "Jumpsuit"
                    Case gtPants
                        Return "Pants"
                    ' Garment types 8, 14 and 18 share the skirt dart key; any type not listed
                    ' drops to the empty result.
                    Case 8, 14, 18
                        Return "Skirt"

                End Select
        End Select
        Return ""
    End Function

    'sideseams
    Friend Function GetGSSideseamsGarmentType() As String

        ' Unlike the other garment-type functions this one never returns an empty key: any style
        ' or type not matched ends at "Sheath". Dresses with ULength 0 also count as "Sheath", and
        ' all other lengths as "Dress".
        Select Case udtStyleText.UStyle
            Case "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                Return "Dress"
            Case "Combination", "Bodysuit"
                Return "Jumpsuit"
            Case Else
                Select Case giGarmentType
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless", "Anarkali"
                                Return "Dress"
                            Case Else
                                Return "Sheath"
                        End Select

                    Case gtJumpsuit

                        Return "Jumpsuit"

                    Case gtDress

                        If udtStyle.ULength = 0 Then
                            Return "Sheath"
                        Else
                            Return "Dress"
                        End If
                End Select
                Return "Sheath"

        End Select

    End Function
    ''' <summary>
    ''' The straight cases (strapless, sundress, a bandeau bodice or front neckline 22) are tested
    ''' before the sleeve-style names, so a Raglan with neckline 22 still returns "Straight".
    ''' </summary>
    Friend Function GetGSJumpsuitStyle() As String
        If udtStyleText.UStyle = "Strapless" Or udtStyleText.UStyle = "Sundress" Or udtStyleText.BodiceStyle = "Bandeau" Or udtStyle.FNeckline = 22 Then
            Return "Straight"
        Else
            Select Case udtStyleText.UStyle
                Case "Dolman", "Kimono"
                    Return "Dolman"
                Case "Raglan"
                    Return "Raglan"
                Case Else
                    Return "Classic"
            End Select
        End If
    End Function

    ''' <summary>
    ''' A lower style of Briefs, Pegged or Yoked returns its own name. Otherwise LWaist 5 and 4 pick
    ''' "HighWaist" and "Yoked" and everything else is "Classic". Unlike GetGSPantsSideseamStyle,
    ''' LWaist 1 has no casing key here.
    ''' </summary>
    Friend Function GetGSPantsCentersStyle() As String


        Select Case udtStyleText.LStyle
            Case "Briefs", "Pegged", "Yoked"
                Return Replace(udtStyleText.LStyle, " ", "")
        End Select
        If udtStyle.LWaist = 5 Then
            Return "HighWaist"
        ElseIf udtStyle.LWaist = 4 Then
            Return "Yoked"
        Else
            Return "Classic"
        End If
    End Function
    ''' <summary>
    ''' Writes both closure keys through ByRef. Small-pattern mode reads the lower closure text:
    ''' "Fly Front" sets only the back key and leaves the front key as the caller passed it, and a
    ''' text not listed leaves both unchanged, so callers need to set them first. Grown-up mode
    ''' reads the numeric code: 2 puts the zip kind at the front, 1 at the back, the other side gets
    ''' "NC", and any other code gives "NC" for both.
    ''' </summary>
    Friend Sub GetGSPantsCFClosureAbbr(ByRef sFClosure As String, ByRef sBClosure As String)
        If gbSmallPatterns Then
            Select Case udtStyleText.LClosure
                Case "Center Front"
                    sFClosure = "ZIP"
                    sBClosure = "NC"
                Case "Center Back"
                    sBClosure = "ZIP"
                    sFClosure = "NC"
                Case "Fly Front"
                    sBClosure = "NC"
                Case "Side Seam"
                    sFClosure = "NC"
                    sBClosure = "NC"

            End Select
        Else
            Select Case udtStyle.LClosure
                Case 2 'zip
                    Select Case udtSetting.ZipperType
                        Case 2    'invisible zip
                            sFClosure = "INV"

                        Case 3
                            sFClosure = "SEP"
                        Case Else
                            sFClosure = "ZIP"
                    End Select
                    sBClosure = "NC"
                Case 1 'zip
                    Select Case udtSetting.ZipperType
                        Case 2    'invisible zip
                            sBClosure = "INV"
                        Case 3
                            sBClosure = "SEP"
                        Case Else
                            sBClosure = "ZIP"
                    End Select
                    sFClosure = "NC"
                Case Else
                    sFClosure = "NC"
                    sBClosure = "NC"

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only lower closure code 1 puts a zip at center back; its kind follows ZipperType as in
    ''' GetGSPantsCFClosureAbbr.
    ''' </summary>
    Friend Function GetGSPantsCBClosureAbbr() As String


        Select Case udtStyle.LClosure
            Case 1
                Select Case udtSetting.ZipperType
                    Case 2    'invisible zip
                        Return "INV"

                    Case 3
                        Return "SEP"
                    Case Else
                        Return "ZIP"
                End Select
            Case Else
                Return "NC"
        End Select


    End Function

    ''' <summary>
    ''' The listed lower styles are returned without spaces, so "Side Placket" becomes
    ''' "SidePlacket", and "Skort" counts as "Classic". The waist-code fallback adds LWaist 1 as
    ''' "Casing", which GetGSPantsCentersStyle does not.
    ''' </summary>
    Friend Function GetGSPantsSideseamStyle() As String
        Select Case udtStyleText.LStyle
            Case "Briefs", "Panel", "Pegged", "Side Panel", "Side Placket", "Tiered", "Yoked"
                Return Replace(udtStyleText.LStyle, " ", "")
            Case "Skort"
                Return "Classic"
            Case "No Ss Boyfriend"
                ' A boyfriend style with waist code 1 gets its own casing key; with any other
                ' waist code the text becomes "NoSsBoyfriend".
                If udtStyle.LWaist = 1 Then
                    Return "NoSsBoyfriendCasing"
                Else
                    Return Replace(udtStyleText.LStyle, " ", "")
                End If
        End Select
        If udtStyle.LWaist = 5 Then
            Return "HighWaist"
        ElseIf udtStyle.LWaist = 4 Then
            Return "Yoked"
        ElseIf udtStyle.LWaist = 1 Then
            Return "Casing"
        Else
            Return "Classic"
        End If
    End Function

    'grading garment types
    Friend Function GetGSGarmentTypeForUpperDarts() As String
        ' Historical, vest and cropped styles override the garment type. For activewear and
        ' dresses, ULength 0 or 4 means "Sheath" and other lengths "Dress"; jumpsuits use
        ' "Jumpsuit" for those two lengths instead. Types not handled, and gtPMB08 styles not
        ' listed, end at "Sheath".
        Select Case udtStyleText.UStyle
            Case "Combination"
                Return "Jumpsuit"
            Case "15th Late Gown", "16th Early Gown", "16th Mid Gown", "16th Late Gown", "19th Mid Gown 1"
                Return "Dress"

            Case "Classic Vest", "Formal Vest", "Tail Coat", "Box", "Cropped", "Crop Top", "Peplum"
                Return "Dress"
            Case "15th Kirtle", "17th Early Gown 2"
                Return "Sheath"
        End Select

        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyle.ULength
                    Case 0, 4
                        Return "Sheath"
                    Case Else
                        Return "Dress"
                End Select
            Case gtPMB08
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless", "Anarkali"
                        Return "Dress"
                End Select

                Return "Sheath"
            Case gtDress
                Select Case udtStyle.ULength
                    Case 0, 4
                        Return "Sheath"

                    Case Else
                        Return "Dress"
                End Select
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 0, 4
                        Return "Jumpsuit"
                    Case Else
                        Return "Dress"
                End Select

        End Select
        Return "Sheath"
    End Function

    'bodice length
    Friend Function GetGSBodiceLength() As String
        ' Besides the length key, records in gbGSWaistSeam whether the bodice has a waist seam.
        ' Every branch assigns the flag, so its previous value never survives this call. Example:
        ' a dress with ULength 3 gives "Empire" and True, and a skirt gives "Waist" with False.
        Dim sBodiceLength As String = ""

        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyle.ULength
                    Case 1, 3
                        gbGSWaistSeam = True
                        sBodiceLength = "Waist"
                    Case 4
                        gbGSWaistSeam = True
                        sBodiceLength = "Drop"
                    Case Else
                        gbGSWaistSeam = False
                        sBodiceLength = "NoWaistline"
                End Select
            Case gtDress
                Select Case udtStyle.ULength
                    Case 4
                        gbGSWaistSeam = True
                        sBodiceLength = "Drop"
                    Case 3
                        gbGSWaistSeam = True
                        sBodiceLength = "Empire"
                    Case 1, 2
                        gbGSWaistSeam = True
                        sBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        sBodiceLength = "" 'in case of legwear with no waistline
                End Select
            Case gtSkirt
                gbGSWaistSeam = False
                sBodiceLength = "Waist"
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        gbGSWaistSeam = True
                        sBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        sBodiceLength = "NoWaistline"
                End Select
            Case Else
                gbGSWaistSeam = False
                sBodiceLength = "" 'in case of legwear with no waistline

        End Select
        Return sBodiceLength
    End Function

    ''' <summary>
    ''' Coarser than GetGSBodiceLength: every length with a waist seam collapses to "Waist", so
    ''' activewear ULength 4 is "Waist" here but "Drop" there. The local variable named
    ''' GetGSBodiceLength only holds this function's result; it does not call that function.
    ''' </summary>
    Friend Function GetGSCenterSeamsBodiceLength() As String
        Dim GetGSBodiceLength As String = ""
        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyle.ULength
                    Case 1, 3, 4
                        gbGSWaistSeam = True
                        GetGSBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        GetGSBodiceLength = ""
                End Select
            Case gtPMB08
                Select Case udtStyleText.UStyle
                    ' The listed sari and katori styles return "Waist" without assigning
                    ' gbGSWaistSeam, so the flag keeps its value from earlier calls; only
                    ' "Anarkali" sets it True.
                    Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless"
                        GetGSBodiceLength = "Waist"
                    Case "Anarkali"
                        gbGSWaistSeam = True
                        GetGSBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        GetGSBodiceLength = "NoWaistline"
                End Select

            Case gtDress
                Select Case udtStyle.ULength
                    Case 1, 2, 3, 4
                        gbGSWaistSeam = True
                        GetGSBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        GetGSBodiceLength = "NoWaistline"
                End Select

            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        gbGSWaistSeam = True
                        GetGSBodiceLength = "Waist"
                    Case Else
                        gbGSWaistSeam = False
                        GetGSBodiceLength = "NoWaistline"
                End Select

            Case Else
                gbGSWaistSeam = False
                GetGSBodiceLength = ""

        End Select
        Return GetGSBodiceLength
    End Function


    ''' <summary>
    ''' Waistline key, with no flag writes. Garment types 3, 13 and 14 and jumpsuits leave the
    ''' result empty for lengths they do not list. Jumpsuits alone give ULength 2 the key "Midriff",
    ''' where the other types use "Waist". Activewear treats every length other than 3, including 0,
    ''' as "Waist".
    ''' </summary>
    Friend Function GetGSWaistlineBodiceLength() As String
        Dim GetGSBodiceLength As String = ""
        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyle.ULength
                    Case 3
                        GetGSBodiceLength = "Empire"
                    Case Else
                        GetGSBodiceLength = "Waist"

                End Select

            Case 3, 13, 14
                Select Case udtStyle.ULength
                    Case 1, 2
                        GetGSBodiceLength = "Waist"
                    Case 3
                        GetGSBodiceLength = "Empire"
                    Case 4
                        GetGSBodiceLength = "Drop"

                    Case Else

                End Select
            Case gtPMB08
                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        GetGSBodiceLength = "Empire"
                    Case Else
                        GetGSBodiceLength = "Waist"
                End Select
            Case gtJumpsuit
                Select Case udtStyle.ULength
                    Case 1
                        GetGSBodiceLength = "Waist"
                    Case 2
                        GetGSBodiceLength = "Midriff"
                    Case 3
                        GetGSBodiceLength = "Empire"
                    Case 4
                        GetGSBodiceLength = "Drop"

                    Case Else

                End Select

            Case Else
                GetGSBodiceLength = ""

        End Select
        Return GetGSBodiceLength
    End Function


    ''' <summary>
    ''' Shoulder seam key. Specific front neckline codes are checked first and beat the style, so a
    ''' Caftan with neckline 12 returns "Shawl", not "Caftan". Lapped shoulders come next, then
    ''' style and bodice names; anything unmatched is "Classic".
    ''' </summary>
    Friend Function GetGSShoulderSeamStyle() As String

        If udtStyle.FNeckline = 14 Then Return "Band" 'bandeau
        If udtStyle.FNeckline = 42 Then Return "CurvedShelley" 'we had to change this to CurvedShelley for the guidesheets
        If udtStyle.FNeckline = 23 Then Return "Sabrina" 'sabrina
        If udtStyle.FNeckline = 35 Then Return "Sally" 'sally neckline
        If udtStyle.FNeckline = 34 Then Return "Shelley" 'shelly neckline
        If udtStyle.FNeckline = 12 Then Return "Shawl" 'shawl
        If udtStyle.LappedShoulder = True Then Return "LappedShoulder"
        If udtStyleText.UStyle = "Caftan" Then Return "Caftan"
        If udtStyleText.UStyle = "Ballerina" Or udtStyleText.BodiceStyle = "Ballerina" Then Return "Ballerina"
        If udtStyleText.UStyle = "One Shoulder" Or udtStyleText.BodiceStyle = "One Shoulder" Then Return "OneShoulder"
        If udtStyleText.UStyle = "Sari Blouse One Shoulder" Then Return "OneShoulder"
        If udtStyleText.UStyle = "Criss Cross" Then Return "CrissCross"
        If udtStyleText.UStyle = "Crossover" Then Return "Crossover"
        Select Case udtStyleText.UStyle

            Case "Oversized", "Oversized Shirt", "Casual", "Casual Shirt"
                Return "Oversized"
            Case "Dolman", "Kimono"
                Return "Dolman"

                'case dropped at threhold and princess are classic in all garments
        End Select

        Return "Classic"

    End Function


    ''' <summary>
    ''' Sideseam key. A draped lower on a dress and the cropped styles give "Bodice" before anything
    ''' else. Activewear then decides by bodice style alone and never reaches the style list.
    ''' Remaining styles map by name, many of them returned without spaces ("Tie Top" becomes
    ''' "TieTop"); unlisted styles fall back to the hemline sweep, where 2 gives "Flared" and any
    ''' other value "Classic".
    ''' </summary>
    Friend Function GetGSSideseamStyle() As String


        If giGarmentType = gtDress And udtStyleText.LStyle = "Draped" Then Return "Bodice"

        Select Case udtStyleText.UStyle

            Case "Box", "Cropped", "Crop Top"
                Return "Bodice"
        End Select

        If giGarmentType = gtActivewear Then

            Select Case udtStyleText.BodiceStyle
                Case "Classic", "Tank"
                    Return "Classic"
                Case "Spaghetti Strap"
                    Return "StrappedScoop"
                Case Else

                    Return Replace(udtStyleText.BodiceStyle, " ", "")
            End Select
        End If

        Select Case udtStyleText.UStyle

            Case "Combination"
                Return "Classic"
            Case "Oversized", "Oversized Shirt", "Casual", "Casual Shirt"
                Return "Oversized"
            Case "Dolman", "Kimono"
                Return "Dolman"
            Case "Sari Blouse Classic", "Sari Blouse Overlapped"
                Return "SariClassic"
            Case "Sari Blouse One Shoulder"
                Return "SariOneShoulder"

            Case "Sari Blouse Off Shoulder"
                Return "SariOffShoulder"
            Case "Sari Blouse Strapless" '8/22/06 -this is strapless OS
                Return "SariStrapless"
            Case "Sari Blouse Sundress" '8/22/06This is strapless- in OS--
                Return "SariSundress"

            Case "Sari Blouse Halter"
                Return "SariHalter"
                'case4/4/11-now removed Katori	blouse is K neck	the above are respective to styles had a different sideseams than neckline
            Case "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"
                Return "SariClassic"
            Case "Ballet", "Bandeau", "Ballerina", "Crossover", "Bib Top", "Caftan", "Criss Cross", "Halter", "Off Shoulder", "One Shoulder", "Overalls", "Raglan", "Ribbing Inset", "Strapless", "Sundress", "Tie Top"
                Return Replace(udtStyleText.UStyle, " ", "")
            Case "Sweatshirt", "Scarf Wrap"
                Return "Classic"
            Case "Warm Up"
                Return "Raglan"
            Case "Swing", "Tent", "Yoked Swing", "Belted", "Trench Coat"
                Return "Flared"


        End Select
        If udtStyle.HemlineSweep = 2 Then
            Return "Flared"
        Else
            Return "Classic"
        End If

    End Function

    ''' <summary>
    ''' Upper center-seam key. Activewear is decided first from the bodice, and neckline 40 turns a
    ''' classic or tank bodice into "Plunge". Other garments check the front neckline codes, then
    ''' the sari group, then style names, then the hemline sweep as in GetGSSideseamStyle. Neckline
    ''' codes 34 and 42 give "Shawl" here, while GetGSShoulderSeamStyle returns "Shelley" and
    ''' "CurvedShelley" for them.
    ''' </summary>
    Friend Function GetGSUpperCenterSeamsStyle() As String

        If giGarmentType = gtActivewear Then
            Select Case udtStyleText.BodiceStyle
                Case "Classic", "Tank"
                    Select Case udtStyle.FNeckline
                        Case 40 'plunging neck
                            Return "Plunge"
                    End Select
                    Return "Classic"
                Case "Spaghetti Strap"
                    Return "StrappedScoop"
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Bodysuit"
                            Return "Classic"
                    End Select
                    Return Replace(udtStyleText.BodiceStyle, " ", "")
            End Select
        End If

        Select Case udtStyle.FNeckline
            Case 15
                Return "BuiltUp"
            Case 40 'plunging neck
                Return "Plunge"
            Case 11 'lapel

                Return "Lapel"
            Case 12, 34, 42 'shawl Shawl
                Return "Shawl"
        End Select
        Select Case udtStyleText.UStyle
            Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless"
                Return "Sari"
        End Select
        ' "Bib Top" is also in the longer list below, but the first matching Case wins, so it
        ' always returns "Straight" here.
        Select Case udtStyleText.UStyle
            Case "Bib Top" 'this is going in,  I put a new style of a lapel Bib Top on 9/27/07

                Return "Straight"
            Case "Oversized", "Oversized Shirt", "Casual", "Casual Shirt"
                Return "Oversized"
            Case "Dolman", "Kimono"
                Return "Dolman"
            Case "Bandeau", "Ballerina", "Crossover", "Bib Top", "Caftan", "Criss Cross", "Halter", "Off Shoulder", "One Shoulder", "Overalls", "Raglan", "Strapless", "Sundress", "Tie Top"

                Return Replace(udtStyleText.UStyle, " ", "")
            Case "Warm Up"
                Return "Raglan"
            Case "Swing", "Tent", "Yoked Swing", "Belted", "Trench Coat"
                Return "Flared"

        End Select

        If udtStyle.HemlineSweep = 2 Then
            Return "Flared"
        Else
            Return "Classic"
        End If


    End Function

    ''' <summary>
    ''' Front piece key. Swimwear uses the bodice style. Activewear uses the bodice for its three
    ''' base styles and the upper style for the others, and its spaghetti straps give
    ''' "SpaghettiStrapScoop" here rather than the "StrappedScoop" the other functions use. Other
    ''' garments return "Classic" for both leotard styles and the space-stripped upper style
    ''' otherwise.
    ''' </summary>
    Friend Function GetGSFrontStyle() As String
        Select Case giGarmentType
            Case gtSwimwear

                Select Case udtStyleText.BodiceStyle
                    Case "Spaghetti Strap"
                        Return "StrappedScoop"

                    Case Else

                        Return Replace(udtStyleText.BodiceStyle, " ", "")

                End Select

            Case gtActivewear
                Select Case udtStyleText.UStyle
                    Case "Classic", "Leotard", "Bodysuit"
                        Select Case udtStyleText.BodiceStyle
                            Case "Classic", "Tank"
                                Return "Classic"
                            Case "Spaghetti Strap"
                                Return "SpaghettiStrapScoop"
                            Case Else
                                Return Replace(udtStyleText.BodiceStyle, " ", "")

                        End Select
                End Select
                Return Replace(udtStyleText.UStyle, " ", "")
        End Select

        If udtStyleText.UStyle = "Bib Top" Then
            Return "BibTop"
        ElseIf udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Skirted Leotard" Then
            Return "Classic"
        Else

            Return Replace(udtStyleText.UStyle, " ", "")
        End If
    End Function

    ''' <summary>
    ''' Back piece key. gtPMB05 and gtPMB07 are always "Classic", while gtPMB08 and jumpsuits are
    ''' decided by style name. For all other garments back neckline 35 forces "Plunge" before the
    ''' activewear bodice or the style name is read. Styles not listed are returned without spaces.
    ''' </summary>
    Friend Function GetGSBackStyle() As String

        Select Case giGarmentType
            Case gtPMB05, gtPMB07
                Return "Classic" 'all styles are classic in garments

            Case gtPMB08
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless"
                        Return "Sari"
                    Case Else
                        Return "Classic" 'all styles are classic in garments
                End Select
            Case gtJumpsuit
                Select Case udtStyleText.UStyle
                    Case "Halter", "Sundress"
                        Return "Straight"
                    Case "Coveralls", "Sleeveless", "Tee Shirt", "Yoked", "Jumper", "Straight Arm"
                        Return "Classic"
                    Case Else
                        Return Replace(udtStyleText.UStyle, " ", "")

                End Select
        End Select

        If udtStyle.BNeckline = 35 Then
            Return "Plunge"
        End If
        Select Case giGarmentType
            Case gtActivewear
                Select Case udtStyleText.BodiceStyle
                    Case "Spaghetti Strap"
                        Return "StrappedScoop"

                    Case Else
                        Return Replace(udtStyleText.BodiceStyle, " ", "")

                End Select

            Case Else
                Select Case udtStyleText.UStyle

                    Case "Coveralls", "Sleeveless", "Tee Shirt", "Yoked", "Jumper", "Straight Arm"
                        Return "Classic"

                    Case Else
                        Return Replace(udtStyleText.UStyle, " ", "")
                End Select

        End Select

    End Function
    ''' <summary>
    ''' No front torso darts means no location. Vest, coat and peplum styles always put the darts at
    ''' the waist, and activewear gets an empty key. Dresses, jumpsuits and gtPMB08 use "Torso" for
    ''' ULength 0 or 4 and "Waist" otherwise; everything else is "Torso".
    ''' </summary>
    Friend Function GetGSFrontDartLocation() As String


        If udtStyle.NumFTorsoDarts = 0 Then Return ""

        Select Case udtStyleText.UStyle
            Case "Peplum", "Classic Vest", "Formal Vest", "Tail Coat"
                Return "Waist"
        End Select
        Select Case giGarmentType
            Case gtActivewear
                Return ""
            Case gtDress, gtJumpsuit, gtPMB08
                Select Case udtStyle.ULength
                    Case 0, 4
                        Return "Torso"
                    Case Else
                        Return "Waist"
                End Select

            Case Else
                Return "Torso"

        End Select

    End Function
    ''' <summary>
    ''' Same rules as the front, applied to the back torso darts, except that activewear has no case
    ''' of its own and ends at "Torso".
    ''' </summary>
    Friend Function GetGSBackDartLocation() As String
        If udtStyle.NumBTorsoDarts = 0 Then Return ""
        Select Case udtStyleText.UStyle
            Case "Peplum", "Classic Vest", "Formal Vest", "Tail Coat"
                Return "Waist"
        End Select
        Select Case giGarmentType

            Case gtDress, gtJumpsuit, gtPMB08
                Select Case udtStyle.ULength
                    Case 0, 4
                        Return "Torso"
                    Case Else
                        Return "Waist"
                End Select

            Case Else
                Return "Torso"

        End Select
    End Function
    ''' <summary>
    ''' Returns a style name for only a few shapes, and a Sabrina neckline code wins first.
    ''' Activewear returns the bodice-based key for Classic, or else the raw upper style with its
    ''' spaces kept. For other garments only the listed styles give a name, and all others an empty
    ''' string.
    ''' </summary>
    Friend Function GetStyleName() As String
        Select Case udtStyle.FNeckline
            Case 23 'sabrina
                Return "Sabrina" 'return back to sabrina

        End Select
        If giGarmentType = gtActivewear Then

            If udtStyleText.UStyle = "Classic" Then
                Select Case udtStyleText.BodiceStyle
                    Case "Classic", "Tank"
                        Return "Classic"
                    Case "Spaghetti Strap"
                        Return "StrappedScoop"
                    Case Else
                        Return Replace(udtStyleText.BodiceStyle, " ", "")
                End Select
            Else
                Return udtStyleText.UStyle
            End If


        End If
        Select Case udtStyleText.UStyle

            Case "Ballerina", "Crossover", "Caftan", "Dolman", "Kimono"
                Return udtStyleText.UStyle
            Case "Oversized", "Casual", "Oversized Shirt", "Casual Shirt"
                Return "Oversized"
            Case "Criss Cross"
                ' The criss-cross split follows the front dart count: zero gives the no-dart key,
                ' any other value the darted one.
                If udtStyle.FDarts = 0 Then 'cross back 7/23/2010
                    Return "CrissCrossNoDart"
                Else
                    Return "CrissCrossDarted"
                End If

        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Skirt center-seam key. High waist is checked before flare, so LWaist 5 with HemlineSweep 2
    ''' gives "HighWaist". A casing needs waist code 1 together with either WaistFit 3 or
    ''' ProgramFlag 1; waist code 1 without either goes on to the style list.
    ''' </summary>
    Friend Function GetGSSkirtCentersName() As String

        If udtStyle.LWaist = 5 Then 'high waist
            Return "HighWaist"
        ElseIf udtStyle.HemlineSweep = 2 Then 'flared
            Return "Flared"
        ElseIf udtStyleText.LStyle = "A-Line" Then 'a-line
            Return "Flared"
        End If
        If udtStyle.LWaist = 1 And udtStyle.WaistFit = 3 Then
            Return "Casing"
        ElseIf udtStyle.LWaist = 1 And udtGlobal.ProgramFlag = 1 Then
            'this has to be sideseams.. since this is the only skirts that can have a casing
            Return "Casing"


        End If

        Select Case udtStyleText.LStyle

            Case "Handkerchief", "Circle", "Slinky", "Tiered"
                Return udtStyleText.LStyle
        End Select
        Return "Classic" 'straight, hip hugger, etc..


    End Function

    ''' <summary>
    ''' Skirt piece key. The function name is set to an empty string first, so any path that ends
    ''' without a Return yields "". One example is "Inset Hem" with an InsetPleats value not listed.
    ''' Garment types 13 and 14 use their own rules; others check fishtail hem, high waist and
    ''' casing before the style tables.
    ''' </summary>
    Friend Function GetGSSkirtName() As String

        GetGSSkirtName = ""

        Select Case udtStyleText.UStyle
            Case "17th Early Gown 2"
                Return "Circle"
        End Select

        Select Case giGarmentType
            Case 13, 14
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        Return "Gathered"
                    Case Else
                        ' For these types waist codes 1, 6 and 3 all give "Casing", without the
                        ' WaistFit or ProgramFlag test used below.
                        If udtStyle.LWaist = 1 Then
                            Return "Casing"
                        ElseIf udtStyle.LWaist = 6 Then 'drawstring
                            Return "Casing"
                        ElseIf udtStyle.LWaist = 3 Then ' covered elastic
                            Return "Casing"
                        Else

                            Select Case udtStyleText.LStyle
                                Case "Straight"
                                    Return "Classic"
                                Case Else
                                    Return Replace(udtStyleText.LStyle, " ", "")

                            End Select


                        End If

                End Select

            Case Else
                If udtStyle.HemShape = 10 Then 'Fishtail
                    Return "Fishtail"
                ElseIf udtStyle.LWaist = 5 Then 'high waist
                    Return "HighWaist"
                ElseIf udtStyle.LWaist = 1 Then 'casing

                    ' A casing waist that meets neither condition does not return here and goes on
                    ' to the style tables.
                    If udtStyle.WaistFit = 3 Then
                        Return "Casing"
                    ElseIf udtGlobal.ProgramFlag = 1 Then
                        'this has to be sideseams.. since this is the only skirts that can have a casing
                        Return "Casing"
                    End If
                End If

                ' gtPMB06 always returns from its own short table and never reaches the general
                ' one.
                Select Case giGarmentType
                    Case gtPMB06 'interlining
                        Select Case udtStyleText.LStyle
                            Case "Double U Yoke", "Flared Hip Yoke", "Stepped Panel", "X Yoke", "Yoke with Side Pleats", "Yoked with Side Train"
                                Return "Flared"
                            Case "Side Drape"
                                Return Replace(udtStyleText.LStyle, " ", "")
                            Case Else
                                Return "Classic"

                        End Select
                End Select

                ' General style table: many styles collapse to a few keys, e.g. "Trumpet" becomes
                ' "Gored" and "Gathered Circle" becomes "Circle". Unlisted styles are returned
                ' without spaces, so "Side Drape" becomes "SideDrape".
                Select Case udtStyleText.LStyle

                    Case "Double U Yoke", "Flared Hip Yoke"
                        Return "Flared"
                    Case "Classic", "Box Pleats", "Trouser Pleats", "Hip Hugger", "Jeans", "Pull On", "Wrap", "Pegged", "Side Panel", "Puzzle", "Cabana"
                        Return "Classic"
                    Case "Contoured", "Ruched", "Shirred", "Asymmetrical", "Eight Panel", "Tiered"
                        Return "Classic"
                    Case "Yoked", "Chevron"
                        Return "Classic"
                    Case "A-Line", "Bubble"
                        Return "Flared"
                    Case "Knife Pleats"
                        Return "Pleated"
                    Case "Handkerchief", "Slash Waist"
                        Return "Handkerchief"
                    Case "Gored", "Straight Gored", "Flared Gored", "Trumpet"
                        Return "Gored"
                    Case "Inset Hem"

                        Select Case udtStyleText.InsetPleats
                            Case "Side Panel"
                                Return "InsetHemSidePanel"
                            Case "Back Panel" 'back panel is no longer used
                                Return "Gored"
                            Case Else

                        End Select

                    Case "Gathered Circle"
                        Return "Circle"

                    ' Flounced skirts keep their own key only on activewear; elsewhere they count
                    ' as "Classic".
                    Case "Flounced"
                        Select Case giGarmentType
                            Case gtActivewear
                                Return "Flounced"
                            Case Else
                                Return "Classic"
                        End Select

                    Case Else
                        Return Replace(udtStyleText.LStyle, " ", "")
                End Select
        End Select

    End Function

    Friend Function GetGSMidriffStyleName() As String

        Select Case udtStyleText.UStyle

            Case "Dolman", "Kimono"
                Return "Dolman"
            Case "Raglan"
                Return "Raglan"
            Case "Strapless", "Bandeau"
                Return "Strapless"
            Case Else
                Return "Classic"
        End Select
    End Function

    ''' <summary>
    ''' Toddler front closure: codes 1 and 2 both count as a zip, 3 and 100 as "SNG", and any other
    ''' code as "NC".
    ''' </summary>
    Friend Function GetToddlerClosure() As String


        Select Case udtStyle.UClosure

            Case 1, 2


                Return "ZIP"
            Case 3, 100

                Return "SNG"
            Case Else
                Return "NC"

        End Select

    End Function

    'toddler center seams
    Friend Sub GetToddlerCenterSeams(ByRef sStyle As String, ByRef sBodiceLength As String, ByRef sGarment As String)

        ' Writes three ByRef outputs. Dress styles set all three, while other styles set only the
        ' style and "SHEATH" and leave sBodiceLength as the caller passed it. The garment names
        ' here are upper case, unlike the other garment-type functions.
        Select Case udtStyleText.UStyle
            Case "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                sStyle = "Classic"
                sBodiceLength = "Waist"
                sGarment = "DRESS"
            Case Else
                sGarment = "SHEATH"
                Select Case udtStyleText.UStyle
                    Case "Sundress"
                        sStyle = "SundressStraight"
                    Case "Raglan"
                        sStyle = "Raglan"
                    Case "Kimono", "Dolman"
                        sStyle = "Dolman"
                    Case "Tie Top"
                        sStyle = "TieTop"
                    Case Else
                        sStyle = "Classic"
                End Select
        End Select
    End Sub

    'historic center seams
    Friend Sub GetGSHistoricStyles(ByRef sStyle As String)
        ' The listed historic styles are returned without spaces, so "15th Kirtle" becomes
        ' "15thKirtle". Two early styles share "ByzantineStola" and three draped ones use
        ' "Dolman". Any other style, modern ones included, gives "Classic".
        Select Case udtStyleText.UStyle

            Case "Combination"
                sStyle = "Classic"
            Case "Kalasiris", "12th Bliaut Corsage", "14th Cotehardie", "15th Kirtle", "15th Gown", "16th Empire Gown", _
            "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown", "19th Mid Gown 2", "19th Late Gown",
            "Chemisette", "Classic Chemise", "Dolman Chemise", "Raglan Chemise", "Yoked Chemise", "Shift"
                sStyle = Replace(udtStyleText.UStyle, " ", "")

            Case "Byzantine Stola", "11th Tunic"
                sStyle = "ByzantineStola"
            Case "Egyptian Sheath", "Roman Dalmatic", "Romanesque Gown"
                sStyle = "Dolman"
            Case "Kimono", "Dolman"
                sStyle = "Dolman"
            Case Else
                sStyle = "Classic"
        End Select
    End Sub

    'historic sideseams
    Friend Sub GetGSHistoricCenterSeams(ByRef sStyle As String)
        ' Same approach as GetGSHistoricStyles with a different list; here "Roman Dalmatic" keeps
        ' its own name, "RomanDalmatic", where the other function maps it to "Dolman".
        Select Case udtStyleText.UStyle

            Case "Combination"
                sStyle = "Classic"
            Case "Egyptian Sheath", "Romanesque Gown"
                sStyle = "Dolman"
            Case "Kalasiris", "Byzantine Stola", "Roman Dalmatic", "11th Gown", "11th Tunic", "12th Bliaut Corsage", "12th Early Gown", "12th Late Gown", "13th Gown", "14th Sideless Gown 1",
            "14th Sideless Gown 2", "14th Cotehardie", "14th Kirtle", "15th Houppelande", "15th Gown", "15th Late Gown", "16th Early Gown", "16th Empire Gown",
            "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown"
                sStyle = Replace(udtStyleText.UStyle, " ", "")
            Case "Classic Chemise", "Dolman Chemise", "Raglan Chemise", "Yoked Chemise", "Shift"
                sStyle = Replace(udtStyleText.UStyle, " ", "")
            Case Else
                sStyle = "Classic"
        End Select

    End Sub

    'historic armholes
    Friend Sub GetGSHistoricArmholes(ByRef sStyle As String)
        ' Only the listed early draped styles use the dolman armhole; every other style is
        ' "Classic".
        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath", "Roman Dalmatic", "Romanesque Gown", "Byzantine Stola", "11th Gown", "11th Tunic", "12th Early Gown", "12th Late Gown", "13th Gown"
                'different sideseams
                sStyle = "Dolman"


            Case Else
                sStyle = "Classic"

        End Select
    End Sub

    ''' <summary>
    ''' Unlike the other historic helpers this one has no "Classic" fallback: any style but the two
    ''' listed is returned without spaces, so "Combination" stays "Combination".
    ''' </summary>
    Friend Sub GetGSHistoricSideseamStyles(ByRef sStyle As String)

        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath", "Romanesque Gown"
                sStyle = "Dolman"
            Case Else
                sStyle = Replace(udtStyleText.UStyle, " ", "")
        End Select
    End Sub

    ''' <summary>
    ''' Only the listed historic styles get a sweep key, and both groups use the same rule:
    ''' HemlineSweep 2 gives "Flared", any other value "Straight". All other styles return an empty
    ''' string.
    ''' </summary>
    Friend Function GetGSHistoricHemlineSweep() As String
        Select Case udtStyleText.UStyle

            Case "Byzantine Stola", "Egyptian Sheath", "Romanesque Gown", "Roman Dalmatic", "11th Gown", "11th Tunic", "12th Bliaut 3", _
                "14th Cotehardie", "14th Kirtle", "15th Late Gown", "16th Early Gown"
                If udtStyle.HemlineSweep = 2 Then
                    Return "Flared"
                Else
                    Return "Straight"
                End If


            Case "Classic Chemise", "Dolman Chemise", "Raglan Chemise", "Shift"
                If udtStyle.HemlineSweep = 2 Then
                    Return "Flared"
                Else
                    Return "Straight"
                End If

        End Select
        Return ""
    End Function

    Friend Function GetGSHistoricGussets() As String
        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath", "Roman Dalmatic", "Romanesque Gown"
                Return "Gusset"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' "Surcote 4" writes collar code 13 into the shared udtStyle and leaves sCollar as passed, so
    ''' later code that reads udtStyle.CollarStyle sees the change. "Surcote 3" and both stand
    ''' collars map to "Mandarin"; other collar names are stripped of spaces.
    ''' </summary>
    Friend Sub GetGSHistoricCollars(ByRef sCollar As String)
        Select Case udtStyleText.UStyle
            Case "Surcote 4"
                udtStyle.CollarStyle = 13
            Case "Surcote 3"
                sCollar = "Mandarin"
            Case Else
                Select Case udtStyleText.CollarStyle
                    Case "Stand", "Sewn On Stand"
                        sCollar = "Mandarin"
                    Case Else
                        sCollar = Replace(udtStyleText.CollarStyle, " ", "")
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The historic collar front closure treats codes 2, 17 and 100 all as zips, while
    ''' GetGSHistoricCenterFrontClosureAbbr gives 17 "GUS" and 100 "LAC".
    ''' </summary>
    Friend Function GetGSHistoricCollarFrontClosureAbbr() As String

        Select Case udtStyle.UClosure

            Case 2, 17, 100
                Return "ZIP"
            Case 3
                Return "SNG"
            Case Else
                Return "NC"
        End Select

    End Function
    Friend Function GetGSHistoricCenterFrontClosureAbbr() As String

        Select Case udtStyle.UClosure
            Case 2
                Return "ZIP"
            Case 100
                Return "LAC"
            Case 17
                Return "GUS"
            Case 3
                Return "SNG"
            Case Else
                Return "NC"
        End Select

    End Function

    ''' <summary>
    ''' Back codes 6 and 100 both count as lacing here; 5 is a gusset and 1 a zip.
    ''' </summary>
    Friend Function GetGSHistoricCenterBackClosureAbbr() As String

        Select Case udtStyle.BClosure
            Case 1
                Return "ZIP"
            Case 6, 100
                Return "LAC"
            Case 5
                Return "GUS"
            Case Else
                Return "NC"
        End Select

    End Function
    ''' <summary>
    ''' Returns readable closure names rather than abbreviations. Foundation garments read
    ''' BraClosure and all other types read the back closure code; codes not listed give an empty
    ''' string.
    ''' </summary>
    Friend Function GetCorsetClosure() As String
        Select Case giGarmentType
            Case gtFoundation 'BraClosure
                Select Case udtStyle.BraClosure
                    Case 1
                        Return "Back Hooks"
                    Case 5
                        Return "Back Lacing"
                    Case 2
                        Return "Front Hooks"
                    Case 6
                        Return "Front Lacing"
                    Case Else
                        Return ""
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 6 '"CC"
                        Return "Back Hooks"
                    Case 100   '"LT"

                        Return "Back Lacing"

                    Case 1 'back zipper

                        Return "Back Zipper"
                    Case 3
                        Return "Back Buttons"
                    Case 5
                        Return "Back Opening"
                    Case Else
                        Return ""


                End Select

        End Select
    End Function

#End Region 'common functions

End Module
