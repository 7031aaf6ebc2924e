' Drafts the pattern pieces for a blouse or other top in the shared CAD drawing. The style name in
' udtStyleText picks the garment family. Numeric codes in udtStyle (dart, yoke, panel and neckline
' codes) then pick which front and back drafting routines run. Extras that apply to every style
' follow: shirring, trains, hem treatments, straps, tie loop and gusset. The order is fixed: reset
' the body-side counters, hide and clear the drawing, draw the bodice pieces, add the extras, and
' only then show the drawing again.
Imports DevExpress.XtraBars

Imports CADEngineCameo

Imports PLUSManaged


Imports Page = DevExpress.XtraPrinting.Page
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Text
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports System.Data.SqlClient

Partial Module modPatterns

#Region "Blouse"
  ''' <summary>
  ''' Entry point for every top style. If the style name matches no case, no bodice piece is drawn,
  ''' but all the general steps after the style dispatch still run.
  ''' </summary>
  Friend Sub DrawBlouse()

    '*********************************************************************
    '*** Purpose: Initial subroutine for drawing blouse or other top.
    '*** Modified: 7/6/2022
    '*********************************************************************

    giFBodySide = 0
    giBBodySide = 0

    ' The combination-facing flag is computed once, before any piece is drawn.
    gbComboFacing = SetCombinationFacing()
    ' Hiding and clearing the drawing first means each piece is added to an empty, hidden drawing.
    ' It is shown again only under the conditions at the end of the routine.
    gActiveCAD.Visible = False
    gActiveCAD.ClearDrawing()

    ' Example: UStyle "Tank" with PanelStyle 0 runs SheathFront and then SheathTankBack.
    Select Case udtStyleText.UStyle
      Case "Both Sides"
        SheathFrontBothSides()
        SheathBackBothSides()
      Case "Classic", "Tee Shirt", "Sleeveless", "Sweatshirt", "Scarf Wrap"

        ' With a front yoke, YokeSeam picks the yoked front. Seam 3 combined with FDarts 8 gives
        ' the shoulder-princess yoked front. A YokeSeam outside 1 to 5 draws no front piece.
        If udtStyle.FYoke = True Then
          Select Case udtStyle.YokeSeam
            Case 5
              SheathTuxedoYoke()
            Case 4
              SheathNecklineYokeFront()
            Case 1
              SheathChestYokeFront()
            Case 2
              SheathShoulderYokeFront()
            Case 3
              Select Case udtStyle.FDarts
                Case 8
                  SheathShoulderPrincessYokedFront()
                Case Else
                  SheathArmscyeYokeFront()
              End Select

          End Select

          ' For the back, YokeSeam 5 is handled like seam 3, while on the front seam 5 gives the
          ' tuxedo yoke. Seam codes outside 1 to 5 draw no back piece.
          If udtStyle.BYoke = True Then
            Select Case udtStyle.YokeSeam
              Case 4
                SheathNecklineYokeBack()
              Case 1
                SheathChestYokeBack()
              Case 2
                SheathShoulderYokeBack()
              Case 3, 5
                Select Case udtStyle.BDarts
                  Case 1
                    SheathShoulderPrincessYokedBack()
                  Case Else
                    SheathArmscyeYokeBack()
                End Select
            End Select
          Else
            ' Without a back yoke, BDarts 1 to 4 choose a princess variant, and any other value,
            ' including 0, falls through to the plain back. The same BDarts mapping recurs in
            ' several styles below.
            Select Case udtStyle.BDarts
              Case 1
                SheathShoulderPrincessBack()
              Case 2
                SheathArmscyePrincessBack()
              Case 3
                SheathNecklinePrincessBack()
              Case 4
                SheathPrincessPanelBack()
              Case Else
                SheathBack()
            End Select
          End If

        Else
          ' With no front yoke, neckline codes 20 and 33 draw the cowl front and bypass all panel
          ' and back-yoke handling.
          Select Case udtStyle.FNeckline
            Case 20, 33 'cowl
              SheathCowlFront()

              Select Case udtStyle.BDarts
                Case 1
                  SheathShoulderPrincessBack()
                Case 2
                  SheathArmscyePrincessBack()
                Case 3
                  SheathNecklinePrincessBack()
                Case 4
                  SheathPrincessPanelBack()
                Case Else
                  SheathBack()
              End Select
            Case Else

              ' PanelStyle 1 gives the cross panel. PanelStyle 2 gives ruching, with InsetPanel 2
              ' choosing side ruching over the inset. A PanelStyle above 2 draws no front piece.
              If udtStyle.PanelStyle > 0 Then
                Select Case udtStyle.PanelStyle
                  Case 1
                    SheathCrossPanelFront()
                  Case 2
                    Select Case udtStyle.InsetPanel
                      Case 2
                        SheathRuchedSideFront()
                      Case Else
                        SheathRuchedInsetFront()
                    End Select
                End Select
              Else
                ' FDarts 8, 9, 12 and 13 select the princess-seam fronts, and every other dart
                ' code draws the plain front.
                Select Case udtStyle.FDarts
                  Case 8
                    SheathShoulderPrincessFront()
                  Case 9
                    SheathArmscyePrincessFront()
                  Case 12
                    SheathNecklinePrincessFront()
                  Case 13
                    SheathPrincessPanelFront()
                  Case Else
                    SheathFront()
                End Select
              End If

              ' Here the back yoke covers YokeSeam 1 to 4 only, so seam 5 draws no back. When
              ' PanelStyle is 2 and InsetPanel is 2 (ruched side front), no back piece is drawn in
              ' this branch.
              If udtStyle.BYoke = True Then
                Select Case udtStyle.YokeSeam
                  Case 4
                    SheathNecklineYokeBack()
                  Case 1
                    SheathChestYokeBack()
                  Case 2
                    SheathShoulderYokeBack()
                  Case 3
                    SheathArmscyeYokeBack()
                End Select
              ElseIf udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 2 Then
                'nothing

              Else
                Select Case udtStyle.BDarts
                  Case 1
                    SheathShoulderPrincessBack()
                  Case 2
                    SheathArmscyePrincessBack()
                  Case 3
                    SheathNecklinePrincessBack()
                  Case 4
                    SheathPrincessPanelBack()
                  Case Else
                    SheathBack()
                End Select
              End If
          End Select
        End If
        ' Sweatshirts add a ribbing hem here. RibbingHem can run again below if HemlineTreatment
        ' is "Ribbing".
        If udtStyleText.UStyle = "Sweatshirt" Then RibbingHem()

        'general
      Case "Mock Wrap"
        SheathMockWrapFront()
        ' BDarts 0 and 5 to 9 draw the plain back. Because there is no Case Else, a value above 9
        ' or below 0 draws no back piece.
        Select Case udtStyle.BDarts
          Case 0, 5 To 9
            SheathBack()
          Case 1
            SheathShoulderPrincessBack()
          Case 2
            SheathArmscyePrincessBack()
          Case 3
            SheathNecklinePrincessBack()
          Case 4
            SheathPrincessPanelBack()
        End Select
      Case "Wrap Dress"

        ' FDarts 0 gives the undarted wrap and 9 the armscye princess wrap. Any other code,
        ' including 10, gives the side-dart wrap.
        Select Case udtStyle.FDarts
          Case 0
            SheathWrapNoDartsFront()
          Case 9
            SheathWrapArmscyePrincessFront()
          Case Else
            SheathWrapSideDartFront()
        End Select

        ' Dart code 10 leaves the wrap dress without a back piece.
        If udtStyle.FDarts <> 10 Then
          Select Case udtStyle.BDarts
            Case 1
              SheathShoulderPrincessBack()
            Case 2
              SheathArmscyePrincessBack()
            Case 3
              SheathNecklinePrincessBack()
            Case 4
              SheathPrincessPanelBack()
            Case Else
              SheathBack()
          End Select
        End If

        ' The strap style is written into the shared style record just before StraightStraps runs,
        ' replacing whatever value it held.
        udtStyle.StrapStyle = 1

        StraightStraps()

      Case "Side Placket"
        SheathFront()
        SheathBack()

      Case "Tank"

        ' Inset panel codes 1 and 3 draw a matching front and back. The tank back is still drawn
        ' afterwards in every case, including PanelStyle above 2, where no front is drawn.
        If udtStyle.PanelStyle > 0 Then
          Select Case udtStyle.PanelStyle
            Case 1
              SheathCrossPanelFront()
            Case 2
              Select Case udtStyle.InsetPanel
                Case 1
                  SheathRuchedInsetFront()
                  SheathRuchedInsetBack()
                Case 2
                  SheathRuchedSideFront()
                Case 3
                  SheathInsetPanelFront()
                  SheathInsetPanelBack()
              End Select
          End Select
        Else
          SheathFront()
        End If

        SheathTankBack()

      Case "Ballerina"
        ' Only a front piece is drafted for this style in this routine.
        SheathBallerinaFront()
      Case "One Shoulder"
        SheathOneShoulderFront()
        SheathOneShoulderBack()
      Case "Criss Cross"

        ' FDarts 1 selects the darted criss-cross front, and all other codes the undarted one.
        Select Case udtStyle.FDarts
          Case 1
            SheathCrissCrossFront()
          Case Else
            SheathCrissCrossNoDarts()
        End Select

        Select Case udtStyle.BDarts
          Case 0, 5 To 9
            SheathBack()
          Case 1
            SheathShoulderPrincessBack()
          Case 2
            SheathArmscyePrincessBack()
          Case 3
            SheathNecklinePrincessBack()
          Case 4
            SheathPrincessPanelBack()
        End Select

        'tops
      Case "Warm Up"
        ' Each of these top styles drafts only its front piece in this routine.
        WarmUpFront()
      Case "Ribbing Inset"
        InsetTopFront()
      Case "Oversized Tunic"
        OversizedShirtFront()
      Case "Pleated Tunic"
        PleatedTunicFront()
      Case "Hanky Hem Top"
        HandkerchiefShirtFront()
      Case "Yoga Top"
        YogaShirtFront()
      Case "Twist"
        SheathTwistTopFront()
        ' The back uses the standard BDarts mapping, with a plain back for any unlisted code.
        Select Case udtStyle.BDarts
          Case 1
            SheathShoulderPrincessBack()
          Case 2
            SheathArmscyePrincessBack()
          Case 3
            SheathNecklinePrincessBack()
          Case 4
            SheathPrincessPanelBack()
          Case Else
            SheathBack()
        End Select

        'shaped
      Case "Deco"
        SheathDecoFront()
        ' As with Mock Wrap, a BDarts value outside 0 to 9 draws no back piece.
        Select Case udtStyle.BDarts
          Case 0, 5 To 9
            SheathBack()
          Case 1
            SheathShoulderPrincessBack()
          Case 2
            SheathArmscyePrincessBack()
          Case 3
            SheathNecklinePrincessBack()
          Case 4
            SheathPrincessPanelBack()
        End Select

        'formals
      Case "Ballet"
        ' Off-shoulder front and back each have an armscye-princess variant, FDarts 9 for the
        ' front and BDarts 2 for the back. Straps use style 2.
        Select Case udtStyle.FDarts
          Case 9
            SheathOffShoulderArmscyePrincessFront()
          Case Else
            SheathOffShoulderFront()
        End Select

        Select Case udtStyle.BDarts
          Case 2
            SheathOffShoulderArmscyePrincessBack()
          Case Else
            SheathOffShoulderBack()
        End Select

        udtStyle.StrapStyle = 2

        StraightStraps()
      Case "Sundress"
        ' Either yoke flag selects the yoked front, and no back is drawn here. Neckline 22 skips
        ' straps at this point, but the neckline check after the style dispatch still draws
        ' style-2 straps for neckline 22.
        If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
          SundressYokedFront()
        Else
          SundressSheathFront()
        End If
        udtStyle.StrapStyle = 2
        If udtStyle.FNeckline <> 22 Then StraightStraps()
      Case "Halter"
        Select Case udtStyle.FDarts
          Case 4, 5
            ' FDarts 4 and 5 select the darted halter, 9 the armscye princess, and any other code
            ' the plain halter.
            HalterSheathFrontDarts()
          Case 9
            HalterSheathArmscyePrincessFront()
          Case Else
            HalterSheathFront()
        End Select

        ' The halter tie is drafted for every neckline except codes 11 and 12.
        If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then HalterTie()

      Case "Peplum"
        Select Case udtStyle.FDarts
          ' FDarts 4 to 7 all share the darted peplum front. The princess codes follow the same
          ' numbering as the sheath fronts.
          Case 4 To 7
            PeplumFrontDarts()
          Case 8
            PeplumShoulderPrincessFront()
          Case 9
            PeplumArmscyePrincessFront()
          Case 12
            PeplumNecklinePrincessFront()
          Case 13
            PeplumPrincessPanelFront()
          Case Else
            PeplumFront()
        End Select

        Select Case udtStyle.BDarts
          Case 1
            PeplumShoulderPrincessBack()
          Case 2
            PeplumArmscyePrincessBack()
          Case 3
            PeplumNecklinePrincessBack()
          Case 4
            PeplumPrincessPanelBack()
          Case Else
            PeplumBack()
        End Select

        ' A shirred peplum adds a shirring template of the finished length. A shirred HemShape
        ' after the dispatch can add a second one.
        If udtStyleText.PeplumStyle = "Shirred" Then ShirringTemplate(udtSetting.FinLength)
      Case "Dolman"
        ' With a front yoke, the panel style is ignored and only FDarts 8 changes the front.
        If udtStyle.FYoke = True Then
          Select Case udtStyle.FDarts
            Case 8
              SheathYokedDolmanPrincessFront()
            Case Else
              SheathYokedDolmanFront()
          End Select
        Else

          If udtStyle.PanelStyle > 0 Then
            Select Case udtStyle.PanelStyle
              Case 2
                SheathRuchedInsetBack()
              Case Else
                SheathDolmanCrossPanelFront()
            End Select
          Else
            Select Case udtStyle.FDarts
              Case 8
                SheathDolmanShoulderPrincessFront()
              Case Else
                SheathDolmanFront()
            End Select
          End If
        End If


        ' PanelStyle 2 draws no back here. Otherwise the back yoke flag and BDarts 1 choose among
        ' the four dolman backs.
        If udtStyle.PanelStyle = 2 Then
          'skip
        ElseIf udtStyle.BYoke = True Then
          Select Case udtStyle.BDarts
            Case 1
              SheathYokedDolmanPrincessBack()
            Case Else
              SheathYokedDolmanBack()
          End Select
        Else
          Select Case udtStyle.BDarts
            Case 1
              SheathDolmanShoulderPrincessBack()
            Case Else
              SheathDolmanBack()
          End Select
        End If

      Case "Raglan"
        ' Only the raglan front is drafted in this routine.
        SheathRaglanFront()
      Case "Kimono"
        ' Both branches choose the same kimono front and back by dart code. The panel codes are
        ' consulted only when there is no front yoke.
        If udtStyle.FYoke = True Then

          Select Case udtStyle.FDarts
            Case 8
              SheathKimonoShoulderPrincessFront()
            Case Else
              SheathKimonoFront()
          End Select

          Select Case udtStyle.BDarts
            Case 1
              SheathKimonoShoulderPrincessBack()
            Case Else
              SheathKimonoBack()
          End Select

        Else

          If udtStyle.PanelStyle > 0 Then
            Select Case udtStyle.PanelStyle
              Case 2
                SheathRuchedInsetBack()
              Case Else
                SheathKimonoCrossPanelFront()
            End Select
          Else
            Select Case udtStyle.FDarts
              Case 8
                SheathKimonoShoulderPrincessFront()
              Case Else
                SheathKimonoFront()
            End Select
          End If


          ' PanelStyle 2 leaves out the kimono back.
          If udtStyle.PanelStyle = 2 Then
            'nothing
          Else

            Select Case udtStyle.BDarts
              Case 1
                SheathKimonoShoulderPrincessBack()
              Case Else
                SheathKimonoBack()
            End Select
          End If


        End If

      Case "Puzzle"
        SheathPuzzleFront()
        ' The back follows the standard BDarts mapping.
        Select Case udtStyle.BDarts
          Case 1
            SheathShoulderPrincessBack()
          Case 2
            SheathArmscyePrincessBack()
          Case 3
            SheathNecklinePrincessBack()
          Case 4
            SheathPrincessPanelBack()
          Case Else
            SheathBack()
        End Select

      Case "Shoulder Cut Out"
        ' These styles always draw their own paired front and back, whatever the dart codes.
        SheathShoulderCutOutFront()
        SheathShoulderCutOutBack()
      Case "Shoulder Drape"
        SheathShoulderDrapeFront()
        SheathShoulderDrapeBack()
      Case "Bandeau"

        ' Dart code 8 front and code 1 back select the shoulder-princess bandeau pieces.
        Select Case udtStyle.FDarts
          Case 8
            SheathBandeauShoulderPrincessFront()
          Case Else
            SheathBandeauFront()
        End Select

        Select Case udtStyle.BDarts
          Case 1
            SheathBandeauShoulderPrincessBack()
          Case Else
            SheathBandeauBack()
        End Select

      Case "Strapped"

        ' FDarts 9 and 5 select the princess and darted fronts, and BDarts 2 the princess back.
        ' Straps for this style are drawn after the hem treatments.
        Select Case udtStyle.FDarts
          Case 9
            StrappedSheathArmscyePrincessFront()
          Case 5
            StrappedSheathFrontDarts()
          Case Else
            StrappedSheathFront()
        End Select

        Select Case udtStyle.BDarts
          Case 2
            StrappedSheathArmscyePrincessBack()
          Case Else
            StrappedSheathBack()
        End Select

      Case "Chemise"
        ChemiseReine()

    End Select
    ' Shirring by HemShape applies to every style, independently of the peplum shirring above.
    If udtStyleText.HemShape = "Shirred" Then ShirringTemplate(udtSetting.FinLength)

    'general processing
    Select Case udtStyleText.TrainStyle
      ' A detachable train is drawn as its own piece. A godet train uses GodetStyle 1 to 3, and
      ' any other value draws no train.
      Case "Detachable"
        DrawTrain()
      Case "Godet"

        Select Case udtStyle.GodetStyle
          Case 1
            DrawTrainTriangleGodet()
          Case 2
            DrawTrainSemiCircleGodet()
          Case 3
            DrawTrainCircularGodet()
        End Select
    End Select

    ' The numeric treatment code only gates this block. The text name then picks the treatment,
    ' and an unmatched name adds nothing.
    If udtStyle.HemlineTreatment > 0 Then

      ' The ruffle length is the front hemline plus the back hemline as they stand after the
      ' bodice routines ran. For example, 30 plus 32 gives 62.
      gdRuffleLength = gdFHemline + gdBHemline

      Select Case udtStyleText.HemlineTreatment
        Case "Ruffle"
          StraightRuffles(udtSetting.RuffleWidth)
        Case "Flounce"
          CircularRuffles(udtSetting.RuffleWidth)
        Case "Graduated"
          OffsetFlounceHemline()
        Case "Scallops"
          ScallopedTemplate()
        Case "Points"
          PointedTemplate()
        Case "Godets"

          Select Case udtStyle.GodetStyle
            Case 1
              TriangleGodet()
            Case 2
              SemiCircleGodet()
            Case 3
              CircularGodet()
          End Select

        Case "Handkerchief"
          HandkerchiefFlounce(udtSetting.RuffleWidth)
        Case "Ribbing"
          RibbingHem()
        Case "Pleats"
          KnifePleatedHem(udtSetting.RuffleWidth)
        Case "Band"
          HemBand()
      End Select
    End If

    ' Strapped tops get style-1 straps here. For other styles, necklines 13, 22 and 23 force
    ' style-2 straps. For Wrap Dress, Ballet or Sundress this can call StraightStraps a second
    ' time.
    If udtStyleText.UStyle = "Strapped" Then
      udtStyle.StrapStyle = 1
      StraightStraps()
    Else

      Select Case udtStyle.FNeckline
        Case 13, 22, 23
          udtStyle.StrapStyle = 2
          StraightStraps()
      End Select
    End If

    If udtStyle.FYoke = True Then

      ' The tie-front loop is drawn only when there is a front yoke and YokeStyle is 4.
      If udtStyle.YokeStyle = 4 Then TieFrontLoop()
    End If

    ' Back closure code 2 adds a centre-back gusset, and other closure codes add nothing.
    Select Case udtStyle.BClosure
      Case 2
        CenterBackGusset()
    End Select

    'FURTHER PROCESSING
    If udtGlobal.ShowSloper = True Then GetSloperArmDrop()

    ' The drawing becomes visible only for interface style 1 or outside release mode. Otherwise it
    ' stays hidden when this routine returns.
    If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
      gActiveCAD.Visible = True
    End If

  End Sub

#End Region

End Module
