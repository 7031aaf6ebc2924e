' Draws pattern markings (hem and seam allowance corners, notches, grainlines, dart legs, symbols)
' into the active CAD drawing, and moves, flips, scales, rotates and relayers whole pattern
' pieces. Most drawing helpers add one line, arc or circle through AddLineBP, AddArcBP or
' AddCircleBP, then read gActiveCAD.Last into es and pass es to SetCurrentEntity and SetColor,
' which is why each add is followed at once by that step. Layer-wide routines share one sequence:
' preview off, deselect, filter the selection to a layer, select all, act, then clear the filter,
' deselect, redraw or zoom, and turn preview back on. The hem and offset routines read the global
' style, setting and measurement records together with the garment-type and component flags to
' choose which marks to draw and how far to move pieces apart. Module-level scratch points and
' HemAllowance are shared by the two Finish routines, which refill HemAllowance on every call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms
Imports ElraDor.modGlobals

Module modMarkings
    ''' <summary>
    ''' Shared holder for the Boolean results of gActiveCAD calls. Several routines declare a local
    ''' bReturnVal that hides this field. The routines that branch on it do so only right after
    ''' SelectAll has set it.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch endpoints reused by FinishFrontSeamAllowances and FinishBackHemAllowances to build
    ''' each hem corner segment before calling the draw helpers. Routines that take parameters named
    ''' dpP0 or dpP1 work on those parameters, not on these fields.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    ''' <summary>
    ''' Hem depth for the current Finish call. Both Finish routines refill it through
    ''' GetHemAllowance on entry, so a branch that replaces it with udtSetting.SeamAll affects only
    ''' the rest of that call.
    ''' </summary>
    Dim HemAllowance As Double = 0

    '-------------------------------------------------------------------------------
    ' FinishFrontSeamAllowances
    '-------------------------------------------------------------------------------
    Friend Sub FinishFrontSeamAllowances(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal FExtension As Double)
        ' Refresh the hem depth first. Every branch below offsets points by HemAllowance toward
        ' smaller Y, and a value left from an earlier call, possibly overwritten with SeamAll,
        ' would give the wrong depth.
        Call GetHemAllowance(HemAllowance)

        ' The closure code picks how the centre-front hem corner is drawn. Codes 0 and 6 depend on
        ' the neckline; 2 and 17 use FExtension as an absolute X; 3, 4, 5, 8 and 11 add FExtension
        ' to CfHem.X; 12 splits the bottom edge in two. Any other code draws nothing.
        Select Case udtStyle.UClosure
            Case 0, 6
                ' For the listed neckline codes the corner is drawn one seam allowance to the +X
                ' side of the centre-front hem. Every other neckline may instead get centre-front
                ' marks in the Case Else below.
                Select Case udtStyle.FNeckline
                    Case 9, 10, 15, 18, 40, 45, 46, 50, 51, 56, 59
                        Select Case udtStyleText.UStyle
                            ' Crop styles fall into an empty case, so no hem corner is drawn for
                            ' them.
                            Case "Crop Top", "Cropped"
                            Case Else
                                ' Vertical edge of the corner, running from hem level down by
                                ' HemAllowance at CfHem.X + SeamAll. With CfHem (0,0), SeamAll
                                ' 0.625 and HemAllowance 2 it runs from (0.625,0) to (0.625,-2).
                                dpP0.x = CfHem.X + udtSetting.SeamAll
                                dpP0.y = CfHem.Y
                                dpP1.x = CfHem.X + udtSetting.SeamAll
                                dpP1.y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)

                                ' Bottom edge closing the corner, running from the centre-front
                                ' line to the vertical edge: (0,-2) to (0.625,-2) with the numbers
                                ' above.
                                dpP0.x = CfHem.X
                                dpP0.y = CfHem.Y - HemAllowance
                                dpP1.x = CfHem.X + udtSetting.SeamAll
                                dpP1.y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                        End Select

                    Case Else
                        ' Not applies to the whole comparison because = binds tighter than Not, so
                        ' only slopers are skipped.
                        If Not giGarmentType = gtSloper Then
                            Select Case udtStyleText.UStyle
                                ' Only the Curved Yokes upper style draws centre-front marks here.
                                ' All other styles draw nothing in this branch.
                                Case "Curved Yokes"
                                    Select Case udtStyleText.LStyle
                                        Case "Front Inset Panel"
                                            ' With a Front Inset Panel lower style the hem mark is
                                            ' shortened to one seam allowance instead of the hem
                                            ' depth. GetHemAllowance restores the normal value on
                                            ' the next call.
                                            HemAllowance = udtSetting.SeamAll
                                    End Select
                                    ' A short centre-front mark runs from the neck point SeamAll
                                    ' toward larger Y. A second one runs from the hem HemAllowance
                                    ' toward smaller Y. Both go through DrawCF, so they take the
                                    ' marking colour rather than the hem seam colour.
                                    dpP1.x = CfNeckPt.X
                                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                    Call DrawCF(CfNeckPt, dpP1)
                                    dpP1.x = CfHem.X
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawCF(CfHem, dpP1)
                            End Select
                        End If
                End Select

            ' Here FExtension is an absolute X, not an offset from CfHem.X. The vertical edge sits
            ' at FExtension + SeamAll, and the bottom edge spans from FExtension to it. With
            ' FExtension 1.5, SeamAll 0.625 and HemAllowance 2 the vertical edge is at x 2.125,
            ' running from CfHem.Y down 2, and the bottom edge runs from x 1.5 to 2.125 at that
            ' depth.
            Case 2, 17
                dpP0.x = FExtension + udtSetting.SeamAll
                dpP0.y = CfHem.Y
                dpP1.x = FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = FExtension
                dpP0.y = CfHem.Y - HemAllowance
                dpP1.x = FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

            ' These closures add the extension to CfHem.X, and the bottom edge runs the full width
            ' from the centre front. With CfHem (0,0), FExtension 1.5, SeamAll 0.625 and
            ' HemAllowance 2 the bottom edge is (0,-2) to (2.125,-2), and the vertical edge stands
            ' at x 2.125 from y 0 to -2.
            Case 3, 4, 5, 8, 11
                dpP0.x = CfHem.X
                dpP0.y = CfHem.Y - HemAllowance
                dpP1.x = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = CfHem.X + FExtension + udtSetting.SeamAll
                dpP0.y = CfHem.Y
                dpP1.x = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

            ' Same vertical edge as codes 2 and 17, but the bottom edge is drawn in two pieces:
            ' CfHem.X to FExtension, then FExtension to FExtension + SeamAll. This leaves a
            ' separate segment end exactly at the extension line. With the numbers above the
            ' pieces are 0 to 1.5 and 1.5 to 2.125.
            Case 12 'Button extension
                dpP0.x = FExtension + udtSetting.SeamAll
                dpP0.y = CfHem.Y
                dpP1.x = FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = CfHem.X
                dpP0.y = CfHem.Y - HemAllowance
                dpP1.x = FExtension
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.x = FExtension
                dpP0.y = CfHem.Y - HemAllowance
                dpP1.x = FExtension + udtSetting.SeamAll
                dpP1.y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

        End Select

    End Sub

    '-------------------------------------------------------------------------------
    ' FinishBackHemAllowances
    '-------------------------------------------------------------------------------
    Friend Sub FinishBackHemAllowances(ByVal CbNeckPt As Point2d, ByVal CbHem As Point2d, ByVal BExtension As Double)
        ' Refill the hem depth. The BClosure 1 to 4 branch and the Zig Zag Yoke path may replace
        ' it with SeamAll when HemShape is 2.
        Call GetHemAllowance(HemAllowance)

        ' The back closure code picks the branch. Code 0 draws a mirrored corner or centre-back
        ' marks. Codes 1 to 4 draw only for some slopers and for the Zig Zag Yoke lower style. Any
        ' other code draws nothing.
        Select Case udtStyle.BClosure
            Case 0
                ' Back dart code 8 gets a hem corner mirrored to the -X side of centre back and
                ' returns at once, so none of the neckline or centre-back marks further down are
                ' drawn.
                Select Case udtStyle.BDarts
                    Case 8
                        ' With CbHem (0,0), SeamAll 0.625 and HemAllowance 2 the vertical edge
                        ' runs (-0.625,0) to (-0.625,-2), and the bottom edge runs (-0.625,-2) to
                        ' (0,-2).
                        dpP0.x = CbHem.X - udtSetting.SeamAll
                        dpP0.y = CbHem.Y
                        dpP1.x = CbHem.X - udtSetting.SeamAll
                        dpP1.y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)

                        dpP0.x = CbHem.X - udtSetting.SeamAll
                        dpP0.y = CbHem.Y - HemAllowance
                        dpP1.x = CbHem.X
                        dpP1.y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                        Exit Sub
                End Select

                ' The listed back neckline codes get the same mirrored corner as dart code 8 and
                ' also return early, before the centre-back marks.
                Select Case udtStyle.BNeckline
                    Case 7, 14, 35
                        dpP0.x = CbHem.X - udtSetting.SeamAll
                        dpP0.y = CbHem.Y
                        dpP1.x = CbHem.X - udtSetting.SeamAll
                        dpP1.y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)

                        dpP0.x = CbHem.X - udtSetting.SeamAll
                        dpP0.y = CbHem.Y - HemAllowance
                        dpP1.x = CbHem.X
                        dpP1.y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                        Exit Sub
                End Select

                ' Neck mark one seam allowance long, drawn in the hem seam colour. It is skipped
                ' for jumpsuits and whenever a centre-back box pleat, a kick pleat or HemShape 2
                ' is set. Not covers the whole comparison in each test because = binds tighter.
                If Not giGarmentType = gtJumpsuit Then
                    If Not udtStyle.CbBoxPleat And Not udtStyle.BKickPleat And Not udtStyle.HemShape = 2 Then
                        dpP1.x = CbNeckPt.X
                        dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                        Call DrawHemlineSeam(CbNeckPt, dpP1)
                    End If
                End If

                ' Centre-back hem mark. With no hemline treatment, HemShape codes 1, 4 and 11 also
                ' need no kick pleat and a non-jumpsuit garment, while other shapes always get it
                ' unless a box pleat is set. With any other treatment, only the box pleat
                ' suppresses it.
                If udtStyleText.HemlineTreatment = "None" Then
                    If Not udtStyle.CbBoxPleat Then
                        Select Case udtStyle.HemShape
                            Case 1, 4, 11 ' Princess, Narrowing Sheath, Contoured Slim
                                If Not udtStyle.BKickPleat And Not giGarmentType = gtJumpsuit Then
                                    dpP1.x = CbHem.X
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    Call DrawHemlineSeam(CbHem, dpP1)
                                End If
                            Case Else
                                dpP1.x = CbHem.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                Call DrawHemlineSeam(CbHem, dpP1)
                        End Select
                    End If
                Else
                    If Not udtStyle.CbBoxPleat Then
                        dpP1.x = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(CbHem, dpP1)
                    End If
                End If


            Case 1, 2, 3, 4
                ' HemShape 2 shortens the hem depth to one seam allowance for the rest of this
                ' call.
                If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll
                Select Case giGarmentType
                    ' Dresses and jumpsuits fall into an empty case and draw nothing here.
                    Case gtDress, gtJumpsuit
                    Case gtSloper
                        ' Fitting Dress and Strapless Dress slopers get a horizontal centre-back
                        ' line one seam allowance long toward -X at hem level.
                        Select Case udtStyleText.UStyle
                            Case "Fitting Dress", "Strapless Dress"
                                dpP1.x = CbHem.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y
                                Call DrawCB(CbHem, dpP1)
                        End Select

                        ' Fitting Dress also gets a vertical line at CbHem.X - SeamAll from hem
                        ' level to neck level and a line back to the neck point. With the hem line
                        ' above, these form three sides of the allowance. With CbHem (0,0),
                        ' CbNeckPt (0,16) and SeamAll 0.625 the added lines are
                        ' (-0.625,0)-(-0.625,16) and (-0.625,16)-(0,16).
                        Select Case udtStyleText.UStyle
                            Case "Fitting Dress"
                                dpP0.x = CbHem.X - udtSetting.SeamAll
                                dpP0.y = CbHem.Y
                                dpP1.x = CbHem.X - udtSetting.SeamAll
                                dpP1.y = CbNeckPt.Y
                                Call DrawCB(dpP0, dpP1)
                                dpP0.x = CbHem.X - udtSetting.SeamAll
                                dpP0.y = CbNeckPt.Y
                                Call DrawCB(dpP0, CbNeckPt)
                        End Select

                    Case Else
                        ' Only the Zig Zag Yoke lower style with no hemline treatment draws here.
                        ' The corner sits at CbNeckPt.X - BExtension, shifted by SeamAll toward +X
                        ' when giBBodySide is 1 and toward -X otherwise.
                        Select Case udtStyleText.LStyle
                            Case "Zig Zag Yoke"
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll
                                    Select Case giBBodySide
                                        Case 1
                                            ' Example for side 1 with CbHem (0,0), CbNeckPt.X 0,
                                            ' BExtension 1.5, SeamAll 0.625 and HemAllowance 2:
                                            ' the corner X is -0.875. That gives a bottom edge
                                            ' from (0,-2) to (-0.875,-2) and a vertical edge at x
                                            ' -0.875 from 0 to -2.
                                            dpP0.x = CbHem.X
                                            dpP0.y = CbHem.Y - HemAllowance
                                            dpP1.x = CbNeckPt.X - BExtension + udtSetting.SeamAll
                                            dpP1.y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)

                                            dpP0.x = CbNeckPt.X - BExtension + udtSetting.SeamAll
                                            dpP0.y = CbHem.Y
                                            dpP1.x = dpP0.x
                                            dpP1.y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)

                                        Case Else
                                            ' The same numbers on the other side give a corner X
                                            ' of -2.125, so the bottom edge spans (0,-2) to
                                            ' (-2.125,-2).
                                            dpP0.x = CbHem.X
                                            dpP0.y = CbHem.Y - HemAllowance
                                            dpP1.x = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP1.y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)

                                            dpP0.x = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP0.y = CbHem.Y
                                            dpP1.x = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP1.y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                    End Select
                                End If
                        End Select
                End Select
        End Select

    End Sub

    '-------------------------------------------------------------------------------
    ' GetSeparatePiecesFrontOffset
    '-------------------------------------------------------------------------------
    Friend Sub GetSeparatePiecesFrontOffset(ByRef dpOffset As Point2d)
        ' Writes into dpOffset how far to move the front pieces, chosen by garment type, lower
        ' style, yoke code and hemline sweep. dpOffset is ByRef and no branch resets it first, so
        ' any combination not matched leaves the caller's value untouched.
        Select Case giGarmentType
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        Select Case udtStyle.LYoke
                            ' Skirt yoke code 7 shifts only in Y, by a third of the finished
                            ' length: FinLength 24 gives y = -8 and x = 0.
                            Case 7
                                dpOffset.x = 0
                                dpOffset.y = -udtSetting.FinLength / 3

                            ' Yoke code 5 moves by -(3 + HemFlare) in X and by the full finished
                            ' length in Y.
                            Case 5
                                dpOffset.x = -(3 + udtSetting.HemFlare)
                                dpOffset.y = udtSetting.FinLength
                            Case Else
                                ' Other yokes use the sweep code. Codes 1 and 3 move x by -3; code
                                ' 2 moves it by -(3 + HemFlare), so HemFlare 1.5 gives -4.5. Any
                                ' other sweep leaves dpOffset as passed in.
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        dpOffset.x = -3
                                        dpOffset.y = 0

                                    Case 2
                                        dpOffset.x = -(3 + udtSetting.HemFlare)
                                        dpOffset.y = 0
                                End Select
                        End Select

                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                dpOffset.x = -3
                                dpOffset.y = 0

                            Case 2
                                dpOffset.x = -(3 + udtSetting.HemFlare)
                                dpOffset.y = 0
                        End Select
                End Select

            Case gtDress, gtJumpsuit
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        Select Case udtStyle.LYoke
                            ' Unlike skirts, dresses and jumpsuits with yoke code 7 move by the
                            ' whole finished length: FinLength 40 gives y = -40.
                            Case 7
                                dpOffset.x = 0
                                dpOffset.y = -udtSetting.FinLength

                            Case 5
                                dpOffset.x = -(3 + udtSetting.HemFlare)
                                dpOffset.y = udtSetting.FinLength
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        dpOffset.x = -3
                                        dpOffset.y = 0

                                    Case 2
                                        dpOffset.x = -(3 + udtSetting.HemFlare)
                                        dpOffset.y = 0
                                End Select
                        End Select

                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                dpOffset.x = -3
                                dpOffset.y = 0

                            Case 2
                                dpOffset.x = -(3 + udtSetting.HemFlare)
                                dpOffset.y = 0
                        End Select

                End Select

            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        dpOffset.x = -3
                        dpOffset.y = 0

                    Case 2
                        dpOffset.x = -(3 + udtSetting.HemFlare)
                        dpOffset.y = 0
                End Select
        End Select

        ' The side-seam box pleat adds to whatever x was chosen above, including an untouched
        ' incoming value. With x = -4.5 and PleatWidth 2 the result is -4.5 - 3 = -7.5.
        If udtStyle.SsBoxPleat Then dpOffset.x = dpOffset.x - (udtSetting.PleatWidth + 1)

    End Sub

    '-------------------------------------------------------------------------------
    ' GetSeparatePiecesBackOffset
    '-------------------------------------------------------------------------------
    Friend Sub GetSeparatePiecesBackOffset(ByRef dpOffset As Point2d)
        Dim dHip As Double = Nothing, dBustLength As Double = Nothing

        ' GetHip supplies dHip, the base spacing for most of the branches below.
        Call GetHip(dHip, dBustLength)

        ' Computes a horizontal spacing for back pieces. Every branch that assigns sets y to 0 and
        ' x to the negation of a width. Combinations not matched leave dpOffset as passed in.
        ' Three later Select blocks can replace the result, and the last one that matches wins.
        Select Case giGarmentType
            Case gtSkirt
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                ' Two gores spread by the hip plus four flares; other gore counts
                                ' by the hip plus one and a half flares. With dHip 20 and HemFlare
                                ' 2 that gives -28 or -23.
                                Select Case udtStyle.NumGores
                                    Case 2
                                        dpOffset.x = -(dHip + udtSetting.HemFlare * 4)
                                        dpOffset.y = 0
                                    Case Else
                                        dpOffset.x = -(dHip + udtSetting.HemFlare * 1.5)
                                        dpOffset.y = 0
                                End Select

                            Case Else
                                ' Other flared skirt styles use hip plus one flare: dHip 20 and
                                ' HemFlare 2 give -22.
                                dpOffset.x = -(dHip + udtSetting.HemFlare)
                                dpOffset.y = 0
                        End Select

                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                Select Case udtStyle.NumGores
                                    Case 2
                                        dpOffset.x = -dHip
                                        dpOffset.y = 0
                                    Case Else
                                        dpOffset.x = -dHip / 2
                                        dpOffset.y = 0
                                End Select

                            Case "Gathered"
                                ' Gathered skirts are spaced by SkirtGathers times (WaistCir +
                                ' WaistEase), divided by 3. With 2, 28 and 1 that is -2 × 29 / 3 ≈
                                ' -19.33.
                                dpOffset.x = -udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 3
                                dpOffset.y = 0

                            Case Else
                                dpOffset.x = -dHip / 2
                                dpOffset.y = 0

                        End Select
                End Select

                ' The side-seam box pleat widens the skirt gap: gored styles by four pleat widths,
                ' others by one pleat width plus 2. Starting from -28 with PleatWidth 3, gored
                ' gives -40 and others give -33.
                If udtStyle.SsBoxPleat Then
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            dpOffset.x = dpOffset.x - udtSetting.PleatWidth * 4
                        Case Else
                            dpOffset.x = dpOffset.x - (udtSetting.PleatWidth + 2)
                    End Select
                End If


            Case gtJumpsuit
                ' Jumpsuit spacing depends only on the front dart code: a fixed -6 or -10, four
                ' flares for code 11, and -4 otherwise.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        dpOffset.x = -6
                        dpOffset.y = 0

                    Case 13
                        dpOffset.x = -10
                        dpOffset.y = 0

                    Case 11
                        dpOffset.x = -udtSetting.HemFlare * 4
                        dpOffset.y = 0

                    Case Else
                        dpOffset.x = -4
                        dpOffset.y = 0
                End Select

                ' Overalls replace whatever the dart code chose with a fixed -5.
                Select Case udtStyleText.UStyle
                    Case "Overalls"
                        dpOffset.x = -5
                        dpOffset.y = 0
                End Select


            Case gtDress
                ' Component flag 5 uses the same gored, gathered and hip-based rules as skirts.
                ' Any other flag falls back to the dart-code spacing used for jumpsuits, with Deco
                ' styles at -6 instead of -4.
                Select Case giComponentFlag
                    Case 5
                        ' Under component flag 5, sweep codes other than 2 take the non-flared
                        ' path. In this garment branch, only gored styles on that path receive the
                        ' box-pleat widening.
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                Select Case udtStyleText.LStyle
                                    Case "Gored"
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                dpOffset.x = -(dHip + udtSetting.HemFlare * 4)
                                                dpOffset.y = 0
                                            Case Else
                                                dpOffset.x = -(dHip + udtSetting.HemFlare * 1.5)
                                                dpOffset.y = 0
                                        End Select

                                    Case Else
                                        dpOffset.x = -(dHip + udtSetting.HemFlare)
                                        dpOffset.y = 0
                                End Select

                            Case Else

                                Select Case udtStyleText.LStyle
                                    Case "Gored"
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                dpOffset.x = -dHip
                                                dpOffset.y = 0
                                            Case Else
                                                dpOffset.x = -dHip / 2
                                                dpOffset.y = 0
                                        End Select

                                        ' Gored dresses with a side-seam box pleat add four pleat
                                        ' widths: with dHip 20 and PleatWidth 2 this is -10 - 8 =
                                        ' -18.
                                        If udtStyle.SsBoxPleat Then dpOffset.x = dpOffset.x - udtSetting.PleatWidth * 4

                                    Case "Gathered"
                                        dpOffset.x = -udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 3
                                        dpOffset.y = 0

                                    Case Else
                                        dpOffset.x = -dHip / 2
                                        dpOffset.y = 0
                                End Select

                        End Select

                    Case Else
                        Select Case udtStyle.FDarts
                            Case 8, 9, 12
                                dpOffset.x = -6
                                dpOffset.y = 0

                            Case 13
                                dpOffset.x = -10
                                dpOffset.y = 0

                            Case 11
                                dpOffset.x = -udtSetting.HemFlare * 4
                                dpOffset.y = 0

                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Deco"
                                        dpOffset.x = -6
                                        dpOffset.y = 0
                                    Case Else
                                        dpOffset.x = -4
                                        dpOffset.y = 0
                                End Select
                        End Select
                End Select

            Case Else
                ' Other garment types: sweep codes 1 and 3 use the front dart code and component
                ' flag, and code 2 adds multiples of the flare to the hip. Other sweeps leave
                ' dpOffset unchanged before the box-pleat step.
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Select Case udtStyle.FDarts
                            Case 11
                                ' Component flag 2 uses eight flares, other flags three: HemFlare
                                ' 1.5 gives -12 or -4.5.
                                If giComponentFlag = 2 Then
                                    dpOffset.x = -udtSetting.HemFlare * 8
                                    dpOffset.y = 0

                                Else
                                    dpOffset.x = -udtSetting.HemFlare * 3
                                    dpOffset.y = 0

                                End If

                            Case 13
                                dpOffset.x = -(dHip + 4)
                                dpOffset.y = 0

                            Case Else
                                If giComponentFlag = 2 Then
                                    dpOffset.x = -(dHip + 3)
                                    dpOffset.y = 0
                                Else
                                    Select Case udtStyleText.UStyle
                                        Case "Yoga Top"
                                            dpOffset.x = -(dHip + 2)
                                            dpOffset.y = 0

                                        Case Else
                                            ' Default spacing is the hip divided by 1.5: dHip 21
                                            ' gives -14.
                                            dpOffset.x = -(dHip / 1.5)
                                            dpOffset.y = 0

                                    End Select
                                End If
                        End Select

                    Case 2
                        Select Case udtStyle.FDarts
                            Case 3, 8, 9, 12
                                ' With dHip 20 and HemFlare 2, dart codes 3, 8, 9 and 12 give -23,
                                ' code 13 gives -24, and others give -22.
                                dpOffset.x = -(dHip + udtSetting.HemFlare * 1.5)
                                dpOffset.y = 0

                            Case 13
                                dpOffset.x = -(dHip + udtSetting.HemFlare * 2)
                                dpOffset.y = 0

                            Case Else
                                dpOffset.x = -(dHip + udtSetting.HemFlare)
                                dpOffset.y = 0
                        End Select
                End Select

                ' Back dart codes 1 to 4 widen by four pleat widths, others by one pleat width
                ' plus 2; this applies on top of whatever the sweep branch left.
                If udtStyle.SsBoxPleat Then
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                            dpOffset.x = dpOffset.x - udtSetting.PleatWidth * 4
                        Case Else
                            dpOffset.x = dpOffset.x - (udtSetting.PleatWidth + 2)
                    End Select
                End If

        End Select

        ' Sleeve style 38 replaces any earlier result with the sleeve length. A later match on
        ' lower or upper style replaces this in turn.
        Select Case udtStyle.SleeveStyle
            Case 38
                dpOffset.x = -udtSetting.SleeveLength
                dpOffset.y = 0
        End Select

        ' These lower styles force a fixed -10, overriding everything above except the Shoulder
        ' Drape rule that follows.
        Select Case udtStyleText.LStyle
            Case "Side Panel", "12 Gore", "Ruched"
                dpOffset.x = -10
                dpOffset.y = 0
        End Select

        Select Case udtStyleText.UStyle
            Case "Shoulder Drape"
                ' Shoulder Drape spaces by hip, shoulder length, sleeve length and 2: with 20, 5
                ' and 24 that is -(20 + 5 + 24 + 2) = -51.
                dpOffset.x = -(dHip + udtMeas.ShLth + udtSetting.SleeveLength + 2)
                dpOffset.y = 0
        End Select

    End Sub

    '-------------------------------------------------------------------------------
    ' AlignPieces
    '-------------------------------------------------------------------------------
    Friend Sub AlignPieces(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)
        ' Runs AlignSelectedBP on every entity of one layer using the shared select, act and
        ' clean-up sequence. An exception jumps to GeneralError and skips the clean-up calls after
        ' it, so the filter and preview mode keep whatever state they had at that point.
        Try
            ' Preview stays off while entities change and is turned back on as the last step.
            gActiveCAD.SetPreviewMode(False)
            ' Starts from an empty selection so that, after filtering, only the requested layer
            ' ends up selected.
            bReturnVal = gActiveCAD.DeSelectAll()

            '==================== set selection set ===============================
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            ' Only the layer slot of the filter gets a value. The other slots get -1, the value
            ' used throughout this module for slots that are not narrowed.
            bReturnVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()
            ' The four points are passed through unchanged. As parameters they hide the
            ' module-level dpP0 and dpP1 fields inside this routine.
            Call AlignSelectedBP(dpP0, dpP1, dpP2, dpP3)

            ' Clear and deactivate the filter before deselecting, so later selections made by
            ' other routines are not limited to this layer.
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' AddSeams
    '-------------------------------------------------------------------------------
    Friend Sub AddSeams(ByVal lLayerNum As Integer, ByVal lLayerColor As Color, Optional ByVal Mitre As Boolean = True)
        ' Receives the seam allowance layer, which is set to the piece's own layer below.
        Dim iSALayer As Integer = -1
        Dim iSAColor As Color
        Dim dReturnVal As Double = 0
        Try
            ' Allowance outlines go onto the same layer as the piece, in the shared seam colour
            ' colSeams, set just before they are created.
            iSALayer = lLayerNum
            iSAColor = colSeams
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            '==================== set selection set ===============================
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            ' Unlike the other layer routines, this filter also matches lLayerColor, so only
            ' entities of that layer drawn in that colour get an allowance.
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), lLayerColor, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            gActiveCAD.SetSeamAllowanceColor(iSAColor)
            gActiveCAD.SetSeamAllowanceLayer(iSALayer)
            ' The allowance is built at the global seam width. Mitre defaults to True when the
            ' caller omits it; the numeric result is kept in dReturnVal.
            dReturnVal = gActiveCAD.CreateSeamAllowanceWithAreaFromSelected(udtSetting.SeamAll, Mitre)

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' MoveSelectedPiece
    '-------------------------------------------------------------------------------
    Friend Sub MoveSelectedPiece(ByVal lLayerNum As Integer, ByVal MovePt1 As Point2d, ByVal MovePt2 As Point2d)
        ' Selects every entity of one layer and passes MovePt1 and MovePt2 to MoveSelectedBP, then
        ' clears the filter and selection.
        Try
            '==================== set selection set ===============================
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            bReturnVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            ' The move runs only when SelectAll reports success. The clean-up below runs either
            ' way.
            If bReturnVal = True Then
                Call MoveSelectedBP(MovePt1, MovePt2)
            End If

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' SeparatePieces
    '-------------------------------------------------------------------------------
    Friend Sub SeparatePieces(ByVal lLayerNum As Integer, ByVal MovePt As Point2d)
        ' ZeroPt is never assigned, so the move handed to MoveSelectedBP runs from this default
        ' point to MovePt.
        Dim ZeroPt As Point2d = Nothing

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            '==================== set selection set ===============================
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            bReturnVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()
            If bReturnVal = True Then
                Call MoveSelectedBP(ZeroPt, MovePt)
            End If

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            ' Moving a back layer also records MovePt in gdSloperXOffset and gdSloperYOffset for
            ' other code to read; moving any other layer leaves them untouched. TestRectangle's
            ' move of lyLBack by (-25,0) sets them to -25 and 0.
            If lLayerNum = lyUBack Or lLayerNum = lyLBack Then
                gdSloperXOffset = MovePt.X
                gdSloperYOffset = MovePt.Y
            End If

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawMarkings - draws lines on dart layer
    '-------------------------------------------------------------------------------
    Friend Sub DrawMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Single stroke in colMarking. DrawDiamondMarking and DrawFrontSideVent route their
        ' marking strokes through here.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawArcMarkings - draws arc in selected layer
    '-------------------------------------------------------------------------------
    Friend Sub DrawArcMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        ' Three-point arc through AddArcBP with the points in the given order, coloured like
        ' DrawMarkings; DrawBackKneeline draws its arcs through here.
        Dim es As Long = -1

        Call AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawNotch - draws lines 
    '-------------------------------------------------------------------------------
    Friend Sub DrawNotch(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Draws the notch exactly between the given points. The fixed 0.25 notches are LeftNotch,
        ' RightNotch, TopNotch and BottomNotch.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawWaistline - draws lines 
    '-------------------------------------------------------------------------------
    Friend Sub DrawWaistline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Produces the same stroke and colour as DrawMarkings.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawDartLegNew - draws outer leg for upper body pieces and lower body pieces
    '-------------------------------------------------------------------------------
    Friend Sub DrawDartLegNew(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d, ByVal DartType As Integer, ByVal PieceType As Integer)
        ' DartType 0 and 1, with PieceType 0 or 1, all draw the same straight line from DartPoint
        ' to dpP1. Other values add no line before the colour step.
        Dim es As Long = -1

        Select Case DartType
            Case 0 'Inserted
                Select Case PieceType
                    Case 0
                        Call AddLineBP(DartPoint, dpP1)

                    Case 1
                        Call AddLineBP(DartPoint, dpP1)

                End Select

            Case 1
                Select Case PieceType
                    Case 0
                        Call AddLineBP(DartPoint, dpP1)

                    Case 1
                        Call AddLineBP(DartPoint, dpP1)

                End Select
        End Select
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawCurvedUpperDartLeg - draws inner leg for curved dart
    '-------------------------------------------------------------------------------
    Friend Sub DrawCurvedUpperDartLeg(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        ' Arc form of a dart leg: dpP0, dpP1 and dpP2 go to AddArcBP in that order, then the arc
        ' is coloured with colMarking.
        Dim es As Long = -1

        Call AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawDartLeg - draws outer leg for straight darts
    '-------------------------------------------------------------------------------
    Friend Sub DrawDartLeg(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        Call AddLineBP(DartPoint, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawWaistPleat - draws outer leg for straight darts
    '-------------------------------------------------------------------------------
    Friend Sub DrawWaistPleat(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        Call AddLineBP(DartPoint, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawWaistDartLeg - draws outer leg for waist darts
    '-------------------------------------------------------------------------------
    Friend Sub DrawWaistDartLeg(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1
        ' This local bReturnVal hides the module field, so the result of Last here does not reach
        ' other routines.
        Dim bReturnVal As Boolean = False

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawDartCenter - draws dart center
    '-------------------------------------------------------------------------------
    Friend Sub DrawDartCenter(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawPleatCenter
    '-------------------------------------------------------------------------------
    Friend Sub DrawPleatCenter(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Pleat centres differ from markings in colour (colPleats) and in line type 41.
        ' DrawBoningCenter uses the same pair.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)

        gActiveCAD.SetColor(es, colPleats)
        gActiveCAD.SetLineType(es, 41)
    End Sub


    '-------------------------------------------------------------------------------
    ' DrawCF
    '-------------------------------------------------------------------------------
    Friend Sub DrawCF(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Used by FinishFrontSeamAllowances for the short centre-front marks at neck and hem.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawCB
    '-------------------------------------------------------------------------------
    Friend Sub DrawCB(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Used by FinishBackHemAllowances for the sloper centre-back outline.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawHemline
    '-------------------------------------------------------------------------------
    Friend Sub DrawHemline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Hemlines use colHemline. Allowance edges are drawn with DrawHemlineSeam instead, so the
        ' two can be told apart by colour.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colHemline)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawHemlineCurve
    '-------------------------------------------------------------------------------
    Friend Sub DrawHemlineCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim es As Long = -1

        Call AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colHemline)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawHemlineSeam
    '-------------------------------------------------------------------------------
    Friend Sub DrawHemlineSeam(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' The hem corners, kick pleat outlines and vent allowances in this module all go through
        ' here, so changing colHemlineSeam recolours every one of them.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colHemlineSeam)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawHemlineSeamCurve
    '-------------------------------------------------------------------------------
    Friend Sub DrawHemlineSeamCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        ' Arc counterpart of DrawHemlineSeam, using the same colour.
        Dim es As Long = -1

        Call AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colHemlineSeam)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawGrainline
    '-------------------------------------------------------------------------------
    Friend Sub DrawGrainline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Shaft in colGrainline, followed by arrowheads at both ends in the same colour.
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)    'Set to current object
        gActiveCAD.SetColor(es, colGrainline)
        Call DrawGrainlineArrows(dpP0, dpP1, colGrainline)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBiasGrainline
    '-------------------------------------------------------------------------------
    Friend Sub DrawBiasGrainline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dAngle As Double)
        Dim es As Long = -1
        Dim dLength As Double = 0
        Dim dpMid As Point2d = Nothing

        ' Turns the line about its midpoint. Each end is recomputed from the midpoint at half the
        ' original length and angle -dAngle, and written back into the ByVal dpP0 and dpP1. A
        ' 10-unit line keeps 5 units on each side of its midpoint.
        dLength = LINELENGTH(dpP0, dpP1)
        Call LocateMid(dpP0, dpP1, dpMid)
        Call LinePt(dpMid, dpP0, dLength / 2, -dAngle, dpP0)
        Call LinePt(dpMid, dpP1, dLength / 2, -dAngle, dpP1)

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        ' The bias line gets no SetColor call of its own; SetBiasLineXData is applied to it
        ' instead. Only the arrowheads are coloured explicitly, with colBiasGrainline.
        Call SetBiasLineXData(es)

        Call DrawGrainlineArrows(dpP0, dpP1, colBiasGrainline)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawGrainlineArrows
    '-------------------------------------------------------------------------------
    Friend Sub DrawGrainlineArrows(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal LayerColor As Color)
        Dim es As Long = -1
        Dim dpArrow0 As Point2d = Nothing, dpArrow1 As Point2d = Nothing, dpArrow2 As Point2d = Nothing, dpArrow3 As Point2d = Nothing
        ' d025 is 0, so the first reference point is taken at distance 0 from the start, and the
        ' second 0.25 along the line from there.
        Dim d025 As Double = 0

        Call Locate(dpP0, dpP1, d025, dpArrow0)
        Call Locate(dpP0, dpP1, d025 + 0.25, dpArrow1)

        ' Two strokes 0.25 long leave dpArrow0 at plus and minus gd45Angle, relative to the line
        ' toward dpArrow1, forming a V.
        Call LinePt(dpArrow0, dpArrow1, 0.25, gd45Angle, dpArrow2)
        Call LinePt(dpArrow0, dpArrow1, 0.25, -gd45Angle, dpArrow3)
        Call AddLineBP(dpArrow0, dpArrow2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, LayerColor)

        Call AddLineBP(dpArrow0, dpArrow3)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, LayerColor)

        ' Same construction measured from dpP1 back toward dpP0 for the arrowhead at the other
        ' end, giving four strokes in all.
        Call Locate(dpP1, dpP0, d025, dpArrow0)
        Call Locate(dpP1, dpP0, d025 + 0.25, dpArrow1)

        Call LinePt(dpArrow0, dpArrow1, 0.25, gd45Angle, dpArrow2)
        Call LinePt(dpArrow0, dpArrow1, 0.25, -gd45Angle, dpArrow3)
        Call AddLineBP(dpArrow0, dpArrow2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, LayerColor)

        Call AddLineBP(dpArrow0, dpArrow3)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, LayerColor)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawCircleMarking - draws circle in markings layer
    '-------------------------------------------------------------------------------
    Friend Sub DrawCircleMarking(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        ' Both points go straight to AddCircleBP. The fixed-size circle helpers below build the
        ' second point from a single centre instead.
        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' CircleMarking
    '-------------------------------------------------------------------------------
    Friend Sub CircleMarking(ByVal dpP0 As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing

        ' Second point 0.125 below the centre in Y. EaseCircleMarking uses 0.06,
        ' SmallCircleMarking 0.0625 and TinyCircleMarking 0.03125, so their sizes scale in that
        ' ratio. DrawDOGS puts one of these at each end of its line.
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.125

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' EaseCircleMarking
    '-------------------------------------------------------------------------------
    Friend Sub EaseCircleMarking(ByVal dpP0 As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.06

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)


    End Sub

    '-------------------------------------------------------------------------------
    ' FilledEaseCircleMarking
    '-------------------------------------------------------------------------------
    Friend Sub FilledEaseCircleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

        ' Ease-sized circle plus a cross through the centre: a horizontal and a vertical stroke,
        ' each reaching 0.06 either side, matching the circle's second-point offset.
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 0.06
        Call AddCircleBP(CenterPt, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.06
        dpP1.Y = CenterPt.Y
        dpP2.X = CenterPt.X + 0.06
        dpP2.Y = CenterPt.Y
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.06

        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 0.06
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' EaseRectangleMarking
    '-------------------------------------------------------------------------------
    Friend Sub EaseRectangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        ' Square 0.12 on a side centred on CenterPt, drawn as top, left, right and bottom edges in
        ' that order.
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.06, .Y = CenterPt.Y + 0.06}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.06, .Y = CenterPt.Y + 0.06}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.06
        dpP1.Y = CenterPt.Y + 0.06
        dpP2.X = CenterPt.X - 0.06
        dpP2.Y = CenterPt.Y - 0.06
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y + 0.06
        dpP2.X = CenterPt.X + 0.06
        dpP2.Y = CenterPt.Y - 0.06
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.06
        dpP1.Y = CenterPt.Y - 0.06
        dpP2.X = CenterPt.X + 0.06
        dpP2.Y = CenterPt.Y - 0.06
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)


    End Sub

    '-------------------------------------------------------------------------------
    ' FilledCircleMarking
    '-------------------------------------------------------------------------------
    Friend Sub FilledCircleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

        ' Same layout as FilledEaseCircleMarking at 0.125 instead of 0.06: a circle plus
        ' horizontal and vertical strokes 0.25 long.
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 0.125
        Call AddCircleBP(CenterPt, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.125
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawXMarking
    '-------------------------------------------------------------------------------
    Friend Sub DrawXMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        ' Two diagonals of a 0.25 square centred on CenterPt. The output is identical to XMarking.
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.125, .Y = CenterPt.Y - 0.125}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.125, .Y = CenterPt.Y + 0.125}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X - 0.125
        dpP2.Y = CenterPt.Y + 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' RectangleMarking
    '-------------------------------------------------------------------------------
    Friend Sub RectangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        ' Square 0.25 on a side, with corners at CenterPt ± 0.125 on both axes.
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.125, .Y = CenterPt.Y + 0.125}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.125, .Y = CenterPt.Y + 0.125}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125
        dpP2.X = CenterPt.X - 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' PrintRectangle
    '-------------------------------------------------------------------------------
    Friend Sub PrintRectangle()
        Dim es As Long = -1
        Dim dpMid As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpZoom0 As New Point2d
        Dim dpZoom1 As New Point2d

        ' The square and text are drawn on lyPrintRect. None of the lines or text below gets its
        ' own SetColor call, unlike the marking helpers.
        gActiveCAD.SetLayer(-1, lyPrintRect)
        gActiveCAD.SetColor(-1, colMarking)

        ' On a non-empty drawing the square is placed beside everything. dpMid.x is one unit past
        ' the right edge of the zoomed extents, and its y is 0. On an empty drawing dpMid keeps
        ' its default value.
        If gActiveCAD.IsDrawingEmpty = False Then
            bReturnVal = gActiveCAD.SelectAll
            gActiveCAD.ZoomSelectedTool()
            Call GetCurrentZoomBP(dpZoom0, dpZoom1)
            dpMid.x = dpZoom1.x + 1
            dpMid.y = 0
        End If

        ' Square of side 2 around dpMid. With the zoom extents ending at x 30, dpMid is (31,0),
        ' and the square spans x 30 to 32 and y -1 to 1, so its left edge lies on the old right
        ' edge.
        dpP1.x = dpMid.x - 1
        dpP1.y = dpMid.y + 1
        dpP2.x = dpMid.x + 1
        dpP2.y = dpMid.y + 1
        Call AddLineBP(dpP1, dpP2)

        dpP1.x = dpMid.x - 1
        dpP1.y = dpMid.y + 1
        dpP2.x = dpMid.x - 1
        dpP2.y = dpMid.y - 1
        Call AddLineBP(dpP1, dpP2)

        dpP1.x = dpMid.x + 1
        dpP1.y = dpMid.y + 1
        dpP2.x = dpMid.x + 1
        dpP2.y = dpMid.y - 1
        Call AddLineBP(dpP1, dpP2)

        dpP1.x = dpMid.x - 1
        dpP1.y = dpMid.y - 1
        dpP2.x = dpMid.x + 1
        dpP2.y = dpMid.y - 1
        Call AddLineBP(dpP1, dpP2)

        ' Two text lines inside the square, starting 0.5 to the -X side of its centre and a
        ' quarter unit apart; the second states the square's nominal size. Both reuse the global
        ' gsPieceName, so its previous value is lost.
        dpP1.x = dpMid.x - 0.5 'Test for Size test
        dpP1.y = dpMid.y
        gsPieceName = "Print Test"
        Call AddText(dpP1, gsPieceName, 0, udtText.TextHeight)

        dpP1.y = dpMid.y - 1 / 4
        gsPieceName = "2 in (5 cm)"
        Call AddText(dpP1, gsPieceName, 0, udtText.TextHeight)

        ' Clear the SelectAll selection, zoom out to the whole drawing, then pass the print layer
        ' to BlockLayer.
        bReturnVal = gActiveCAD.DeSelectAll
        gActiveCAD.ZoomAllTool()
        Call BlockLayer(lyPrintRect, gActiveCAD)


    End Sub

    '-------------------------------------------------------------------------------
    ' FilledRectangleMarking
    '-------------------------------------------------------------------------------
    Friend Sub FilledRectangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.125, .Y = CenterPt.Y + 0.125}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.125, .Y = CenterPt.Y + 0.125}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125
        dpP2.X = CenterPt.X - 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        ' Both diagonals are added to the 0.25 square, for six strokes in all.
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X + 0.125
        dpP2.Y = CenterPt.Y + 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X - 0.125
        dpP2.Y = CenterPt.Y + 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawDiamondMarking
    '-------------------------------------------------------------------------------
    Friend Sub DrawDiamondMarking(ByVal CenterPt As Point2d)
        ' Four edges join the points 0.125 away from the centre in each axis direction, then a
        ' vertical and a horizontal stroke cross the diamond. Every stroke goes through
        ' DrawMarkings, which colours it.
        Dim dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + (0.125)
        dpP2.X = CenterPt.X - (0.125)
        dpP2.Y = CenterPt.Y
        Call DrawMarkings(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + (0.125)
        dpP2.X = CenterPt.X + (0.125)
        dpP2.Y = CenterPt.Y
        Call DrawMarkings(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - (0.125)
        dpP2.X = CenterPt.X - (0.125)
        dpP2.Y = CenterPt.Y
        Call DrawMarkings(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - (0.125)
        dpP2.X = CenterPt.X + (0.125)
        dpP2.Y = CenterPt.Y
        Call DrawMarkings(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - (0.125)
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y + (0.125)
        Call DrawMarkings(dpP1, dpP2)

        dpP1.X = CenterPt.X - (0.125)
        dpP1.Y = CenterPt.Y
        dpP2.X = CenterPt.X + (0.125)
        dpP2.Y = CenterPt.Y
        Call DrawMarkings(dpP1, dpP2)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawTriangleMarking
    '-------------------------------------------------------------------------------
    Friend Sub DrawTriangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

        ' Apex 0.125 above the centre in Y; the base corners sit 0.125 below and 0.125 to each
        ' side, so the base is 0.25 wide.
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + (0.125)
        dpP2.X = CenterPt.X - (0.125)
        dpP2.Y = CenterPt.Y - (0.125)
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + (0.125)
        dpP2.X = CenterPt.X + (0.125)
        dpP2.Y = CenterPt.Y - (0.125)
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - (0.125)
        dpP1.Y = CenterPt.Y - (0.125)
        dpP2.X = CenterPt.X + (0.125)
        dpP2.Y = CenterPt.Y - (0.125)
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawFrontKickPleat
    '-------------------------------------------------------------------------------
    Friend Sub DrawFrontKickPleat(ByVal FinLength As Double)
        Dim dpP0 As New Point2d, dpP1 As New Point2d
        Dim dSeamAllowance As Double = 0, dPleatHem As Double = 0

        ' dSeamAllowance holds the kick pleat height, not a seam width. It sets how far the pleat
        ' top sits beyond FinLength.
        dSeamAllowance = udtSetting.KickPleatHeight

        ' The pleat hem depth is HemWidth only when a seam allowance is in use. With SeamAll 0 the
        ' lower edge sits at FinLength - CfExtension.
        If udtSetting.SeamAll > 0 Then
            dPleatHem = udtSetting.HemWidth
        Else
            dPleatHem = 0
        End If

        ' Three segments outline the pleat: the top from x SeamAll to PleatWidth, the outer side
        ' at PleatWidth, and the bottom back to SeamAll. With FinLength 24, height 8, HemWidth
        ' 1.5, CfExtension 0, SeamAll 0.625 and PleatWidth 2, the top is at y 32, the bottom at
        ' 22.5, and x runs from 0.625 to 2.
        dpP0.X = udtSetting.SeamAll
        dpP0.Y = FinLength + dSeamAllowance
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dSeamAllowance
        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        dpP0.Y = FinLength - dPleatHem - udtSetting.CfExtension
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dSeamAllowance
        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        dpP0.Y = FinLength - dPleatHem - udtSetting.CfExtension
        dpP1.X = udtSetting.SeamAll
        dpP1.Y = FinLength - dPleatHem - udtSetting.CfExtension
        Call DrawHemlineSeam(dpP0, dpP1)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBackKickPleat
    '-------------------------------------------------------------------------------
    Friend Sub DrawBackKickPleat(ByVal FinLength As Double)
        Dim dpP0 As New Point2d, dpP1 As New Point2d
        Dim dSeamAllowance As Double = 0, dPleatHem As Double = 0

        ' Sets the target layer and colour for the back piece. Garment types not listed keep
        ' whatever layer and colour were active.
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack) 'UBack
                gActiveCAD.SetColor(-1, colUBack)
            Case gtDress, gtSkirt
                gActiveCAD.SetLayer(-1, lyLBack) 'LBack
                gActiveCAD.SetColor(-1, colLBack)
        End Select

        dSeamAllowance = udtSetting.KickPleatHeight

        If udtSetting.SeamAll > 0 Then
            dPleatHem = udtSetting.HemWidth
        Else
            dPleatHem = 0
        End If

        ' Back style code 2 starts the top edge at the body edge itself rather than one seam
        ' allowance beyond it.
        Select Case udtStyle.CbBackStyle
            Case 2
                dpP0.X = -(gdBodyWidth + 0)
            Case Else
                dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        End Select

        ' Mirror of the front pleat at negative X beyond gdBodyWidth. With gdBodyWidth 10,
        ' PleatWidth 2 and the front example's lengths, the outer side stands at x -12 from y 22.5
        ' to 32.
        dpP0.Y = FinLength + dSeamAllowance
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dSeamAllowance
        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dPleatHem - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dSeamAllowance
        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dPleatHem - udtSetting.CbExtension
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength - dPleatHem - udtSetting.CbExtension
        Call DrawHemlineSeam(dpP0, dpP1)

        ' A fourth segment, absent from the front version, runs along the seam line at
        ' -(gdBodyWidth + SeamAll) from FinLength - CbExtension, by the pleat hem depth.
        dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP0.Y = FinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP1.Y = FinLength - dPleatHem - udtSetting.CbExtension
        Call DrawHemlineSeam(dpP0, dpP1)

    End Sub

    '-------------------------------------------------------------------------------
    ' GetSelectedLengths
    '-------------------------------------------------------------------------------
    Friend Sub GetSelectedLengths()
        Dim bRetVal As Boolean = True
        Dim es As Long = -1
        Dim dpEntityLength As Double = 0, dArcLength As Double = 0, dEllipseLength As Double = 0
        Dim ek As Long = -1
        Dim dTotalLength As Double = 0
        Dim lNumSelected As Long = 0
        Dim iCount As Long = 0
        Dim sLine As String = ""

        '--------------------------- get lengths of selected entities --------------------------------
        lNumSelected = gActiveCAD.GetSelectionCount
        ' Walks the current selection by its count, summing lengths for entity kinds 1, 8 and 3;
        ' any other kind adds 0.
        bRetVal = gActiveCAD.FirstSelected(es)

        For iCount = 0 To lNumSelected - 1
            'Get entity number to be measured
            ek = gActiveCAD.GetKind(es)

            ' Each kind reads into its own variable and zeroes the other two, so the sum below
            ' adds exactly one length per entity. With a 10.5 line of kind 1 and a 3.25 entity of
            ' kind 8 selected, the total is 13.75.
            If ek = 1 Then
                bRetVal = gActiveCAD.EntityLength(es, dpEntityLength)
                dArcLength = 0
                dEllipseLength = 0
            ElseIf ek = 8 Then
                bRetVal = gActiveCAD.EntityLength(es, dArcLength)
                dpEntityLength = 0
                dEllipseLength = 0
            ElseIf ek = 3 Then
                bRetVal = gActiveCAD.EntityLength(es, dEllipseLength)
                dArcLength = 0
                dpEntityLength = 0
            Else
                dpEntityLength = 0
                dArcLength = 0
                dEllipseLength = 0
            End If

            dTotalLength = dTotalLength + dpEntityLength + dArcLength + dEllipseLength
            bRetVal = gActiveCAD.NextSelected(es)
        Next

        ' Outside release mode the total is shown in inches rounded to 3 places, with the
        ' converted value appended when iUnits is 1. In release mode only the converted value is
        ' shown. A total of 13.75 starts the first form as "13.75 in".
        If gbReleaseMode = False Then
            sLine = Math.Round(dTotalLength, 3).ToString & " in"

            If udtGlobal.iUnits = 1 Then
                sLine = sLine & " " & Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
            End If
        Else
            sLine = Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
        End If

        ' The result replaces the caption of the measurement panel on the main form.
        frmMain.sbShowMeas.Caption = sLine

    End Sub

    '-------------------------------------------------------------------------------
    ' GetFrontSymbolName
    '-------------------------------------------------------------------------------
    Friend Sub GetFrontSymbolName()
        Dim bRetVal As Boolean = False
        Dim es As Long = -1
        Dim ek As Long = -1
        Dim lNumSelected As Long = 0
        Dim iCount As Long = 0
        Dim sName As String = ""

        '--------------------------- get symbol names of selected entities --------------------------------
        lNumSelected = gsDrawFrontCAD.GetSelectionCount
        ' Scans the front drawing's selection for the first entity of kind 14 and shows its symbol
        ' name.
        bRetVal = gsDrawFrontCAD.FirstSelected(es)

        For iCount = 0 To lNumSelected - 1
            'Get entity number to be checked
            ek = gsDrawFrontCAD.GetKind(es)

            If ek = 14 Then
                sName = gsDrawFrontCAD.GetSymbolName(es)
                Exit For
            End If
            bRetVal = gsDrawFrontCAD.NextSelected(es)
        Next

        ' ek keeps kind 14 only when the loop stopped on such an entity, because Exit For fires
        ' right after the check. With an empty selection ek stays -1 and the caption is left
        ' unchanged.
        If ek = 14 Then frmMain.sbShowMeas.Caption = sName

    End Sub

    '-------------------------------------------------------------------------------
    ' GetBackSymbolName
    '-------------------------------------------------------------------------------
    Friend Sub GetBackSymbolName()
        Dim bRetVal As Boolean = False
        Dim es As Long = -1
        Dim ek As Long = -1
        Dim lNumSelected As Long = 0
        Dim iCount As Long = 0
        Dim sName As String = ""

        '--------------------------- get symbol names of selected entities --------------------------------
        lNumSelected = gsDrawBackCAD.GetSelectionCount
        ' Same scan as GetFrontSymbolName, run against the back drawing.
        bRetVal = gsDrawBackCAD.FirstSelected(es)

        For iCount = 0 To lNumSelected - 1
            'Get entity number to be checked
            ek = gsDrawBackCAD.GetKind(es)

            If ek = 14 Then
                sName = gsDrawBackCAD.GetSymbolName(es)
                Exit For
            End If
            bRetVal = gsDrawBackCAD.NextSelected(es)
        Next

        If ek = 14 Then frmMain.sbShowMeas.Caption = sName

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBustPt
    '-------------------------------------------------------------------------------
    Friend Sub DrawBustPt(ByVal BustAdj As Double)
        Dim es As Long = -1
        Dim dpP0 As New Point2d, dpP1 As New Point2d

        ' Side 1 puts the bust point at +BustPoint in X, and any other side at -BustPoint. Y is Cf
        ' + 2.75 - BustDepth + BustAdj: 14 + 2.75 - 10 + 0 = 6.75.
        If giFBodySide = 1 Then
            dpP0.X = udtMeas.BustPoint
            dpP0.Y = (udtMeas.Cf + 2.75) - udtMeas.BustDepth + BustAdj
        Else
            dpP0.X = -udtMeas.BustPoint
            dpP0.Y = (udtMeas.Cf + 2.75) - udtMeas.BustDepth + BustAdj
        End If

        ' The circle's second point uses the same 0.125 offset as CircleMarking.
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.125

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawSloperBustPt
    '-------------------------------------------------------------------------------
    Friend Sub DrawSloperBustPt(ByVal BustAdj As Double)
        Dim es As Long = -1
        Dim dpP0 As New Point2d, dpP1 As New Point2d

        ' Always on the negative-X side, since dividing BustApex by 1 leaves it unchanged. Y uses
        ' ShldBust in place of BustDepth, and the circle is coloured colSloper instead of
        ' colMarking.
        dpP0.X = -(udtShell.BustApex / 1)
        dpP0.Y = (udtMeas.Cf + 2.75) - udtShell.ShldBust + BustAdj

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.125

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colSloper)

    End Sub

    '-------------------------------------------------------------------------------
    ' FlipSelected
    '-------------------------------------------------------------------------------
    Friend Sub FlipSelected(ByVal lLayerNum As Integer)
        Dim dpCurrMin As New Point2d, dpCurrMax As New Point2d
        Dim dpMirrorMid As New Point2d, dpMirrorMid2 As New Point2d
        Dim bRetVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            bRetVal = gActiveCAD.DeSelectAll()
            '==================== set selection set ===============================
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            bRetVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)

            bRetVal = gActiveCAD.SelectAll()
            gActiveCAD.ZoomSelectedTool()
            Call GetCurrentZoomBP(dpCurrMin, dpCurrMax)
            ' Mirror about a vertical line through the centre of the layer's zoomed extents. With
            ' extents x 2 to 10 and y 0 to 20, the axis passes through (6,10) and (6,11).
            dpMirrorMid.x = dpCurrMin.x + ((dpCurrMax.x - dpCurrMin.x) / 2)
            dpMirrorMid.y = dpCurrMin.y + ((dpCurrMax.y - dpCurrMin.y) / 2)
            dpMirrorMid2.x = dpMirrorMid.x
            dpMirrorMid2.y = dpMirrorMid.Y + 1
            Call MirrorSelectedBP(dpMirrorMid, dpMirrorMid2, False)

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bRetVal = gActiveCAD.DeSelectAll()
            ' Return to the view from before ZoomSelectedTool, redraw, and then reset the current
            ' user tool to 0.
            gActiveCAD.ZoomPreviousTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            glCurrUserTool = 0

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' FlipVerticalForPrint
    '-------------------------------------------------------------------------------
    Friend Sub FlipVerticalForPrint()
        Dim dpCurrMin As New Point2d, dpCurrMax As New Point2d
        Dim dpMirrorMid As New Point2d, dpMirrorMid2 As New Point2d
        Dim bRetVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            ' Selects everything through CADAll. Only if gActiveCAD then reports a selection is it
            ' mirrored about the vertical centre line of the zoomed extents, as FlipSelected does.
            ' The view always ends zoomed to all.
            bRetVal = CADAll.SelectAll
            If gActiveCAD.IsAnythingSelected = True Then
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpCurrMin, dpCurrMax)
                dpMirrorMid.x = dpCurrMin.x + ((dpCurrMax.x - dpCurrMin.x) / 2)
                dpMirrorMid.y = dpCurrMin.y + ((dpCurrMax.y - dpCurrMin.y) / 2)
                dpMirrorMid2.x = dpMirrorMid.x
                dpMirrorMid2.y = dpMirrorMid.Y + 1
                Call MirrorSelectedBP(dpMirrorMid, dpMirrorMid2, False)
            End If
            bRetVal = gActiveCAD.DeSelectAll()
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

            glCurrUserTool = 0

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' ScaleSelectedPieces
    '-------------------------------------------------------------------------------
    Friend Sub ScaleSelectedPieces(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal ScalePoint As Point2d)
        ' This local bReturnVal hides the module field, so the SelectAll result tested below stays
        ' inside this routine.
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, CInt(lLayerNum))
            bReturnVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            ' Scaling runs only after a successful SelectAll; dpP0 and ScalePoint go straight to
            ' ScaleSelectedBP.
            If bReturnVal = True Then
                Call ScaleSelectedBP(dpP0, ScalePoint)
            End If

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            ' Zooms to all here instead of calling RedrawTool like the other layer routines.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawDOGS
    '-------------------------------------------------------------------------------
    Friend Sub DrawDOGS(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        ' A marking line with a CircleMarking circle at each end, each coloured colMarking.
        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        Call CircleMarking(dpP0)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        Call CircleMarking(dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' ChangeJumpsuitLayers
    '-------------------------------------------------------------------------------
    Friend Sub ChangeJumpsuitLayers(ByVal lOldLayerNum As Integer, ByVal lNewLayerNum As Integer)
        Dim bRetVal As Boolean = False
        Dim ek As Long = -1

        ' Moves every entity from lOldLayerNum to lNewLayerNum without recolouring. Unlike
        ' ChangeLayers, it neither turns preview off nor sets the current layer, and it ends
        ' zoomed to all.
        bRetVal = gActiveCAD.DeSelectAll()

        '=============================================================
        '===================== Change old layer to new layer =====
        '=============================================================
        bRetVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lOldLayerNum), -1, -1, -1))
        gActiveCAD.SetSelectionFilterActive(True)

        bRetVal = gActiveCAD.SelectAll()

        ' FirstSelected and NextSelected drive the loop, which stops when NextSelected returns
        ' False. An empty selection skips the loop entirely.
        bRetVal = gActiveCAD.FirstSelected(ek)

        While bRetVal = True
            gActiveCAD.SetLayer(ek, CInt(lNewLayerNum))
            bRetVal = gActiveCAD.NextSelected(ek)
        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)

        bRetVal = gActiveCAD.DeSelectAll()
        gActiveCAD.ZoomAllTool()

    End Sub

    '-------------------------------------------------------------------------------
    ' ChangeLayers - change all entities from one layer to another
    '-------------------------------------------------------------------------------
    Friend Sub ChangeLayers(ByVal lLayerNum As Long, ByVal lNewLayer As Long, ByVal lNewColor As Color)
        ' The local bReturnVal both gates the walk and ends it when NextSelected returns False,
        ' without touching the module field.
        Dim bReturnVal As Boolean = False
        Dim es As Long = -1

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            '==================== set selection set ===============================
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = (gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1))
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            ' The walk over the selection starts only if SelectAll succeeded, moving and
            ' recolouring each entity.
            If bReturnVal = True Then
                bReturnVal = gActiveCAD.FirstSelected(es)

                Do While bReturnVal = True
                    gActiveCAD.SetLayer(es, lNewLayer)
                    gActiveCAD.SetColor(es, lNewColor)
                    bReturnVal = gActiveCAD.NextSelected(es)
                Loop
            End If

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' SetLineType - sets linetype of selected entity
    '-------------------------------------------------------------------------------
    Friend Sub SetLineType(ByVal lLineType As Integer)

        ' Applies to the entity held in the global glEHandle0, not to the current selection.
        gActiveCAD.SetCurrentEntity(glEHandle0)
        gActiveCAD.SetLineType(glEHandle0, lLineType)

    End Sub

    '-------------------------------------------------------------------------------
    ' SmallCircleMarking - draws circle in markings layer
    '-------------------------------------------------------------------------------
    Friend Sub SmallCircleMarking(ByVal dpP0 As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.0625

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' TinyCircleMarking - draws a smaller circle
    '-------------------------------------------------------------------------------
    Friend Sub TinyCircleMarking(ByVal dpP0 As Point2d)
        Dim es As Long = -1, dpP1 As Point2d = Nothing

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.03125

        Call AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' XMarking - draws X with large lines in markings layer
    '-------------------------------------------------------------------------------
    Friend Sub XMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        ' Identical strokes to DrawXMarking: two diagonals of a 0.25 square.
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.125, .Y = CenterPt.Y - 0.125}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.125, .Y = CenterPt.Y + 0.125}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        dpP2.X = CenterPt.X - 0.125
        dpP2.Y = CenterPt.Y + 0.125
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub


    '-------------------------------------------------------------------------------
    ' SmallRectangleMarking - draws rectangle with 1/8" lines
    '-------------------------------------------------------------------------------
    Friend Sub SmallRectangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        ' Square 0.125 on a side, half the size of RectangleMarking.
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.0625, .Y = CenterPt.Y + 0.0625}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.0625, .Y = CenterPt.Y + 0.0625}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y + 0.0625
        dpP2.X = CenterPt.X - 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y + 0.0625
        dpP2.X = CenterPt.X + 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y - 0.0625
        dpP2.X = CenterPt.X + 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)


    End Sub

    '-------------------------------------------------------------------------------
    ' LeftNotch - draws a notch on the left side of the given point
    '-------------------------------------------------------------------------------
    Friend Sub LeftNotch(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As Point2d = Nothing

        ' Notch 0.25 long running from the point toward +X; RightNotch runs the same length toward
        ' -X.
        dpP1.X = CenterPt.X + 0.25
        dpP1.Y = CenterPt.Y

        Call AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' RightNotch - draws a notch on the right side of the given point
    '-------------------------------------------------------------------------------
    Friend Sub RightNotch(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As Point2d = Nothing

        dpP1.X = CenterPt.X - 0.25
        dpP1.Y = CenterPt.Y

        Call AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' TopNotch - draws a notch above the given point
    '-------------------------------------------------------------------------------
    Friend Sub TopNotch(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As Point2d = Nothing

        ' TopNotch runs 0.25 toward -Y from the point, and BottomNotch 0.25 toward +Y.
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.25

        Call AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' BottomNotch - draws a notch below the given point
    '-------------------------------------------------------------------------------
    Friend Sub BottomNotch(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As Point2d = Nothing

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.25

        Call AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' StarMarking
    '-------------------------------------------------------------------------------
    'Draws four lines 1/4 inch long: two at 45 degrees from horizontal, one horizontal and one vertical
    Friend Sub StarMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP0 As Point2d = Nothing, dpP1 As Point2d = Nothing
        Dim dpFarPt As Point2d = Nothing, dpFromPt As Point2d = Nothing

        ' dpP0 is the point 0.125 toward -X. LinePt uses it with a 45 degree angle to find one end
        ' of the first diagonal. Locate then steps 0.25 from that end toward the centre, so the
        ' stroke crosses it.
        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        LinePt(CenterPt, dpP0, 0.125, DEG2RAD(45), dpFarPt)
        Locate(dpFarPt, CenterPt, 0.25, dpFromPt)
        Call AddLineBP(dpFarPt, dpFromPt)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        ' Second diagonal, built the same way with -45 degrees.
        LinePt(CenterPt, dpP0, 0.125, DEG2RAD(-45), dpFarPt)
        Locate(dpFarPt, CenterPt, 0.25, dpFromPt)
        Call AddLineBP(dpFarPt, dpFromPt)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        ' The horizontal and vertical strokes each span 0.125 on either side of the centre,
        ' completing four strokes.
        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125
        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' RotatePieces
    '-------------------------------------------------------------------------------
    Friend Sub RotatePieces(ByVal lLayerNum As Long, ByVal dpP0 As Point2d, ByVal dAngle As Double)
        Dim bReturnVal As Boolean = False

        ' Rotates the whole layer about dpP0. dAngle is given in degrees and converted by DEG2RAD.
        ' There is no Try block here, so an error reaches the caller with the filter still set.
        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        '==================== set selection set ===============================
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = (gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1))
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()

        Call RotateSelectedBP(dpP0, DEG2RAD(dAngle))

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBoningCenter
    '-------------------------------------------------------------------------------
    Friend Sub DrawBoningCenter(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1
        ' Same colour and line type 41 as DrawPleatCenter.
        Dim LT As Integer = 41 '1in-0.25in Dashes

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)

        gActiveCAD.SetColor(es, colPleats)
        gActiveCAD.SetLineType(es, LT)
    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBoningCenterCurve
    '-------------------------------------------------------------------------------
    Friend Sub DrawBoningCenterCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim es As Long = -1
        ' Arc counterpart of DrawBoningCenter, with the same colour and line type.
        Dim LT As Integer = 41 '1in-0.25in Dashes

        Call AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)

        gActiveCAD.SetColor(es, colPleats)
        gActiveCAD.SetLineType(es, LT)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawFrontSideVent
    '-------------------------------------------------------------------------------
    Friend Sub DrawFrontSideVent(ByVal FinLength As Double, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim VentExtend As Double = 0, FinCCw As New Point2d, FinSw As Point2d = Nothing, FSideStart As New Point2d, VentMid As New Point2d, VentSidePanelPt As New Point2d, VentWaistMid As New Point2d
        Dim VentWidth As Double = 0, FrontHemUnderlap As Double = 0

        ' HemShape 5 moves the side hem point FrontHemDepth toward smaller Y; shape 6 moves it
        ' half that distance.
        Select Case udtStyle.HemShape
            Case 5
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth
            Case 6
                FSideHem.Y = FSideHem.Y - (udtSetting.FrontHemDepth / 2)
        End Select

        ' Drawn only when giFBodySide is 0; any other side draws nothing at all.
        If giFBodySide = 0 Then
            ' FrontHemUnderlap is the depth of the vent's hem corner. It is one seam allowance
            ' when a hemline treatment, centre-front extension or tummy adjustment is present, and
            ' the hem width otherwise.
            If udtStyle.HemlineTreatment > 0 Or udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Then
                FrontHemUnderlap = udtSetting.SeamAll
            Else
                FrontHemUnderlap = udtSetting.HemWidth
            End If

            ' Side Placket vents are two button widths plus 0.375 plus a seam allowance wide:
            ' ButtonWidth 0.75 and SeamAll 0.625 give 2.5. Other styles use PleatWidth.
            If udtStyleText.UStyle = "Side Placket" Then
                VentWidth = udtSetting.ButtonWidth * 2 + (0.375) + udtSetting.SeamAll
            Else
                VentWidth = udtSetting.PleatWidth
            End If

            ' Sets layer and colour before the vent outline. The outline's AddLineBP lines get no
            ' SetColor call of their own.
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            ' WaistFit 3 fixes the top corner at the hip X: at waist level for Side Placket,
            ' otherwise at FinLength + KickPleatHeight.
            Select Case udtStyle.WaistFit
                Case 3 'Hip Hugger
                    If udtStyleText.UStyle = "Side Placket" Then
                        VentSidePanelPt.X = FSideHip.X
                        VentSidePanelPt.Y = FSideWaist.Y
                    Else
                        VentSidePanelPt.X = FSideHip.X
                        VentSidePanelPt.Y = FinLength + udtSetting.KickPleatHeight
                    End If

                Case Else
                    ' If the vent top value exceeds the hip Y, Side Placket starts at hip X with Y
                    ' 0. Other styles pass VentExtend to LocatePtArc, along with the hip, a point
                    ' 0.25 past it in Y, and the waist. With FinLength 20, KickPleatHeight 8 and
                    ' hip Y 25, VentExtend is 3.
                    If FinLength + udtSetting.KickPleatHeight > FSideHip.Y Then
                        If udtStyleText.UStyle = "Side Placket" Then
                            VentSidePanelPt.X = FSideHip.X
                            VentSidePanelPt.Y = 0
                        Else
                            VentExtend = FinLength + udtSetting.KickPleatHeight - FSideHip.Y
                            VentWaistMid.X = FSideHip.X
                            VentWaistMid.Y = FSideHip.Y + 0.25
                            Call LocatePtArc(FSideHip, VentWaistMid, FSideWaist, VentExtend, VentSidePanelPt)
                        End If
                    Else
                        ' Otherwise the top corner sits at the hem X with Y at FinLength +
                        ' KickPleatHeight.
                        VentSidePanelPt.X = FSideHem.X
                        VentSidePanelPt.Y = FinLength + udtSetting.KickPleatHeight
                    End If
            End Select

            'Vents
            FinCCw.X = FSideHem.X - VentWidth
            FinCCw.Y = VentSidePanelPt.Y
            FinSw.X = FinCCw.X
            FinSw.Y = FSideHem.Y

            ' The vent extends VentWidth toward -X from the side hem. A line runs across at the
            ' top corner's Y to FinCCw, then down to FinSw at hem level. With FSideHem.X 10 and
            ' VentWidth 2, FinCCw and FinSw both have X 8.
            Call AddLineBP(VentSidePanelPt, FinCCw)
            Call AddLineBP(FinCCw, FinSw)

            ' Side Placket gets a marking from the middle of the top edge to the middle of the
            ' bottom edge, reusing VentSidePanelPt as scratch. Other styles mark the side from hem
            ' level plus KickPleatHeight, at hip X, down to the hem.
            If udtStyleText.UStyle = "Side Placket" Then
                Call LocateMid(VentSidePanelPt, FinCCw, VentMid)
                Call LocateMid(FSideHem, FinSw, VentSidePanelPt)
                Call DrawMarkings(VentMid, VentSidePanelPt)

            Else
                FSideStart.X = FSideHip.X
                FSideStart.Y = FSideHem.Y + udtSetting.KickPleatHeight
                Call DrawMarkings(FSideStart, FSideHem)
            End If

            'HEMLINE
            If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = 1 And udtSetting.TummyAdj = 0 And udtSetting.CfExtension = 0 Then
                ' The bottom edge takes the hemline colour only with no hemline treatment,
                ' HemShape 1, no tummy adjustment and no centre-front extension; otherwise it is a
                ' plain line.
                Call DrawHemline(FinSw, FSideHem)
            Else
                Call AddLineBP(FinSw, FSideHem)
            End If

            'SEAM ALLOWANCE
            Select Case udtStyle.HemlineTreatment
                ' Seam corner at the vent: a vertical edge one seam allowance beyond FinSw toward
                ' -X, reaching FrontHemUnderlap below hem level, and a bottom edge from the side
                ' hem across to it. With FinSw.X 8, SeamAll 0.625, hem Y 0 and underlap 1.5, the
                ' corner is at (7.375,-1.5).
                Case 0
                    If udtSetting.SeamAll > 0 And udtStyle.HemShape = 1 Then
                        FSideStart.X = FinSw.X - udtSetting.SeamAll
                        FSideStart.Y = FinSw.Y
                        VentSidePanelPt.X = FSideStart.X
                        VentSidePanelPt.Y = FinSw.Y - FrontHemUnderlap
                        Call DrawHemlineSeam(FSideStart, VentSidePanelPt)

                        FSideStart.X = FSideHem.X
                        FSideStart.Y = FSideHem.Y - FrontHemUnderlap
                        VentSidePanelPt.X = FinSw.X - udtSetting.SeamAll
                        VentSidePanelPt.Y = FSideStart.Y
                        Call DrawHemlineSeam(FSideStart, VentSidePanelPt)

                    End If
            End Select
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBackSideVent
    '-------------------------------------------------------------------------------
    Friend Sub DrawBackSideVent(ByVal FinLength As Double, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim VentExtend As Double = 0, FinCCw As New Point2d, FinSw As Point2d = Nothing, BSideStart As New Point2d, VentMid As New Point2d, VentSidePanelPt As New Point2d, VentWaistMid As New Point2d
        Dim VentWidth As Double = 0, FrontHemUnderlap As Double = 0

        Select Case udtStyle.HemShape
            Case 5
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth
            Case 6
                BSideHem.Y = BSideHem.Y - (udtSetting.FrontHemDepth / 2)
        End Select

        ' The back vent tests CbExtension instead of CfExtension, and it is drawn for every body
        ' side.
        If udtStyle.HemlineTreatment > 0 Or udtSetting.CbExtension <> 0 Or udtSetting.TummyAdj > 0 Then
            FrontHemUnderlap = udtSetting.SeamAll
        Else
            FrontHemUnderlap = udtSetting.HemWidth
        End If

        ' The back Side Placket uses a single button width: 0.75 + 0.375 + 0.625 = 1.75 with the
        ' front example's values.
        If udtStyleText.UStyle = "Side Placket" Then
            VentWidth = udtSetting.ButtonWidth + (0.375) + udtSetting.SeamAll
        Else
            VentWidth = udtSetting.PleatWidth
        End If

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.WaistFit
            Case 3 'Hip Hugger
                If udtStyleText.UStyle = "Side Placket" Then
                    VentSidePanelPt.X = BSideHip.X
                    VentSidePanelPt.Y = BSideWaist.Y
                Else
                    VentSidePanelPt.X = BSideHip.X
                    VentSidePanelPt.Y = FinLength + udtSetting.KickPleatHeight
                End If

            Case Else
                ' Unlike the front, a high vent top here always starts at hip X with Y 0, with no
                ' arc search.
                If FinLength + udtSetting.KickPleatHeight > BSideHip.Y Then
                    VentSidePanelPt.X = BSideHip.X
                    VentSidePanelPt.Y = 0
                Else
                    VentSidePanelPt.X = BSideHem.X
                    VentSidePanelPt.Y = FinLength + udtSetting.KickPleatHeight
                End If
        End Select

        'Vents
        FinCCw.X = BSideHem.X + VentWidth
        FinCCw.Y = VentSidePanelPt.Y
        FinSw.X = FinCCw.X
        FinSw.Y = BSideHem.Y

        ' The back vent extends VentWidth toward +X from the side hem, mirroring the front.
        Call AddLineBP(VentSidePanelPt, FinCCw)
        Call AddLineBP(FinCCw, FinSw)

        If udtStyleText.UStyle = "Side Placket" Then
            Call LocateMid(VentSidePanelPt, FinCCw, VentMid)
            Call LocateMid(BSideHem, FinSw, VentSidePanelPt)
            Call DrawMarkings(VentMid, VentSidePanelPt)

        Else
            BSideStart.X = BSideHip.X
            BSideStart.Y = BSideHem.Y + udtSetting.KickPleatHeight
            Call DrawMarkings(BSideStart, BSideHem)
        End If

        'HEMLINE
        If udtStyle.HemlineTreatment = 0 And (udtStyle.HemShape = 1 Or udtStyle.HemShape = 4) And udtSetting.TummyAdj = 0 And udtSetting.CbExtension = 0 Then
            ' On the back, HemShape 4 also allows the hemline colour.
            Call DrawHemline(FinSw, BSideHem)
        Else
            Call AddLineBP(FinSw, BSideHem)
        End If

        'SEAM ALLOWANCE
        Select Case udtStyle.HemlineTreatment
            Case 0
                ' The back corner lies SeamAll beyond FinSw toward +X, and HemShape 4 qualifies as
                ' well as 1.
                If udtSetting.SeamAll > 0 And (udtStyle.HemShape = 1 Or udtStyle.HemShape = 4) Then
                    BSideStart.X = FinSw.X + udtSetting.SeamAll
                    BSideStart.Y = FinSw.Y
                    VentSidePanelPt.X = BSideStart.X
                    VentSidePanelPt.Y = FinSw.Y - FrontHemUnderlap
                    Call DrawHemlineSeam(BSideStart, VentSidePanelPt)

                    BSideStart.X = BSideHem.X
                    BSideStart.Y = BSideHem.Y - FrontHemUnderlap
                    VentSidePanelPt.X = FinSw.X + udtSetting.SeamAll
                    VentSidePanelPt.Y = BSideStart.Y
                    Call DrawHemlineSeam(BSideStart, VentSidePanelPt)

                End If
        End Select

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawCenterBackDarts
    '-------------------------------------------------------------------------------
    Friend Sub DrawCenterBackDarts(ByVal CbNeckPt As Point2d)
        Dim dBDartPos As Double = 0
        Dim DartPt1 As New Point2d
        Dim DartPt2 As New Point2d
        Dim DartCenterPt As New Point2d
        Dim NeckPtToCenterBack As New Point2d

        ' Returns before any dart is drawn for back neckline codes 7 and 14.
        Select Case udtStyle.BNeckline
            Case 7, 14 'Dart Tucks
                '============== For dart tucks, center back is not measured from halter neckline ========
                Exit Sub
        End Select

        ' Darts are drawn only for the listed upper styles, and only when SeatedFigure is True.
        Select Case udtStyleText.UStyle
            Case "Strapless", "Victorian", "Corset 3", "Strapped", "Capelet"
                If udtMeas.SeatedFigure = True Then
                    ' Back dart codes 1 to 4 take the torso dart position from settings. Other
                    ' codes use a quarter of BWidth: 14 / 2 / 2 = 3.5.
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                            dBDartPos = udtSetting.BTorsoDartPosition
                        Case Else
                            dBDartPos = (udtMeas.BWidth / 2) / 2
                    End Select
                    '================================================================================================
                    '========================================  First set of Darts ===============================
                    '================================================================================================
                    'Right Dart Outside Leg
                    DartPt1.X = CbNeckPt.X + dBDartPos
                    ' Each dart has its tip dBDartPos from centre back, at a fraction of the neck
                    ' Y. Its legs start at centre back 0.5 either side in Y, and a centre line
                    ' runs along that Y. With CbNeckPt (0,16) and dBDartPos 3.5, the first tip is
                    ' (3.5,12) and the legs start at (0,12.5) and (0,11.5).
                    DartPt1.Y = CbNeckPt.Y * (3 / 4)

                    'Dart Center
                    DartCenterPt.X = CbNeckPt.X
                    DartCenterPt.Y = DartPt1.Y

                    'Dart Inside Leg
                    DartPt2.X = CbNeckPt.X
                    DartPt2.Y = DartPt1.Y + 0.5

                    'Left Dart Inside Leg
                    NeckPtToCenterBack.X = DartPt2.X
                    NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                    Call DrawDartLeg(DartPt2, DartPt1)
                    Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                    Call DrawDartCenter(DartCenterPt, DartPt1)
                    '================================================================================================
                    '========================================  Second set of Darts ===============================
                    '================================================================================================
                    'Right Dart Outside Leg
                    DartPt1.Y = CbNeckPt.Y * (2 / 4)

                    'Dart Center
                    DartCenterPt.X = CbNeckPt.X
                    ' The second dart keeps DartPt1.X from the first, with its tip at half the
                    ' neck Y: (3.5,8) in the example.
                    DartCenterPt.Y = DartPt1.Y

                    'Dart Left Inside Leg
                    DartPt2.X = CbNeckPt.X
                    DartPt2.Y = DartPt1.Y + 0.5

                    'Dart Right Inside Leg
                    NeckPtToCenterBack.X = DartPt2.X
                    NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                    Call DrawDartLeg(DartPt2, DartPt1)
                    Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                    Call DrawDartCenter(DartCenterPt, DartPt1)

                    ' A third dart, at a quarter of the neck Y (4 in the example), appears only
                    ' when NumBTorsoDarts is 0.
                    If udtStyle.NumBTorsoDarts = 0 Then
                        DartPt1.Y = CbNeckPt.Y * (1 / 4)

                        'Dart Center
                        DartCenterPt.X = CbNeckPt.X
                        DartCenterPt.Y = DartPt1.Y

                        'Dart Left Inside Leg
                        DartPt2.X = CbNeckPt.X
                        DartPt2.Y = DartPt1.Y + 0.5

                        'Dart Right Inside Leg
                        NeckPtToCenterBack.X = DartPt2.X
                        NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                        Call DrawDartLeg(DartPt2, DartPt1)
                        Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                        Call DrawDartCenter(DartCenterPt, DartPt1)
                    End If

                    '++++++++++++++++++++++++++++++ Strapless Corset Darts Center ++++++++++++++++++++++++

                    If udtStyle.BClosure = 4 Then
                        '================================================================================================
                        '========================================  First set of Darts ===============================
                        '================================================================================================
                        'Right Dart Outside Leg
                        DartPt1.X = CbNeckPt.X - dBDartPos
                        ' Back closure 4 repeats the whole set mirrored to CbNeckPt.X - dBDartPos,
                        ' so the first tip becomes (-3.5,12).
                        DartPt1.Y = CbNeckPt.Y * (3 / 4)

                        'Dart Center
                        DartCenterPt.X = CbNeckPt.X
                        DartCenterPt.Y = DartPt1.Y

                        'Dart Inside Leg
                        DartPt2.X = CbNeckPt.X
                        DartPt2.Y = DartPt1.Y + 0.5

                        'Left Dart Inside Leg
                        NeckPtToCenterBack.X = DartPt2.X
                        NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                        Call DrawDartLeg(DartPt2, DartPt1)
                        Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                        Call DrawDartCenter(DartCenterPt, DartPt1)
                        '================================================================================================
                        '========================================  Second set of Darts ===============================
                        '================================================================================================
                        'Right Dart Outside Leg
                        DartPt1.Y = CbNeckPt.Y * (2 / 4)

                        'Dart Center
                        DartCenterPt.X = CbNeckPt.X
                        DartCenterPt.Y = DartPt1.Y

                        'Dart Left Inside Leg
                        DartPt2.X = CbNeckPt.X
                        DartPt2.Y = DartPt1.Y + 0.5

                        'Dart Right Inside Leg
                        NeckPtToCenterBack.X = DartPt2.X
                        NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                        Call DrawDartLeg(DartPt2, DartPt1)
                        Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                        Call DrawDartCenter(DartCenterPt, DartPt1)

                        If udtStyle.NumBTorsoDarts = 0 Then
                            DartPt1.Y = CbNeckPt.Y * (1 / 4)

                            'Dart Center
                            DartCenterPt.X = CbNeckPt.X
                            DartCenterPt.Y = DartPt1.Y

                            'Dart Left Inside Leg
                            DartPt2.X = CbNeckPt.X
                            DartPt2.Y = DartPt1.Y + 0.5

                            'Dart Right Inside Leg
                            NeckPtToCenterBack.X = DartPt2.X
                            NeckPtToCenterBack.Y = DartPt1.Y - 0.5

                            Call DrawDartLeg(DartPt2, DartPt1)
                            Call DrawDartLeg(NeckPtToCenterBack, DartPt1)
                            Call DrawDartCenter(DartCenterPt, DartPt1)
                        End If
                        '++++++++++++++++++++++++++++++ End Strapless Corset Darts Center ++++++++++++++++++++++++
                    End If

                End If
        End Select

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawSloperMarkings
    '-------------------------------------------------------------------------------
    Friend Sub DrawSloperMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dTextPlace As Double)
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        ' The label is placed at X dTextPlace and 0.125 beyond the line start in Y, using whatever
        ' text gsPieceName holds. The ByVal dpP0 is reused as the text position.
        dpP0.X = dTextPlace
        dpP0.Y = dpP0.Y + 0.125
        Call AddText(dpP0, gsPieceName, 0, udtText.TextHeight)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawKneeline - Draws a line parallel to the waistline for placing darts
    '-------------------------------------------------------------------------------
    Friend Sub DrawKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' DrawBackKneeline
    '-------------------------------------------------------------------------------
    Friend Sub DrawBackKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim es As Long = -1, dpMid As New Point2d, dpArcPt1 As New Point2d, dpArcPt2 As New Point2d

        Call AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        ' The straight line is always drawn; these lower styles stop before any arcs.
        Select Case udtStyleText.LStyle
            Case "Side Panel", "Panel", "Convertible"
                Exit Sub
        End Select

        ' Seated figures add two arcs around the line, bowing 0.5 to either side at its midpoint.
        If udtMeas.SeatedFigure = True Then
            Call LocateMid(dpP0, dpP1, dpMid)

            Select Case giGarmentType
                Case gtJumpsuit
                    ' Jumpsuits with a Princess lower style or back dart codes 1 to 3, and other
                    ' garments with Princess lower darts, get arcs whose far ends are also shifted
                    ' 0.5. With dpP0 (0,10) and dpP1 (8,10) the arcs pass through (4,9.5) to
                    ' (8,9.5) and through (4,10.5) to (8,10.5).
                    If udtStyleText.LStyle = "Princess" Or udtStyle.BDarts = 1 Or udtStyle.BDarts = 2 Or udtStyle.BDarts = 3 Then
                        dpArcPt1.X = dpP1.X
                        dpArcPt1.Y = dpP1.Y - 0.5

                        dpArcPt2.X = dpMid.X
                        dpArcPt2.Y = dpMid.Y - 0.5

                        Call DrawArcMarkings(dpP0, dpArcPt2, dpArcPt1)

                        dpArcPt1.Y = dpP1.Y + 0.5
                        dpArcPt2.X = dpMid.X
                        dpArcPt2.Y = dpMid.Y + 0.5

                        Call DrawArcMarkings(dpP0, dpArcPt2, dpArcPt1)
                    Else
                        ' Otherwise both arcs start at dpP0 and end exactly at dpP1, bowing
                        ' through (4,9.5) and (4,10.5) in the same example.
                        dpArcPt1.X = dpMid.X
                        dpArcPt1.Y = dpMid.Y - 0.5
                        Call DrawArcMarkings(dpP0, dpArcPt1, dpP1)

                        dpArcPt1.Y = dpMid.Y + 0.5
                        Call DrawArcMarkings(dpP0, dpArcPt1, dpP1)
                    End If

                Case Else
                    Select Case udtStyleText.LDarts
                        Case "Princess"
                            dpArcPt1.X = dpP1.X
                            dpArcPt1.Y = dpP1.Y - 0.5

                            dpArcPt2.X = dpMid.X
                            dpArcPt2.Y = dpMid.Y - 0.5

                            Call DrawArcMarkings(dpP0, dpArcPt2, dpArcPt1)

                            dpArcPt1.Y = dpP1.Y + 0.5
                            dpArcPt2.X = dpMid.X
                            dpArcPt2.Y = dpMid.Y + 0.5

                            Call DrawArcMarkings(dpP0, dpArcPt2, dpArcPt1)
                        Case Else
                            dpArcPt1.X = dpMid.X
                            dpArcPt1.Y = dpMid.Y - 0.5
                            Call DrawArcMarkings(dpP0, dpArcPt1, dpP1)

                            dpArcPt1.Y = dpMid.Y + 0.5
                            Call DrawArcMarkings(dpP0, dpArcPt1, dpP1)
                    End Select
            End Select
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' TestRectangle
    '-------------------------------------------------------------------------------
    Friend Sub TestRectangle(ByVal CenterPt As Point2d)
        ' Draws one test shape on lyLFront and another on lyLBack around CenterPt, with 10-unit
        ' offsets. It then moves the back layer 25 units toward -X through SeparatePieces, which
        ' also sets gdSloperXOffset to -25.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        Dim dpP1 As New Point2d, dpP2 As New Point2d
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X + 10
        dpP2.Y = CenterPt.Y + 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X - 10
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X + 10
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X - 10
        dpP1.Y = CenterPt.Y - 10
        dpP2.X = CenterPt.X + 10
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y + 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X - 10
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y + 10
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = CenterPt.X - 10
        dpP1.Y = CenterPt.Y - 10
        dpP2.X = CenterPt.X
        dpP2.Y = CenterPt.Y - 10
        Call AddLineBP(dpP1, dpP2)

        dpP1.X = -25
        dpP1.Y = 0

        Call SeparatePieces(lyLBack, dpP1)

    End Sub

    '-------------------------------------------------------------------------------
    ' SmallFilledRectangleMarking - draws rectangle with 1/8" lines
    '-------------------------------------------------------------------------------
    Friend Sub SmallFilledRectangleMarking(ByVal CenterPt As Point2d)
        Dim es As Long = -1
        Dim dpP1 As New Point2d With {.X = CenterPt.X - 0.0625, .Y = CenterPt.Y + 0.0625}
        Dim dpP2 As New Point2d With {.X = CenterPt.X + 0.0625, .Y = CenterPt.Y + 0.0625}

        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y + 0.0625
        dpP2.X = CenterPt.X - 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y + 0.0625
        dpP2.X = CenterPt.X + 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y - 0.0625
        dpP2.X = CenterPt.X + 0.0625
        dpP2.Y = CenterPt.Y - 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        ' Both diagonals are added to the 0.125 square, for six strokes in all.
        dpP1.X = CenterPt.X - 0.0625
        dpP1.Y = CenterPt.Y - 0.0625
        dpP2.X = CenterPt.X + 0.0625
        dpP2.Y = CenterPt.Y + 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

        dpP1.X = CenterPt.X + 0.0625
        dpP1.Y = CenterPt.Y - 0.0625
        dpP2.X = CenterPt.X - 0.0625
        dpP2.Y = CenterPt.Y + 0.0625
        Call AddLineBP(dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(es)
        gActiveCAD.SetCurrentEntity(es)
        gActiveCAD.SetColor(es, colMarking)

    End Sub

    '-------------------------------------------------------------------------------
    ' ChangeSelectedLayer
    '-------------------------------------------------------------------------------
    Friend Sub ChangeSelectedLayer(ByVal lLayerNum As Integer, ByVal lNewLayer As Integer, ByVal lNewColor As Color)
        ' Moves and recolours each entity on lLayerNum, like ChangeLayers. It does not call
        ' SetLayer first, and it ends zoomed to all. The local bReturnVal ends the walk.
        Dim bReturnVal As Boolean = False
        Dim es As Long = -1

        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        '==================== set selection set ===============================
        bReturnVal = (gActiveCAD.SetSelectionFilter(-1, CInt(lLayerNum), -1, -1, -1))
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()

        bReturnVal = gActiveCAD.FirstSelected(es)

        While bReturnVal = True
            gActiveCAD.SetLayer(es, CInt(lNewLayer))
            gActiveCAD.SetColor(es, lNewColor)
            bReturnVal = gActiveCAD.NextSelected(es)
        End While

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()

        gActiveCAD.ZoomAllTool()
        gActiveCAD.SetPreviewMode(True)

    End Sub

    '-------------------------------------------------------------------------------
    ' GetLayer
    '-------------------------------------------------------------------------------
    Friend Sub GetLayer(ByRef iLayerNum As Integer, ByRef LayerColor As Color, iPattern As Integer)
        ' Maps a pattern piece number, garment type and component flag to a layer and colour,
        ' writes them to the ByRef arguments, and makes them current at the end. Unmatched
        ' combinations leave both arguments as passed in, and those values are still applied.
        Select Case iPattern
            Case 1
                Select Case giGarmentType
                    Case gtSloper
                        Select Case udtStyleText.UStyle
                            Case "Fitting Skirt", "Fitting Pants"
                                iLayerNum = lyLFront
                                LayerColor = colLFront
                            Case Else
                                iLayerNum = lyUFront
                                LayerColor = colUFront
                        End Select

                    ' Select Case takes the first matching Case. When a named garment constant
                    ' shares a value with a number listed here, whichever Case comes first wins,
                    ' so reordering these Case lines can change the result.
                    Case 2, 4, 5, 7, 14
                        ' Component flag 2 selects the front facing layer; every other flag uses
                        ' the upper front.
                        Select Case giComponentFlag
                            Case 2
                                iLayerNum = lyFacingFront
                                LayerColor = colFacingFront
                            Case Else
                                iLayerNum = lyUFront
                                LayerColor = colUFront
                        End Select

                    ' Lehenga Skirt always maps to the lower layer. Otherwise flags 1 to 3 give
                    ' the upper layer, 5 the lower, and other flags leave the arguments unchanged.
                    ' The same pattern repeats for the later piece numbers.
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLFront
                                LayerColor = colLFront
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUFront
                                        LayerColor = colUFront
                                    Case 5
                                        iLayerNum = lyLFront
                                        LayerColor = colLFront
                                End Select
                        End Select
                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUFront
                                LayerColor = colUFront
                            Case 5
                                iLayerNum = lyLFront
                                LayerColor = colLFront
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLFront
                        LayerColor = colLFront
                End Select

            Case 2
                Select Case giGarmentType
                    Case gtSloper
                        Select Case udtStyleText.UStyle
                            Case "Fitting Skirt", "Fitting Pants"
                                iLayerNum = lyLBack
                                LayerColor = colLBack
                            Case Else
                                iLayerNum = lyUBack
                                LayerColor = colUBack
                        End Select

                    Case 2, 4, 5, 7, 14
                        iLayerNum = lyUBack
                        LayerColor = colUBack
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLBack
                                LayerColor = colLBack
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUBack
                                        LayerColor = colUBack
                                    Case 5
                                        iLayerNum = lyLBack
                                        LayerColor = colLBack
                                End Select
                        End Select

                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUBack
                                LayerColor = colUBack
                            Case 5
                                iLayerNum = lyLBack
                                LayerColor = colLBack
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLBack
                        LayerColor = colLBack
                End Select

            ' For piece 7, flag 2 selects the front side facing layer, except for Strapless, which
            ' stays on the upper side front.
            Case 7
                Select Case giGarmentType
                    Case 1, 2, 4, 5, 7, 14
                        Select Case giComponentFlag
                            Case 2
                                Select Case udtStyleText.UStyle
                                    Case "Strapless"
                                        iLayerNum = lyUSFront
                                        LayerColor = colUSFront
                                    Case Else
                                        iLayerNum = lyFacingSideFront
                                        LayerColor = colFacingSideFront
                                End Select
                            Case Else
                                iLayerNum = lyUSFront
                                LayerColor = colUSFront
                        End Select

                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLSFront
                                LayerColor = colLSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUSFront
                                        LayerColor = colUSFront
                                    Case 5
                                        iLayerNum = lyLSFront
                                        LayerColor = colLSFront

                                End Select
                        End Select

                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUSFront
                                LayerColor = colUSFront
                            Case 5
                                iLayerNum = lyLSFront
                                LayerColor = colLSFront
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLSFront
                        LayerColor = colLSFront
                End Select

            Case 8
                Select Case giGarmentType
                    Case 1, 2, 4, 5, 7, 14
                        iLayerNum = lyUSBack
                        LayerColor = colUSBack
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLSBack
                                LayerColor = colLSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUSBack
                                        LayerColor = colUSBack
                                    Case 5
                                        iLayerNum = lyLSBack
                                        LayerColor = colLSBack
                                End Select
                        End Select

                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUSBack
                                LayerColor = colUSBack
                            Case 5
                                iLayerNum = lyLSBack
                                LayerColor = colLSBack
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLSBack
                        LayerColor = colLSBack
                End Select

            Case 3
                Select Case giGarmentType
                    Case 1, 2, 4, 5, 7, 14
                        iLayerNum = lyUCFront
                        LayerColor = colUCFront
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLCFront
                                LayerColor = colLCFront
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUCFront
                                        LayerColor = colUCFront
                                    Case 5
                                        iLayerNum = lyLCFront
                                        LayerColor = colLCFront
                                End Select
                        End Select

                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUCFront
                                LayerColor = colUCFront
                            Case 5
                                iLayerNum = lyLCFront
                                LayerColor = colLCFront
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLCFront
                        LayerColor = colLCFront

                End Select

            Case 4
                Select Case giGarmentType
                    Case 1, 2, 4, 5, 7, 14
                        iLayerNum = lyUCBack
                        LayerColor = colUCBack
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLCBack
                                LayerColor = colLCBack
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUCBack
                                        LayerColor = colUCBack
                                    Case 5
                                        iLayerNum = lyLCBack
                                        LayerColor = colLCBack
                                End Select
                        End Select
                    Case gtDress, gtPMB05, gtPMB07
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUCBack
                                LayerColor = colUCBack
                            Case 5
                                iLayerNum = lyLCBack
                                LayerColor = colLCBack
                        End Select
                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLCBack
                        LayerColor = colLCBack
                End Select

            Case 5
                Select Case giGarmentType
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLSSFront
                                LayerColor = colLSSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUSSFront
                                        LayerColor = colUSSFront
                                    Case 5
                                        iLayerNum = lyLSSFront
                                        LayerColor = colLSSFront
                                End Select
                        End Select

                    ' This numeric list sits after the gtPMB08 case, so gtPMB08 is handled above
                    ' even if its value also appears here.
                    Case 1, 2, 3, 4, 5, 7, 14, 16, 19
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUSSFront
                                LayerColor = colUSSFront
                            Case 5
                                iLayerNum = lyLSSFront
                                LayerColor = colLSSFront
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLSSFront
                        LayerColor = colLSSFront
                End Select

            Case 6
                Select Case giGarmentType
                    Case gtPMB08
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = lyLSSBack
                                LayerColor = colLSSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case 1, 2, 3
                                        iLayerNum = lyUSSBack
                                        LayerColor = colUSSBack
                                    Case 5
                                        iLayerNum = lyLSSBack
                                        LayerColor = colLSSBack
                                End Select
                        End Select

                    Case 1, 2, 3, 4, 5, 7, 14, 16, 19
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                iLayerNum = lyUSSBack
                                LayerColor = colUSSBack
                            Case 5
                                iLayerNum = lyLSSBack
                                LayerColor = colLSSBack
                        End Select

                    Case gtSkirt, gtPMB06
                        iLayerNum = lyLSSBack
                        LayerColor = colLSSBack
                End Select

            ' Pieces 9 to 16 each map to one layer regardless of garment type; 13 to 16 are the
            ' facing layers.
            Case 9
                iLayerNum = lyYFront
                LayerColor = colYFront

            Case 10
                iLayerNum = lyYBack
                LayerColor = colYBack

            Case 11
                iLayerNum = lyYSFront
                LayerColor = colYSFront

            Case 12
                iLayerNum = lyYSBack
                LayerColor = colYSBack

            Case 13
                iLayerNum = lyFacingFront
                LayerColor = colFacingFront

            Case 15
                iLayerNum = lyFacingBack
                LayerColor = colFacingBack

            Case 14
                iLayerNum = lyFacingSideFront
                LayerColor = colFacingSideFront

            Case 16
                iLayerNum = lyFacingSideBack
                LayerColor = colFacingSideBack

        End Select

        ' Always applied, including when no branch matched and the arguments kept their incoming
        ' values.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

    End Sub


End Module
