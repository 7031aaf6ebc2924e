' Chooses and places the right-sleeve drawing symbols for the current garment style, then hands
' off to the left-sleeve and cuff routines. GetSleeveDrawing reads the style settings in udtStyle
' and udtStyleText and copies the length option into the shared iLength. For each chosen piece it
' writes the symbol name into the shared SymbolName and calls PlaceDrawingSymbolBP at the common
' point dpP0. Pieces go down in a fixed order: the optional gusset first, then the sleeve body,
' then any overlay such as a flange, pleat or fit-flare, so one style can stack several symbols.
' The left-sleeve routine runs only after the right side is finished, and the cuff routine is
' called last on every path.
Option Strict Off
Option Explicit On
Imports CADEngineCameo.NET.Graphics
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.API.Word
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Drawing
Partial Module modDrawings

    ''' <summary>
    ''' Works only through shared module state: it takes no arguments and returns nothing. It reads
    ''' udtStyle and udtStyleText and leaves iLength and SymbolName set. A sleeve style code with no
    ''' matching Case, or a length outside the values a branch lists, places no style symbol.
    ''' Execution still continues to the left-sleeve and cuff steps, so an unmatched combination
    ''' shows up as missing symbols rather than as an error raised here.
    ''' </summary>
    Friend Sub GetSleeveDrawing()
        ' iLength is shared, not local. The nested selects below treat 1, 2, 3 and 4 as the Short,
        ' Elbow, Med and Long symbol variants. Any other value, zero included, falls through every
        ' length select without placing a symbol. The value stays set when GetSleeveLeftDrawing
        ' and GetSleeveCuffDrawing are called at the end.
        iLength = udtStyle.SleeveLenOption

        'KIMONO STYLE OR SLEEVE HAS GUSSET
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            ' The comparison binds tighter than Or, so the test reads as SleeveGusset Or
            ' (KimonoStyle = 2), and VB's Or evaluates both sides. The gusset is placed before
            ' anything else, so it precedes the sleeve body for every style code. This includes
            ' codes whose Case below places nothing at all.
            SymbolName = "SleeveGussetR"
            ' Every placement call in this routine passes the same point dpP0. Styles differ only
            ' in which names are placed and in what order, not in where they are anchored.
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Dispatches on the numeric sleeve style code. Each code value appears in just one Case,
        ' so the unordered labels do not change which branch runs. The SetIn and FlaredSleeve
        ' bodies are reused by the set-in, flange, pleated, shrug and wing branches. Where a
        ' branch checks SleeveSeam, the value 6 swaps the plain body for the flared or flared-knit
        ' one.
        Select Case udtStyle.SleeveStyle
            Case 47 'SHAPED TWO-PIECE
                ' Placed without looking at iLength, so every length option draws the same shaped
                ' two-piece symbol.
                SymbolName = "ShapedTwoPcR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The casual raglan and set-in codes are matched here and place no style symbol. For
            ' them, only a gusset placed above and the left-sleeve and cuff steps add to the
            ' drawing.
            Case 43 ' CASUAL RAGLAN
            Case 1 'SET-IN
            ' Code 2 splits on the text style. Shoulder Cut Out is drawn with off-shoulder facings
            ' and knit pieces. Every other text style gets the same detachable, length and seam
            ' rules as the 3, 6, 9 group below, without its darted cap.
            Case 2 'OFFSHOULDER OR SET-IN
                If udtStyleText.UStyle = "Shoulder Cut Out" Then
                    SymbolName = "OffShoulderSleeveFacingR"
                    ' Both facings, right and left, are placed here unconditionally. The
                    ' off-shoulder code 41 further down drops the left facing when the text style
                    ' is One Shoulder.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OffShoulderSleeveFacingL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' SleeveSeam 6 picks the flared-knit variant, and any other seam value,
                    ' including zero, picks the plain knit one. Example: iLength 2 with SleeveSeam
                    ' 6 places OffShoulderFlaredKnitElbowR after the two facings.
                    If udtStyle.SleeveSeam = 6 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderFlaredKnitShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderFlaredKnitElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderFlaredKnitMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderFlaredKnitLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderKnitShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderKnitElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderKnitMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderKnitLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Else
                    ' Detachable sleeves have convertible symbols only for lengths 3 and 4, so
                    ' iLength 1 or 2 places nothing here. The left-sleeve step is also skipped for
                    ' detachable sleeves, so in that case only the gusset and cuff steps can add
                    ' to the drawing.
                    If udtStyle.SleeveDetachable Then
                        Select Case iLength
                            Case 3
                                SymbolName = "SetInConvertibleMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SetInConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' For a fixed set-in sleeve, the length picks the Short, Elbow, Med or
                        ' Long name, and SleeveSeam 6 swaps SetIn for FlaredSleeve. Example:
                        ' iLength 4 with SleeveSeam 1 gives SetInLongR, while the same length with
                        ' SleeveSeam 6 gives FlaredSleeveLongR.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                End If
            ' These codes share one set-in body. Only code 3 also places a darted cap, and it goes
            ' down before the body.
            Case 3, 6, 9, 15, 16, 20, 21, 44, 100
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Same detachable rule as the set-in branch of code 2: a convertible only at
                ' lengths 3 and 4, nothing at lengths 1 and 2.
                If udtStyle.SleeveDetachable Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SetInConvertibleMed"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' Example: code 9, not detachable, iLength 1 and SleeveSeam 6 places
                    ' FlaredSleeveShortR and nothing else from this Select.
                    Select Case iLength
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            Case 29 ' FLANGE
                ' A flange is drawn as two symbols at the same point: the plain set-in body of the
                ' matching length, then the flange overlay. SleeveSeam is not consulted, so a seam
                ' value of 6 still gives the SetIn body here, unlike the pleated branch.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 39 ' RUCHED
                ' Ruched follows the pattern shared by the bell, bishop, puff, circle,
                ' half-circle, slit, offset, lantern and overarm-seam codes. Each places one
                ' symbol per length from 1 to 4 and nothing for other values, with no seam or
                ' detachable check.
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4 'PETAL
                ' Petal, like the cap, Juliet, leg-o-mutton, ruffle and short-flange codes, places
                ' a single symbol whatever iLength holds.
                SymbolName = "PetalR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 5 'BELL
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 26 'BISHOP
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 31
                ' Codes 31, 7 and 48 each place one cap-type symbol with no length check.
                SymbolName = "ShortCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                SymbolName = "CapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 48
                SymbolName = "PuffedCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 27
                ' Code 27 reuses the plain cap symbol and adds the cut-on cap after it, so two
                ' symbols are placed, plain cap first.
                SymbolName = "CapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 38
                ' Code 38 pairs the cut-on cap with the half-circle symbol. The half circle is
                ' always the Short variant here, whatever iLength is, unlike the length-driven
                ' half-circle code 28 below.
                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 8 'PUFF
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 10 'COWL
                ' Cowl has its own symbol at every length, except that length 4 with SleeveSeam 6
                ' uses something else.
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' At length 4, SleeveSeam 6 replaces CowlLongR with the generic flared
                        ' long body. No cowl-specific symbol is placed in that case.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 11 ' CLASSIC PLEATED OR CASUAL PLEATED
                ' Pleated sleeves branch on ArmholeType: 1 gives the Classic pleat overlay, and 2
                ' or 3 give the Casual one. Any other armhole value places nothing for this code.
                ' Each length first places the set-in or flared body chosen by SleeveSeam, then
                ' the pleat overlay.
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The overlay is placed after the body, whichever body the seam
                                ' select above chose.
                                SymbolName = "ClassicPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: ArmholeType 3, iLength 3 and SleeveSeam 6 place FlaredSleeveMedR,
                    ' then CasualPleatedMedR.
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 12 'CIRCLE
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 28 'HALF CIRCLE
                ' The half-circle code follows iLength through all four lengths, whereas code 38
                ' always uses the short half circle.
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 36 'SLITTED
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13 ' OFFSET
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 14 'JULIET
                SymbolName = "JulietR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 35 'JULIET POINTED
                SymbolName = "JulietPointedR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 18 'LEG O MUTTON
                SymbolName = "LegOMuttonR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 19 'LANTERN
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 17 ' OVERARM SEAM
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 25 ' RUFFLE
                SymbolName = "RuffleR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 37 ' SHORT FLANGE
                SymbolName = "ShortFlangeR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 22, 23
                ' Codes 22 and 23 branch on the text style string rather than on a numeric field.
                Select Case udtStyleText.UStyle
                    ' Shoulder Drape places no sleeve symbol here. That text style also skips the
                    ' left sleeve below, so only a gusset and the cuff step can apply.
                    Case "Shoulder Drape"
                    Case "Shrug"
                        ' A detachable shrug always uses the full convertible symbol, even at
                        ' lengths 1 to 3. The kimono branch below has convertibles only at lengths
                        ' 3 and 4.
                        If udtStyle.SleeveDetachable Then
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Non-detachable shrugs use plain set-in bodies by length, with no
                            ' flared variant even when SleeveSeam is 6.
                            Select Case iLength
                                Case 1
                                    SymbolName = "SetInShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Every other text style under codes 22 and 23 gets kimono symbols. They
                    ' follow the same detachable and length rules as the set-in groups, but
                    ' without a seam check.
                    Case Else
                        If udtStyle.SleeveDetachable Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoConvertibleMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Example: a fixed kimono sleeve at iLength 2 places KimonoElbowR. If
                            ' KimonoStyle is 2, SleeveGussetR was already placed before it at the
                            ' top.
                            Select Case iLength
                                Case 1
                                    SymbolName = "KimonoShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            Case 24 'PEASANT
                ' Peasant symbols are named without the R suffix that the other branches use, and
                ' they are chosen by length alone.
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 30 'WING
                ' Wing uses the flared body at every length. Lengths 3 and 4 add a fit-flare
                ' overlay, plus gathers when SleeveHemShape is 3. Example: iLength 4 with
                ' SleeveHemShape 3 places FlaredSleeveLongR, FitFlareLongR and FitGathersLongR in
                ' that order, while iLength 1 places only FlaredSleeveShortR.
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredSleeveShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Gathers are checked inside the length case, so SleeveHemShape 3 has no
                        ' effect at lengths 1 and 2.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "FlaredSleeveLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case 32 'TWO-PIECE
                ' Two-piece is drawn long only: the long set-in body plus the front overlay,
                ' ignoring iLength and SleeveSeam.
                SymbolName = "SetInLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "TwoPcFrontLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 33 'THREE-PIECE
                ' Three-piece also ignores iLength. ArmholeType 1 picks the classic overlay and 2
                ' or 3 the casual one, both over the same long set-in body. Other armhole values
                ' place nothing.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2, 3
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CasualThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 34 'FLARED GORED
                ' Flared gored has no separate body symbol: the classic or casual gored symbol for
                ' the length is the whole sleeve. Armhole values other than 1, 2 or 3 place
                ' nothing.
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 41 'OFF SHOULDER
                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' The right facing is placed for this code whatever the text style.
                SymbolName = "OffShoulderSleeveFacingR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The test is on the text style, not the numeric code. Any UStyle other than One
                ' Shoulder also gets the left facing, and One Shoulder also skips the left-sleeve
                ' step below.
                If udtStyleText.UStyle <> "One Shoulder" Then
                    SymbolName = "OffShoulderSleeveFacingL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Same flared-knit versus knit choice by SleeveSeam and length as the Shoulder Cut
                ' Out branch of code 2.
                If udtStyle.SleeveSeam = 6 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderFlaredKnitShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderFlaredKnitElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderFlaredKnitMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderFlaredKnitLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderKnitShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderKnitElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderKnitMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderKnitLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' The Victorian, gauntlet, jimmy french and john bull codes are matched but place no
            ' style symbol here.
            Case 40 'VICTORIAN
            Case 42 'GAUNTLET
            Case 45 'JIMMY FRENCH
            Case 46 'JOHN BULL
        End Select

        'create left sleeve
        Select Case udtStyleText.UStyle
            ' These text styles get no left sleeve at all. This Case exists so that they do not
            ' reach the Case Else.
            Case "One Shoulder", "Shoulder Drape", "Peasant"
            Case Else
                ' For every other text style, a detachable sleeve also skips the left-sleeve
                ' routine, so a left sleeve is drawn only for fixed sleeves.
                If Not udtStyle.SleeveDetachable Then
                    ' Called after the right side is complete, so iLength and SymbolName still
                    ' hold the values set above when it starts.
                    Call GetSleeveLeftDrawing()
                End If
        End Select
        ' Runs on every path, whatever the style or length, and last, after any left sleeve has
        ' been placed.
        Call GetSleeveCuffDrawing()
    End Sub

End Module
