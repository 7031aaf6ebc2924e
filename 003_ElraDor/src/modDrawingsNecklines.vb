''' <summary>
''' Chooses and places the named drawing symbols for a garment's neckline, collar, closure,
''' front-opening extension, raglan neck, criss-cross pieces, sundress front and wrap-skirt hem. The
''' choices come from the global udtStyle, udtStyleText, udtSetting and giGarmentType values.
''' GetNeckClosure turns the style codes into name fragments (closure prefix, neck, collar, opening)
''' kept in module-level fields. The drawing routines join those fragments with fixed suffixes such
''' as "Empire", "Long" or "Jumpsuit" and pass each name to PlaceDrawingSymbolBP. GetNecklineDrawing
''' is the main path: it loads the length fields through GetDrawingLength, builds the fragments,
''' places the neck or hands off to GetCollarDrawing, then adds opening and extension pieces.
''' GetCollarDrawing, GetEmpireExtensionDrawing and GetNecklineExtensionDrawing each rerun
''' GetNeckClosure on the same fields, so any fragment a caller changed before calling them is
''' rebuilt.
''' </summary>
Module modDrawingsNecklines
    ''' <summary>
    ''' Holds the name of the symbol about to be placed, set just before each PlaceDrawingSymbolBP
    ''' call. Every routine here overwrites it, so after any call it holds whatever name was chosen
    ''' last.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' This point is passed to every PlaceDrawingSymbolBP call in the module, and nothing in this
    ''' module assigns it beyond its initial Nothing.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    ''' <summary>
    ''' Holds the closure prefix such as "Sng", "Zip" or "Back". GetDrawingLength and GetNeckClosure
    ''' both write it, and several routines rewrite it in place before using it as a whole symbol
    ''' name, for example by appending "ForJeweled" or by replacing it with "DiagonalKnee".
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' GetDrawingLength fills this together with iLength, sLength and sPantLeg.
    ''' </summary>
    Dim sBClosure As String = ""
    ''' <summary>
    ''' Holds the neck-shape fragment from GetNeckClosure. It is a fixed name for a few FNeckline
    ''' codes, is otherwise built from udtStyleText.FNeckline through RemoveSpaces, and is empty for
    ''' FNeckline 11 and 12.
    ''' </summary>
    Dim sNeck As String = ""
    ''' <summary>
    ''' Holds the collar fragment from GetNeckClosure. It is empty for CollarStyle 0 and 23, the
    ''' no-collar path in GetNecklineDrawing, and may end with a "JeweledVee" or "VNeck" suffix
    ''' added in the last pass.
    ''' </summary>
    Dim sCollar As String = ""
    ''' <summary>
    ''' Holds the length code from GetDrawingLength. The routines here branch on 1, 2 and 3 for the
    ''' Short or Waist, Knee and Long names, and most of them place nothing for other values.
    ''' </summary>
    Dim iLength As Integer = 0
    ''' <summary>
    ''' Holds the full name of the front-opening extension symbol, or an empty string when none
    ''' applies. GetNeckClosure builds it over several passes, each of which can replace the last.
    ''' </summary>
    Dim sOpenExt As String = ""
    Dim sLength As String = ""
    Dim sPantLeg As String = ""

    ''' <summary>
    ''' Fills the four fragments in a fixed order of passes. The passes are: closure from UClosure,
    ''' neck from FNeckline, collar from CollarStyle, opening from FNeckline, opening again from
    ''' CollarStyle, neckline-group adjustments, and finally the yoke rule. Later passes overwrite
    ''' earlier ones, so reordering them changes the names produced. The ByRef parameters share
    ''' names with the module fields, and every caller here passes those fields, so the results land
    ''' in shared state.
    ''' </summary>
    Friend Sub GetNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
        ' All four outputs start empty, so a code that matches no Case leaves an empty fragment
        ' instead of the previous call's value.
        sClosure = ""
        sNeck = ""
        sCollar = ""
        sOpenExt = ""
        ' This pass changes the style record itself: the listed back-neckline codes force
        ' udtStyle.BClosure to 1 or to ClosureType.Back. Because the values are constants,
        ' repeated calls leave the same result.
        Select Case udtStyle.BNeckline
            Case 20, 21, 23 'Add Hem Facing for Britches Needs an Opening 
                udtStyle.BClosure = 1
            Case 24, 43
                udtStyle.BClosure = ClosureType.Back
            Case 22 'Dress Yourselft Needs an Opening
        End Select
        ' The closure prefix is the leading part of joined names such as "SngVNeck" or
        ' "ZipEmpire". None and OffShoulder give an empty prefix, so names joined from them start
        ' directly with the next fragment.
        Select Case udtStyle.UClosure
            Case ClosureType.SngClosure : sClosure = "Sng"
            Case ClosureType.DblClosure : sClosure = "Dbl"
            Case ClosureType.Zip : sClosure = "Zip"
            Case ClosureType.Wrap : sClosure = "Back" 'this symbol is the same as back
            Case ClosureType.Button : sClosure = "Bp"
            Case ClosureType.Hidden : sClosure = "Hid"
            Case ClosureType.Back, ClosureType.Lace : sClosure = "Back"
            Case ClosureType.Diagonal : sClosure = "Dia"
            Case ClosureType.SurpliceWrap : sClosure = "Surplice"
            Case ClosureType.None : sClosure = ""
            Case ClosureType.OffShoulder : sClosure = ""
        End Select
        ' A handful of FNeckline codes map to fixed names, and the rest take the neckline's
        ' display text through RemoveSpaces. That text therefore has to match the symbol names
        ' passed to PlaceDrawingSymbolBP. Codes 11 and 12 get no neck fragment.
        Select Case udtStyle.FNeckline
            Case 13
                ' Only ULength 2 or 3 picks the empire surplice name, which matches the length
                ' split used for the SurpliceWrap closure in GetNecklineDrawing.
                Select Case udtStyle.ULength
                    Case 2, 3 'Empire
                        sNeck = "EmpireSurpliceNeck"
                    Case Else
                        sNeck = "SurpliceNeck"
                End Select
            Case 24, 25
                sNeck = "Jewel"
            Case 3
                sNeck = "VNeck"
            Case 57
                sNeck = "ScallopedNeck"
            Case 11, 12
                sNeck = ""
            Case Else
                sNeck = RemoveSpaces(udtStyleText.FNeckline)
        End Select
        ' Builds the collar fragment. Unlisted codes fall back to udtStyleText.CollarStyle exactly
        ' as stored, without the RemoveSpaces step used for the neck fallback.
        Select Case udtStyle.CollarStyle
            Case 0, 23
                sCollar = ""
            Case 1
                ' For CollarStyle 1, the collar line and the band flag together pick the name. For
                ' example, CollarStyleLine 2 with no band gives "WingTip", and with a band gives
                ' "DressShirt". A CollarStyleLine outside 1 to 3 leaves sCollar empty.
                Select Case udtStyle.CollarStyleLine
                    Case 1
                        If udtStyle.CollarBand Then sCollar = "DressShirt" Else sCollar = "Convertible"
                    Case 2
                        If udtStyle.CollarBand Then sCollar = "DressShirt" Else sCollar = "WingTip"
                    Case 3
                        If udtStyle.CollarBand Then sCollar = "ScallopedBand" Else sCollar = "Scalloped"
                End Select
            Case 24 : sCollar = "CowlCollar"
            Case 50 : sCollar = "DressShirt"
            Case 41 : sCollar = "WingTip"
            Case 36
                sCollar = "StandFall"
            Case 8
                sCollar = "KnitBand"
            Case 39 : sCollar = "MockTurtleneck"
            Case 42 : sCollar = "BowTie"
            ' Clearing the prefix means the collared branch of GetCollarDrawing places plain
            ' "TabCollar" for most necklines instead of a prefixed name.
            Case 11 : sCollar = "TabCollar" : sClosure = "" 'Bring this in from WriteCode
            Case 32
                ' In this single-line If, both statements after Then belong to the box-pleat
                ' branch. With a box pleat the result is "WrappedTieBoxPleat" and an empty
                ' opening. Without one the result is "WrappedTie", and the CollarStyle opening
                ' pass below later sets "FOpenWrappedTie".
                If udtStyle.CFBoxPleat Then sCollar = "WrappedTieBoxPleat" : sOpenExt = "" Else sCollar = "WrappedTie"
            Case 48 : sCollar = "CutOnBand"
            Case 44 : sCollar = "VeeNotch"
            Case 45 : sCollar = "VeeStar"
            Case 46 : sCollar = "VeeWing"
            Case 47 : sCollar = "VeeClover"
            Case 14 : sCollar = "PeterPan"
            Case 43 : sCollar = "SquareCollar"
            Case 16 : sCollar = "FittedHood"
            Case 17 : sCollar = "LooseHood"
            Case 10 : sCollar = "SportHood"
            Case 49 : sCollar = "ScoopNeck"
            Case 25 : sCollar = "SquareNeck"
            Case 34 : sCollar = "BoatNeck"
            Case 18 : sCollar = "VeeNeck"
            Case 20 : sCollar = "InsetSailor"
            Case 31 : sCollar = "InsetCowl"
            Case 7 : sCollar = "VeeRibbing"
            Case 15 : sCollar = "OffShoulderCollar"
            Case 33 'Triangle Drape
                sCollar = "TriangleDrape"
                ' Triangle Drape drops both the closure prefix and the opening. The CollarStyle
                ' opening pass below also leaves the opening empty for code 33.
                sClosure = ""
                sOpenExt = ""
            Case 38 'Henley
                ' The Henley name depends on the front neckline, and an FNeckline outside 1, 2, 3,
                ' 16 and 31 leaves sCollar empty. The closure prefix is cleared in every Henley
                ' case.
                Select Case udtStyle.FNeckline
                    Case 1, 31
                        sCollar = "HenleyJewel"
                    Case 2
                        sCollar = "HenleyScoop"
                    Case 3
                        sCollar = "HenleyVNeck"
                    Case 16
                        sCollar = "HenleyCurvedVee"
                End Select
                sClosure = ""
            Case 29 'Ribbing
                Select Case udtStyle.FNeckline
                    Case 2
                        sCollar = "RibbingScoop"
                    Case Else
                        sCollar = "Ribbing"
                End Select
            Case 19 'Sailor
                sCollar = "Sailor"
            Case 27
                ' Shawl names come from ShawlType and, for type 3, from NotchShape. Sub-codes that
                ' match no Case leave sCollar empty.
                Select Case udtStyle.ShawlType
                    Case 1 'Shawl
                        sCollar = "Shawl"
                    Case 2 'Wing Shawl
                        sCollar = "WingShawl"
                    Case 3 'Notched Shawl
                        Select Case udtStyle.NotchShape
                            Case 1 'VeeNotch
                                sCollar = "VNotchShawl"
                            Case 2 'Square Notch
                                sCollar = "SquareNotchShawl"
                            Case 3 'Round Notch
                                sCollar = "RoundNotchShawl"
                        End Select
                    Case 4 'Scalloped Shawl
                        sCollar = "ScallopedShawl"
                End Select
            Case Else : sCollar = udtStyleText.CollarStyle
        End Select
        ' This is the first opening pass, keyed on the front neckline. The jewel-type codes skip
        ' the opening under CollarStyle 32, because the collar pass below sets the wrapped-tie
        ' opening itself.
        Select Case udtStyle.FNeckline
            Case 1,
                 24, 25,
                 31 : If udtStyle.CollarStyle <> 32 Then sOpenExt = "FOpenJewel"
            Case 28 : sOpenExt = "FOpenJeweledVee"
            Case 2 : sOpenExt = "FOpenScoop"
            Case 3 : sOpenExt = "FOpenVNeck"
            Case 16 : sOpenExt = "FOpenCurvedVee"
            Case 4 : sOpenExt = "FOpenBoat"
            Case 17 : sOpenExt = "FOpenVeeBoat"
            Case 5,
                 27 : sOpenExt = "FOpenSweetheart"
            Case 6 : sOpenExt = "FOpenSquare"
            Case 26 : sOpenExt = "FOpenStepped"
            Case 7 : sOpenExt = "FOpenFunnel"
            Case 15 : sOpenExt = "FOpenBuiltUp"
            Case 22 : sOpenExt = "FOpenStraight"
            Case 23 : sOpenExt = "FOpenSabrina"
            Case 19 : sOpenExt = "FOpenHorseshoe"
            Case 34 : sOpenExt = "FOpenShelley"
            Case 35 : sOpenExt = "FOpenSally"
            Case 42 : sOpenExt = "FOpenCurvedShelley"
            Case 47 : sOpenExt = "FOpenNotchedScoop"
            ' With this neckline, only CollarStyle 26 and 28 give an opening here. Other collars
            ' leave it empty unless the next pass sets one.
            Case 11 'Lapel
                Select Case udtStyle.CollarStyle
                    Case 26 : sOpenExt = "FOpenLapel"
                    Case 28 : sOpenExt = "FOpenRevere"
                End Select
            Case 12 'Shawl
                sOpenExt = "FOpenShawl"
        End Select
        ' This is the second opening pass, keyed on the collar, and wherever it matches it
        ' replaces the neckline pass's choice. For example, FNeckline 3 first gives "FOpenVNeck",
        ' but CollarStyle 1 without a band turns it into "FOpenConvertibleVNeck".
        Select Case udtStyle.CollarStyle
            Case 1, 2, 36
                ' Select Case on a Boolean: True always picks the dress-shirt opening. False picks
                ' by neckline, so FNeckline 28 still gets the jeweled-vee opening under a shirt
                ' collar.
                Select Case udtStyle.CollarBand
                    Case True
                        sOpenExt = "FOpenDressShirt"
                    Case Else
                        Select Case udtStyle.FNeckline
                            Case 28 : sOpenExt = "FOpenJeweledVee"
                            Case 3, 16 : sOpenExt = "FOpenConvertibleVNeck"
                            Case Else : sOpenExt = "FOpenConvertible"
                        End Select
                End Select
            Case 50 : sOpenExt = "FOpenDressShirt"
            Case 4, 5, 6, 37, 39 'Mandarin
                Select Case udtStyle.FNeckline
                    Case 28 : sOpenExt = "FOpenJeweledVee"
                    Case 3, 16 : sOpenExt = "FOpenMandarinVNeck"
                    Case Else : sOpenExt = "FOpenBand"
                End Select
            Case 42 : sOpenExt = "FOpenBowTie"
            ' With a box pleat this keeps the neckline pass's value, which for the jewel-type
            ' necklines is already empty because of the CollarStyle 32 exception above.
            Case 32
                If Not udtStyle.CFBoxPleat Then sOpenExt = "FOpenWrappedTie"
            Case 8, 30, 35, 40, 41
                Select Case udtStyle.FNeckline
                    Case 28 : sOpenExt = "FOpenJeweledVee"
                    Case Else : sOpenExt = "FOpenDarted"
                End Select
            ' Ruffle and Flounce share the ruffle openings, but only Flounce has a V-neck variant
            ' for FNeckline 3 and 16.
            Case 12 'Ruffle
                Select Case udtStyle.FNeckline
                    Case 28 : sOpenExt = "FOpenJeweledVee"
                    Case 2 : sOpenExt = "FOpenRuffleScoop"
                    Case Else : sOpenExt = "FOpenRuffle"
                End Select
            Case 22 'Flounce
                Select Case udtStyle.FNeckline
                    Case 28 : sOpenExt = "FOpenJeweledVee"
                    Case 3, 16 : sOpenExt = "FOpenFlounceVNeck"
                    Case 2 : sOpenExt = "FOpenRuffleScoop"
                    Case Else : sOpenExt = "FOpenRuffle"
                End Select
            Case 13 : sOpenExt = "FOpenFlat"
            Case 14 : sOpenExt = "FOpenPeterPan"
            Case 43 : sOpenExt = "FOpenSquareCollar"
            Case 10, 16 : sOpenExt = "FOpenFittedHood"
            Case 17 : sOpenExt = "FOpenLooseHood"
            Case 29 'Ribbing
                Select Case udtStyle.FNeckline
                    Case 3, 16 : sOpenExt = "FOpenRibbingVNeck"
                    Case 2 : sOpenExt = "FOpenRibbingScoop"
                    Case Else : sOpenExt = "FOpenRibbing"
                End Select
            Case 18 : sOpenExt = "FOpenVNeck"
            Case 33 : sOpenExt = "" 'Triangle Drape
            Case 19 : sOpenExt = "FOpenSailor" 'Sailor
            Case 20 : sOpenExt = "FOpenSailorInset" 'Sailor Inset
            Case 21 : sOpenExt = "FOpenItalian" 'Italian Collar
            Case 49 : sOpenExt = "FOpenScoop" 'ScoopNeck
            Case 25 : sOpenExt = "FOpenSquareNeck" 'SquareNeck
            Case 34 : sOpenExt = "FOpenBoatNeck" 'BoatNeck
        End Select
        ' This third pass makes adjustments that need the neck, collar and opening already built.
        Select Case udtStyle.FNeckline
            ' For this neckline group, the opening is derived from the neck fragment. UClosure 0
            ' or 6 sets the prefix to "Back" and sOpenExt to "FOpen" followed by sNeck. UClosure
            ' 17 builds the same opening but keeps the prefix from the closure pass. UClosure 1, 4
            ' and 5 keep both values unchanged.
            Case 9, 10,
                 18, 40, 45, 46, 50, 51, 56, 59
                Select Case udtStyle.UClosure
                    Case 0, 6 : sClosure = "Back" : sOpenExt = "FOpen" & sNeck
                    Case 3 : sClosure = "Sng"
                    Case 2 : sClosure = "Zip"
                    Case 17 : sOpenExt = "FOpen" & sNeck
                    Case 1
                    Case 4
                    Case 5
                End Select
            Case 28 'Jeweled Vee
                ' Appends a suffix to the collar name so that GetCollarDrawing places a
                ' jeweled-vee variant; for example, CollarStyle 14 yields "PeterPanJeweledVee".
                ' Collars 32 and 42 keep their plain name, and GetCollarDrawing joins them with
                ' the closure prefix instead.
                If udtStyle.CollarStyle <> 32 And udtStyle.CollarStyle <> 42 Then
                    sCollar = sCollar & "JeweledVee" 'Vee Crossover & Jeweled Vee Waistcoat
                End If
            Case 3, 16
                ' For the two V-type necklines, the listed collars get a "VNeck" suffix. For
                ' example, FNeckline 3 with CollarStyle 1, CollarStyleLine 1 and no band ends as
                ' "ConvertibleVNeck".
                Select Case udtStyle.CollarStyle 'This was all WriteCode
                    Case 1, 2, 4, 6, 22, 29, 36, 41
                        sCollar = sCollar & "VNeck"
                End Select
        End Select
        ' A front yoke clears the opening last, overriding every earlier pass, so sOpenExt is
        ' empty for yoked styles whatever the neckline and collar.
        If udtStyle.FYoke Then sOpenExt = ""
    End Sub
    ''' <summary>
    ''' This is the main entry for the neckline view, and the order of its first calls matters.
    ''' GetDrawingLength runs first because it also writes sClosure. GetNeckClosure must follow it
    ''' to replace that value with the closure prefix. The style-specific rewrites come after both.
    ''' </summary>
    Friend Sub GetNecklineDrawing()

        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' Ballet styles rewrite the fragments after GetNeckClosure; for example, a "Zip" prefix
        ' becomes "OffShoulderZip". These rewrites live only in the shared fields until
        ' GetCollarDrawing or an extension routine reruns GetNeckClosure and rebuilds them.
        If udtStyleText.UStyle = "Ballet" Then sClosure = "OffShoulder" & sClosure
        If udtStyleText.UStyle = "Ballet" Then sNeck = "Straight"
        If udtStyleText.UStyle = "Ballet" Then sOpenExt = "OffShoulderFOpenStraight"

        If udtStyleText.UStyle = "Wrap Dress" Then sClosure = "Wrap"
        ' Strapped prefixes both the closure and the opening; for example, "Sng" becomes
        ' "StrappedSng" and "FOpenScoop" becomes "StrappedFOpenScoop".
        If udtStyleText.UStyle = "Strapped" Then sClosure = "Strapped" & sClosure
        If udtStyleText.UStyle = "Strapped" Then sOpenExt = "Strapped" & sOpenExt

        ' Raglan sleeve style 21 places its neck symbol before the neck and collar symbols below.
        ' GetRaglanDrawing reads only the style record, so it does not depend on the fragments.
        If udtStyle.SleeveStyle = 21 Then GetRaglanDrawing()

        ' CollarStyle 0 and 23 take the no-collar path, which is placed here by closure type.
        ' Every other collar goes to GetCollarDrawing.
        Select Case udtStyle.CollarStyle
            Case 0, 23 'No Collar
                Select Case udtStyle.UClosure
                    ' With a diagonal closure, FNeckline 43 gets the keyhole pair and every other
                    ' neckline gets the back jewel, jewel and diagonal jewel pieces. Either way,
                    ' one length-specific neck symbol follows.
                    Case ClosureType.Diagonal
                        Select Case udtStyle.FNeckline
                            Case 43
                                SymbolName = "DiagonalKeyhole"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelForDiagonalKeyhole"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BackJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "DiagonalJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Jumpsuits and costumes take the length suffix from ULength, and other
                        ' garments take it from iLength. For example, sNeck "Jewel" with ULength 2
                        ' gives "JewelEmpire". A ULength outside 0 to 4 places no length symbol.
                        Select Case giGarmentType
                            Case GarmentTypeNum.JumpSuit, GarmentTypeNum.Costume
                                Select Case udtStyle.ULength
                                    Case 0 : SymbolName = sNeck & "Jumpsuit"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 : SymbolName = sNeck & "Waist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3 : SymbolName = sNeck & "Empire"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 : SymbolName = sNeck & "Short"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Peplum"
                                        SymbolName = sNeck & "Waist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' iLength 1 gives "Waist" for the crop and box styles and
                                        ' "Short" for the rest. Values 2 and 3 give "Knee" and
                                        ' "Long", and any other value places nothing.
                                        Select Case iLength
                                            Case 1 : Select Case udtStyleText.UStyle
                                                         Case "Crop Top", "Cropped", "Box"
                                                             SymbolName = sNeck & "Waist"
                                                             PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                         Case Else
                                                             SymbolName = sNeck & "Short"
                                                             PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                     End Select
                                            Case 2 : SymbolName = sNeck & "Knee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3 : SymbolName = sNeck & "Long"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' The off-shoulder closure places a fixed "VeeFront" symbol by length and
                    ' ignores sNeck. The crop, peplum, box and jeans styles override iLength.
                    Case ClosureType.OffShoulder 'Peplum Sheath
                        Select Case giGarmentType
                            Case GarmentTypeNum.JumpSuit, GarmentTypeNum.Costume
                                Select Case udtStyle.ULength
                                    Case 1 : SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3 : SymbolName = "VeeFrontEmpire"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 : SymbolName = "VeeFrontDrop"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 0 : SymbolName = "VeeFrontJumpsuit"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Cropped", "Crop Top", "Peplum" : SymbolName = "VeeFrontWaist"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case "Box", "Jeans"
                                        SymbolName = "VeeFrontBox"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        Select Case iLength
                                            Case 1 : SymbolName = "VeeFrontShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2 : SymbolName = "VeeFrontKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3 : SymbolName = "VeeFrontLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' The surplice name is chosen first and placed once after the nested Select.
                    ' Costumes take the non-jumpsuit names here, unlike in the Diagonal and
                    ' off-shoulder branches.
                    Case ClosureType.SurpliceWrap 'Styles can be set to wrap.
                        Select Case giGarmentType
                            Case GarmentTypeNum.JumpSuit
                                Select Case udtStyle.ULength
                                    Case 2, 3 : SymbolName = "EmpireSurpliceJumpsuit"
                                    Case Else : SymbolName = "SurpliceJumpsuit"
                                End Select
                            Case Else
                                Select Case udtStyle.ULength
                                    Case 2, 3 : SymbolName = "EmpireSurpliceNeck" 'Empire Length
                                    Case Else : SymbolName = "SurpliceNeck"
                                End Select
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' With ClosureType.None the neck is drawn as a band neck, with a separate name
                    ' for jumpsuits.
                    Case ClosureType.None 'No Sleeve
                        Select Case giGarmentType
                            Case GarmentTypeNum.JumpSuit
                                SymbolName = "BandNeckForJumpsuit"
                            Case Else
                                SymbolName = "BandNeck"
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' All other closures join prefix and neck; for example, "Sng" and "VNeck" give
                    ' "SngVNeck", and an empty prefix leaves just the neck name.
                    Case Else
                        SymbolName = sClosure & sNeck
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The listed styles skip the back-neck companion piece. Every other style
                        ' may add a jewel companion, chosen by the front neckline and, for some
                        ' groups, the back neckline.
                        Select Case udtStyleText.UStyle
                            Case "Sundress", "Ballet", "Strapped", "Tie Top", "Bib Top"
                            Case Else
                                Select Case udtStyle.FNeckline
                                    Case 1, 9, 10,
                                     18, 24, 25,
                                     26, 27, 28,
                                     45, 46, 48,
                                     50, 51, 54,
                                     55, 56, 59,
                                     60 'Jeweled
                                        ' Jewel-group front necklines add "JewelForJewel" only
                                        ' when BNeckline is one of the listed codes.
                                        Select Case udtStyle.BNeckline
                                            Case 1, 7, 14,
                                             17, 43 : SymbolName = "JewelForJewel"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 40, 41, 44, 49, 53, 57, 58 'V Necks
                                        SymbolName = "JewelForVNeck"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 3, 5, 6, 16, 19, 52 'Scooped, Boat, Sweetheart Necks
                                        ' Scoop-type fronts add a companion only when BNeckline is
                                        ' 1, and its name comes from the neck fragment. FNeckline
                                        ' 3 has sNeck "VNeck", so this gives "JewelForVNeck", the
                                        ' same piece the V-neck group places.
                                        If udtStyle.BNeckline = 1 Then
                                            SymbolName = "JewelFor" & sNeck
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    ' Both statements after Then belong to the single-line If, so
                                    ' nothing is placed unless BNeckline is 1.
                                    Case 47 : If udtStyle.BNeckline = 1 Then SymbolName = "JewelForJewel" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                        'Box Pleat
                        If udtStyle.CFBoxPleat Then
                            ' For a centre-front box pleat, Yoked styles place nothing and the
                            ' crop and box styles place the waist pleat. Other styles place a
                            ' pleat chosen by iLength, plus the jeweled pleat piece when FNeckline
                            ' is 28.
                            Select Case udtStyleText.UStyle
                                Case "Yoked"
                                    SymbolName = ""
                                Case "Crop Top", "Cropped", "Box"
                                    SymbolName = "JewelBoxPleatWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "JewelBoxPleatLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "JewelBoxPleatKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "JewelBoxPleatShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case udtStyle.FNeckline
                                        Case 28
                                            SymbolName = "CfPleatForJeweled"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                End Select
            Case Else
                ' GetCollarDrawing rebuilds the fragments. As a result, the Ballet, Strapped and
                ' Wrap Dress rewrites above reach neither the collar symbols nor the sOpenExt read
                ' below.
                GetCollarDrawing()
        End Select

        ' Places the front-opening extension. Jumpsuits place it only for UClosure 0 and non-Deco
        ' styles. Other garments place it for the listed necklines with UClosure 0 or 6, and
        ' otherwise only when UClosure is 17, FDarts is 7 or there is a box pleat.
        If giGarmentType = GarmentTypeNum.JumpSuit Then
            Select Case udtStyle.UClosure
                Case 0
                    ' Both statements after Then belong to the single-line If, so the style test
                    ' guards the placement as well as the name.
                    If udtStyleText.UStyle <> "Deco" Then SymbolName = sOpenExt : PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            ' FNeckline 15 is in this list but not in GetNeckClosure's derived-opening group. Its
            ' opening therefore stays "FOpenBuiltUp" from the neckline pass, unless a collar pass
            ' replaced it.
            Select Case udtStyle.FNeckline
                Case 9, 10,
                     15, 18, 40,
                     45, 46, 50,
                     51, 56, 59
                    Select Case udtStyle.UClosure
                        Case 0, 6
                            SymbolName = sOpenExt : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    ' Any one of the three conditions is enough; with none of them, necklines
                    ' outside the group get no opening piece.
                    If udtStyle.UClosure = 17 Or udtStyle.FDarts = 7 Or udtStyle.CFBoxPleat Then SymbolName = sOpenExt : PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Adds the extension blocks by garment type. Jumpsuits add the crotch piece for Back, Lace
        ' and None closures, then the neckline extension unless CollarStyle is 33.
        Select Case giGarmentType
            Case GarmentTypeNum.JumpSuit
                Select Case udtStyle.UClosure
                    Case ClosureType.Back, ClosureType.Lace, ClosureType.None
                        SymbolName = "PantCrotch" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Neckline 30 on a jumpsuit adds the crotch where the closure above did not, and at
                ' empire lengths the back empire piece too, whatever the closure.
                If udtStyle.FNeckline = 30 Then
                    Select Case udtStyle.ULength
                        Case 1
                            ' The crotch is added here only for closures the block above skipped,
                            ' so a jumpsuit gets it at most once.
                            If udtStyle.UClosure <> ClosureType.Back And udtStyle.UClosure <> ClosureType.Lace And udtStyle.UClosure <> ClosureType.None Then SymbolName = "PantCrotch" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2, 3
                            SymbolName = "BackEmpire" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.UClosure <> ClosureType.Back And udtStyle.UClosure <> ClosureType.Lace And udtStyle.UClosure <> ClosureType.None Then SymbolName = "PantCrotch" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                If udtStyle.CollarStyle <> 33 Then GetNecklineExtensionDrawing()
            ' For Bodice, Sportogs and Knit garments, the listed short styles and waistband
            ' peplums take only the empire extension. Other styles take the full neckline
            ' extension, which calls the empire one itself. Off-shoulder and diagonal closures and
            ' CollarStyle 33 get neither.
            Case GarmentTypeNum.Bodice, GarmentTypeNum.Sportogs, GarmentTypeNum.Knit
                Select Case udtStyleText.UStyle
                    Case "Tie Front",
                     "Classic Vest",
                     "Crop Top",
                     "Pinafore Vest",
                     "Box",
                     "Cropped",
                     "Jeans",
                     "Capelet" : GetEmpireExtensionDrawing()
                    Case "Peplum"
                        Select Case udtStyleText.PeplumStyle
                            Case "Waistband" : GetEmpireExtensionDrawing()
                            Case Else : GetNecklineExtensionDrawing()
                        End Select
                    Case Else
                        Select Case udtStyle.UClosure
                            Case ClosureType.OffShoulder, ClosureType.Diagonal
                            Case Else : If udtStyle.CollarStyle <> 33 Then GetNecklineExtensionDrawing()
                        End Select
                End Select
            Case GarmentTypeNum.Costume
                ' Costumes skip the extension for diagonal and off-shoulder closures; on the
                ' no-collar path those closures already placed length symbols above.
                If udtStyle.UClosure <> ClosureType.Diagonal And udtStyle.UClosure <> ClosureType.OffShoulder Then GetNecklineExtensionDrawing()
        End Select

    End Sub
    ''' <summary>
    ''' Places the collar, companion and extension pieces for collared styles. It starts by
    ''' rerunning GetNeckClosure, so it always works from freshly built fragments. It then rewrites
    ''' sClosure itself in the jeweled and diagonal cases.
    ''' </summary>
    Friend Sub GetCollarDrawing()

        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' For FNeckline 28, collars 32 and 42 kept their plain name, so they take the closure
        ' prefix. Other collars already carry "JeweledVee" and are placed alone, followed by a
        ' closure piece. For example, CollarStyle 14 with prefix "Sng" places "PeterPanJeweledVee"
        ' and then "SngForJeweled".
        Select Case udtStyle.FNeckline 'Jeweled Vee
            Case 28 : Select Case udtStyle.CollarStyle
                          Case 32, 42
                              SymbolName = sClosure & sCollar
                              PlaceDrawingSymbolBP(SymbolName, dpP0)
                          Case Else : SymbolName = sCollar
                              PlaceDrawingSymbolBP(SymbolName, dpP0)
                              ' The rewritten value stays in sClosure. When the diagonal block at
                              ' the end of this routine matches no length case, it places this
                              ' "ForJeweled" form.
                              sClosure = sClosure & "ForJeweled"
                              SymbolName = sClosure
                              PlaceDrawingSymbolBP(SymbolName, dpP0)
                      End Select
            ' For this neckline group the collar always takes a "Back" prefix, whatever sClosure
            ' holds. Other necklines join prefix and collar; for example, "Zip" and "PeterPan"
            ' give "ZipPeterPan".
            Case 9, 10,
                 18, 45, 46,
                 50, 51, 56, 59 : SymbolName = "Back" & sCollar
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else : SymbolName = sClosure & sCollar
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        Select Case udtStyle.FNeckline
            Case 9, 10,
             18, 45, 46,
             50, 51, 56, 59
                ' The companion name is prefix, "For" and neck; with UClosure 0 or 6,
                ' GetNeckClosure set the prefix to "Back", giving "BackFor" followed by the neck
                ' name.
                SymbolName = sClosure & "For" & sNeck : PlaceDrawingSymbolBP(SymbolName, dpP0) 'Scooped, Boat, Sweetheart Necks
                ' The name starts empty before the triangle choice. UClosure 2 and 3 pick the
                ' closed triangle, 0, 6 and 17 pick the "FOpen" version, and 1, 4 and 5 assign
                ' nothing.
                SymbolName = ""
                Select Case udtStyle.CollarStyle
                    Case 4, 5, 6, 37, 39 : Select Case udtStyle.UClosure
                                               Case 2, 3 : SymbolName = "TriangleExtForBand" 'Zipper or Pull Over
                                               Case 0, 6, 17 : SymbolName = "FOpenTriangleExtForBand"
                                               Case 1
                                               Case 4
                                               Case 5
                                           End Select
                                           PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 10, 16, 17 : Select Case udtStyle.UClosure
                                          Case 2, 3 : SymbolName = "TriangleExtForHood" 'Zipper or Pull Over
                                          Case 0, 6, 17 : SymbolName = "FOpenTriangleExtForHood"
                                          Case 1
                                          Case 4
                                          Case 5
                                      End Select
                                      PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1, 2, 50 : Select Case udtStyle.UClosure
                                        Case 2, 3 : SymbolName = "TriangleExtForShirt"
                                        Case 0, 6, 17 : SymbolName = "FOpenTriangleExtForShirt"
                                        Case 1
                                        Case 4
                                        Case 5
                                    End Select
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8, 30, 35, 36,
                         40, 41 : Select Case udtStyle.UClosure
                                      Case 2, 3 : SymbolName = "TriangleExtForDarted"
                                      Case 0, 6, 17 : SymbolName = "FOpenTriangleExtForDarted"
                                      Case 1
                                      Case 4
                                      Case 5
                                  End Select
                                  PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' These collars take no triangle extension.
                    Case 3, 7, 9, 11, 12, 13, 14,
                         15, 31, 32, 33, 34, 38
                End Select
        End Select

        ' CollarStyle 33 adds the jewel companion; GetNeckClosure gave this collar neither a
        ' closure prefix nor an opening.
        If udtStyle.CollarStyle = 33 Then
            SymbolName = "JewelForJewel"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        'Box pleat
        If udtStyle.CFBoxPleat Then
            ' With a box pleat, FNeckline 28 gets the jeweled pleat piece. Other necklines get an
            ' opening named from udtStyleText.FNeckline exactly as stored, not from sNeck or
            ' sOpenExt, except under CollarStyle 32.
            Select Case udtStyle.FNeckline
                Case 28
                    SymbolName = "CfPleatForJeweled"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    If udtStyle.CollarStyle <> 32 Then
                        SymbolName = "FOpen" & udtStyleText.FNeckline
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If

        ' UClosure 11 replaces sClosure with a diagonal name chosen by length and then places it.
        ' Jumpsuits and costumes go by ULength, and other garments by the iLength from the last
        ' GetDrawingLength call. When no length case matches, such as ULength 0 or iLength 4, the
        ' earlier prefix is placed as the symbol name.
        Select Case udtStyle.UClosure
            Case 11
                Select Case giGarmentType
                    Case GarmentTypeNum.JumpSuit, GarmentTypeNum.Costume
                        Select Case udtStyle.ULength
                            Case 1 : sClosure = "DiagonalWaist"
                            Case 2, 3 : sClosure = "DiagonalEmpire"
                            Case 4 : sClosure = "DiagonalShort"
                        End Select
                    Case Else
                        Select Case iLength
                            Case 1 : Select Case udtStyleText.UStyle
                                         Case "Crop Top", "Cropped", "Box"
                                             sClosure = "DiagonalWaist"
                                         Case Else
                                             sClosure = "DiagonalShort"
                                     End Select
                            Case 2 : sClosure = "DiagonalKnee"
                            Case 3 : sClosure = "DiagonalLong"
                            Case 4
                        End Select
                End Select
                SymbolName = sClosure
                PlaceDrawingSymbolBP(SymbolName, dpP0) 'Diagonal
        End Select

    End Sub
    ''' <summary>
    ''' Places the empire-length closure piece, named as the closure prefix plus "Empire". It
    ''' returns for FNeckline 40 before touching the fragments, and otherwise refreshes them with
    ''' GetNeckClosure.
    ''' </summary>
    Friend Sub GetEmpireExtensionDrawing()

        Select Case udtStyle.FNeckline
            Case 40 : Exit Sub
        End Select

        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        ' FDarts 7 always places the empire piece. Otherwise jumpsuits place it unless the style
        ' is Deco or FNeckline is 13 or 14, and other garments decide by closure code.
        If udtStyle.FDarts = 7 Then
            SymbolName = sClosure & "Empire"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            If giGarmentType = GarmentTypeNum.JumpSuit Then
                If udtStyleText.UStyle <> "Deco" And Not (udtStyle.FNeckline = 14) And Not (udtStyle.FNeckline = 13) Then
                    SymbolName = sClosure & "Empire"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Else
                Select Case udtStyle.UClosure
                    Case 2, 3, 4, 5, 8, 17 'Do this for all garments with sing breast, double breast, zip, pull over hidden and back closures.
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 13 uses the fixed "HidEmpire" name instead of the prefix.
                    Case 13 : SymbolName = "HidEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 12 'See Surplice Closure Under Closure for Empire Closure Symbol
                        Select Case udtStyle.ULength
                            Case 2, 3 : SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' UClosure 0 places the piece only for the derived-opening neckline group,
                    ' where GetNeckClosure set the prefix to "Back", giving "BackEmpire".
                    ' FNeckline 40 is listed, but it never reaches this point because of the early
                    ' return.
                    Case 0
                        Select Case udtStyle.FNeckline
                            Case 9, 10,
                                 15, 18, 40,
                                 45, 46, 50,
                                 51, 56, 59 'Do this for all necklines in this case statement.
                                SymbolName = sClosure & "Empire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' Places the length extension that runs down the front. It reloads the length fields and
    ''' fragments, places the empire piece first, and then overrides the prefix for three closures.
    ''' The override has to follow GetEmpireExtensionDrawing, because that call reruns
    ''' GetNeckClosure and would reset sClosure.
    ''' </summary>
    Friend Sub GetNecklineExtensionDrawing()

        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        GetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)

        GetEmpireExtensionDrawing()

        ' For example, UClosure 2 on a Sportogs garment with iLength 3 gives "JacketZipLong", and
        ' on any other garment it gives "ZipLong".
        Select Case udtStyle.UClosure
            Case 13 : sClosure = "Hid"
            Case 17 : sClosure = "Open"
            Case 2 : If giGarmentType = GarmentTypeNum.Sportogs Then
                    sClosure = "JacketZip"
                Else : sClosure = "Zip"
                End If
        End Select

        ' Peplum styles other than the three listed, and all non-peplum styles, place the prefix
        ' plus "Long", "Knee" or, for any other iLength, "Short". Non-peplum jumpsuits use
        ' "Jumpsuit" in place of "Short".
        Select Case udtStyleText.UStyle
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Petal",
                         "Split",
                         "Handkerchief" 'Do nothing - this is part of the underskirt sheath extension block. Jan-2012
                    Case Else
                        Select Case iLength
                            Case 3 : SymbolName = sClosure & "Long"
                                PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                            Case 2 : SymbolName = sClosure & "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                            Case Else : SymbolName = sClosure & "Short"
                                PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                        End Select
                End Select
            Case Else
                Select Case iLength
                    Case 3 : SymbolName = sClosure & "Long"
                        PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                    Case 2 : SymbolName = sClosure & "Knee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                    Case Else
                        If giGarmentType = GarmentTypeNum.JumpSuit Then
                            SymbolName = sClosure & "Jumpsuit"
                        Else : SymbolName = sClosure & "Short"
                        End If
                        PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                End Select
        End Select

        ' FDarts 7 adds a fixed "Open" length piece by iLength, independent of the closure prefix
        ' used above.
        If udtStyle.FDarts = 7 Then
            Select Case iLength
                Case 3 : SymbolName = "OpenLong"
                    PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                Case 2 : SymbolName = "OpenKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
                Case Else : SymbolName = "OpenShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0) 'Drop
            End Select
        End If

        Select Case udtStyle.FNeckline
            Case 9, 10, 15,
             18, 40, 45,
             46, 50, 51,
             56, 59

                ' In the derived-opening neckline group, UClosure 0 or 6 adds the same fixed
                ' "Open" length pieces.
                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "OpenLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OpenKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Short
                            SymbolName = "OpenShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Places exactly one raglan neck symbol. Without a collar (CollarStyle 0 or 23), the name
    ''' follows FNeckline, with "Sng" or "Dbl" variants for UClosure 3 and 4 on necklines 3 and 16.
    ''' With a collar, the name follows the collar code and, for several collars, FNeckline 3, 16 or
    ''' 28. Unlisted codes fall back to "RaglanJewelNeck".
    ''' </summary>
    Friend Sub GetRaglanDrawing()

        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
            Select Case udtStyle.FNeckline
                Case 29 : SymbolName = "RaglanVeeFrontNeck"
                Case 3
                    Select Case udtStyle.UClosure
                        Case 3 : SymbolName = "SngRaglanVNeck"
                        Case 4 : SymbolName = "DblRaglanVNeck"
                        Case Else : SymbolName = "RaglanVNeck"
                    End Select
                Case 2 : SymbolName = "RaglanScoopNeck"
                Case 16
                    Select Case udtStyle.UClosure
                        Case 3 : SymbolName = "SngRaglanCurvedVeeNeck"
                        Case 4 : SymbolName = "DblRaglanCurvedVeeNeck"
                        Case Else : SymbolName = "RaglanCurvedVeeNeck"
                    End Select
                Case 5 : SymbolName = "RaglanSweetheartNeck"
                Case 6 : SymbolName = "RaglanSquareNeck"
                Case 11 : SymbolName = "RaglanLapelNeck"
                Case 31 : SymbolName = "RaglanCrewNeck"
                Case Else : SymbolName = "RaglanJewelNeck"
            End Select
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' Collars 4, 5, 37 and 39 share names with collar 6 except on necklines 3 and 16,
            ' where collar 6 gets the Nehru name.
            Select Case udtStyle.CollarStyle
                Case 4, 5, 37, 39
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanMandarinVNeck"
                        Case 28 : SymbolName = "RaglanMandarinJeweledVee"
                        Case Else : SymbolName = "RaglanMandarin"
                    End Select
                Case 6
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanNehruVNeck"
                        Case 28 : SymbolName = "RaglanMandarinJeweledVee"
                        Case Else : SymbolName = "RaglanMandarin"
                    End Select
                Case 1, 8, 30, 35,
                     40, 48
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanConvertibleVNeck"
                        Case Else
                            ' CollarStyleLine 3 picks the scalloped raglan collar only when the
                            ' neckline is not 3 or 16.
                            Select Case udtStyle.CollarStyleLine
                                Case 3 : SymbolName = "RaglanScallopedCollar"
                                Case Else : SymbolName = "RaglanConvertible"
                            End Select
                    End Select
                Case 2
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanConvertibleVNeck"
                        Case Else : SymbolName = "RaglanShirt" 'Shirt
                    End Select
                Case 44 : SymbolName = "RaglanVeeNotched"
                Case 45 : SymbolName = "RaglanVeeStar"
                Case 47 : SymbolName = "RaglanVeeClover"
                Case 46 : SymbolName = "RaglanVeeWing"
                Case 24 : SymbolName = "RaglanCowlCollar"
                Case 3 : SymbolName = "RaglanCrossover"
                Case 31, 33 : SymbolName = "RaglanVNeck"
                Case 50 : SymbolName = "RaglanDressShirt" 'Dress Shirt (Horizontal Collar Base)
                Case 13, 14 : SymbolName = "RaglanFlat"
                Case 38
                    Select Case udtStyle.FNeckline
                        Case 1, 31 : SymbolName = "RaglanHenleyJewel"
                        Case 2 : SymbolName = "RaglanHenleyScoop"
                        Case 3, 16 : SymbolName = "RaglanHenleyVNeck"
                        Case Else : SymbolName = "RaglanJewelNeck"
                    End Select
                Case 21 : SymbolName = "RaglanItalianCollar"
                Case 29
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanVNeckCollar"
                        Case 2 : SymbolName = "RaglanRibbing"
                        Case Else : SymbolName = "RaglanCrewNeck"
                    End Select
                Case 49 : SymbolName = "RaglanRibbing"
                Case 12
                    Select Case udtStyle.FNeckline
                        Case 28 : SymbolName = "RaglanMandarinJeweledVee"
                        Case 1 : SymbolName = "RaglanJewelFlounce"
                        Case Else : SymbolName = "RaglanRuffleCollar"
                    End Select
                Case 22
                    Select Case udtStyle.FNeckline
                        Case 28 : SymbolName = "RaglanShirtJeweledVee"
                        Case 1 : SymbolName = "RaglanJewelFlounce"
                        Case Else : SymbolName = "RaglanFlounce"
                    End Select
                Case 19, 20 : SymbolName = "RaglanSailor"
                Case 43
                    Select Case udtStyle.FNeckline
                        Case 28 : SymbolName = "RaglanSquareJeweledVee"
                        Case Else : SymbolName = "RaglanSquareCollar"
                    End Select
                Case 25 : SymbolName = "RaglanSquareNeckCollar"
                Case 36
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanStandFallVNeck"
                        Case 28 : SymbolName = "RaglanShirtJeweledVee"
                        Case Else : SymbolName = "RaglanStandFall"
                    End Select
                Case 11 : SymbolName = "RaglanTabCollar"
                Case 18 : SymbolName = "RaglanVNeckCollar"
                Case 41
                    Select Case udtStyle.FNeckline
                        Case 3, 16 : SymbolName = "RaglanWingTipVNeck"
                        Case 28 : SymbolName = "RaglanJeweledVee"
                        Case Else : SymbolName = "RaglanWingTip"
                    End Select
                Case 32 : SymbolName = "RaglanWrappedTieCollar"
                Case Else : SymbolName = "RaglanJewelNeck"
            End Select
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

    End Sub
    ''' <summary>
    ''' Places criss-cross pieces by upper style. Bandeau places a closure piece, a ruffle or
    ''' flounce for CollarStyle 12 or 22, then the full neckline extension. Shoulder Drape places
    ''' only the ruffle or flounce. One Shoulder places the right collar or arm piece unless
    ''' SleeveStyle is 27 or 38, followed by any ruffle or flounce.
    ''' </summary>
    Friend Sub GetCrissCrossDrawing()

        Select Case udtStyleText.UStyle
            Case "Bandeau"
                ' Only the four listed closures have a bandeau piece; other closures still get the
                ' ruffle or flounce and the extension.
                Select Case udtStyle.UClosure
                    Case ClosureType.SngClosure : SymbolName = "SngBandeau" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case ClosureType.DblClosure : SymbolName = "DblBandeau" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case ClosureType.Zip : SymbolName = "ZipBandeau" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case ClosureType.Button : SymbolName = "BpBandeau" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.CollarStyle
                    Case 12 : SymbolName = "BandeauRuffle" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22 : SymbolName = "BandeauFlounce" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                GetNecklineExtensionDrawing()
            Case "Shoulder Drape"
                Select Case udtStyle.CollarStyle
                    Case 12 : SymbolName = "ShoulderDrapeRuffle" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22 : SymbolName = "ShoulderDrapeFlounce" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "One Shoulder"
                Select Case udtStyle.CollarStyle
                    Case 12
                        ' The sleeve test suppresses only the right-side piece; the ruffle is
                        ' placed whatever the sleeve.
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then

                            SymbolName = "CrissCrossCollarFittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "CrissCrossRuffleFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then

                            SymbolName = "CrissCrossCollarFittedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "CrissCrossFlounceFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        If udtStyle.SleeveStyle <> 27 And udtStyle.SleeveStyle <> 38 Then

                            SymbolName = "CrissCrossArmR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case Else
                Select Case udtStyle.CollarStyle
                    Case 12
                        ' Unfitted pieces are used when WaistFit is Unfitted or FDarts is 0, and
                        ' every other dart code gives fitted pieces.
                        Select Case udtStyle.WaistFit
                            Case WaistFitType.Unfitted
                                SymbolName = "CrissCrossCollarUnfittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossRuffleUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 0
                                        SymbolName = "CrissCrossCollarUnfittedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossRuffleUnfitted"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CrissCrossCollarFittedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossRuffleFitted"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case 22
                        Select Case udtStyle.WaistFit
                            Case WaistFitType.Unfitted
                                SymbolName = "CrissCrossCollarUnfittedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CrissCrossFlounceUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 0
                                        SymbolName = "CrissCrossCollarUnfittedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossFlounceUnfitted"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CrissCrossCollarFittedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "CrissCrossFlounceFitted"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Else
                        ' Other collars place only the right arm piece, with no sleeve check,
                        ' unlike the One Shoulder branch.
                        SymbolName = "CrissCrossArmR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Places the sundress front pieces by closure. Each branch uses YokeStyle 1, 2 or 3 when there
    ''' is a front yoke, or FNeckline 3 or 22 when there is none. Other codes place nothing for that
    ''' part. GetNecklineExtensionDrawing always runs at the end.
    ''' </summary>
    Friend Sub GetSundressDrawing()

        Select Case udtStyle.UClosure
            Case ClosureType.SngClosure
                ' Yoke style 3 adds the chest yoke piece beside the V-neck. Any yoke adds its
                ' gathers piece only when udtSetting.YokeGathers is above zero.
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle
                        Case 1 : SymbolName = "SundressSngStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2 : SymbolName = "SundressSngCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3 : SymbolName = "SundressSngVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    Select Case udtStyle.FNeckline
                        Case 3 : SymbolName = "SundressSngVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 22 : SymbolName = "SundressSngStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case ClosureType.DblClosure
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle
                        Case 1 : SymbolName = "SundressDblStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2 : SymbolName = "SundressDblCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3 : SymbolName = "SundressDblVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    Select Case udtStyle.FNeckline
                        Case 3 : SymbolName = "SundressDblVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 22 : SymbolName = "SundressDblStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case ClosureType.Zip
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle
                        Case 1 : SymbolName = "SundressZipStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2 : SymbolName = "SundressZipCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3 : SymbolName = "SundressZipVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    Select Case udtStyle.FNeckline
                        Case 3 : SymbolName = "SundressZipVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 22 : SymbolName = "SundressZipStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            ' Wrap closures use the "Back" sundress names plus a matching front-opening piece.
            Case ClosureType.Wrap
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle
                        Case 1 : SymbolName = "SundressBackStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenSunStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2 : SymbolName = "SundressBackCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenSunCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3 : SymbolName = "SundressBackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FOpenSunVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    Select Case udtStyle.FNeckline
                        Case 3 : SymbolName = "SundressBackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SundressFOpenVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 22 : SymbolName = "SundressBackStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SundressFOpenStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Other closures also use the "Back" names. Only this branch adds the jumpsuit front
            ' opening, empire opening and crotch, so a wrap-closure jumpsuit does not get them.
            Case Else
                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeStyle
                        Case 1 : SymbolName = "SundressBackStraightYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressStraightGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2 : SymbolName = "SundressBackCurvedYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "SundressCurvedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3 : SymbolName = "SundressBackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ChestYokeVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtSetting.YokeGathers > 0 Then
                                SymbolName = "ChestVeeGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                Else
                    Select Case udtStyle.FNeckline
                        Case 3 : SymbolName = "SundressBackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 22 : SymbolName = "SundressBackStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                Select Case giGarmentType
                    Case GarmentTypeNum.JumpSuit
                        Select Case udtStyle.FNeckline
                            Case 3 : SymbolName = "SundressFOpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 22 : SymbolName = "SundressFOpenStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "FOpenEmpire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' The extension reloads the length fields and fragments itself, so this routine needs no
        ' setup call before it.
        GetNecklineExtensionDrawing()

    End Sub
    ''' <summary>
    ''' Places the wrap skirt pieces. It reloads iLength first, then adds a button waistband for
    ''' Bottoms with LWaist 2, 10, 11 or 13, using the hip variant for Jeans and Hip Hugger. It then
    ''' picks the hem pieces by SkirtWrapShape; codes with no Case place no hem piece.
    ''' </summary>
    Friend Sub GetSkirtWrapShapeDrawing()

        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        'Waistband
        Select Case giGarmentType
            Case GarmentTypeNum.Bottoms
                Select Case udtStyleText.LStyle
                    Case "Jeans", "Hip Hugger"
                        Select Case udtStyle.LWaist
                            Case 2, 10, 11, 13 : SymbolName = "HipWrapButtonWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.LWaist
                            Case 2, 10, 11, 13 : SymbolName = "WrapButtonWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        Select Case udtStyle.SkirtWrapShape

            Case 1 'Extension Block
                ' Jeans and Hip Hugger get the hip extension only when the shape text is
                ' "Straight" or "Rounded". Other lower styles get the short extension unless
                ' ULength is 4.
                Select Case udtStyleText.LStyle
                    Case "Jeans", "Hip Hugger"
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight", "Rounded"
                                SymbolName = "HipWrapExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.ULength
                            Case 4 'Drop or short length do nothing
                            Case Else : SymbolName = "WrapExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' iLength 3 or 2 adds the long or knee piece on top; any other value adds nothing
                ' more.
                Select Case iLength
                    Case 3 : SymbolName = "WrapExtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 : SymbolName = "WrapExtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 2 'Diagonal
                ' ULength 4 selects the Drop names. Otherwise Jeans and Hip Hugger take the Hip
                ' names and every other style the Wrap names. Any iLength other than 3 gets the
                ' knee name, so iLength 1 also draws a knee piece.
                Select Case udtStyle.ULength
                    Case 4 '= Drop
                        Select Case iLength
                            Case 3 : SymbolName = "DiagonalDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "DiagonalDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 : SymbolName = "DiagonalHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "DiagonalHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 : SymbolName = "DiagonalWrapLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "DiagonalWrapKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

            ' Shape 3 uses the same extension rule as shape 1, but adds the Rounded long or knee
            ' hem instead of the wrap extension.
            Case 3
                Select Case udtStyleText.LStyle
                    Case "Jeans", "Hip Hugger"
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight", "Rounded"
                                SymbolName = "HipWrapExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.ULength
                            Case 4 'Do nothing for Drop
                            Case Else : SymbolName = "WrapExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                Select Case iLength
                    Case 3 : SymbolName = "RoundedLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 : SymbolName = "RoundedKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 4 'Soft Diagonal
                ' Shape 4 follows the same Drop, Hip and plain split as shape 2, using the Curved
                ' names.
                Select Case udtStyle.ULength
                    Case 4 '- Drop
                        Select Case iLength
                            Case 3 : SymbolName = "CurvedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "CurvedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 : SymbolName = "CurvedHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "CurvedHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 : SymbolName = "CurvedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "CurvedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

            Case 6 'Petal
                'Bottomstyle is Jeans & Hip Hugger. Get Sheath Hip for Hip Hugger for 6th Pages
                If udtStyle.LStyle = 17 Or udtStyle.ULength = 4 Then
                    ' LStyle 17 or ULength 4 selects the yoke petal names by HemlineSweep 1, 2 or
                    ' 3, and other HemlineSweep codes place nothing.
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            Select Case iLength
                                Case 3 : SymbolName = "StraightYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "StraightYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 3 : SymbolName = "FlaredYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "FlaredYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case iLength
                                Case 3 : SymbolName = "TaperedYokePetalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "TaperedYokePetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    ' Without that condition, Jeans and Hip Hugger take the Hip petal names, and
                    ' the knee name covers every iLength except 3.
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Silhouette
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3 : SymbolName = "StraightPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "StraightPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3 : SymbolName = "StraightPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "StraightPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        Case 2 'Flared 
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3 : SymbolName = "FlaredPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FlaredPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3 : SymbolName = "FlaredPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FlaredPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        Case 3 'Tapered 
                            If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case iLength
                                    Case 3 : SymbolName = "TaperedPetalHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "TaperedPetalHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case iLength
                                    Case 3 : SymbolName = "TaperedPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "TaperedPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
                End If

            Case 5 'Scalloped
                ' Scalloped follows the same Drop, Hip and plain split as the diagonal shapes.
                Select Case udtStyle.ULength
                    Case 4 '- Drop
                        Select Case iLength
                            Case 3 : SymbolName = "ScallopedDropLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "ScallopedDropKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case iLength
                                Case 3 : SymbolName = "ScallopedHipLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "ScallopedHipKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 3 : SymbolName = "ScallopedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else : SymbolName = "ScallopedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select
    End Sub
End Module
