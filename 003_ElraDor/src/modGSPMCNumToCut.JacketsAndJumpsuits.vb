' Builds the cutting-list text for jacket-type and jumpsuit-type garments. It chooses which
' pattern pieces and counts to pass to AppendBulletItemArrow from the style values held in
' udtStyleText and udtStyle. Each routine takes the caller's sBodyText by reference, opens a list
' with SetBulletListCounter, adds piece lines in a fixed order (front, front darts, back, back
' darts, style extras), then closes it with CreateBulletList. The jacket and jumpsuit routines
' then hand the same text to the sleeve, collar, pocket and hemline routines in modGSPMBNumToCut.
' Jumpsuits with legs call the pants routine, which opens and closes its own list between the
' jumpsuit routine's two list calls.
Partial Module modGSPMCNumToCut

    '***************************************************************
    'PMCJackets: Creates the PMCJs pieces to cut string.
    '***************************************************************
    Friend Sub GetPMCJacketsNumToCut(ByRef sBodyText As String)
        'Called by: GetNumToCut, GetCollarsNumToCut

        SetBulletListCounter(sColSpan, sBodyText)

        ' The outer choice on UStyle picks one of four piece sets. Wraps, boleros and jeans use
        ' fixed lists, Peplum and Tail Coat build a bodice plus a lower portion, and every other
        ' style builds the bodice from its neckline, closure and dart settings.
        Select Case udtStyleText.UStyle
            ' Both wrap styles list only a two-piece front and a folded back here; the Hooded Wrap
            ' hood is added later with the style extras.
            Case "Scarf Wrap",
                 "Hooded Wrap"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
            ' Bolero pairs each shell piece with a lining piece of the same count, whatever the
            ' Lining setting is.
            Case "Bolero"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back - Cut 1 on fold", sBodyText)
            ' Jeans always get these eight pieces; neckline, closure, dart and lining settings are
            ' not consulted for them.
            Case "Jeans"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Yoke: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Yoke: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)
            Case "Peplum",
                 "Tail Coat"
                ' The front count is decided in priority order: a V-neck gives one piece, the
                ' listed straight-edged necklines give two, and only otherwise does the closure
                ' decide. For example, FNeckline 15 with UClosure 3 gives Front: Cut 2 and no
                ' lining line, because the closure branch is never reached.
                Select Case udtStyle.FNeckline
                    Case 20                 'V-Neck
                        AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    Case 9,                 'Square
                         10,                'Straight
                         15,                'Sweetheart
                         18,                'Bateau
                         29,                'Narrow Boat Neck
                         30                 'Boat Neck
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        ' Open (0) and invisible zipper (6) keep the front whole on the fold. Any
                        ' other closure splits the front into two, and this is the only path that
                        ' can add a front lining.
                        Select Case udtStyle.UClosure
                            Case 0,     'Open
                                 6      'Invisible Zipper
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                If udtStyle.Lining = 2 Then
                                    AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                                End If
                        End Select

                End Select

                ' The front dart style adds side or panel pieces on top of the front chosen above;
                ' any dart text not named here adds nothing.
                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case "Panel Styleline"
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case "Princess Panel"
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select
                ' Unlike the general branch further down, this branch has no lapel case, so
                ' BNeckline 19 or 46 falls through to the back closure choice.
                Select Case udtStyle.BNeckline
                    Case 14                 'Turtleneck
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 0              'Open
                                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                        End Select
                        ' Back lining depends only on Lining being 2 and the neckline not being a
                        ' turtleneck; the back closure does not affect it.
                        If udtStyle.Lining = 2 Then
                            AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                        End If
                End Select
                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case "Princess Panel"
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
                ' Tail Coat gets tails; any other style reaching here is Peplum and takes its
                ' lower pieces from PeplumStyle.
                Select Case udtStyleText.UStyle
                    Case "Tail Coat"
                        AppendBulletItemArrow("blue", "Tails: Cut 2; Cut 2 lining", sBodyText)
                    Case Else
                        Select Case udtStyleText.PeplumStyle
                            Case "Circle",
                                 "Knife Pleats",
                                 "Handkerchief"
                                ' Tail Coat was handled above, so UStyle here is Peplum and the
                                ' line reads "Peplum: Cut 2".
                                AppendBulletItemArrow("blue", udtStyleText.UStyle & ": Cut 2", sBodyText)
                            Case Else
                                'Flared, learch, A-Line, 
                                AppendBulletItemArrow("blue", "Peplum Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Peplum Back: Cut 1 on fold", sBodyText)
                        End Select
                End Select
                ' Belts are checked only in this branch, so BeltedFront or BeltedBack on any other
                ' style adds no belt line.
                If udtStyle.BeltedFront Then
                    AppendBulletItemArrow("blue", "Belt Front: Cut 2", sBodyText)
                End If
                If udtStyle.BeltedBack Then
                    AppendBulletItemArrow("blue", "Belt Back: Cut 1 on fold", sBodyText)
                End If
            Case Else
                ' The front rules match the Peplum branch; this branch differs in the back, where
                ' lapel necklines take precedence.
                Select Case udtStyle.FNeckline
                    Case 20                 'V-Neck
                        AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    Case 9,                 'Square
                         10,                'Straight
                         15,                'Sweetheart
                         18,                'Bateau
                         29,                'Narrow Boat Neck
                         30                 'Boat Neck
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0,     'Open
                                 6      'Invisible Zipper
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                If udtStyle.Lining = 2 Then
                                    AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                                End If
                        End Select
                End Select

                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case "Panel Styleline"
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case "Princess Panel"
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select
                ' Lapel necklines (19, 46) give a single back and skip the lining check, so Lining
                ' = 2 with lapels adds no back lining line.
                Select Case udtStyle.BNeckline
                    Case 19,            'Lapels
                         46             'Tuxedo Notch Lapels
                        AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)
                    Case 14                 'Turtleneck
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 0              'Open
                                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                        End Select
                        If udtStyle.Lining = 2 Then
                            AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                        End If
                End Select
                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case "Princess Panel"
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
        End Select
        ' This runs after and in addition to the branch above. Hooded Wrap gets its wrap front and
        ' back plus the hood, and Hoodie, Cape or Shrug get these extras on top of the general
        ' bodice pieces.
        Select Case udtStyleText.UStyle
            Case "Hoodie", "Hooded Wrap"
                AppendBulletItemArrow("blue", "Hood: Cut 2", sBodyText)
            Case "Cape"
                AppendBulletItemArrow("blue", "Slit Facing: Cut 2", sBodyText)
            Case "Shrug"
                AppendBulletItemArrow("blue", "Lining Front: Cut 2, if desired", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back: Cut 2, if desired", sBodyText)
        End Select

        ' Closes the jacket body list before the component routines add their own sections to the
        ' same text, in the order sleeves, collars, pockets, hemlines.
        CreateBulletList(sBodyText)

        modGSPMBNumToCut.GetSleevesNumToCut(sBodyText)

        modGSPMBNumToCut.GetCollarsNumToCut(sBodyText)

        modGSPMBNumToCut.GetPocketsNumToCut(sBodyText)

        modGSPMBNumToCut.GetHemlinesNumToCut(sBodyText)

    End Sub

    '***************************************************************
    'PMCJumpsuits: Creates the PMCJs pieces to cut string.
    '***************************************************************
    Friend Sub GetPMCJumpsuitsNumToCut(ByRef sBodyText As String)
        'Called by: GetNumToCut,

        SetBulletListCounter(sColSpan, sBodyText)

        ' Leotards build front, back and optional lower pieces from closure and length. Every
        ' other style always lists a two-piece front and back, with optional princess side pieces.
        Select Case udtStyleText.UStyle
            Case "Leotard", "Skirted Leotard"
                ' UClosure 2 or 17 splits the front into two; any other value keeps the front on
                ' the fold. The back is two pieces either way.
                Select Case udtStyle.UClosure
                    Case 2, 17
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

                ' Only the three princess seam styles add a side piece; panel dart styles add
                ' nothing for leotards.
                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case Else
                        'Nothing for now
                End Select
                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case Else
                        'Nothing for now
                End Select
                ' Only ULength 3 adds lower body pieces, split by the same closure values as the
                ' upper front; other lengths add none here.
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyle.UClosure
                            Case 2, 17
                                AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                        End Select
                    Case Else
                        'Just skirted
                End Select
                ' The skirt is listed inside the leotard branch, which is why the pants check
                ' further down leaves Skirted Leotard out.
                If udtStyleText.UStyle = "Skirted Leotard" Then
                    AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)
                End If
            Case Else
                ' Front and back are always two pieces here. Panel Styleline and Princess Panel
                ' darts, which add pieces for jackets, add nothing for these styles.
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case Else
                        'Nothing for now
                End Select
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess",
                         "Armscye Princess",
                         "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case Else
                        'Nothing for now
                End Select
        End Select
        ' Strap and tie pieces are added for these styles whichever branch built the body.
        Select Case udtStyleText.UStyle
            Case "Sundress", "Overalls"
                AppendBulletItemArrow("blue", "Straps: Cut 4", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select
        ' Both leotard cases are kept out of the pants routine; for them ULength only controls the
        ' lower pieces listed above.
        Select Case udtStyleText.UStyle
            Case "Leotard"
            Case "Skirted Leotard"
                'Skirt already listed with the leotard body pieces
            Case Else
                ' ULength is tested as a Boolean, so any nonzero value counts as having legs. For
                ' example, 0 skips the pants and 2 calls the pants routine.
                If udtStyle.ULength Then                'Has pants
                    ' The pants routine's own SetBulletListCounter and CreateBulletList calls run
                    ' here, before this routine's CreateBulletList.
                    Call GetPMCJumpsuitPantsNumToCut(sBodyText)
                End If
        End Select

        ' Closes the jumpsuit list; the shared component routines then add their sections in the
        ' same order as for jackets.
        CreateBulletList(sBodyText)

        modGSPMBNumToCut.GetSleevesNumToCut(sBodyText)

        modGSPMBNumToCut.GetCollarsNumToCut(sBodyText)

        modGSPMBNumToCut.GetPocketsNumToCut(sBodyText)

        modGSPMBNumToCut.GetHemlinesNumToCut(sBodyText)

    End Sub
    '***************************************************************
    'PMCJumpsuitPants: Creates the pants pieces to cut string.
    '***************************************************************
    Friend Sub GetPMCJumpsuitPantsNumToCut(ByRef sBodyText As String)
        'Called by: GetNumToCut, sMCNumToCut

        SetBulletListCounter(sColSpan, sBodyText)

        ' Only LStyle Princess adds side pieces, giving four lines; any other lower style gives
        ' just the pants front and back.
        Select Case udtStyleText.LStyle
            Case "Princess"
                AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
            Case Else   '"Dart", "Straight", "Elastic Waist", "Elastic Back Waist"
                AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
                'Nothing for now
        End Select

        ' PantGusset is tested as a Boolean, so any true or nonzero value adds one gusset line
        ' after the leg pieces.
        If udtStyle.PantGusset Then
            AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        ' The list is closed here because this routine also opens its own list at the start,
        ' whether it is called from the jumpsuit routine or elsewhere.
        CreateBulletList(sBodyText)

    End Sub


End Module
