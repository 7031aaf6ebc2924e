Module modEmpireWaistlines

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim WaistDartCenter As Point2d
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    ''' <summary>
    ''' These module fields are shared by the front and back routines, and each routine recomputes
    ''' them before use.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim LegLength As Double
    Dim FMidSideWaist As Point2d
    Dim BMidSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d

    ''' <summary>
    ''' Callers pass the module fields of the same names, so both module values are refreshed on
    ''' every call, whether the front or the back is being drawn.
    ''' </summary>
    Friend Sub GetEmpireFinLength(ByRef FrontFinLength As Double,
                                  ByRef BackFinLength As Double)
        ' Determine finished waistline length

        If udtStyle.FWaistStyle = 0 Then udtStyle.FWaistStyle = 1
        If udtStyle.BWaistStyle = 0 Then udtStyle.BWaistStyle = 1

        Select Case udtStyle.ULength
            ' Example: RaiseWaist 6 and CfWaistDepth 2 give 6 for plain, 8 for higher and 4 for
            ' lower.
            Case 3  ' Tunic length
                Select Case udtStyle.FWaistStyle
                    Case 1  ' Plain
                        FrontFinLength = udtSetting.RaiseWaist
                    Case 2  ' Higher
                        FrontFinLength = udtSetting.RaiseWaist + udtSetting.CfWaistDepth
                    Case 3  ' Lower
                        FrontFinLength = udtSetting.RaiseWaist - udtSetting.CfWaistDepth
                End Select
                Select Case udtStyle.BWaistStyle
                    Case 1  ' Plain
                        BackFinLength = udtSetting.RaiseWaist
                    Case 2  ' Higher
                        BackFinLength = udtSetting.RaiseWaist + udtSetting.CbWaistDepth
                    Case 3  ' Lower
                        BackFinLength = udtSetting.RaiseWaist - udtSetting.CbWaistDepth
                End Select
            ' Dress length ignores the waist style and uses RaiseWaist front and back.
            Case 2  ' Dress length
                FrontFinLength = udtSetting.RaiseWaist
                BackFinLength = udtSetting.RaiseWaist
            ' Every length other than 2 and 3 takes this branch, including 1. Here the result is
            ' an offset from the natural waist: Blousing 1.5 gives -1.5 for plain, and
            ' CfWaistDepth 2 gives 2 for higher and -2 for lower. A style outside 1 to 3 leaves
            ' the ByRef value as it came in.
            Case Else              ' Blouse length
                Select Case udtStyle.FWaistStyle
                    Case 1  ' Plain
                        FrontFinLength = -udtSetting.Blousing
                    Case 2  ' Higher (frontinfin is negative value here)
                        FrontFinLength = udtSetting.CfWaistDepth
                    Case 3  ' Lower
                        FrontFinLength = -udtSetting.CfWaistDepth
                End Select
                Select Case udtStyle.BWaistStyle
                    Case 1  ' Plain
                        BackFinLength = -udtSetting.Blousing
                    Case 2  ' Higher
                        BackFinLength = udtSetting.CbWaistDepth
                    Case 3  ' Lower
                        BackFinLength = -udtSetting.CbWaistDepth
                End Select
        End Select

    End Sub

    Friend Sub EmpireFrontWaistline()
        'Purpose:                       Calculates & draws front waistline, cuff width option
        'Inputs:                        Body measurements, selected options
        'Outputs:                       Draws proposed waistline
        'Assumptions:                   Waistline starts at the waist dart point or at the child's body if dartless.

        Dim FRWPt As Point2d
        Dim FLWPt As Point2d
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyUFront) '100 = Waistline, Upper Front, Unfinished, Design Layer
        gActiveCAD.SetColor(-1, colUFront)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' If garment has tunic or dress length then proceed with drawing waist as it effects fin length and waistdart legs
        ' May need to change transfer of dartleg off of drawn line to handle the legs being different lengths

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' Side 1 mirrors the front points across centre front (X = 0) by negating X.
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRWPt.X = gdpEmpireFRDart.X
                FRWPt.Y = gdpEmpireFRDart.Y
                FLWPt.X = gdpEmpireFLDart.X
                FLWPt.Y = gdpEmpireFLDart.Y
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRWPt.X = -gdpEmpireFRDart.X
                FRWPt.Y = gdpEmpireFRDart.Y
                FLWPt.X = -gdpEmpireFLDart.X
                FLWPt.Y = gdpEmpireFLDart.Y
        End Select

        ' dLength is the differential length between the two  waist legs.
        ' CAdjust.X is included in the engineered dart legs

        dLength = LINELENGTH(FRWPt, FLWPt)

        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength

        Select Case udtStyle.FWaistStyle
            Case 1  ' plain waistline
                ' Zero distance between the two dart ends means there is no dart opening, so the
                ' waist is one straight line from the centre to the side.
                If dLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    AddLineBP(CfWaistPt, FRWPt)
                    LegLength = LINELENGTH(CfWaistPt, FRWPt)
                    AddLineBP(FLWPt, FMidSideWaist)
                    ' The waist length counts only the two outer segments and leaves the dart
                    ' opening out. Example: 4 to the dart plus 6 from it gives 10.
                    gdFWaistLength = LINELENGTH(FLWPt, FMidSideWaist) + LegLength
                    AddLineBP(FLWPt, FRWPt)  'draw line to complete CB area
                End If
            Case 2, 3
                If dLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    ' The centre front leg is set 10 from the dart point and then cut where it
                    ' crosses the line from the side waist to the moved centre front point. That
                    ' crossing becomes the new waist end of the leg.
                    Locate(FUDartPoint, FRWPt, 10, FRWPt)
                    FindInt(FUDartPoint, FRWPt, FMidSideWaist, CfWaistPt, FRWPt)
                    LegLength = LINELENGTH(FUDartPoint, FRWPt)
                    ' The other leg is set to the same length, so both dart legs match when sewn.
                    Locate(FUDartPoint, FLWPt, LegLength, FLWPt)
                    AddLineBP(FMidSideWaist, FLWPt)
                    AddLineBP(FRWPt, CfWaistPt)
                    AddLineBP(FLWPt, FRWPt)  'draw line to complete CB area
                    gdFWaistLength = LINELENGTH(FMidSideWaist, FLWPt) + LINELENGTH(FRWPt, CfWaistPt)
                End If
        End Select

        ' Both globals get the same length so later drafting steps can read it.
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' If EmpireFinLength = 0 And Not usLenOpt = tunic then call from sheath calculation
        If udtStyle.ULength = 1 And FrontFinLength = 0 Then
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
        Else
            If udtStyle.NumFTorsoDarts > 0 Then EmpireFrontWaistDarts(FUDartPoint, FRWPt, FLWPt)
        End If
        ' The moved dart ends are stored back, so later steps and any repeat call start from them
        ' rather than from the earlier points.
        gdpEmpireFRDart.X = FRWPt.X
        gdpEmpireFRDart.Y = FRWPt.Y
        gdpEmpireFLDart.X = FLWPt.X
        gdpEmpireFLDart.Y = FLWPt.Y

    End Sub

    Friend Sub EmpireBackWaistline()
        'Purpose:                       Calculates & draws back waistline, cuff width option
        'Inputs:                        Body measurements, selected options
        'Outputs:                       Draws proposed waistline
        'Assumptions:                   Waistline starts at the waist dart point or at the child's body if dartless.

        Dim BRWPt As Point2d
        Dim BLWPt As Point2d
        Dim dLength As Double

        gActiveCAD.SetLayer(-1, lyUBack) '104 = Waistline, Upper Back, Unfinished, Design Layer
        gActiveCAD.SetColor(-1, colUBack)

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        Select Case giBBodySide
            Case 0  ' Right side or full back
                ' Build waistline from right side of back
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRWPt.X = gdpEmpireBRDart.X
                BRWPt.Y = gdpEmpireBRDart.Y
                BLWPt.X = gdpEmpireBLDart.X
                BLWPt.Y = gdpEmpireBLDart.Y
            Case 1  ' Left side, not utilizied yet
                ' Build waistline from left side of back
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRWPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRWPt.Y = gdpEmpireBRDart.Y
                BLWPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLWPt.Y = gdpEmpireBLDart.Y
        End Select

        ' dLength is the differential length between the two back waist legs.
        ' CAdjust.X is included in the engineered dart legs

        dLength = LINELENGTH(BRWPt, BLWPt)

        ' Centre back sits at X = -gdBodyWidth, while centre front sits at X = 0.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        Select Case udtStyle.BWaistStyle
            Case 1  ' plain waistline
                If dLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    ' On the back the left dart end lies toward centre back and the right one
                    ' toward the side, the reverse of the front.
                    AddLineBP(CbWaistPt, BLWPt)
                    LegLength = LINELENGTH(CbWaistPt, BLWPt)
                    AddLineBP(BRWPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(BRWPt, BMidSideWaist) + LegLength
                    AddLineBP(BRWPt, BLWPt)  'draw line to complete CB area
                End If
            Case 2, 3
                If dLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = BackFinLength
                    ' On the back the centre back leg is the left one, so the left leg is cut at
                    ' the waist line and the right leg copies its length.
                    Locate(BUDartPoint, BLWPt, 10, BLWPt)
                    FindInt(BUDartPoint, BLWPt, BMidSideWaist, CbWaistPt, BLWPt)
                    LegLength = LINELENGTH(BUDartPoint, BLWPt)
                    Locate(BUDartPoint, BRWPt, LegLength, BRWPt)
                    AddLineBP(BMidSideWaist, BRWPt)
                    AddLineBP(CbWaistPt, BLWPt)
                    ' LegLength is reused here for the centre back segment, not for a dart leg.
                    LegLength = LINELENGTH(CbWaistPt, BLWPt)
                    AddLineBP(BLWPt, BRWPt)  'draw line to complete CB area
                    gdBWaistLength = LINELENGTH(BMidSideWaist, BRWPt) + LegLength
                End If
        End Select

        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        ' If EmpireFinLength = 0 And Not usLenOpt = tunic then call from sheath calculation
        If udtStyle.ULength = 1 And BackFinLength = 0 Then
            If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
        Else
            If udtStyle.NumBTorsoDarts > 0 Then EmpireBackWaistDarts(BUDartPoint, BRWPt, BLWPt)
        End If
        gdpEmpireBRDart.X = BRWPt.X
        gdpEmpireBRDart.Y = BRWPt.Y
        gdpEmpireBLDart.X = BLWPt.X
        gdpEmpireBLDart.Y = BLWPt.Y

    End Sub

    Friend Sub EmpirePrincessFrontWaistline(LeftDartPt As Point2d, RightDartPt As Point2d)
        'Purpose:                       Calculates & draws front waistline, cuff width option
        'Inputs:                        Body measurements, selected options
        'Outputs:                       Draws proposed waistline
        'Assumptions:                   Waistline starts at the waist dart point or at the child's body if dartless.

        Dim FRWPt As Point2d
        Dim FLWPt As Point2d

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' If garment has tunic or dress length then proceed with drawing waist as it effects fin length and waistdart legs
        ' May need to change transfer of dartleg off of drawn line to handle the legs being different lengths

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRWPt.X = gdpEmpireFRDart.X
                ' For the princess pieces the dart ends drop by Blousing for every length, while
                ' the centre front point follows FrontFinLength.
                FRWPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                FLWPt.X = gdpEmpireFLDart.X
                FLWPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRWPt.X = -gdpEmpireFRDart.X
                FRWPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                FLWPt.X = -gdpEmpireFLDart.X
                FLWPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing
        End Select

        Select Case udtStyle.FWaistStyle
            Case 1  ' plain waistline
                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                gActiveCAD.SetLayer(-1, lyUFront) '100 = Waistline, Upper Front, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUFront)

                AddLineBP(CfWaistPt, FRWPt)   'waist
                ' A strapless bodice gets no line from the right seam point down to the waist.
                If Not udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(RightDartPt, FRWPt)
                End If
                CircleMarking(FRWPt)
                gActiveCAD.SetLayer(-1, lyUSFront) '102 = Waistline, Upper Side Front
                gActiveCAD.SetColor(-1, colUSFront)
                ' Strapless and Strapped both skip the side front seam line.
                Select Case udtStyleText.UStyle
                    Case "Strapless", "Strapped"
                    Case Else
                        AddLineBP(LeftDartPt, FLWPt) 'not sure that this is in the correct dart location if there is no side seam
                End Select
                CircleMarking(FLWPt)
                AddLineBP(FLWPt, FMidSideWaist) 'side waist above the level of the tunic length
                gdFWaistLength = LINELENGTH(FLWPt, FMidSideWaist) + LINELENGTH(CfWaistPt, FRWPt)
                ' The layer is set back to the upper front layer, so drawing after this routine
                ' does not land on the side front layer.
                gActiveCAD.SetLayer(-1, lyUFront) '100 = Waistline, Upper Front, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUFront)
            Case 2, 3
                gActiveCAD.SetLayer(-1, lyUFront) '100 = Waistline, Upper Front, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUFront)
                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                Locate(FUDartPoint, FRWPt, 10, FRWPt)
                FindInt(FUDartPoint, FRWPt, FMidSideWaist, CfWaistPt, FRWPt)
                LegLength = LINELENGTH(FUDartPoint, FRWPt)
                Locate(FUDartPoint, FLWPt, LegLength, FLWPt)
                gActiveCAD.SetLayer(-1, lyUSFront) '102 = Waistline, Upper Side Front
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(FMidSideWaist, FLWPt)
                AddLineBP(LeftDartPt, FLWPt)  'waist to side
                CircleMarking(FLWPt)
                gActiveCAD.SetLayer(-1, lyUFront) '100 = Waistline, Upper Front, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(RightDartPt, FRWPt)   'waist
                CircleMarking(FRWPt)
                AddLineBP(FRWPt, CfWaistPt)
                gdFWaistLength = LINELENGTH(FMidSideWaist, FLWPt) + LINELENGTH(FRWPt, CfWaistPt)
        End Select

        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' If EmpireFinLength = 0 And Not usLenOpt = tunic then call from sheath calculation
        If udtStyle.ULength = 1 And FrontFinLength = 0 Then
            ' The princess version needs more than one torso dart before it calls the sheath
            ' darts, and it never draws empire darts.
            If udtStyle.NumFTorsoDarts > 1 Then SheathFrontWaistDarts()
        End If
        gdpEmpireFRDart.X = FRWPt.X
        gdpEmpireFRDart.Y = FRWPt.Y
        gdpEmpireFLDart.X = FLWPt.X
        gdpEmpireFLDart.Y = FLWPt.Y

    End Sub

    Friend Sub EmpirePrincessBackWaistline()
        'Purpose:                       Calculates & draws back waistline, cuff width option
        'Inputs:                        Body measurements, selected options
        'Outputs:                       Draws proposed waistline
        'Assumptions:                   Waistline starts at the waist dart point or at the child's body if dartless.

        Dim BRWPt As Point2d
        Dim BLWPt As Point2d
        Dim dCbP2 As Double       'back width (points B & C)

        dCbP2 = (udtMeas.Cb / 2)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        Select Case giBBodySide
            Case 0  ' Right side or full back
                ' Build waistline from right side of back
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRWPt.X = gdpEmpireBRDart.X
                BRWPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                BLWPt.X = gdpEmpireBLDart.X
                BLWPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
            Case 1  ' Left side, not utilizied yet
                ' Build waistline from left side of back
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRWPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRWPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                BLWPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLWPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
        End Select

        Select Case udtStyle.BWaistStyle
            Case 1  ' plain waistline
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = BackFinLength
                gActiveCAD.SetLayer(-1, lyUBack) '104 = Waistline, Upper Back, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUBack)
                AddLineBP(CbWaistPt, BLWPt)
                If Not udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(BUDartPoint, BLWPt)
                End If
                gActiveCAD.SetLayer(-1, lyUSBack) '105 = Waistline, Upper Side Back
                gActiveCAD.SetColor(-1, colUSBack)
                If Not udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(BUDartPoint, BRWPt)
                End If
                AddLineBP(BRWPt, BMidSideWaist)
                gdBWaistLength = LINELENGTH(BRWPt, BMidSideWaist) + LINELENGTH(CbWaistPt, BLWPt)
                gActiveCAD.SetLayer(-1, lyUBack) '104 = Waistline, Upper Back, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUBack)
            Case 2, 3
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = BackFinLength
                Locate(BUDartPoint, BLWPt, 10, BLWPt)
                FindInt(BUDartPoint, BLWPt, BMidSideWaist, CbWaistPt, BLWPt)
                LegLength = LINELENGTH(BUDartPoint, BLWPt)
                Locate(BUDartPoint, BRWPt, LegLength, BRWPt)
                gActiveCAD.SetLayer(-1, lyUSBack) '105 = Waistline, Upper Side Back
                gActiveCAD.SetColor(-1, colUSBack)
                AddLineBP(BRWPt, BMidSideWaist)
                If Not udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(BRWPt, BUDartPoint)
                End If
                If udtStyleText.UStyle = "Strapless" Then
                    ' gdpEmpireBRDart still holds the dart point from before this call here,
                    ' because it is only overwritten at the end of the routine. A strapless back
                    ' therefore joins the moved waist point to the earlier one.
                    AddLineBP(BRWPt, gdpEmpireBRDart)
                End If
                gActiveCAD.SetLayer(-1, lyUBack) '104 = Waistline, Upper Back, Unfinished, Design Layer
                gActiveCAD.SetColor(-1, colUBack)
                If Not udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(BLWPt, BUDartPoint)
                End If
                If udtStyleText.UStyle = "Strapless" Then
                    AddLineBP(BLWPt, gdpEmpireBLDart)
                End If
                AddLineBP(CbWaistPt, BLWPt)
                gdBWaistLength = LINELENGTH(BMidSideWaist, BRWPt) + LINELENGTH(BLWPt, CbWaistPt)
        End Select

        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        ' If EmpireFinLength = 0 And Not usLenOpt = tunic then call from sheath calculation
        If udtStyle.ULength = 1 And BackFinLength = 0 Then
            If udtStyle.NumBTorsoDarts > 1 Then SheathBackWaistDarts()
        End If
        gdpEmpireBRDart.X = BRWPt.X
        gdpEmpireBRDart.Y = BRWPt.Y
        gdpEmpireBLDart.X = BLWPt.X
        gdpEmpireBLDart.Y = BLWPt.Y

    End Sub

    ''' <summary>
    ''' Draws both legs from the dart point to the waist ends, then a centre line from the midpoint
    ''' of the opening to the dart point as a marking.
    ''' </summary>
    Friend Sub EmpireFrontWaistDarts(FUDartPoint As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d)
        'Purpose:                       Draws front waistline dart
        'Inputs:                        Dart points, body measurements and  options
        'Outputs:                       Draws proposed waistline dart

        ' First dart guess is midway between left and right new waist, then localized
        DrawDartLeg(FUDartPoint, WaistRightDart)
        DrawDartLeg(FUDartPoint, WaistLeftDart)
        ' Generate dartleg markings
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, FUDartPoint)
    End Sub

    Friend Sub EmpireBackWaistDarts(BUDartPoint As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d)
        'Purpose:                       Draws back waistline darts if needed
        'Inputs:                        Body measurements, selected options
        'Outputs:                       Draws proposed waistline

        ' First dart guess is midway between left and right new waist, then localized
        DrawDartLeg(BUDartPoint, WaistRightDart)
        DrawDartLeg(BUDartPoint, WaistLeftDart)
        ' Generate dart markings
        LocateMid(WaistLeftDart, WaistRightDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, BUDartPoint)
    End Sub

End Module
