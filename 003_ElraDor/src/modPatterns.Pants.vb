' Builds the pants pattern on the active CAD drawing from the chosen style settings. DrawPants
' first hides and clears the drawing, then picks the front and back piece routines by the style's
' text name. After that it adds closure pieces, then a waistband or facing, then a hem treatment,
' then an optional gusset and the front sloper. The drawing is shown again only at the end, so all
' pieces are added to a hidden canvas.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modPatterns

    Friend Sub DrawPants()
        Dim a As String
        ' Both values are reset to zero before any piece routine runs, so each drawing starts from
        ' the same state whatever was drawn last.
        giFBodySide = 0
        giBBodySide = 0
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        a = udtStyleText.LStyle

        ' Matching is an exact string comparison, so a style name not listed here draws no main
        ' pieces, but the closure, waistband and hem steps below still run.
        Select Case a
            Case "Classic"
                SlacksFront()
                SlacksBack()
                ' The skort front panel is added only for the Classic style.
                If udtStyle.SkortPanel Then
                    SkortFrontPanel()
                End If

            Case "Jeans"
                YokeJeans()
                YokeJeansBack()

            Case "Dojo Pants"
                DojoPants()

            Case "Side Placket"
                SidePlacketSlacksFront()
                SidePlacketSlacksBack()

            Case "Princess"
                PrincessSeamPantFront()
                PrincessSeamPantBack()

            Case "12 Gore"
                TwelveGorePantFront()
                TwelveGorePantBack()

            Case "Ruched"
                ' Ruched uses the same routines as 12 Gore, so both styles produce the same pieces
                ' at this step.
                TwelveGorePantFront()
                TwelveGorePantBack()

            Case "Contoured"
                ContourPantFront()
                ContourPantBack()

            Case "Chevron"
                ChevronSlacksFront()
                ChevronSlacksBack()

            Case "Leggings"
                ' Leggings, No Sideseam and No Ss Boyfriend call only a single front routine and
                ' have no separate back call.
                NoSideseamTightsFront()

            Case "Pegged"
                PegTopPantFront()
                PegTopPantBack()

            Case "Side Panel"
                SidePanelSlacksFront()
                SidePanelSlacksBack()

            Case "No Sideseam"
                NoSideseamSlacksFront()

            Case "No Ss Boyfriend"
                NoSideseamBoyfriendSlacksFront()

            Case "Sweat Pants"
                SweatPants()

            Case "Tiered"
                TieredSlacksFront()
                TieredSlacksBack()

            Case "Yoked"
                StraightDartedYokePantFront()
                StraightDartedYokePantBack()

            Case "Stretch Yoke"
                StretchYokePantFront()
                StretchYokePantBack()

            Case "Palazzo"
                CulottesFront()
                CulottesBack()

            Case "Puzzle"
                PuzzleSlacksFront()
                PuzzleSlacksBack()

            Case "Briefs"
                BriefsFront()
                BriefsBack()

            Case "Tap Shorts"
                TapPantsFront()
                TapPantsBack()

            Case "Bike Pants"
                ' Bike Pants draws the full slacks front and back, then adds the bike shorts front
                ' on top of them.
                SlacksFront()
                SlacksBack()
                BikeShortsFront()

            Case "Booty Shorts"
                BootyShortsFront()
                BootyShortsBack()

            Case "Running Shorts"
                WrapShortsFront()
                WrapShortsBack()

            Case "Boyfriend"
                BoyfriendSlacksFront()
                BoyfriendSlacksBack()

        End Select

        ' Closure codes 9 and 14 add a fly front and code 16 adds a side gusset. Any other code
        ' adds nothing.
        Select Case udtStyle.LClosure
            Case 9, 14
                FlyFront()
            Case 16
                DrawSideGusset()
        End Select

        ' VB Select Case does not fall through, so the empty Dojo Pants and Yoked cases draw no
        ' waistband. Running Shorts always gets PantWaistband whatever LWaist holds.
        Select Case udtStyleText.LStyle
            Case "Dojo Pants"
            Case "Running Shorts"
                PantWaistband()
            Case "Stretch Yoke"
                StretchYokeWaistband()
            Case "Yoked"
            Case Else
                ' Only waist codes 2, 6, 7 and 5 draw anything. For example, LWaist = 3 leaves the
                ' pattern without a waistband piece.
                Select Case udtStyle.LWaist
                    Case 2
                        PantWaistband()
                    Case 6
                        RibbingWaistband()
                    Case 7
                        DrawSkirtFrontFacing()
                    Case 5
                        DrawDetachedFrontCasing()
                End Select
        End Select

        Select Case udtStyleText.PantsHemline

            Case "Band"
                DrawPantHemBand()
            Case "Godets"
                ' Godets are drawn only for GodetStyle 1 to 3. Four hem types take their width
                ' from RuffleWidth.
                Select Case udtStyle.GodetStyle
                    Case 1
                        TriangleGodet()
                    Case 2
                        SemiCircleGodet()
                    Case 3
                        CircularGodet()
                End Select
            Case "Flounce"
                CircularRuffles(udtSetting.RuffleWidth)
            Case "Ruffles"
                StraightRuffles(udtSetting.RuffleWidth)
            Case "Scallops"
                ScallopedTemplate()
            Case "Points"
                PointedTemplate()
            Case "Handkerchief"
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case "Ribbing"
                PantRibbingHem()
            Case "Pleats"
                KnifePleatedHem(udtSetting.RuffleWidth)
        End Select

        ' The gusset is added regardless of style.
        If udtStyle.PantGusset Then PantGusset()

        If udtGlobal.ShowSloper Then
            PantsSloperFront()
        End If

        ' Or evaluates both operands. When neither condition holds, the canvas stays hidden after
        ' drawing.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
