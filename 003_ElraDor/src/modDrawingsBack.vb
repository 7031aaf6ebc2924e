' Builds the back view of a blouse or dress on the shared back CAD canvas. It chooses named
' symbols and calls drawing routines based on the style text and numeric style options.
' Module-level fields carry state between calls: GetDrawingLength fills the length and closure
' values, and SymbolName and dpP0 are reused for every symbol placement. GetBlouseBackDrawing
' hides and clears the canvas, then draws in a fixed order: armhole, style-specific pieces, darts,
' side and hem shape, neckline, sleeves, hemline treatment and box pleats. Last, it deselects
' everything, shows the canvas and zooms.
Imports ElraDor.modGlobals
Imports ElraDor.modStructures

Partial Module modDrawingsBack
    ''' <summary>
    ''' Receives the result of DeSelectAll at the end of the drawing routine.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch holder for the symbol name; each branch overwrites it just before the placement
    ''' call.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' Insertion point handed to every symbol placement in this module; it is not reassigned here,
    ''' so all symbols share one origin.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d()
    Private sClosure As String = ""
    Private sBClosure As String = ""
    Private sNeck As String = ""
    Private sCollar As String = ""
    ''' <summary>
    ''' Set by GetDrawingLength. The Side Placket branch treats 3 as long and 2 as short, and the
    ''' value is also passed to the skirt train routine.
    ''' </summary>
    Private iLength As Integer = 0
    Private sOpenExt As String = ""
    ''' <summary>
    ''' Also filled by GetDrawingLength; appended to a symbol prefix so each length selects its own
    ''' ribbing symbol.
    ''' </summary>
    Private sLength As String = ""
    Private sPantLeg As String = ""
    Private sSleeveLength As String = ""
    'THIS SUBROUTINE DRAWS THE BLOUSE BACK
    Friend Sub GetBlouseBackDrawing()
        '=====================================================================================
        'FOR UNISEX STYLES - GET THE LENGTH AS WOMENS OR MENS
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        '=====================================================================================       
        'MAKE VISIBLE=FALSE TO HIDE THE DRAWING WHILE DRAWING
        gsDrawBackCAD.Visible = False
        'CLEAR DRAWING
        gsDrawBackCAD.ClearDrawing()
        '===============================
        'DRAW ARMHOLE IF IT IS DEFINED
        Call GetArmholeStyleBackDrawing()
        ' Select Case runs only the first matching case, so the style is tested in several
        ' separate blocks; Dolman, for example, can get yoke or panel pieces here and its own
        ' symbols in the next block.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman"
                If udtStyle.BYoke Then
                    'DRAW YOKE BACK AND JOIN IT TO THE BLOUSE BACK
                    Call GetYokeBackDrawing()
                End If
                If udtStyle.PanelStyle Then
                    Call GetPanelStyleBackDrawing()
                End If
        End Select
        Select Case udtStyleText.UStyle
            Case "Sweatshirt"
                ' The symbol name is the prefix plus whatever length string GetDrawingLength
                ' produced.
                SymbolName = "StraightRibbing" & sLength
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Ballet"
                ' Collar styles 0 and 23 get long tie straps and 15 and 29 short ones; any other
                ' collar style places no strap symbol.
                Select Case udtStyle.CollarStyle
                    Case 0, 23
                        SymbolName = "TieStrapsLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 15, 29
                        SymbolName = "TieStrapsShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Ballerina"
                ' WaistFit 3 is the unfitted case and also checks HemlineSweep, where 2 picks the
                ' flared variant; 2 is semi-fitted and every other value falls to the fitted
                ' symbol.
                Select Case udtStyle.WaistFit
                    Case 3
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "CrissCrossUnfittedFlaredBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossUnfittedBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "CrissCrossSemiFittedBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CrissCrossFittedBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Wrap Dress"
                SymbolName = "FittedWaistline"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "WrapDressBackBelt"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Shoulder Cut Out"
                SymbolName = "ShoulderCutOutBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Shoulder Drape"
                ' Only sleeve length options 1 to 4 add a drape symbol; for any other value the
                ' lower side symbol below is still placed.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "ShoulderDrapeBackShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShoulderDrapeBackElbow"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShoulderDrapeBackMed"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShoulderDrapeBackLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "FittedLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Shoulder Drape is not in the later side and hem shape list, so its hem is drawn
                ' here, and only when there is no train.
                If udtStyle.TrainStyle = 0 Then
                    Call GetHemShapeBackDrawing()
                End If
            Case "Yoga Top"
                SymbolName = "CrossoverTopBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Halter"
                SymbolName = "Halter"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Dolman places two symbols, one for the body and one for the neck shape.
            Case "Dolman"
                '=================================================================================
                'THIS IS DIFFERENTS FROM NOTES THAT INCLUDES THE SIDE. THIS NEEDS TO BE TWO
                'SEPARATE SYMBOLS
                '=================================================================================
                SymbolName = "Kimono"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                'PLACE NECK SHAPE DRAWING
                SymbolName = "Dolman"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Side Placket"
                SymbolName = "SsPlacketUpperSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SsPlacketLowerSide"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Length 3 adds both the long and knee placket pieces, 2 adds only the knee piece,
                ' and any other length leaves just the upper and lower side pieces.
                Select Case iLength
                    Case 3
                        'LONG
                        SymbolName = "SsPlacketLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        'SHORT
                        SymbolName = "SsPlacketKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Kimono"
                SymbolName = "Kimono"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Sports Top"
                SymbolName = "SportsTop"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Peplum"
                Call GetPeplumBackDrawing()
            Case "Bandeau"
                SymbolName = "Bandeau"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' A BDarts value of exactly 1 adds the princess dart band; other values draw the
                ' plain bandeau only.
                If udtStyle.BDarts = 1 Then
                    'PLACE DART BAND SHAPE DRAWING
                    SymbolName = "BandeauPrincess"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Warm Up"
                SymbolName = "RaglanBJewelNeck"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Ribbing Inset"
                SymbolName = "RibbingInset"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Strapped"
                SymbolName = "WideStraps"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Chemise"
                SymbolName = "ChemiseBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select
        'DONT DRAW AMERICAN DART IF PEPLUM
        Select Case udtStyleText.UStyle
            ' Peplum gets its own dart routine in place of the general back darts.
            Case "Peplum"
                Call GetPeplumBackDartsDrawing()
            Case "Classic", "Wrap Dress", "Tee Shirt", "Mock Wrap", "Sleeveless", "Sundress", "Halter", "Criss Cross", "Dolman", "Raglan", "Kimono", "Tie Top", "Twist", "Deco", "Puzzle", "Ballet", "Warm Up", "One Shoulder", "Strapped", "Bandeau", "Scarf Wrap", "Side Placket"
                '=========================================
                'DRAWN DARTS
                Call GetBackDartsDrawing()
            ' Styles not listed above, such as Yoga Top, Chemise or Sports Top, get no darts.
            Case Else
        End Select
        '================================================================================================
        'SHAPE
        Select Case udtStyleText.UStyle
            ' Styles missing from this list, for example Peplum, Yoga Top, Shoulder Drape or
            ' Chemise, get no side or hem shape from this block.
            Case "Classic", "Tee Shirt", "Tank", "Mock Wrap", "Sundress", "Halter", "Wrap Dress", "Criss Cross", "Dolman", "Raglan", "Kimono", "Bandeau", "Twist", "Warm Up", "Strapped", "Ribbing Inset", "One Shoulder", "Shoulder Cut Out", "Deco", "Puzzle", "Ballet", "Ballerina", "Side Placket", "Sleeveless", "Sweatshirt", "Scarf Wrap"
                Call GetSideShapeBackDrawing()
                ' A train replaces the ordinary hem, so exactly one of the two is drawn. The
                ' length value decides which train routine output fits the garment.
                If udtStyle.TrainStyle > 0 Then
                    Call GetSkirtTrainBackDrawing(iLength)
                Else
                    Call GetHemShapeBackDrawing()
                End If
        End Select
        '================================================================================================
        Select Case udtStyleText.UStyle
            ' These two styles draw no neckline here; their back symbols were already placed in
            ' the style block.
            Case "Yoga Top", "Shoulder Cut Out"

            Case "Sundress"
                Call GetSundressBackDrawing()
            Case "Halter"
                Call GetHalterNecklineBackDrawing()
            ' These strapless or single-strap styles share the bandeau top edge in place of a
            ' neckline.
            Case "Bandeau", "Ballerina", "Shoulder Drape", "One Shoulder"
                Call GetBandeauBackDrawing()
            ' Every style not matched above, Peplum and Chemise included, gets the standard back
            ' neckline.
            Case Else
                '=========================================================          
                'DRAW NECKLINE
                Call GetNecklineBackDrawing()
        End Select
        '================================================================================================
        'SLEEVE STYLE IS NUMERIC OF UNIQUE STYLES. IN THIS CASE WE ARE INTERESTED IN GREATER THAN 0=>SLEEVES
        If udtStyle.SleeveStyle > 0 Then
            ' Any positive sleeve style draws the back sleeve; 0 means sleeveless.
            Call GetSleeveBackDrawing()
        End If
        '================================================================================================
        If udtStyle.HemlineTreatment > 0 Then
            ' A hemline treatment of 0 means none, so nothing is drawn.
            Call GetHemlineTreatmentBackDrawing()
        End If
        '================================================================================================
        If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then
            'DRAW BOX PELAT
            Call GetBackBoxPleatDrawing()
        End If
        'DESELECT ALL
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        ' The canvas is shown again only after every piece has been drawn, and the zoom comes last
        ' so it covers all placed pieces.
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()
    End Sub

End Module
