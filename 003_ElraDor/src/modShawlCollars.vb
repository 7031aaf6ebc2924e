Option Explicit On

Imports System.Math

Module modShawlCollars

  ''' <summary>
  ''' Filled by GetHip in each facing routine; FHip positions the side hem in the weskit branch of
  ''' BandNeckFacing.
  ''' </summary>
  Private FHip As Double
  Private BHip As Double

  ''' <summary>
  ''' Centre-front neck point, rebuilt by every routine from Cf minus FNeckDepth (plus twice the
  ''' bust adjustment where one applies) before use; X is FExtension for the plain and scalloped
  ''' shawls and 0 everywhere else.
  ''' </summary>
  Private CfNeckPt As Point2d
  ''' <summary>
  ''' Centre-back neck point: most routines derive it by swinging a line around gdpFNeckPt, while
  ''' the Sally routines place it straight above gdpFNeckPt at gdBNeckLength.
  ''' </summary>
  Private CbNeckPt As Point2d
  ''' <summary>
  ''' Back end of the collar's outer edge, CollarWidth from CbNeckPt; SallyNecklineFacing later
  ''' reuses it as the facing's lower inner corner once the back is drawn.
  ''' </summary>
  Private CbStylePt As Point2d

  ''' <summary>
  ''' Set from CollarRollType as 0, 1, 2 or 3 and passed to INCHtoRAD; the Shelley routines force
  ''' -0.5, and the band routines never set it, so they use whatever the previous routine stored.
  ''' </summary>
  Private dRollAmount As Double '     neckband collar roll
  ''' <summary>
  ''' Scratch length, reassigned just before each use, so no routine depends on its earlier value.
  ''' </summary>
  Private LegLength As Double
  ''' <summary>
  ''' Angle passed to LinePt when swinging the back neck; ShawlVestCollar declares a local of the
  ''' same name, so that routine leaves this field untouched.
  ''' </summary>
  Private dAngle As Double
  ''' <summary>
  ''' Both come from GetExtensions; BExtension is replaced by half the button width plus 0.5 when
  ''' the back closes with buttons or a zipper, so a 1-inch button gives 1.0.
  ''' </summary>
  Private FExtension As Double
  Private BExtension As Double
  ''' <summary>
  ''' Set only by facing routines: 0 when there are no front darts, otherwise from
  ''' BustCupAdjustment. The collar routines take a parameter of the same name, which hides this
  ''' field inside them; wherever either is applied, the Y value rises by twice its amount.
  ''' </summary>
  Private BustAdj As Double
  ''' <summary>
  ''' Passed to DrawFrontFacingHemline: FacingWidth for ordinary closures, or the negated FinLength,
  ''' half HipDepth or Blousing for brooch or hook closures and cropped or box styles, reduced by
  ''' FrontHemDepth for a curved hem; BandNeckFacing uses it directly as a Y coordinate.
  ''' </summary>
  Private FrontFinLength As Double

  ''' <summary>
  ''' Depth of the hem band below the finished length; the facing routines end with SeamAll, while
  ''' the band routines may choose HemWidth.
  ''' </summary>
  Private HemAllowance As Double    'Hem seam smount
  Private Distance As Double
  Private FSideHem As Point2d
  ''' <summary>
  ''' Set in the rounded-hem branch of BandNeckFacing to (0, FrontFinLength) as the anchor for the
  ''' corner curve.
  ''' </summary>
  Private CfHem As Point2d        'Center front hem

  ''' <summary>
  ''' Scratch endpoints and arc middle points; most blocks assign both X and Y just before a call,
  ''' so old contents matter only where a Locate or LinePt call reads a point it also writes.
  ''' </summary>
  Private dpP0 As Point2d
  Private dpP1 As Point2d, dpP2 As Point2d

  ''' <summary>
  ''' Module-level, so values survive between calls; in most routines P6 is the far end of the
  ''' extended neck line and P10 the front collar point on the extended shoulder line.
  ''' </summary>
  Private P0 As Point2d        'Multi-purpose points
  Private P1 As Point2d
  Private P2 As Point2d
  Private P3 As Point2d
  Private P4 As Point2d
  Private P5 As Point2d
  Private P6 As Point2d
  Private P7 As Point2d
  Private P8 As Point2d
  Private P9 As Point2d
  Private P10 As Point2d

  ''' <summary>
  ''' Snapshot of gdpFNeckPt that ShawlVestCollar works from for the collar piece.
  ''' </summary>
  Private FNeckPt As Point2d

  '----------------------------------------

  Private TopNotch As Point2d
  ''' <summary>
  ''' Notch geometry for the notched shawl routines: TopNotch and BotNotch lie NotchWidth apart
  ''' along the front-edge arc, MidNotch halfway between, and NotchPt is the inward tip.
  ''' </summary>
  Private BotNotch As Point2d
  Private NotchPt As Point2d
  Private MidNotch As Point2d

  ''' <summary>
  ''' Draws the plain shawl collar on the given layer: back neck line, back collar edge with a
  ''' closure strip when the back opens, outer edge to the front collar point, a curved front edge
  ''' down to the CF neck, and two balance arcs; the BustAdj parameter lifts front and back points
  ''' by twice its value.
  ''' </summary>
  Friend Sub ShawlCollar(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    ' There is no Case Else, so a roll type outside these four leaves dRollAmount at the value the
    ' last routine stored.
    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select
    ' Only FExtension is used directly; BExtension may be replaced further down for buttoned or
    ' zipped backs.
    Call GetExtensions(FExtension, BExtension)

    CfNeckPt.X = FExtension
    ' Example: Cf 16, FNeckDepth 3 and BustAdj 0.5 put the CF neck point at Y 14.
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    Call DrawMarkings(gdpFNeckPt, CfNeckPt)

    ' The distance passed is the CF-to-neck length plus gdBNeckLength, so P6 lies on the
    ' CF-to-neck line gdBNeckLength beyond gdpFNeckPt, giving the unswung direction of the back
    ' neck.
    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    ' The roll amount becomes the swing angle here; with ROLLNONE the input to INCHtoRAD is 0.
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    ' Locate then pins CbNeckPt at exactly gdBNeckLength from gdpFNeckPt, whatever length LinePt
    ' produced.
    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    ' Lifting the back point by twice the bust adjustment and only then re-locating it at
    ' gdBNeckLength tilts the back neck without changing its length; locating before lifting would
    ' leave it longer or shorter.
    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    ' LinePt turns off the neck-to-back line by gdRAngle, and Locate then fixes CbStylePt at
    ' exactly CollarWidth from CbNeckPt.
    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    ' A buttoned or zipped back needs an extension strip: dpP0 and dpP1 are BExtension out from
    ' CbNeckPt and CbStylePt, turned by gdRAngle with opposite signs because each starts from the
    ' opposite end. The centre-back line itself goes through DrawCB instead of AddLineBP.
    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    ' P10 is placed CollarWidth past the front neck point along the shoulder-to-neck line and is
    ' used lifted by twice the bust adjustment as the front end of the outer edge.
    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2

    ' Rolls of none or one knit give a straight outer edge; two-knit and V-knit give an arc whose
    ' middle point is 0.25 in from CbStylePt and turned by gdRAngle.
    Select Case udtStyle.CollarRollType
      Case ROLLNONE, ROLL1KNIT
        Call AddLineBP(CbStylePt, dpP1)
      Case ROLL2KNIT, ROLLVKNIT
        Call Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        Call LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
        Call AddArcBP(CbStylePt, dpP0, dpP1)
    End Select

    ' The front edge arc runs from the CF neck point through a point 0.05 right and 0.25 up from
    ' it to the lifted front collar point; only the middle point's offsets are fixed, and the
    ' sweep follows from where P10 lies.
    dpP1.X = FExtension + 0.05
    dpP1.Y = CfNeckPt.Y + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y + BustAdj * 2
    Call AddArcBP(CfNeckPt, dpP1, dpP2)

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam

    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    ' P1 and P2 are 3 and 6 units from the front neck point toward the unlifted CF neck at the
    ' extension; both arcs below are drawn lifted by twice the bust adjustment.
    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    ' The two balance arcs share the neck point and the lifted P2 and differ only in their middle
    ' point, 0.125 either side of P1, so the pair sits 0.25 apart at the middle.
    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

  End Sub

  ''' <summary>
  ''' Draws the plain shawl front facing: it repeats the ShawlCollar outline with its own bust
  ''' adjustment, then adds the facing shoulder, inner edge, hemline, label and seams, and drafts
  ''' the back facings last.
  ''' </summary>
  Friend Sub ShawlFacing()

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    ' No darts means no lift; otherwise BustCupAdjustment fills the module-level BustAdj that
    ' every lifted point below uses.
    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    CfNeckPt.X = FExtension
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
    ' Jackets with brooch or hook closures get -FinLength and other jackets FacingWidth; other
    ' garments get -Blousing for the cropped and box styles, otherwise the same closure rule.
    ' Example: FinLength 20 gives -20.
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = -udtSetting.FinLength
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
              Case Else
                FrontFinLength = udtSetting.FacingWidth
                HemAllowance = udtSetting.SeamAll
            End Select
        End Select
    End Select

    ' Whichever branch ran, HemAllowance leaves this point equal to SeamAll; only FrontFinLength
    ' carries the branch result forward.
    HemAllowance = udtSetting.SeamAll

    ' Example: FacingWidth 3 with FrontHemDepth 1 gives 2, while -20 becomes -21.
    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    ' Unlike ShawlCollar, any roll type not listed falls to 0 here, so the facing never keeps a
    ' roll from an earlier call.
    Select Case udtStyle.CollarRollType
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
      Case Else
        dRollAmount = 0
    End Select

    Call DrawMarkings(gdpFNeckPt, CfNeckPt)         'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    ' Same construction as the collar: P6 gdBNeckLength past the neck point on the CF-to-neck
    ' line, then the swing, the length reset and the lift-and-reset.
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2

    ' Same straight-or-arc choice as the collar, with the two arc types listed first and every
    ' other roll type straight.
    Select Case udtStyle.CollarRollType
      Case ROLL2KNIT, ROLLVKNIT
        Call Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        Call LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
        Call AddArcBP(CbStylePt, dpP0, dpP1)
      Case Else
        Call AddLineBP(CbStylePt, dpP1)
    End Select

    dpP1.X = FExtension + 0.05
    dpP1.Y = CfNeckPt.Y + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y + BustAdj * 2
    Call AddArcBP(CfNeckPt, dpP1, dpP2)

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam

    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

    '                shoulder point of facing

    dpP1.X = gdpFShldPt.X
    ' The facing shoulder point P0 lies FacingWidth from the neck point toward the lifted shoulder
    ' point, and the facing's shoulder seam runs between them.
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    ' The inner edge runs from FacingWidth left of centre, at the lifted CF neck height, up to the
    ' facing shoulder point.
    dpP1.X = CDbl(-udtSetting.FacingWidth)
    dpP1.Y = CfNeckPt.Y
    Call AddLineBP(dpP1, P0)
    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)       'Front facing hemline

    ' The label sits half a unit further left than the inner edge and one unit above the CF neck.
    dpP0.X = -(udtSetting.FacingWidth + 0.5)
    dpP0.Y = CfNeckPt.Y + 1
    gsPieceName = "Shawl Collar Facing"
    Call DrawText(dpP0, lyFacingFront)
    ' Seams are added to the whole facing layer only when a seam allowance is set; with SeamAll 0
    ' the piece stays at finished size.
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Builds the back exactly like ShawlCollar, but the outer edge is always an arc and the front
  ''' edge is split at its midpoint into two shallow arcs, giving a scalloped front.
  ''' </summary>
  Friend Sub ScallopedShawlCollar(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    Call GetExtensions(FExtension, BExtension)

    ' Again no Case Else, so an unlisted roll type keeps the previous dRollAmount.
    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    CfNeckPt.X = FExtension
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    Call DrawMarkings(gdpFNeckPt, CfNeckPt) 'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

    dpP0.X = CbStylePt.X
    dpP0.Y = CbStylePt.Y + BustAdj * 2
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    ' The outer-edge arc passes through a point 0.25 from the lifted front collar point toward
    ' CbStylePt, then moved 0.25 further in X; the roll type does not change this edge.
    Call Locate(dpP1, CbStylePt, 0.25, P0)
    P0.X = P0.X + 0.25
    Call AddArcBP(CbStylePt, P0, dpP1)

    dpP1.X = FExtension + 0.05
    dpP1.Y = CfNeckPt.Y + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y + BustAdj * 2
    ' P1 is the midpoint of the arc ShawlCollar would draw as the front edge; it becomes the
    ' shared end of the two scallops.
    Call LocateMidArc(CfNeckPt, dpP1, dpP2, P1)


    ' Each scallop's middle point is 0.25 from P1 toward that scallop's far end and then moved
    ' 0.25 in X, so both curves bow toward positive X.
    Call Locate(P1, dpP2, 0.25, P0) : P0.X = P0.X + 0.25
    Call AddArcBP(dpP2, P0, P1)
    Call Locate(P1, CfNeckPt, 0.25, P0) : P0.X = P0.X + 0.25
    Call AddArcBP(CfNeckPt, P0, P1)

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam

    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

  End Sub

  ''' <summary>
  ''' Front facing for the scalloped collar: repeats the scalloped outline with its own bust
  ''' adjustment, then adds the same facing shoulder, inner edge, hemline, label, seams and back
  ''' facings as ShawlFacing.
  ''' </summary>
  Friend Sub ScallopedShawlFacing()

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    CfNeckPt.X = FExtension
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = -udtSetting.FinLength
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
              Case Else
                FrontFinLength = udtSetting.FacingWidth
                HemAllowance = udtSetting.SeamAll
            End Select
        End Select
    End Select

    HemAllowance = udtSetting.SeamAll

    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    ' Same roll mapping as ScallopedShawlCollar, again without a fallback for other roll types.
    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    Call DrawMarkings(gdpFNeckPt, CfNeckPt) 'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

    dpP0.X = CbStylePt.X
    dpP0.Y = CbStylePt.Y + BustAdj * 2
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    ' The outer edge bows through a point 0.25 from the front collar point toward the back and
    ' 0.25 across, as in the collar.
    Call Locate(dpP1, CbStylePt, 0.25, P0)
    P0.X = P0.X + 0.25
    Call AddArcBP(CbStylePt, P0, dpP1)

    dpP1.X = FExtension + 0.05
    dpP1.Y = CfNeckPt.Y + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y + BustAdj * 2
    ' The midpoint of the full front arc splits it into two scallops that bow the same way.
    Call LocateMidArc(CfNeckPt, dpP1, dpP2, P1)

    Call Locate(P1, dpP2, 0.25, P0) : P0.X = P0.X + 0.25
    Call AddArcBP(dpP2, P0, P1)
    Call Locate(P1, CfNeckPt, 0.25, P0) : P0.X = P0.X + 0.25
    Call AddArcBP(CfNeckPt, P0, P1)

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam

    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

    '                shoulder point of facing

    dpP1.X = gdpFShldPt.X
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    dpP1.X = CDbl(-udtSetting.FacingWidth)
    dpP1.Y = CfNeckPt.Y
    Call AddLineBP(dpP1, P0)
    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)       'Front facing hemline

    dpP0.X = -(udtSetting.FacingWidth + 0.5)
    dpP0.Y = CfNeckPt.Y + 1
    gsPieceName = "Shawl Collar Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Drafts the shawl collar with a notch cut into the front edge. Unlike the other collars, it
  ''' first recalculates the neck points and stores a fresh gdBNeckLength, which NotchedShawlFacing
  ''' later reads.
  ''' </summary>
  Friend Sub NotchedShawlCollar(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    Call GetExtensions(FExtension, BExtension)
    ' CbNeckPt is fetched here only so the back neck arc can be measured; it is rebuilt by the
    ' swing further down.
    Call GetCbNeckPoint(CbNeckPt)       'Get center back neck point

    ' Neckline and neck-shoulder points are recalculated before gdpFNeckPt and gdpBNeckPt are read
    ' below.
    Call CalcNeckline()    'Calc the neck points
    Call CalcNeckShoulderPoints(0)

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    ' The arc runs from the back neck point through a point 0.5 plus BNeckWidth across and
    ' BNeckHeight up to gdpBNeckPt; its length replaces the global gdBNeckLength for every later
    ' caller.
    dpP1.X = CbNeckPt.X + 0.5 + udtSetting.BNeckWidth
    dpP1.Y = CbNeckPt.Y + udtSetting.BNeckHeight
    gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)

    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    ' Markings go to the CF neck at the extension, while CfNeckPt itself stays at X 0 for the
    ' length measured next.
    dpP1.X = FExtension
    dpP1.Y = CfNeckPt.Y
    Call DrawMarkings(gdpFNeckPt, dpP1)  'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(CbStylePt, dpP1)

    ' The front edge arc runs from the lifted front collar point dpP0 to the CF neck at the
    ' extension dpP2.
    dpP0.X = P10.X
    dpP0.Y = P10.Y + BustAdj * 2
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    dpP2.X = FExtension
    dpP2.Y = CfNeckPt.Y
    ' The arc's middle point is replaced by one 0.25 from dpP0 toward dpP2 and moved 0.1 right, so
    ' the values just assigned to dpP1 do not reach the notch calls.
    Call Locate(dpP0, dpP2, 0.25, dpP1) : dpP1.X = dpP1.X + 0.1
    ' Notch points are distances along this arc: with NotchDepth 2 and NotchWidth 1, P0 is at
    ' 1.75, TopNotch at 2, BotNotch at 3 and P1 at 3.25, and P0 and P1 later serve as middle
    ' points for the edge arcs above and below the notch.
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth - 0.25, P0)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth, BotNotch)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25, P1)

    ' A zero shape is written back to the global style as 1, so later routines also see shape 1;
    ' values other than 1 to 3 draw no front edge at all.
    If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

    Select Case udtStyle.NotchShape
      ' Shape 1 is a V: the tip NotchPt is CollarWidth minus 0.25 from MidNotch, turned by minus
      ' gdRAngle from the line toward BotNotch, and straight lines join it to both notch ends.
      Case 1
        Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth / 2, MidNotch)
        Call Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
        Call LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, (-gdRAngle), NotchPt)
        Call AddLineBP(TopNotch, NotchPt)
        Call AddLineBP(BotNotch, NotchPt)

        ' These arcs carry the front edge from the collar point down to TopNotch and from the CF
        ' neck up to BotNotch, leaving the notch between them.
        Call AddArcBP(dpP0, P0, TopNotch)
        Call AddArcBP(dpP2, P1, BotNotch)

      ' Shape 2 is square: sides CollarWidth/2 long turn off the edge at TopNotch and BotNotch in
      ' opposite directions and are joined by the P2–P3 line. Example: CollarWidth 3 gives
      ' 1.5-long sides.
      Case 2
        Call LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2, P2)
        Call LinePt(TopNotch, P2, udtSetting.CollarWidth / 2, gdRAngle, P2)
        Call LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2, P3)
        Call LinePt(BotNotch, P3, udtSetting.CollarWidth / 2, (-gdRAngle), P3)
        Call AddLineBP(TopNotch, P2)
        Call AddLineBP(BotNotch, P3)
        Call AddLineBP(P2, P3)

        Call AddArcBP(dpP0, P0, TopNotch)
        Call AddArcBP(dpP2, P1, BotNotch)

      ' Shape 3 finds the tip as shape 1 does, then uses curves: one arc from the tip back to the
      ' collar point and one down to P3, one unit past BotNotch along the edge.
      Case 3
        Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth / 2, MidNotch)
        Call Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
        Call LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, (-gdRAngle), NotchPt)

        Call Locate(NotchPt, TopNotch, 0.25, P2)
        Call AddArcBP(NotchPt, P2, dpP0)
        Call Locate(NotchPt, BotNotch, 0.25, P2)
        ' P3 is found while P1 still holds the 0.25-past-BotNotch point; P1 is overwritten only
        ' afterwards, so these two calls must stay in this order.
        Call LocatePtArc(BotNotch, P1, dpP2, 1, P3)
        Call AddArcBP(NotchPt, P2, P3)
        Call LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
        Call AddArcBP(dpP2, P1, P3)
    End Select

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y
    Call Locate(dpP2, dpP0, 0.25, dpP1) : dpP1.X = dpP1.X + 0.1

    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    ' The balance points are measured toward the unlifted CF neck at the extension, as in the
    ' other collars.
    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

  End Sub

  ''' <summary>
  ''' This sub sets BustAdj the same way as the other facing subs. It does not recompute
  ''' gdBNeckLength; it reads the value last stored by another sub.
  ''' </summary>
  Friend Sub NotchedShawlFacing()

    ' Facing for the notched collar: it repeats the collar outline, notch included, with its own
    ' bust adjustment, then adds the facing shoulder, inner edge, hemline, label, seams and back
    ' facings.
    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    ' Same roll mapping as the collar, without a fallback for unlisted types.
    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    ' CfNeckPt stays at X 0 as in the notched collar, while markings and the front edge use the
    ' extension.
    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = -udtSetting.FinLength
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
              Case Else
                FrontFinLength = udtSetting.FacingWidth
                HemAllowance = udtSetting.SeamAll
            End Select
        End Select
    End Select

    HemAllowance = udtSetting.SeamAll

    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    dpP1.X = FExtension
    dpP1.Y = CfNeckPt.Y
    Call DrawMarkings(gdpFNeckPt, dpP1)  'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(CbStylePt, dpP1)

    dpP0.X = P10.X
    dpP0.Y = P10.Y + BustAdj * 2
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    dpP2.X = FExtension
    dpP2.Y = CfNeckPt.Y
    ' Same recomputed arc middle as the collar, so the notch points below match the collar piece.
    Call Locate(dpP0, dpP2, 0.25, dpP1) : dpP1.X = dpP1.X + 0.1
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth - 0.25, P0)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth, BotNotch)
    Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25, P1)

    ' As in the collar, a zero shape is promoted to 1 in the global style.
    If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

    Select Case udtStyle.NotchShape
      Case 1
        Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth / 2, MidNotch)
        Call Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
        Call LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, (-gdRAngle), NotchPt)
        Call AddLineBP(TopNotch, NotchPt)
        Call AddLineBP(BotNotch, NotchPt)

        Call AddArcBP(dpP0, P0, TopNotch)
        Call AddArcBP(dpP2, P1, BotNotch)

      Case 2
        Call LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2, P2)
        Call LinePt(TopNotch, P2, udtSetting.CollarWidth / 2, gdRAngle, P2)
        Call LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2, P3)
        Call LinePt(BotNotch, P3, udtSetting.CollarWidth / 2, (-gdRAngle), P3)
        Call AddLineBP(TopNotch, P2)
        Call AddLineBP(BotNotch, P3)
        Call AddLineBP(P2, P3)

        Call AddArcBP(dpP0, P0, TopNotch)
        Call AddArcBP(dpP2, P1, BotNotch)

      Case 3
        Call LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth / 2, MidNotch)
        Call Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
        Call LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, (-gdRAngle), NotchPt)

        Call Locate(NotchPt, TopNotch, 0.25, P2)
        Call AddArcBP(NotchPt, P2, dpP0)
        Call Locate(NotchPt, BotNotch, 0.25, P2)
        Call LocatePtArc(BotNotch, P1, dpP2, 1, P3)
        Call AddArcBP(NotchPt, P2, P3)
        Call LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
        Call AddArcBP(dpP2, P1, P3)
    End Select

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    dpP1.X = FExtension + 0.05
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
    dpP2.X = P10.X
    dpP2.Y = P10.Y
    Call Locate(dpP2, dpP0, 0.25, dpP1) : dpP1.X = dpP1.X + 0.1

    Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P0)      'Principle of neckline point on seam
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P3)
    Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
    Call LocatePtArc(P10, dpP1, dpP0, Distance, P4)

    Call LocatePtArc(P0, P4, P3, 2.5, P2)
    Distance = LINELENGTH(P4, P2)
    Call LinePt(P4, P2, Distance, gdRAngle, P2)

    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

    '                shoulder point of facing

    dpP1.X = gdpFShldPt.X
    ' The facing shoulder point is FacingWidth from the neck toward the lifted shoulder, and the
    ' inner edge below joins it from FacingWidth left of centre.
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    dpP1.X = CDbl(-udtSetting.FacingWidth)
    dpP1.Y = CfNeckPt.Y
    Call AddLineBP(dpP1, P0)
    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)       'Front facing hemline

    dpP0.X = -(udtSetting.FacingWidth + 0.5)
    dpP0.Y = CfNeckPt.Y + 1
    gsPieceName = "Shawl Collar Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Draws a wing-style shawl whose front edge is two straight lines meeting at a computed wing
  ''' point rather than a curve.
  ''' </summary>
  Friend Sub WingShawlCollar(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    Call GetExtensions(FExtension, BExtension)

    ' CfNeckPt stays at X 0 for the back-neck construction, while the drawn front edge starts at
    ' the extension.
    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    dpP1.X = FExtension
    dpP1.Y = CfNeckPt.Y
    Call DrawMarkings(gdpFNeckPt, dpP1)  'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(CbStylePt, dpP1)

    ' Wing point: X is CollarWidth plus FExtension plus NotchWidth, and Y is Cf less half of
    ' FNeckDepth, less 2, plus the bust lift and NotchDepth. Example: CollarWidth 3, FExtension 1,
    ' NotchWidth 1, Cf 16, FNeckDepth 6, NotchDepth 1 and no lift give (5, 12).
    dpP0.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2 - 2 + BustAdj * 2 + udtSetting.NotchDepth
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(dpP0, dpP1)

    ' The second wing line joins the lifted CF neck at the extension to the same wing point,
    ' closing the front.
    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    dpP1.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2 - 2 + BustAdj * 2 + udtSetting.NotchDepth
    Call AddLineBP(dpP0, dpP1)

    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(gdpFNeckPt, dpP1, 3, P1)
    Call Locate(gdpFNeckPt, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

  End Sub

  ''' <summary>
  ''' Front facing for the wing collar: repeats the wing outline with its own bust adjustment, then
  ''' adds the facing shoulder, inner edge, hemline, label, seams and back facings.
  ''' </summary>
  Friend Sub WingShawlFacing()

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = -udtSetting.FinLength
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth
              Case Else
                FrontFinLength = udtSetting.FacingWidth
                HemAllowance = udtSetting.SeamAll
            End Select
        End Select
    End Select

    HemAllowance = udtSetting.SeamAll

    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    Select Case udtStyle.CollarRollType
      Case ROLLNONE
        dRollAmount = 0
      Case ROLL1KNIT
        dRollAmount = 1
      Case ROLL2KNIT
        dRollAmount = 2
      Case ROLLVKNIT
        dRollAmount = 3
    End Select

    dpP1.X = FExtension
    dpP1.Y = CfNeckPt.Y
    Call DrawMarkings(gdpFNeckPt, dpP1)  'Draw shoulder marking

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(CbStylePt, dpP1)

    ' Same wing point as WingShawlCollar, so the facing's front edge matches the collar.
    dpP0.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2 - 2 + BustAdj * 2 + udtSetting.NotchDepth
    dpP1.X = P10.X
    dpP1.Y = P10.Y + BustAdj * 2
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    dpP1.X = udtSetting.CollarWidth + FExtension + udtSetting.NotchWidth
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth / 2 - 2 + BustAdj * 2 + udtSetting.NotchDepth
    Call AddLineBP(dpP0, dpP1)

    ' The balance points are measured from a copy of the neck point; the results equal those of
    ' the other routines, which pass gdpFNeckPt directly.
    dpP0.X = gdpFNeckPt.X
    dpP0.Y = gdpFNeckPt.Y
    dpP1.X = FExtension
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call Locate(dpP0, dpP1, 3, P1)
    Call Locate(dpP0, dpP1, 6, P2)

    dpP1.X = P1.X + 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)
    dpP1.X = P1.X - 0.125
    dpP1.Y = P1.Y + BustAdj * 2
    dpP2.X = P2.X
    dpP2.Y = P2.Y + BustAdj * 2
    Call DrawArcMarkings(gdpFNeckPt, dpP1, dpP2)

    '                shoulder point of facing

    dpP1.X = gdpFShldPt.X
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    dpP1.X = CDbl(-udtSetting.FacingWidth)
    dpP1.Y = CfNeckPt.Y
    Call AddLineBP(dpP1, P0)
    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength) 'Front facing hemline

    dpP0.X = -(udtSetting.FacingWidth + 0.5)
    dpP0.Y = CfNeckPt.Y + 1
    gsPieceName = "Shawl Collar Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Draws a band neckline on the upper-front layer: back neck and band, a straight front edge at
  ''' the extension from the CF neck down to FinLength, the front hemline and, for a straight
  ''' untreated hem, the hem seam. FinLength is a Y coordinate, and the routine does not set
  ''' dRollAmount.
  ''' </summary>
  Friend Sub BandNeckline(ByVal FinLength As Double, ByVal BustAdj As Double)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyUFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colUFront)

    Call GetExtensions(FExtension, BExtension)

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    ' Jackets and skirts take SeamAll; other garments take HemWidth only for a straight untreated
    ' hem on styles other than Peplum and Tail Coat.
    Select Case giGarmentType
      Case GTJACKET
        HemAllowance = udtSetting.SeamAll
      Case GTSKIRT
        HemAllowance = udtSetting.SeamAll
      Case Else
        Select Case udtStyle.HemShape
          Case STRAIGHTHEM
            Select Case udtStyleText.HemlineTreatment
              Case NONE
                Select Case udtStyleText.UStyle
                  Case "Peplum", "Tail Coat"
                    HemAllowance = udtSetting.SeamAll
                  Case Else
                    HemAllowance = udtSetting.HemWidth
                End Select
              Case Else
                HemAllowance = udtSetting.SeamAll
            End Select
          Case Else
            HemAllowance = udtSetting.SeamAll
        End Select
    End Select

    ' Applied after the garment rules, so these three styles always end up with SeamAll.
    Select Case udtStyleText.UStyle
      Case "Weskit", "Caftan", "Oversized"
        HemAllowance = udtSetting.SeamAll
    End Select

    dpP1.X = 0
    dpP1.Y = CfNeckPt.Y
    Call DrawMarkings(gdpFNeckPt, dpP1)

    ' The swing starts from the unlifted CF neck at the extension and uses 0.125 more than
    ' gdBNeckLength before Locate trims it back; no bust lift is applied to the back.
    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    LegLength = LINELENGTH(dpP0, gdpFNeckPt)
    Call Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)
    LegLength = gdBNeckLength + 0.125
    ' dRollAmount is never assigned in this routine, so the angle depends on the roll the last
    ' routine stored.
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
    ' The outer edge and the band's front edge both run straight to the unlifted front collar
    ' point P10.
    Call AddLineBP(CbStylePt, P10)

    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    Call AddLineBP(dpP0, P10)

    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    dpP1.X = FExtension
    dpP1.Y = FinLength
    Call AddLineBP(dpP0, dpP1)

    dpP0.X = FExtension
    dpP0.Y = FinLength
    dpP1.X = 0
    dpP1.Y = FinLength
    ' Only an untreated straight hem goes through DrawHemline; every other combination is drawn as
    ' a plain line.
    Select Case udtStyleText.HemlineTreatment
      Case NONE
        Select Case udtStyle.HemShape
          Case STRAIGHTHEM
            Call DrawHemline(dpP0, dpP1) 'Draw straight hemline
          Case Else
            Call AddLineBP(dpP0, dpP1)
        End Select
      Case Else
        Call AddLineBP(dpP0, dpP1)
    End Select

    ' Hem seam: a vertical at SeamAll beyond the extension from FinLength down by HemAllowance,
    ' then across to centre front. Example: FinLength -20 and HemAllowance 1.5 put the seam line
    ' at -21.5.
    If udtSetting.SeamAll > 0 And udtStyle.HemShape = STRAIGHTHEM Then

      Select Case udtStyleText.HemlineTreatment
        Case NONE
          dpP0.X = FExtension + udtSetting.SeamAll
          dpP0.Y = FinLength
          dpP1.X = FExtension + udtSetting.SeamAll
          dpP1.Y = FinLength - HemAllowance
          Call DrawHemlineSeam(dpP0, dpP1)
          dpP0.X = FExtension + udtSetting.SeamAll
          dpP0.Y = FinLength - HemAllowance
          dpP1.X = 0
          dpP1.Y = FinLength - HemAllowance
          Call DrawHemlineSeam(dpP0, dpP1)
      End Select

    End If

  End Sub

  ''' <summary>
  ''' Band collar facing: like BandNeckline it swings the back neck without the bust lift, but it
  ''' sets FrontFinLength to the negated FinLength and finishes the hem by hem shape before
  ''' labelling and drafting the back facings.
  ''' </summary>
  Friend Sub BandNeckFacing()

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    FrontFinLength = -udtSetting.FinLength

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    ' Same garment rules as BandNeckline without the style exceptions, so outside jackets and
    ' skirts a straight untreated hem always takes HemWidth.
    Select Case giGarmentType
      Case GTJACKET
        HemAllowance = udtSetting.SeamAll
      Case GTSKIRT
        HemAllowance = udtSetting.SeamAll
      Case Else
        Select Case udtStyle.HemShape
          Case STRAIGHTHEM
            Select Case udtStyleText.HemlineTreatment
              Case NONE
                HemAllowance = udtSetting.HemWidth
              Case Else
                HemAllowance = udtSetting.SeamAll
            End Select
          Case Else
            HemAllowance = udtSetting.SeamAll
        End Select
    End Select

    Call GetHip(FHip, BHip)
    ' The facing shoulder point P0 is FacingWidth plus SeamAll from the neck toward the shoulder;
    ' nothing reassigns P0 before the inner edge is drawn to it further down.
    Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth + udtSetting.SeamAll, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    dpP0.X = FExtension
    dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
    LegLength = LINELENGTH(dpP0, gdpFNeckPt)

    Call Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)
    LegLength = gdBNeckLength + 0.125
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)
    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)
    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
    Call Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

    Call AddLineBP(CbStylePt, P10)

    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    Call AddLineBP(dpP0, P10)

    dpP0.X = FExtension
    dpP0.Y = CfNeckPt.Y
    dpP1.X = FExtension
    dpP1.Y = FrontFinLength
    Call AddLineBP(dpP0, dpP1)     'Front hemline

    ' The inner edge runs from FacingWidth left of centre, at the unlifted CF neck height, to the
    ' facing shoulder point.
    dpP1.X = 0 - udtSetting.FacingWidth
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call AddLineBP(dpP1, P0)

    Select Case udtStyle.HemShape
      ' Weskit hem: only FSideHem.X is set; a hem line spans centre front to the extension at the
      ' finished length, and DrawWeskitHemShape adds the shaped part.
      Case WESKITHEM
        FSideHem.X = 0 - FHip
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = FExtension
        dpP1.Y = FrontFinLength
        Call AddLineBP(dpP0, dpP1)

        Call DrawWeskitHemShape(FrontFinLength)

      ' Rounded hem: a front edge line stops 3 above the hem, and an arc through (-2.75, hem) ends
      ' at (-3, hem) to turn the corner before DrawRoundFrontHemShape.
      Case ROUNDEDHEM
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y + 3
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y + 3
        dpP1.X = -2.75
        dpP1.Y = CfHem.Y
        dpP2.X = -3
        dpP2.Y = CfHem.Y
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call DrawRoundFrontHemShape(FrontFinLength)

      ' Other hems: centre front is marked, and with a seam allowance a hem band HemAllowance deep
      ' is boxed from CollarWidth plus SeamAll across to FacingWidth plus SeamAll left of centre.
      Case Else
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = CfNeckPt.Y
        Call DrawMarkings(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
          dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
          dpP0.Y = FrontFinLength
          dpP1.X = udtSetting.CollarWidth
          dpP1.Y = FrontFinLength
          Call DrawHemlineSeam(dpP0, dpP1)

          dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
          dpP0.Y = FrontFinLength - HemAllowance
          dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
          dpP1.Y = FrontFinLength - HemAllowance
          Call DrawHemlineSeam(dpP0, dpP1)

          dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
          dpP0.Y = FrontFinLength
          dpP1.X = udtSetting.CollarWidth + udtSetting.SeamAll
          dpP1.Y = FrontFinLength - HemAllowance
          Call DrawHemlineSeam(dpP0, dpP1)

          dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
          dpP0.Y = FrontFinLength
          dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
          dpP1.Y = FrontFinLength - HemAllowance
          Call DrawHemlineSeam(dpP0, dpP1)

        End If

        ' The hemline runs from CollarWidth to the inner edge, and the inner edge then rises from
        ' the hem to the CF neck height.
        dpP0.X = udtSetting.CollarWidth
        dpP0.Y = FrontFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FrontFinLength
        Call DrawHemline(dpP0, dpP1)
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FrontFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

    End Select

    dpP0.X = -1
    dpP0.Y = CfNeckPt.Y + 1
    gsPieceName = "Band Collar Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()          'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Draws the Shelley neckline: a back neck swung with a fixed roll, a back edge CollarWidth out,
  ''' and a front edge from that back corner to the CF neck, curved for neckline style 42 and
  ''' straight otherwise, with a seam outline for CF seam or zipper closures on non-jackets.
  ''' </summary>
  Friend Sub ShelleyNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
    Dim dIntersect As Point2d

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    ' This fixed roll ignores CollarRollType, so every Shelley neckline gets the same swing for a
    ' given neck geometry.
    dRollAmount = -0.5

    Call GetExtensions(FExtension, BExtension)
    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)

    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    Call Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
    Call LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

    ' Style 42: P0 starts at the midpoint of the edge and moves FNeckWidth minus 1 in X and
    ' FNeckHeight in Y; with FNeckWidth 1 and FNeckHeight 0 it stays at the midpoint, and the edge
    ' becomes two arcs meeting there.
    Select Case udtStyle.FNeckline
      Case 42
        Call LocateMid(CbStylePt, CfNeckPt, P0)
        P0.X = P0.X - 1 + udtSetting.FNeckWidth
        P0.Y = P0.Y + udtSetting.FNeckHeight

        Call Locate(CbStylePt, CfNeckPt, 0.25, P1)
        ' P2, the middle of the lower arc, comes from a negative distance along the arc from P0
        ' through P1 to CbStylePt.
        Call LocatePtArc(P0, P1, CbStylePt, -0.25, P2)

        Call AddArcBP(CbStylePt, P1, P0)
        Call AddArcBP(P0, P2, CfNeckPt)

      Case Else
        Select Case udtStyle.UClosure
          Case CFSEAM, CFZIPPER

            ' Jackets get a plain line; other garments have the edge drawn through DrawCF.
            If giGarmentType = GTJACKET Then
              Call AddLineBP(CbStylePt, CfNeckPt)
            Else
              Call DrawCF(CbStylePt, CfNeckPt)    '\ Front edge of jacket
            End If

            ' P0 and P1 stand SeamAll off each end of the edge, and the seam line through them is
            ' cut where it meets the line from the CF neck to (FExtension, 0); the seam and CF
            ' pieces are drawn from that intersection.
            If udtSetting.SeamAll > 0 And Not (giGarmentType = GTJACKET) Then
              Call Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
              Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, (-gdRAngle), P0)
              Call Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
              Call LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)
              dpP1.X = FExtension
              dpP1.Y = 0
              Call FindInt(P0, P1, CfNeckPt, dpP1, dIntersect)
              Call DrawHemlineSeam(P1, dIntersect)
              Call DrawCF(CfNeckPt, dIntersect)
              Call Locate(P1, P0, (-udtSetting.SeamAll), P0)
              Call DrawHemlineSeam(P1, P0)
              Call LinePt(P0, P1, udtSetting.SeamAll, (-gdRAngle), P1)
              Call DrawHemlineSeam(P0, P1)
            End If
          Case Else
            Call AddLineBP(CbStylePt, CfNeckPt)
        End Select
    End Select

  End Sub

  ''' <summary>
  ''' Facing for the Shelley neckline: repeats the neck and edge with its own bust adjustment, adds
  ''' the facing shoulder and inner edge, a slit for brooch or hook closures, the hemline, label,
  ''' seams and back facings.
  ''' </summary>
  Friend Sub ShelleyNecklineFacing()
    Dim dIntersect As Point2d

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    ' Jacket brooch or hook closures use half of HipDepth as a negative length here rather than
    ' FinLength; HipDepth 8 gives -4.
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = 0 - udtSetting.HipDepth / 2
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength

              Case Else
                FrontFinLength = udtSetting.FacingWidth
            End Select
        End Select
    End Select

    ' No branch above assigns HemAllowance, so it is always SeamAll here.
    HemAllowance = udtSetting.SeamAll

    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    dRollAmount = -0.5

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
    Call Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)
    LegLength = gdBNeckLength
    dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)

    Call LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
    Call Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

    dpP1.X = CbNeckPt.X
    dpP1.Y = CbNeckPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    LegLength = udtSetting.CollarWidth
    Call LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)   'point on right side of back neckline
    Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)

      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)

    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    Call Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
    Call LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

    dpP1.X = gdpFShldPt.X
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    ' The inner edge starts FacingWidth left of centre at the unlifted CF neck height and rises to
    ' the facing shoulder point.
    dpP1.X = CDbl(-udtSetting.FacingWidth)
    dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
    Call AddLineBP(dpP1, P0)

    Select Case udtStyle.FNeckline
      Case 42
        Call LocateMid(CbStylePt, CfNeckPt, P0)
        P0.X = P0.X - 1 + udtSetting.FNeckWidth
        P0.Y = P0.Y + udtSetting.FNeckHeight

        Call Locate(CbStylePt, CfNeckPt, 0.25, P1)
        Call LocatePtArc(P0, P1, CbStylePt, -0.25, P2)

        Call AddArcBP(CbStylePt, P1, P0)
        Call AddArcBP(P0, P2, CfNeckPt)

      Case Else
        Select Case udtStyle.UClosure
          Case CFSEAM, CFZIPPER
            ' For CF seam or zipper closures, the edge goes through DrawMarkings; the seam outline
            ' is then built as in ShelleyNeckline, and a hem line HemAllowance long is added at
            ' the extension starting at CfNeckPt.Y minus FrontFinLength.
            Call DrawMarkings(CbStylePt, CfNeckPt)    '\ Front edge of jacket
            If udtSetting.SeamAll > 0 Then
              Call Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
              Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, (-gdRAngle), P0)
              Call Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
              Call LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)
              dpP1.X = FExtension
              dpP1.Y = 0
              Call FindInt(P0, P1, CfNeckPt, dpP1, dIntersect)
              Call DrawHemlineSeam(P1, dIntersect)
              Call DrawCF(CfNeckPt, dIntersect)
              Call Locate(P1, P0, (-udtSetting.SeamAll), P0)
              Call DrawHemlineSeam(P1, P0)
              Call LinePt(P0, P1, udtSetting.SeamAll, (-gdRAngle), P1)
              Call DrawHemlineSeam(P0, P1)
              dpP0.X = FExtension
              dpP0.Y = CfNeckPt.Y - FrontFinLength
              dpP1.X = FExtension
              dpP1.Y = CfNeckPt.Y - FrontFinLength - HemAllowance
              Call DrawHemline(dpP0, dpP1) '     Jacket front hemline seam
            End If
          Case Else
            Call AddLineBP(CbStylePt, CfNeckPt)
        End Select
    End Select

    ' Brooch and hook closures get a slit line across the CF neck from centre front to the
    ' extension.
    Select Case udtStyle.UClosure
      Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)   'Slit front
    End Select

    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)       'Front facing hemline

    ' The label is placed from Cf plus 2, not from the CF neck point.
    dpP0.X = -(udtSetting.FacingWidth + 0.5)
    dpP0.Y = udtMeas.Cf + 2
    gsPieceName = "Shelley Neck Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

  ''' <summary>
  ''' Builds a separate vest collar piece: the neckline goes on the front layer and again on the
  ''' collar layer, the collar is a band CollarWidth wide turned off it, and the piece is labelled,
  ''' seamed and moved apart from the front.
  ''' </summary>
  Friend Sub ShawlVestCollar()
    Dim dAngle As Double

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyUFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colUFront)

    Call GetExtensions(FExtension, BExtension)

    CfNeckPt.X = 0
    ' No bust adjustment is used for this piece.
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

    FNeckPt.X = gdpFNeckPt.X
    FNeckPt.Y = gdpFNeckPt.Y

    Call AddLineBP(gdpFNeckPt, CfNeckPt)

    ' Everything from here goes to the collar layer, which is the layer AddSeams and
    ' SeparatePieces are given.
    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyUCollar)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colUCollar)

    Call AddLineBP(FNeckPt, CfNeckPt)
    ' The angle is applied negated in LinePt to turn the collar's neck end off the neckline by
    ' CollarWidth.
    dAngle = CalcAngle(FNeckPt, CfNeckPt, gdpFShldPt)  'shoulder to right side neck angle

    Call Locate(FNeckPt, CfNeckPt, udtSetting.CollarWidth, P0)
    Call LinePt(FNeckPt, P0, udtSetting.CollarWidth, (-dAngle), P10)
    Call AddLineBP(FNeckPt, P10)

    ' P0 is a third of the neckline from the CF neck, P1 stands CollarWidth off it at gdRAngle,
    ' and the outer edge runs straight from P10 to P1. Example: a 6-unit neckline puts P0 2 units
    ' from the CF neck.
    LegLength = LINELENGTH(FNeckPt, CfNeckPt)
    Call Locate(CfNeckPt, FNeckPt, LegLength / 3, P0)
    Call LinePt(P0, CfNeckPt, LegLength / 3, gdRAngle, P1)
    Call Locate(P0, P1, udtSetting.CollarWidth, P1)
    Call AddLineBP(P10, P1)

    ' The front end curves from the CF neck to P1 through a point found with a negative 0.25
    ' distance on the P1–P10 line.
    Call Locate(P1, P10, (-0.25), P2)
    Call AddArcBP(CfNeckPt, P2, P1)
    dpP0.X = FNeckPt.X + 1
    dpP0.Y = FNeckPt.Y - 1
    gsPieceName = "Collar"
    Call DrawText(dpP0, lyUCollar)

    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyUCollar, colUCollar, TRUE)
    End If

    ' SeparatePieces gets an offset of 5 in X and 0 in Y for the collar layer.
    dpP0.X = 5
    dpP0.Y = 0
    Call SeparatePieces(lyUCollar, dpP0)

  End Sub

  ''' <summary>
  ''' Draws the Sally neckline from straight lines only: a vertical back neck of gdBNeckLength above
  ''' the front neck point, a back edge CollarWidth to the right, a point P3 CollarWidth right of
  ''' the neck point, and a front point P4 joined to the CF neck.
  ''' </summary>
  Friend Sub SallyNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, iLayerNum)   'Neckline
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, LayerColor)

    Call GetExtensions(FExtension, BExtension)

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    ' No swing is used: CbNeckPt is simply gdBNeckLength above gdpFNeckPt in Y, and the bust lift
    ' touches only the CF neck.
    CbNeckPt.X = gdpFNeckPt.X
    CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength
    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
    CbStylePt.Y = CbNeckPt.Y

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)
      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)

    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
    P3.Y = gdpFNeckPt.Y

    Call AddLineBP(CbStylePt, P3)
    ' P4 is FNeckWidth right of the neck point and FNeckHeight above the lifted CF neck; the P3–P4
    ' line closes the front edge.
    P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
    P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
    Call AddLineBP(CfNeckPt, P4)

    Call AddLineBP(P3, P4)

    ' With a CF box pleat, unless a collar piece is being drawn, the global gdpCfPleatAtNeck is
    ' set to half the pleat width at the CF neck height and joined to the CF neck; PleatWidth 2
    ' puts it at X 1.
    If udtStyle.CFBoxPleat = TRUE Then
      If Not (giComponentFlag = COLLARPIECE) Then
        gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
        gdpCfPleatAtNeck.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, gdpCfPleatAtNeck)
      End If
    End If

  End Sub

  ''' <summary>
  ''' Facing for the Sally neckline: repeats the Sally outline with its own bust adjustment, adds
  ''' the facing shoulder, a lower inner corner, a slit for two closure values, the hemline, label,
  ''' seams and back facings.
  ''' </summary>
  Friend Sub SallyNecklineFacing()       '          facing

    gActiveCAD.SetLayer(AcObjectID.acInvalidObjectID, lyFacingFront)
    gActiveCAD.SetColor(AcObjectID.acInvalidObjectID, colFacingFront)

    Call GetExtensions(FExtension, BExtension)
    Call GetHip(FHip, BHip)

    If udtStyle.FDarts = NO_DARTS Then
      BustAdj = 0
    Else
      Call BustCupAdjustment(BustAdj)
    End If

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    ' Same length rules as ShelleyNecklineFacing, including half HipDepth for jacket brooch or
    ' hook closures.
    Select Case giGarmentType

      Case GTJACKET
        Select Case udtStyle.UClosure
          Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
            FrontFinLength = 0 - udtSetting.HipDepth / 2
          Case Else
            FrontFinLength = udtSetting.FacingWidth
        End Select

      Case Else
        Select Case udtStyleText.UStyle
          Case "Cropped", "Crop Top", "Box"
            FrontFinLength = -udtSetting.Blousing

          Case Else
            Select Case udtStyle.UClosure
              Case CFBROOCH, DCBFHOOKS, RCBFBROOCH
                FrontFinLength = -udtSetting.FinLength

              Case Else
                FrontFinLength = udtSetting.FacingWidth
            End Select
        End Select
    End Select

    HemAllowance = udtSetting.SeamAll

    If udtStyle.HemShape = CURVEHEM Then
      FrontFinLength = FrontFinLength - udtSetting.FrontHemDepth
    End If

    ' Extensions and the CF neck point are fetched and set again with the same inputs, so they
    ' keep the values they already had.
    Call GetExtensions(FExtension, BExtension)

    CfNeckPt.X = 0
    CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

    CbNeckPt.X = gdpFNeckPt.X
    CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength
    Call AddLineBP(gdpFNeckPt, CbNeckPt)

    CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
    CbStylePt.Y = CbNeckPt.Y

    If udtStyle.BClosure = BBUTTONS Or udtStyle.BClosure = BZIPPER Then
      BExtension = udtSetting.ButtonWidth / 2 + 0.5
      Call DrawCB(CbStylePt, CbNeckPt)
      Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
      Call LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
      Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
      Call LinePt(CbStylePt, dpP1, BExtension, (-gdRAngle), dpP1)
      Call AddLineBP(dpP0, dpP1)
      Call AddLineBP(CbStylePt, dpP1)
      Call AddLineBP(CbNeckPt, dpP0)

    Else
      Call AddLineBP(CbStylePt, CbNeckPt)
    End If

    P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
    P3.Y = gdpFNeckPt.Y

    Call AddLineBP(CbStylePt, P3)
    P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
    P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
    Call AddLineBP(CfNeckPt, P4)

    Call AddLineBP(P3, P4)

    ' The facing shoulder point P0 is FacingWidth from the neck toward the lifted shoulder.
    dpP1.X = gdpFShldPt.X
    dpP1.Y = gdpFShldPt.Y + BustAdj * 2
    Call Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
    Call AddLineBP(gdpFNeckPt, P0)

    ' CbStylePt is no longer needed for the back, so it becomes the facing's lower inner corner:
    ' P0's X, FacingWidth below P4.
    CbStylePt.X = P0.X
    CbStylePt.Y = P4.Y - udtSetting.FacingWidth

    Call AddLineBP(CbStylePt, P0)

    ' UClosure values 3 and 4 get a slit line from centre front to the extension at the CF neck
    ' height.
    Select Case udtStyle.UClosure
      Case 3, 4
        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)
    End Select

    ' The inner edge joins a point FacingWidth left of centre and FacingWidth below the CF neck to
    ' that corner.
    dpP0.X = -(udtSetting.FacingWidth)
    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
    dpP1.X = -(udtSetting.FacingWidth)
    dpP1.Y = FrontFinLength
    Call AddLineBP(dpP0, CbStylePt)
    Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)       'front facing hemline

    ' The label is placed a quarter unit inside the facing width and one unit below the CF neck.
    dpP0.X = -(udtSetting.FacingWidth - 0.25)
    dpP0.Y = CfNeckPt.Y - 1
    gsPieceName = "Sally Neck Facing"
    Call DrawText(dpP0, lyFacingFront)
    If udtSetting.SeamAll > 0 Then
      Call AddSeams(lyFacingFront, colFacingFront, TRUE)
    End If

    Call BackNecklineFacings()            'do the neckline back facings

  End Sub

End Module
