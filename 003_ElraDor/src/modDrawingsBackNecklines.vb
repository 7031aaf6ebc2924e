''' <summary>
''' Chooses which named back-view drawing symbols to place for a garment's neckline, collar, closure
''' and lower-back extensions. It reads the style codes in udtStyle, udtStyleText and udtSetting and
''' passes each chosen name, with the point dpP0, to PlaceBackDrawingSymbolBP. GetBackNeckAndClosure
''' and GetBackCollarAndExtension build the name fragments (closure prefix, neckline, collar, open
''' extension) in module fields, and the placing routines join those fragments with fixed words to
''' form symbol names. GetNecklineBackDrawing is the main entry: it builds the fragments, places
''' neckline, collar, extension and placket symbols, then hands off to the empire or neckline
''' extension routine according to garment type. The fragment fields are shared and rebuilt by
''' several routines, so each placement uses whatever the most recent build left, and
''' GetBackNeckAndClosure also rewrites udtStyle.BNeckline from the front neckline before any later
''' test reads it.
''' </summary>
Module modDrawingsBackNecklines

    'Neckband  and Collar Draping of Garment

    Dim SymbolName As String = ""
    ''' <summary>
    ''' Insertion point passed with every symbol; this module never assigns it after its
    ''' initializer.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    ''' <summary>
    ''' Closure fragment that GetBackNeckAndClosure prefixes with OffShoulder or Strapped; it is
    ''' also passed to GetDrawingLength.
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' Closure prefix such as Sng, Zip, BOverlap, Back or Open; GetBackNeckAndClosure rebuilds it
    ''' from BClosure, GetBackCollarAndExtension empties it for collar codes 38 and 9, and
    ''' GetNecklineBackDrawing may prepend a style word.
    ''' </summary>
    Dim sBClosure As String = ""
    ''' <summary>
    ''' Neckline fragment built by GetBackNeckAndClosure from the back neckline code after any
    ''' remapping from the front neckline.
    ''' </summary>
    Dim sNeck As String = ""
    ''' <summary>
    ''' Back collar fragment built by GetBackCollarAndExtension; it stays empty for collar codes 0
    ''' and 23 unless an open closure or a standing front neckline sets it.
    ''' </summary>
    Dim sCollar As String = ""
    ''' <summary>
    ''' Length code filled by GetDrawingLength; GetCollarBackDrawing reads the values 1, 2 and 3 to
    ''' pick a box pleat length.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' Open-extension symbol name built by GetBackCollarAndExtension and placed whole by
    ''' GetNecklineBackDrawing.
    ''' </summary>
    Dim sOpenExt As String = ""
    ''' <summary>
    ''' Length fragment from GetDrawingLength, appended to Open, to the closure prefix or to Chevron
    ''' to name hem-length symbols.
    ''' </summary>
    Dim sLength As String = ""
    Dim sPantLeg As String = ""

    ''' <summary>
    ''' Main entry for the back neckline view. The two fragment builds must come first because every
    ''' later name depends on them. The style switch then prefixes sBClosure and may force sNeck.
    ''' For example, a Sundress with zip closure gets the prefix Zip from the builder and
    ''' SundressZip after the switch, and its neck is forced to Straight, so the joined name is
    ''' SundressZipStraight.
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()

        'Get neckline and closure drawings of the back
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        ' Runs before the collar builder because it may remap udtStyle.BNeckline, which the collar
        ' builder and every later Select Case test read.
        GetBackNeckAndClosure(sBClosure, sNeck)
        ' Called second. It clears sOpenExt first, so the OffShoulder and Strapped open-extension
        ' values set by GetBackNeckAndClosure are replaced here. It also empties sBClosure for
        ' collar codes 38 and 9 before the style prefixes below are added.
        GetBackCollarAndExtension(sCollar, sOpenExt)

        'Get closure draping of the back
        Select Case udtStyleText.UStyle
            ' Prefixes only; styles not listed keep the plain closure prefix. Sundress and Bib Top
            ' force a Straight neck and Tie Top forces Scoop, whatever the neckline code.
            Case "Sundress"
                sNeck = "Straight"
                sBClosure = "Sundress" & sBClosure
            Case "Off Shoulder", "Ballet"
                sBClosure = "OffShoulder" & sBClosure
            Case "Strapped"
                sBClosure = "Strapped" & sBClosure
            Case "Bib Top"
                sBClosure = "BibTop" & sBClosure
                sNeck = "Straight"
            Case "Tie Top"
                sBClosure = "TieTop" & sBClosure
                sNeck = "Scoop"
        End Select

        'Get neckline and closure draping of the back for Raglan sleeve styles
        If udtStyle.SleeveStyle = 21 Then GetRaglanBackDrawing()

        ' Raglan symbols placed just above do not replace this step; the normal neckline and
        ' collar placement still runs for sleeve style 21. The first group of neckline codes
        ' treats collar codes 0 and 23 as collarless, while the second group treats only 0 that
        ' way and sends 23 to GetCollarBackDrawing.
        Select Case udtStyle.BNeckline
            Case 1, 7, 14, 20, 21, 23, 24, 25, 26, 27, 28, 30, 31, 32, 33, 37, 41, 42
                Select Case udtStyle.CollarStyle
                    Case 0, 23
                        ' Closure code 0 joins the closure prefix and the neckline into one name.
                        ' Code 0 gives the prefix Back, so neckline code 1 yields Back, then B,
                        ' then the neckline text passed through RemoveSpaces.
                        If udtStyle.BClosure = 0 Then
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
                                SymbolName = sBClosure & sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ' A standing front neckline (codes 12, 14, 34, 42) adds a stand
                                ' seam on top of the neckline symbol; GetBackNeckAndClosure has
                                ' already turned sNeck into BStand for these codes.
                                Select Case udtStyle.FNeckline 'Attached Stand with seam
                                    Case 12, 14, 34, 42
                                        SymbolName = "StandCollarSeam"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                SymbolName = sBClosure & sCollar
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        ElseIf udtStyle.BClosure = 4 Then
                            ' Closure code 4 places the overlap closure and the neckline as two
                            ' separate symbols rather than one joined name, for example BOverlap
                            ' and then sNeck.
                            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
                                SymbolName = sBClosure
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "BOverlapCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            ' Other closure codes use the joined name. With closure 6 the prefix
                            ' has been switched to Open, so the name is Open followed by sNeck.
                            SymbolName = sBClosure & sNeck
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        'place Jewel Boxpleat waist
                        If udtStyle.CbBoxPleat Then
                            ' Box pleat extra. Yoked styles only clear SymbolName and place
                            ' nothing, the Crop Top, Cropped and Box styles add a waist pleat, and
                            ' other styles add a centre front pleat only when the front neckline
                            ' code is 28.
                            Select Case udtStyleText.UStyle
                                Case "Yoked"
                                    SymbolName = ""
                                Case "Crop Top", "Cropped", "Box"
                                    SymbolName = "JewelBoxPleatWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.FNeckline  'add cfPleat
                                        Case 28
                                            SymbolName = "CfPleatForJeweled"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                    Case Else
                        ' Any collar other than 0 or 23 is drawn by GetCollarBackDrawing, which
                        ' rebuilds the fragments and so drops the style prefix added to sBClosure
                        ' above.
                        GetCollarBackDrawing()
                End Select
            Case Else
                ' Neckline codes outside the first group use the same joined-name logic, but
                ' closure code 4 gets no separate overlap handling here and is joined like any
                ' other closure.
                Select Case udtStyle.CollarStyle
                    Case 0
                        If udtStyle.BClosure = 0 Then
                            If udtStyle.CollarStyle = 0 Then
                                SymbolName = sBClosure & sNeck
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = sBClosure & sCollar
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = sBClosure & sNeck
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End If
                        ' Same box pleat rule as in the first neckline group.
                        If udtStyle.CbBoxPleat Then
                            Select Case udtStyleText.UStyle
                                Case "Yoked"
                                    SymbolName = ""
                                Case "Crop Top", "Cropped", "Box"
                                    SymbolName = "JewelBoxPleatWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.FNeckline  'add cfPleat
                                        Case 28
                                            SymbolName = "CfPleatForJeweled"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If

                    Case Else
                        GetCollarBackDrawing()
                End Select

        End Select

        'Place Back Extension
        If giGarmentType = gtJumpsuit Then
            ' Jumpsuits place the open extension for closure codes 0 and 2 whatever the neckline;
            ' other garments decide by the neckline groups below.
            Select Case udtStyle.BClosure
                Case 0, 2
                    SymbolName = sOpenExt
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case udtStyle.BNeckline
                Case 22, 34, 36
                    Select Case udtStyle.BClosure
                        Case 6
                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 7, 14, 33
                    Select Case udtStyle.BClosure
                        Case 0, 6
                            SymbolName = sOpenExt
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For these neckline codes, a symbol is placed only for the PMB08 garment type
                ' with one of the listed sari, katori or Anarkali styles and closure code 3, and
                ' that symbol is SariBButton.
                Case 24, 25, 26, 27, 28, 29, 30, 31, 32, 37, 41, 42, 44, 45
                    Select Case giGarmentType
                        Case gtPMB08
                            Select Case udtStyleText.UStyle
                                Case "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Sari Blouse Classic", "Anarkali", "Sari Blouse Halter", "Sari Blouse Off Shoulder", "Sari Blouse One Shoulder", "Sari Blouse Overlapped", "Sari Blouse Pinafore", "Sari Blouse Strapless", "Sari Blouse Sundress"
                                    If udtStyle.BClosure = 3 Then
                                        SymbolName = "SariBButton"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                    End Select
                Case Else
                    ' Remaining necklines place the open extension in these cases: back style 2, a
                    ' kick pleat, dart code 8, a box pleat, closure 2 or 6, or train style 1 with
                    ' closure 0.
                    If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 8 Or udtStyle.CbBoxPleat Or udtStyle.BClosure = 2 Or udtStyle.BClosure = 6 Then
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf udtStyle.TrainStyle = 1 And udtStyle.BClosure = 0 Then
                        SymbolName = sOpenExt
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If

        'Place Shoulder Placket
        If udtStyle.ShoulderPlacket Then
            ' A shoulder placket places two symbols, one chosen by armhole type and one by back
            ' neckline. Jewel is the fallback for necklines other than codes 2, 3, 5 and 6.
            Select Case udtStyle.ArmholeType
                Case 4
                    SymbolName = "SpSleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2, 3, 5
                    SymbolName = "SpCasual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpClassic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            Select Case udtStyle.BNeckline
                Case 2, 3, 5
                    SymbolName = "SpVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "SpSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

        'Place Overblouse Extension with back vents or Straight bottom back for outerwear
        Select Case giGarmentType
            ' Final dispatch. The listed upper styles, and Peplum with a Waistband peplum, get
            ' only the empire extension. Other tops, dresses, jumpsuits and the PMB05, PMB07 and
            ' PMB08 types get the neckline extension, which calls GetEmpireExtensionBackDrawing
            ' itself unless it returns early. Pants and all other garment types place nothing
            ' here.
            Case gtTop, gtJacket, gtSheath
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Classic Vest", "Crop Top", "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet"
                        GetEmpireExtensionBackDrawing()
                    Case "Peplum"
                        If udtStyleText.PeplumStyle = "Waistband" Then
                            GetEmpireExtensionBackDrawing()
                        Else
                            GetNecklineExtensionBackDrawing()
                        End If
                    Case Else
                        GetNecklineExtensionBackDrawing()
                End Select

            Case gtDress, gtJumpsuit, gtPMB05
                GetNecklineExtensionBackDrawing()
            Case gtPants
            Case Else
                If giGarmentType = gtPMB07 OrElse giGarmentType = gtPMB08 Then
                    GetNecklineExtensionBackDrawing()
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Draws the back for a collared neckline. It rebuilds all four fragments first, then places a
    ''' neckline base plus a collar overlay in one of three ways. Closed necklines get
    ''' ClosedNeckCollar, or BackTie for collar 63, and open necklines get a collar-specific
    ''' open-neck overlay. The rest get the closure prefix joined to the collar fragment. For
    ''' example, closure 0, back neckline 28, collar 12 and a non-standing front neckline give
    ''' BackBRuffle, in a style that is not Criss Cross and does not remap the neckline.
    ''' </summary>
    Private Sub GetCollarBackDrawing()

        ' Rebuilt here because callers may have prefixed sBClosure or changed sNeck; this resets
        ' both to their code-derived values and also refreshes sCollar and sOpenExt.
        GetBackNeckAndClosure(sBClosure, sNeck)
        GetBackCollarAndExtension(sCollar, sOpenExt)

        Select Case udtStyle.BNeckline
            Case 2, 3, 5, 6, 18, 22, 29, 34, 35, 36, 38, 39, 40, 44, 45
                SymbolName = sBClosure & sNeck
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.CollarStyle
                    Case 63 : SymbolName = "BackTie"
                    Case Else : SymbolName = "ClosedNeckCollar"
                End Select
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 37, 41, 42
                SymbolName = sBClosure & sNeck
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.CollarStyle
                    Case 10, 16, 17
                        ' Collar codes 10, 16 and 17 use a back symbol named from the collar text,
                        ' and the BJewel vee below is added for the same codes.
                        SymbolName = "BackB" + RemoveSpaces(udtStyleText.CollarStyle)    'place Jacket backs
                    Case 1, 2, 13, 14, 43, 50 : SymbolName = "OpenNeckFlat"
                    Case 8, 22, 29, 30, 35, 40 : SymbolName = "OpenNeck" + RemoveSpaces(udtStyleText.CollarStyle)
                    Case Else : SymbolName = "OpenNeckCollar"
                End Select
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Else
                ' Necklines in neither list join closure and collar. For example, closure 1 with
                ' collar code 4 gives Zip followed by BStand.
                SymbolName = sBClosure & sCollar
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.FNeckline
                    Case 12, 14, 34, 42
                        SymbolName = "StandCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Closure code 2 adds a seam line: the stand seam for the listed stand-like collar
                ' codes and the flat seam otherwise.
                If udtStyle.BClosure = 2 Then
                    Select Case udtStyle.CollarStyle
                        Case 4, 5, 6, 7, 8, 9, 29, 37, 39
                            SymbolName = "StandCollarSeam"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlatCollarSeam"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If
        End Select

        'Place Collar Vee
        Select Case udtStyle.CollarStyle
            Case 10, 16, 17
                SymbolName = "BJewel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'Place Jewel Boxpleat and Center Front Pleat for Jewel
        If udtStyle.CbBoxPleat Then
            ' Box pleat length follows iLength from GetDrawingLength: 3 gives long, 2 knee and 1
            ' short. Any other value places no box pleat, but the front pleat step below still
            ' runs.
            Select Case iLength
                Case 3
                    SymbolName = "JewelBoxPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "JewelBoxPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    SymbolName = "JewelBoxPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            Select Case udtStyle.FNeckline  'add cfPleat
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' Front necklines other than 28 place an FOpen symbol named from the front
                    ' neckline text passed through RemoveSpaces.
                    SymbolName = "FOpen" & RemoveSpaces(udtStyleText.FNeckline)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Places the closure's Empire symbol (closure prefix plus Empire) and, for jumpsuits, the pant
    ''' crotch. It returns at once for back neckline 35 with length codes 0, 1 or 4. It rebuilds
    ''' only sBClosure and sNeck, so sCollar and sOpenExt keep their earlier values. The three tests
    ''' below are independent, so one call can place the same Empire name from more than one of
    ''' them. For example, a jumpsuit with closure 0, neckline 7 and length 0 places BackEmpire at
    ''' both the jumpsuit test and the neckline test.
    ''' </summary>
    Friend Sub GetEmpireExtensionBackDrawing()

        'Get drawing for extension bottom back for Jacket after Underblouse

        If udtStyle.BNeckline = 35 AndAlso (udtStyle.ULength = 0 OrElse udtStyle.ULength = 1 OrElse udtStyle.ULength = 4) Then
            Return
        End If

        'Get neckline and closure drawings of the back
        GetBackNeckAndClosure(sBClosure, sNeck)

        'Get closure draping of the back
        If giGarmentType = gtJumpsuit Then
            ' Jumpsuits place the Empire name for closure 0 and add PantCrotch for closures 0 and
            ' 2. Other garments place the Empire name only for back style 2, a kick pleat or dart
            ' code 8.
            If udtStyle.BClosure = 0 Then
                SymbolName = sBClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
            If udtStyle.BClosure = 0 Or udtStyle.BClosure = 2 Then  'Place Pant Crotch
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

        Else
            If udtStyle.CbBackStyle = 2 Or udtStyle.BKickPleat Or udtStyle.BDarts = 8 Then
                SymbolName = sBClosure & "Empire"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If

        ' Closures 1, 2, 3, 4 and 6 place the Empire name for every length except code 3 with
        ' train style 2. Closure 6 gives OpenEmpire because GetBackNeckAndClosure switches its
        ' prefix to Open.
        Select Case udtStyle.BClosure
            Case 1, 2, 3, 4, 6
                Select Case udtStyle.ULength
                    Case 1, 2, 4
                        SymbolName = sBClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If udtStyle.TrainStyle <> 2 Then
                            SymbolName = sBClosure & "Empire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = sBClosure & "Empire"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        ' Open-back necklines with closure 0 and length 0, 1 or 4 add BackEmpire.
        Select Case udtStyle.BNeckline
            Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 28, 30, 31, 32, 33, 37, 41, 42
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        If udtStyle.BClosure = 0 Then
                            SymbolName = sBClosure & "Empire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

        End Select
    End Sub
    ''' <summary>
    ''' Places the lower back extension: the empire extension, a hem-length closure symbol, a
    ''' gusset, a train and open extensions. Sari, katori and Kaftan Asymmetrical styles and Split
    ''' peplums return before anything is placed. GetDrawingLength runs first in the body because
    ''' sLength and iLength feed the names. Closure 6 makes the hem name Open followed by sLength,
    ''' while closure 0 gives Back, which the guard below skips.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()

        'Get drawing for extension bottom back for gown

        'Get closure draping of the back
        Select Case udtStyleText.UStyle
            Case "Sari Blouse Classic", "Sari Blouse Pinafore", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse Off Shoulder", "Sari Blouse One Shoulder", "Sari Blouse Asymmetrica", "Sari Blouse Overlapped", "Sari Blouse Strapless", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center", "Kaftan Asymmetrical"
                Return
        End Select

        Select Case udtStyleText.PeplumStyle
            Case "Split" : Exit Sub
        End Select


        'Get neckline and closure drawings of the back
        GetDrawingLength(iLength, sLength, sPantLeg, sBClosure, sBClosure)
        ' Called after GetDrawingLength, so the closure prefix is rebuilt from BClosure whatever
        ' GetDrawingLength left in sBClosure.
        GetBackNeckAndClosure(sBClosure, sNeck)

        'Place Empire Extension
        GetEmpireExtensionBackDrawing()

        ' Train style 2 skips the hem closure symbol entirely and places OpenShort only for length
        ' code 4.
        If udtStyle.TrainStyle = 2 Then
            If udtStyle.ULength = 4 Then
                SymbolName = "OpenShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        Else

            Select Case giGarmentType
                Case gtJumpsuit
                    Select Case udtStyle.BClosure
                        Case 1, 3
                            SymbolName = sBClosure & "Jumpsuit"
                            ' The guard skips the plain Back prefix, so only the Zip or Sng
                            ' prefixes of closures 1 and 3 produce a Jumpsuit name.
                            If sBClosure <> "Back" And sBClosure <> "" Then PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                Case Else
                    Select Case udtStyleText.LStyle
                        ' Hip yoke styles replace the length fragment with HipDepth. Chevron
                        ' places its name even when the prefix is Back, unlike the default case.
                        Case "Flared Hip Yoke", "Zig Zag Yoke"
                            SymbolName = sBClosure & "HipDepth"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Chevron"
                            SymbolName = "Chevron" & sBClosure & sLength
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = sBClosure & sLength
                            ' Default is the closure prefix plus the length, skipped when the
                            ' prefix is Back; closure 6 therefore gives Open plus sLength.
                            If sBClosure <> "Back" And sBClosure <> "" Then PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
            End Select

        End If

        'Place Back Gusset
        Select Case udtStyle.BClosure
            ' Closure code 2 places exactly one gusset. The tests run in order: back neckline 17
            ' or collar 29 is checked before necklines 10 and 11, and only after those does the
            ' collar code choose between stand and flat.
            Case 2
                If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                    Select Case udtStyle.CollarStyle
                        Case 29 : SymbolName = "StandCollarGusset"
                        Case Else : SymbolName = "CrewBackGusset"
                    End Select
                ElseIf udtStyle.BNeckline = 10 Then
                    SymbolName = "FunnelBackGusset"
                ElseIf udtStyle.BNeckline = 11 Then
                    SymbolName = "BuiltUpBackGusset"
                Else
                    If udtStyle.CollarStyle > 0 Then
                        Select Case udtStyle.CollarStyle
                            Case 4, 5, 6, 7, 8, 9, 29, 37, 39
                                SymbolName = "StandCollarGusset"
                            Case Else
                                SymbolName = "FlatCollarGusset"
                        End Select
                    Else
                        SymbolName = "BackGusset"
                    End If
                End If
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'Place Gown/Skirt Train at Center Back
        Select Case udtStyle.TrainStyle
            ' Train style 1 adds the Empire name and OpenKnee unless the closure is 1. It then
            ' adds a centre back seam train shaped by TrainHemline 1, 2 or 3, using the Drop
            ' variant for length code 4; other hemline codes add no train.
            Case 1
                If udtStyle.BClosure <> 1 Then
                    SymbolName = sBClosure & "Empire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OpenKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                Select Case udtStyle.TrainHemline
                    Case 1
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamStraightTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamOvalTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.ULength
                            Case 4
                                SymbolName = "CbSeamDropPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CbSeamPointedTrain"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

        End Select


        'Place open overblouse extension
        Select Case udtStyle.BNeckline
            ' Open-back necklines, here including 35, place Open plus sLength unless the closure
            ' is 1 or 3.
            Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 28, 30, 31, 32, 33, 35, 37, 41, 42
                If udtStyle.BClosure <> 1 And udtStyle.BClosure <> 3 Then
                    SymbolName = "Open" & sLength
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

        End Select

        'Place Kick pleat, CB pleat extension length for closures of Open
        If udtStyle.BKickPleat Or udtStyle.CbBackStyle = 2 Or udtStyle.BClosure = 2 Or udtStyle.BDarts = 8 Then
            Select Case udtStyle.TrainStyle
                Case 2
                    If udtStyle.ULength = 4 Then
                        SymbolName = "OpenShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case Else
                    SymbolName = "Open" & sLength
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

    End Sub


    ''' <summary>
    ''' Places exactly one raglan back symbol. Collarless backs (collar 0 or 23) pick by back
    ''' neckline, with jewel as the fallback, and collared backs pick by collar code, with flat
    ''' collar as the fallback. GetNecklineBackDrawing calls this before the normal neckline
    ''' placement, not instead of it.
    ''' </summary>
    Friend Sub GetRaglanBackDrawing()
        '1.	Place Raglan Back Closure and Neckline
        'a.	If Raglan Collar = 0 Then Place Raglan Non-Collar Neckline Backs
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
            Select Case udtStyle.BNeckline
                Case 17
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' V-neck with single overlap closure 3 gets the Sng variant.
                    Select Case udtStyle.BClosure
                        Case 3
                            SymbolName = "SngRaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    SymbolName = "RaglanScoopNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "RaglanSquareNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 18
                    SymbolName = "RaglanBellNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 22
                    SymbolName = "RaglanDoublePointedNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 28
                    SymbolName = "RaglanBKnottedNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 29
                    SymbolName = "RaglanBLacedNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 34
                    SymbolName = "RaglanPetalNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 35
                    SymbolName = "RaglanPlungeNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 36
                    SymbolName = "RaglanPointedNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 38
                    SymbolName = "RaglanScallopedNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 39
                    SymbolName = "RaglanStarNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 40
                    SymbolName = "RaglanSweetheartNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 43
                    SymbolName = "RaglanBTunicNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 44
                    SymbolName = "RaglanBWideDiamondNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 45
                    SymbolName = "RaglanBWideVeeNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "RaglanBJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        Else
            'b.	Place Raglan Collar Backs
            Select Case udtStyle.CollarStyle
                    'i.	Henley
                Case 38
                    SymbolName = "RaglanHenleyBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 12
                    ' Ruffle collar 12 uses RaglanBRuffle for front neckline 1 and
                    ' RaglanRuffleCollar otherwise.
                    Select Case udtStyle.FNeckline
                        Case 1
                            SymbolName = "RaglanBRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanRuffleCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 29
                    SymbolName = "RaglanCrewNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 24, 49
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 22
                    SymbolName = "RaglanBRuffle"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3, 4, 5, 6, 8, 10, 16, 17, 31, 33, 37, 39, 42
                    SymbolName = "RaglanBackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    ' Collar 1 with line style 3 gets the scalloped variant; other line styles
                    ' fall back to the flat collar.
                    Select Case udtStyle.CollarStyleLine
                        Case 3
                            SymbolName = "RaglanBScalloped"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RaglanBFlatCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 19, 20
                    SymbolName = "RaglanBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "RaglanBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Places the back of a halter. Closures 3, 1 and all others choose the Sng, Zip or Back
    ''' variants. Each variant has a Collar form for front necklines 11, 12, 34 and 35, and an extra
    ''' HalterCollarSeam is added for 12, 34 and 35 only. Jumpsuits add HalterFOpenBack, then the
    ''' neckline extension runs for the lower back and rebuilds the fragments it needs.
    ''' </summary>
    Friend Sub GetHalterNecklineBackDrawing()

        Select Case udtStyle.BClosure

            'closure = Single Overlap
            Case 3
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "SngHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SngHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Closure = Side zipper
            Case 1
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "ZipHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ZipHalterBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Closure = else
            Case Else
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 35
                        SymbolName = "BackHalterCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BackHalter"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.FNeckline
                    Case 12, 34, 35
                        SymbolName = "HalterCollarSeam"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        'Place F Open Back
        If giGarmentType = gtJumpsuit Then
            SymbolName = "HalterFOpenBack"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End If

        'Extension for back neckline
        GetNecklineExtensionBackDrawing()
    End Sub

    ''' <summary>
    ''' Places back symbols chosen by upper style; styles other than Bandeau, Ballerina, One
    ''' Shoulder and Shoulder Drape place nothing. Only the Bandeau branch continues to
    ''' GetNecklineExtensionBackDrawing.
    ''' </summary>
    Friend Sub GetBandeauBackDrawing()

        Select Case udtStyleText.UStyle
            Case "Bandeau"

                ' Only single overlap (3) and zip (1) closures have a bandeau symbol; other
                ' closures place none here.
                Select Case udtStyle.BClosure
                    Case 3
                        SymbolName = "SngBandeau"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ZipBandeau"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.CollarStyle
                    'Place Back Ruffle
                    Case 12 : SymbolName = "BandeauRuffle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        'Place Back Flounce
                    Case 22 : SymbolName = "BandeauFlounce"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Place F-Open Extension
                If giGarmentType = gtJumpsuit Then
                    SymbolName = "FOpenBandeau"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                'Extension for back neckline
                GetNecklineExtensionBackDrawing()

            Case "Ballerina"
                ' Ballerina places a collar side and a ruffle or flounce back. It chooses the
                ' unfitted pair when WaistFit is 3 or FDarts is 0 and the fitted pair otherwise.
                ' Other collar codes place only CrissCrossArmL.
                Select Case udtStyle.CollarStyle
                    Case 12
                        Select Case udtStyle.WaistFit
                            'Unfitted
                            Case 3
                                SymbolName = "CrissCrossCollarUnfittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleBackUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 0
                                        SymbolName = "CrissCrossCollarUnfittedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossRuffleBackUnfitted"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CrissCrossCollarFittedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossRuffleBackFitted"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case 22
                        Select Case udtStyle.WaistFit
                            Case 3
                                SymbolName = "CrissCrossCollarUnfittedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceBackUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 0
                                        SymbolName = "CrissCrossCollarUnfittedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossFlounceBackUnfitted"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CrissCrossCollarFittedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossFlounceBackFitted"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Else
                        SymbolName = "CrissCrossArmL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "One Shoulder"

                Select Case udtStyle.CollarStyle
                    'Place Back Ruffle
                    Case 12
                        ' Sleeve styles 27 and 38 suppress the left collar or arm symbol, but the
                        ' ruffle and flounce backs are still placed.
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then
                            SymbolName = "CrissCrossCollarFittedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "CrissCrossRuffleBackFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        'Place Back Flounce
                    Case 22
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then
                            SymbolName = "CrissCrossCollarFittedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "CrissCrossFlounceBackFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then
                            SymbolName = "CrissCrossArmL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            Case "Shoulder Drape"
                ' Shoulder Drape places a back only for ruffle (12) and flounce (22) collars.
                Select Case udtStyle.CollarStyle
                    'Place Back Ruffle
                    Case 12
                        SymbolName = "ShoulderDrapeBackRuffle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        'Place Back Flounce
                    Case 22
                        SymbolName = "ShoulderDrapeBackFlounce"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Places the sundress back; closure 3 picks Sng names, 1 Zip names and all others Back names.
    ''' With a front yoke, YokeStyle 1, 2 or 3 gives straight, curved or vee yoke symbols, plus
    ''' gathers when udtSetting.YokeGathers is above 0; other yoke codes place no yoke symbol.
    ''' Without a yoke a plain straight back is placed. GetNecklineExtensionBackDrawing always
    ''' follows for the lower back.
    ''' </summary>
    Friend Sub GetSundressBackDrawing()

        'Chest yoke drawing unless Yoke
        Select Case udtStyle.BClosure
            Case 3
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle 'Place Close Dress with Straight, Curved or Vee Yoke
                        Case 1    'Straight Yoke
                            SymbolName = "SundressSngStraightYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2    'Curved Yoke
                            SymbolName = "SundressSngCurvedYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        ' The vee yoke places a V-neck back and ChestYokeVee before any gathers.
                        Case 3    'Vee (all on back)
                            SymbolName = "SundressSngVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            'Place VeeGathers
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    SymbolName = "SundressSngStraight"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 1
                If udtStyle.FYoke Then
                    'Case Zipper then Place empire
                    Select Case udtStyle.YokeStyle 'Place Close Dress with Straight, Curved or Vee Yoke
                        Case 1   'Straight Yoke
                            SymbolName = "SundressZipStraightYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2     'Curved Yoke
                            SymbolName = "SundressZipCurvedYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3    'Vee (all on back)
                            SymbolName = "SundressZipVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            'Place VeeGathers
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    SymbolName = "SundressZipStraight"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case Else
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle 'Place Close Dress with Straight, Curved or Vee Yoke
                        Case 1  'Straight Yoke
                            SymbolName = "SundressBackStraightYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2    'Curved Yoke
                            SymbolName = "SundressBackCurvedYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3    'Vee (All on back)
                            SymbolName = "SundressBackVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            'Place VeeGathers
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    ' Jumpsuits without a yoke add SundressFOpenStraight after the same straight
                    ' back; this applies only to closures other than 3 and 1.
                    Select Case giGarmentType
                        Case gtJumpsuit
                            SymbolName = "SundressBackStraight"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SundressFOpenStraight"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SundressBackStraight"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If
        End Select

        GetNecklineExtensionBackDrawing()

    End Sub


    ''' <summary>
    ''' Builds the closure prefix and neckline fragment into its ByRef arguments, which callers pass
    ''' as the module fields, so the fields change directly. It also rewrites udtStyle.BNeckline and
    ''' udtStyleText.BNeckline for some front necklines. For Ballet and Strapped styles it prepends
    ''' to the module's sClosure and sets sOpenExt. The remapping runs before the neckline switch,
    ''' so front neckline 17 makes the back code 4 with text Boat, and sNeck becomes RemoveSpaces of
    ''' that text.
    ''' </summary>
    Friend Sub GetBackNeckAndClosure(ByRef sBClosure As String, ByRef sNeck As String)

        ' Get back neckline closure and neckline
        sBClosure = ""
        sNeck = ""

        If (udtStyle.FNeckline = 4) Then
            udtStyle.BNeckline = 4
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        If (udtStyle.FNeckline = 17) Then
            udtStyle.BNeckline = 4
            udtStyleText.BNeckline = "Boat"
        End If
        If (udtStyle.FNeckline = 60) Then
            udtStyle.BNeckline = 43
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        If (udtStyle.FNeckline = 7) Then
            udtStyle.BNeckline = 10
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        If (udtStyle.FNeckline = 15) Then
            udtStyle.BNeckline = 11
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        ' Front neckline 22 maps to back 16 here, and the Sundress and Ballet test below also
        ' fires for 22 and replaces the copied text with Straight.
        If (udtStyle.FNeckline = 22) Then
            udtStyle.BNeckline = 16
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        If (udtStyle.FNeckline = 23) Then
            udtStyle.BNeckline = 13
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If
        ' Runs after most single-code remaps, so Sundress and Ballet end with back code 16 and
        ' text Straight, except for front code 31, whose remap to 17 comes afterwards.
        If udtStyleText.UStyle = "Sundress" Or udtStyleText.UStyle = "Ballet" Or udtStyle.FNeckline = 22 Then
            udtStyle.BNeckline = 16
            udtStyleText.BNeckline = "Straight"
        End If
        If (udtStyle.FNeckline = 31) Then
            udtStyle.BNeckline = 17
            udtStyleText.BNeckline = udtStyleText.FNeckline
        End If

        ' sClosure is not cleared before these prefixes, so each call prepends again to its
        ' current value.
        If udtStyleText.UStyle = "Ballet" Then
            sClosure = "OffShoulder" & sClosure
            sOpenExt = "OffShoulderFOpenStraight"
        End If
        If udtStyleText.UStyle = "Strapped" Then
            sClosure = "Strapped" & sClosure
            sOpenExt = "Strapped" & sOpenExt
        End If

        'Place Closure
        Select Case udtStyle.BClosure
            ' Closure codes map to a prefix; 6 and every unlisted code give Back, and 6 is changed
            ' to Open at the end. For example, closure 1 with back neckline 3 gives Zip and VNeck.
            Case 3 : sBClosure = "Sng"
            Case 1 : sBClosure = "Zip"
            Case 4 : sBClosure = "BOverlap"
            Case 6 : sBClosure = "Back"
            Case Else : sBClosure = "Back"
        End Select

        'Place Neckline
        Select Case udtStyle.BNeckline
            Case 3 : sNeck = "VNeck"
            Case 38 : sNeck = "ScallopedNeck"
            Case 15 : sNeck = "RacingBack"
            ' These codes use the neckline text through RemoveSpaces with no prefix; all other
            ' codes get a B in front, so code 1 becomes B plus its text.
            Case 2, 4, 5, 6, 13, 16, 17, 18, 19, 22, 34, 35, 36, 39, 40
                sNeck = RemoveSpaces(udtStyleText.BNeckline)
            Case Else : sNeck = "B" + RemoveSpaces(udtStyleText.BNeckline)
        End Select

        Select Case udtStyle.FNeckline 'Standing Collar
            ' Standing front necklines override any neckline fragment with BStand;
            ' GetBackCollarAndExtension's standing list also includes code 35.
            Case 12, 14, 34, 42
                sNeck = "BStand"
        End Select

        ' Applied last so the Back prefix chosen above for code 6 becomes Open; closure 6 with
        ' neckline 3 yields Open and VNeck.
        If udtStyle.BClosure = 6 Then sBClosure = "Open"

    End Sub

    ''' <summary>
    ''' Builds the collar fragment and open-extension name into its ByRef arguments, clearing both
    ''' first. Later blocks overwrite earlier ones in this order: collar mapping, a neckline-based
    ''' open extension, blanking for open-back necklines, a style prefix and, last, the
    ''' standing-front override. It also empties the module's sBClosure for collar codes 38 and 9,
    ''' which matters because GetNecklineBackDrawing joins sBClosure with the collar or neck.
    ''' </summary>
    Friend Sub GetBackCollarAndExtension(ByRef sCollar As String, ByRef sOpenExt As String)

        ' Get back collar and extension

        sCollar = ""
        sOpenExt = ""

        ' Open closures 2 and 6 get a back facing fragment. For collars other than 0 and 23, the
        ' block below overwrites it, except for collar codes 1 and 55 with a line style other than
        ' 1, 2 or 3.
        If udtStyle.BClosure = 2 Or udtStyle.BClosure = 6 Then
            Select Case udtStyle.CollarStyle
                Case 29                  'place Ribbing at Back when Collar style = 29
                    sCollar = "BackRibbing"
                Case 0, 23
                    sCollar = ""
                Case Else : sCollar = "BShelleyNeck"  'Extended Facing at back
            End Select
        End If

        If udtStyle.CollarStyle <> 0 And udtStyle.CollarStyle <> 23 Then
            Select Case udtStyle.CollarStyle
                Case 1, 55
                    ' Line styles 1 and 2 give flat names and 3 gives scalloped names; other line
                    ' styles leave both values as set above.
                    Select Case udtStyle.CollarStyleLine
                        Case 1, 2
                            sCollar = "BFlat"
                            sOpenExt = "FOpenBFlat"
                        Case 3
                            sCollar = "BScalloped"
                            sOpenExt = "FOpenBScalloped"
                    End Select
                Case 2, 13, 14, 18, 21, 25, 26, 27, 32, 36, 41, 43, 44, 45, 46, 47, 48, 50
                    sCollar = "BFlat"
                    sOpenExt = "FOpenBFlat"
                Case 3, 4, 5, 6, 37, 39, 42
                    sCollar = "BStand"
                    sOpenExt = "FOpenBStand"
                Case 38
                    ' Henley back depends on the front neckline (vee for 3, scoop for 2, jewel
                    ' otherwise) and clears the closure prefix and open extension.
                    Select Case udtStyle.FNeckline
                        Case 3
                            sCollar = "BackHenleyVee"
                        Case 2
                            sCollar = "BackHenleyScoop"
                        Case Else
                            sCollar = "BackHenleyJewel"
                    End Select
                    sBClosure = ""
                    sOpenExt = ""

                Case 7, 8, 11, 29
                    sCollar = "BRibbing"
                    sOpenExt = "FOpenBRibbing"
                Case 9
                    sCollar = "BTurtleNeck"
                    sBClosure = ""
                Case 16
                    sCollar = "BFittedHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 10
                    sCollar = "BSportHood"
                    sOpenExt = "FOpenBFittedHood"
                Case 17
                    sCollar = "BLooseHood"
                    sOpenExt = "FOpenBLooseHood"
                Case 19, 20
                    sCollar = "BSailor"
                    sOpenExt = "FOpenBSailor"
                Case 24
                    sCollar = "BScoop"
                Case 12
                    ' Criss Cross styles draw ruffle and flounce collars with jewel backs.
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BRuffle"
                            sOpenExt = "FOpenBRuffle"
                    End Select
                Case 22
                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            sCollar = "BJewel"
                            sOpenExt = "FOpenBJewel"
                        Case Else
                            sCollar = "BFlounce"
                            sOpenExt = "FOpenBFlounce"
                    End Select


                Case 49
                    sCollar = "BScoop"
                    sOpenExt = "FOpenBScoop"
                Case 30
                    sCollar = "BDarted"
                    sOpenExt = "FOpenBDarted"
                Case 40
                    sCollar = "BPleated"
                    sOpenExt = "FOpenBPleated"
                Case 35
                    sCollar = "BGathered"
                    sOpenExt = "FOpenBGathered"
                Case 34
                    sCollar = "Boat"
                    sOpenExt = "FOpenBoat"
                Case 52
                    sCollar = "BCapelet"

                Case 53
                    sCollar = "BBertha"
                Case 56, 57, 58, 59, 60, 61
                    sCollar = "BFlat"
                Case 54
                    sCollar = "SideDrape"
                Case Else
                    sCollar = "BJewel"
                    sOpenExt = "FOpenBJewel"

            End Select
        End If

        'Place open extension
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Or udtStyle.BClosure = 6 Or udtStyle.BClosure = 5 Then
            ' Collarless backs and closures 5 or 6 take the open extension from the back neckline,
            ' replacing any collar-based value; unlisted neckline codes keep whatever the collar
            ' step set. Necklines 20, 21 and 23 choose ZipShort for closure 1 and OpenShort
            ' otherwise.
            Select Case udtStyle.BNeckline
                Case 3 : sOpenExt = "FOpenVNeck"
                Case 17 : sOpenExt = "FOpenCrew"
                Case 38 : sOpenExt = "FOpenScallopedNeck"
                Case 2, 5, 6, 16, 18, 22, 34, 36, 39, 40
                    sOpenExt = "FOpen" + RemoveSpaces(udtStyleText.BNeckline)
                Case 1, 7, 14, 29, 33, 42, 43, 44, 45
                    sOpenExt = "FOpenB" + RemoveSpaces(udtStyleText.BNeckline)
                Case 20, 21, 23
                    Select Case udtStyle.BClosure
                        Case 1 : sOpenExt = "ZipShort"
                        Case Else : sOpenExt = "OpenShort"
                    End Select

            End Select
        End If

        ' Open-back necklines get no open extension, overriding every step above. The style
        ' prefixes below still apply, so Sari Blouse Sundress on one of these codes ends with just
        ' Sundress.
        Select Case udtStyle.BNeckline
            Case 20, 21, 23, 24, 25, 26, 27, 28, 30, 31, 32, 35, 37, 41
                sOpenExt = ""
        End Select

        Select Case udtStyleText.UStyle
            ' Style prefixes are added after the blanking, and Bib Top and Tie Top replace the
            ' value outright. For a collarless Sundress the back neckline was remapped to 16, so
            ' the result is Sundress, then FOpen, then the Straight text through RemoveSpaces.
            Case "Sundress", "Sari Blouse Sundress"
                sOpenExt = "Sundress" + sOpenExt
            Case "Camisole"
                If udtStyle.BNeckline = 2 Then sOpenExt = "Sundress" + sOpenExt
            Case "Ballet", "Sari Blouse Off Shoulder"
                sOpenExt = "OffShoulder" + sOpenExt
            Case "Bib Top"
                sOpenExt = "BibTopFOpenStraight"
            Case "Tie Top"
                sOpenExt = "TieTopFOpenScoop"

        End Select


        ' Runs last, so a standing front neckline (12, 14, 34, 35, 42) always ends with BStand and
        ' FOpenBStand, overriding every style prefix above.
        Select Case udtStyle.FNeckline 'Standing Collar
            Case 12, 14, 34, 35, 42
                sCollar = "BStand"
                sOpenExt = "FOpenBStand"
        End Select


    End Sub

End Module
