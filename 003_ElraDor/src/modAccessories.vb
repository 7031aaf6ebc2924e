''' <summary>
''' Draws sewing-pattern pieces for accessories into the active CAD drawing, with one Friend Sub per
''' item: spa wrap, neck pillow, several hats, mitts, veils and a hood. Each Sub reads its sizes
''' from udtAccess and the seam allowance from udtSetting.SeamAll. It then picks a layer and colour
''' and builds the outline from lines and three-point arcs on the module-level scratch points. It
''' labels each piece through gsPieceName and DrawAccessoryText, and most Subs finish with AddSeams
''' when SeamAll is positive and SeparatePieces when a layer holds several pieces. The Point2d
''' fields and LegLength are shared by every Sub, and helpers such as Locate and LocatePtArc write
''' their results back into them, so each Sub assigns a point before it reads it.
''' </summary>
Friend Module modAccessories
  ' Point2d Structures
  Private dpP0, dpP1, dpP2, P0, P1, P2, P3, P4, P5, P6, P7, P0a, P1a, P2a, P3a, P4a, P5a As modStructures.Point2d
  ''' <summary>
  ''' Receives the result of every gActiveCAD.Last call and is overwritten each time.
  ''' </summary>
  Private bReturnVal As Boolean = False
  ''' <summary>
  ''' Handle filled by gActiveCAD.Last for the entity just drawn; it starts at -1 until the first
  ''' Last call fills it.
  ''' </summary>
  Private EHandle As Long = -1
  ''' <summary>
  ''' Module-level working lengths; SpaWrap and WinterHat declare a local dLength that hides this
  ''' one.
  ''' </summary>
  Private dLength, LegLength As Double
  ''' <summary>
  ''' Draws four pieces in sequence, each on its own layer. The front and back share the wrap
  ''' length, the strap is a fixed 4 by 15 rectangle, and the belt is 3.75 wide by 1.5 times the
  ''' access width.
  ''' </summary>
  Friend Sub SpaWrap()
    ' Local copy hides the module-level dLength, adding 2 to the measured length, so a 30 length
    ' draws with 32.
    Dim dLength As Double : dLength = udtAccess.Length + 2
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' Front Exterior
    dpP0.X = udtAccess.Width / 2 : dpP0.Y = 0
    dpP1.X = udtAccess.Width / 2 : dpP1.Y = dLength - 4
    DrawCF(dpP0, dpP1)
    dpP0.X = udtAccess.Width / 2 + 4 : dpP0.Y = dLength - 4
    dpP1.X = udtAccess.Width / 2 + 4 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' The top curve starts at a quarter of the width, 4 above the length, and ends at the fold x =
    ' 0; the middle point sits only 0.25 from the end point.
    dpP0.X = (udtAccess.Width / 2) * 0.5 : dpP0.Y = dLength + 4
    dpP1.X = 0.25 : dpP1.Y = dLength
    dpP2.X = 0 : dpP2.Y = dLength
    AddArcBP(dpP0, dpP1, dpP2)
    dpP0.X = (udtAccess.Width / 2) * 0.5 : dpP0.Y = dLength + 4
    dpP1.X = (udtAccess.Width / 2) * 0.5 + 2 : dpP1.Y = dLength + 4
    AddLineBP(dpP0, dpP1)
    dpP0.X = udtAccess.Width / 2 + 4 : dpP0.Y = dLength - 4
    dpP1.X = (udtAccess.Width / 2) * 0.5 + 2 : dpP1.Y = dLength + 4
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = dLength
    dpP1.X = 0 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Front Markings
    dpP0.X = udtAccess.Width / 2 : dpP0.Y = dLength - (dLength * 0.25)
    dpP1.X = 0 : dpP1.Y = dLength - (dLength * 0.25)
    DrawMarkings(dpP0, dpP1)
    dpP0.X = udtAccess.Width / 2 : dpP0.Y = dLength - ((dLength * 0.25) + 2)
    dpP1.X = 0 : dpP1.Y = dLength - ((dLength * 0.25) + 2)
    DrawMarkings(dpP0, dpP1)
    ' Foldline
    dpP0.X = udtAccess.Width / 2 + 4 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Add Text
    dpP0.X = 4 : dpP0.Y = udtAccess.Length - 2
    gsPieceName = "Front"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
    ' ******BACK*****
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUBack)
    gActiveCAD.SetColor(-1, colUBack)
    ' Back Exterior
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = -udtSetting.SeamAll
    dpP1.X = -(udtAccess.Width / 2) : dpP1.Y = dLength
    DrawCB(dpP0, dpP1)
    ' Last is read directly after DrawCB so that the mirror-line data goes on the CB entity and
    ' not on a later one.
    bReturnVal = gActiveCAD.Last(EHandle)
    SetMirrorLineXData(EHandle)
    ' Back Markings
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dLength
    dpP1.X = 0 : dpP1.Y = dLength
    DrawMarkings(dpP0, dpP1)
    ' Add Tape
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dLength
    dpP1.X = -(udtAccess.Width / 2) : dpP1.Y = dLength + 2.125
    DrawCB(dpP0, dpP1)
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dLength + 2.125
    dpP1.X = 0 : dpP1.Y = dLength + 2.125
    DrawHemlineSeam(dpP0, dpP1)
    ' With a seam allowance, the tape's hemline is carried past the fold to x = SeamAll, and its
    ' top edge is closed back to the fold.
    If udtSetting.SeamAll > 0 Then
      dpP0.X = udtSetting.SeamAll : dpP0.Y = dLength
      dpP1.X = udtSetting.SeamAll : dpP1.Y = dLength + 2.125
      DrawHemlineSeam(dpP0, dpP1)
      dpP0.X = 0 : dpP0.Y = dLength + 2.125
      dpP1.X = udtSetting.SeamAll : dpP1.Y = dLength + 2.125
      DrawHemlineSeam(dpP0, dpP1)
    End If
    ' Back Foldline
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = dLength
    AddLineBP(dpP0, dpP1)
    ' Side Back Exterior
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Back Markings
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dLength - (dLength * 0.25)
    dpP1.X = 0 : dpP1.Y = dLength - (dLength * 0.25)
    DrawMarkings(dpP0, dpP1)
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dLength - ((dLength * 0.25) + 2)
    dpP1.X = 0 : dpP1.Y = dLength - ((dLength * 0.25) + 2)
    DrawMarkings(dpP0, dpP1)
    ' Add Text
    dpP0.X = -((udtAccess.Width / 2) - 2) : dpP0.Y = dLength - 4
    gsPieceName = "Back"
    DrawAccessoryText(dpP0, lyUBack)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
    ' The back is handed to SeparatePieces with an offset of a quarter width to the left, after
    ' its seams are added.
    dpP0.X = -(udtAccess.Width / 4) : dpP0.Y = 0
    SeparatePieces(lyUBack, dpP0)
    ' ******* CARRIER FRONT *******
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUCFront)
    gActiveCAD.SetColor(-1, colUCFront)
    ' The strap is a fixed 4 by 15 rectangle that does not depend on the measurements.
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = 15
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = 15
    dpP1.X = 4 : dpP1.Y = 15
    AddLineBP(dpP0, dpP1)
    dpP0.X = 4 : dpP0.Y = 15
    dpP1.X = 4 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 4 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = 2 : dpP0.Y = 6
    ' Add Text
    gsPieceName = "Strap"
    DrawAccessoryText(dpP0, lyUCFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, False)
    dpP0.X = udtAccess.Width : dpP0.Y = 0
    SeparatePieces(lyUCFront, dpP0)
    ' *********SUPPORT FRONT Null Pattern *************
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUSFront)
    gActiveCAD.SetColor(-1, colUSFront)
    ' The belt is 3.75 wide and 1.5 times the access width tall; for Width 20 that is 30.
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = udtAccess.Width * 1.5
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = udtAccess.Width * 1.5
    dpP1.X = 3.75 : dpP1.Y = udtAccess.Width * 1.5
    AddLineBP(dpP0, dpP1)
    dpP0.X = 3.75 : dpP0.Y = udtAccess.Width * 1.5
    dpP1.X = 3.75 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 3.75 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Add Text
    dpP0.X = 1.25 : dpP0.Y = 10
    gsPieceName = "Belt"
    DrawAccessoryText(dpP0, lyUSFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, False)
    dpP0.X = udtAccess.Width + 6 : dpP0.Y = 0
    SeparatePieces(lyUSFront, dpP0)
  End Sub
  ''' <summary>
  ''' Draws a single pillow piece: a semicircle opening downward, flanked by straight sides and
  ''' closed by a bottom edge at -Height.
  ''' </summary>
  Friend Sub NeckPillow()
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    Dim dMaxArcLength As Double = udtAccess.Circum
    ' Circum / 2π is the radius that gives Circum as a full circle; for Circum 22 it is about
    ' 3.50, so the arc spans x = -3.5 to 3.5.
    Dim dAngle As Double = dMaxArcLength / (2 * Math.PI)
    ' Front Exterior
    dpP0.X = -(dAngle) : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = -dAngle
    dpP2.X = dAngle : dpP2.Y = 0
    AddArcBP(dpP0, dpP1, dpP2)
    ' P0 receives the point halfway along the arc, found from the arc's own length.
    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
    ' The top slants from (±r, 0) up to (±2r/3, r), then runs flat out to ±Width/2; for r = 3 the
    ' slant goes from (-3, 0) to (-2, 3).
    dpP0.X = -(dAngle - dAngle / 3) : dpP0.Y = dAngle
    dpP1.X = -(dAngle) : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dAngle
    dpP1.X = -(dAngle - dAngle / 3) : dpP1.Y = dAngle
    AddLineBP(dpP0, dpP1)
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = dAngle
    dpP1.X = -(udtAccess.Width / 2) : dpP1.Y = -(udtAccess.Height)
    AddLineBP(dpP0, dpP1)
    dpP0.X = dAngle - dAngle / 3 : dpP0.Y = dAngle
    dpP1.X = dAngle : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = dAngle - dAngle / 3 : dpP0.Y = dAngle
    dpP1.X = udtAccess.Width / 2 : dpP1.Y = dAngle
    AddLineBP(dpP0, dpP1)
    dpP0.X = udtAccess.Width / 2 : dpP0.Y = dAngle
    dpP1.X = udtAccess.Width / 2 : dpP1.Y = -(udtAccess.Height)
    AddLineBP(dpP0, dpP1)
    dpP0.X = -(udtAccess.Width / 2) : dpP0.Y = -(udtAccess.Height)
    dpP1.X = udtAccess.Width / 2 : dpP1.Y = -(udtAccess.Height)
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = -(dAngle + 2)
    ' Add Text
    gsPieceName = "Neck Pillow"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
  End Sub
  ''' <summary>
  ''' Draws three pieces: a half-ring brim, a rectangular band Circum long and Height tall, and a
  ''' round crown. The brim's inner arc, the band length and the crown edge all come from the same
  ''' Circum.
  ''' </summary>
  Friend Sub SunHat()
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    Dim dAngle As Double = udtAccess.Circum / (2 * Math.PI)
    ' Front Exterior
    dpP0.X = udtAccess.Depth - dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth : dpP1.Y = udtAccess.Depth - dAngle
    dpP2.X = udtAccess.Depth + dAngle : dpP2.Y = udtAccess.Depth
    AddArcBP(dpP0, dpP1, dpP2)
    ' The inner arc is tagged with a copy count of 3 before any other entity is drawn, so that
    ' Last still refers to it.
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetNumCopiesXData(glEHandle0, 3)
    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
    dpP0.X = -dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth - dAngle : dpP1.Y = udtAccess.Depth
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP1)
    ' Filled Circle Marking '
    FilledCircleMarking(dpP0)
    dpP0.X = udtAccess.Depth + dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth + dAngle + udtAccess.Depth : dpP1.Y = udtAccess.Depth
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP0)
    ' Filled Circle Marking '
    FilledCircleMarking(dpP1)
    ' Top and Side Carrier Front
    dpP0.X = -dAngle : dpP0.Y = udtAccess.Depth
    ' The outer arc has the same centre with radius Depth + r, passing (-r, Depth) and (Depth,
    ' -r); for Depth 4 and r 3.5 the radius is 7.5.
    dpP1.X = udtAccess.Depth : dpP1.Y = -dAngle
    dpP2.X = udtAccess.Depth + dAngle + udtAccess.Depth : dpP2.Y = udtAccess.Depth
    AddArcBP(dpP0, dpP1, dpP2)
    ' P0 holds the midpoint of the inner arc, so the CF runs straight down the brim's middle to
    ' the outer arc's lowest point.
    DrawCF(P0, dpP1)
    ' Add Text
    dpP0.X = udtAccess.Depth + 4 : dpP0.Y = udtAccess.Depth - dAngle / 2
    gsPieceName = "Sun Hat Brim"
    DrawAccessoryText(dpP0, lyUFront)
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUCFront)
    gActiveCAD.SetColor(-1, colUCFront)
    ' The band's CF is drawn at half the circumference and flagged not to be copied.
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum / 2 : dpP1.Y = 0
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = udtAccess.Height
    AddLineBP(dpP0, dpP1)
    CircleMarking(dpP1)
    FilledRectangleMarking(dpP0)
    dpP0.X = 0 : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum : dpP1.Y = udtAccess.Height
    AddLineBP(dpP0, dpP1)
    dpP0.X = udtAccess.Circum : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    CircleMarking(dpP0)
    FilledRectangleMarking(dpP1)
    dpP0.X = udtAccess.Circum : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Add Text
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height / 2
    ' Set where to place the Text and add the text
    gsPieceName = "Sun Hat Band"
    DrawAccessoryText(dpP0, lyUCFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUCFront)
    ' Now Draw Crown Pattern
    gActiveCAD.SetLayer(-1, lyUSFront)
    gActiveCAD.SetColor(-1, colUSFront)
    ' Layout and Fold Line
    dpP0.X = 0 : dpP0.Y = 0
    ' The crown circle uses radius r, so its edge measures Circum and matches the band and the
    ' inner brim.
    dpP1.X = 0 : dpP1.Y = dAngle
    AddCircleBP(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    FilledRectangleMarking(dpP1)
    ' The crown's seam allowance is drawn here as a larger circle, so AddSeams below is called
    ' only for the brim and band layers.
    If udtSetting.SeamAll > 0 Then
      dpP0.X = 0 : dpP0.Y = 0
      dpP1.X = 0 : dpP1.Y = dAngle + udtSetting.SeamAll
      AddCircleBP(dpP0, dpP1)
      bReturnVal = gActiveCAD.Last(glEHandle0)
      gActiveCAD.SetColor(glEHandle0, colSeams)
    End If
    dpP0.X = -(dAngle / 2) : dpP0.Y = 2
    gsPieceName = "Sun Hat Crown"
    DrawAccessoryText(dpP0, lyUSFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
    If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)
    dpP0.X = 0 : dpP0.Y = udtAccess.Height * 2
    SeparatePieces(lyUCFront, dpP0)
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = 0
    SeparatePieces(lyUFront, dpP0)
  End Sub
  ''' <summary>
  ''' Draws one mitt half across Circum/2 and bends the hand edges inward by 0.5. It cuts a thumb
  ''' opening from the left hand curve, joined to a second line from the right top corner by a
  ''' dipped arc.
  ''' </summary>
  Friend Sub ThumbedMitts()
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' The key heights are a third and three quarters of the length; for Length 12, P3 sits at y =
    ' 4 and P4 at y = 9.
    P0.X = 0 : P0.Y = 0
    P1.X = udtAccess.Circum / 2 : P1.Y = 0
    P2.X = P1.X : P2.Y = udtAccess.Length / 3
    P3.X = 0 : P3.Y = udtAccess.Length / 3
    P4.X = 0 : P4.Y = udtAccess.Length * 0.75
    P5.X = P1.X : P5.Y = P4.Y
    AddLineBP(P0, P1)
    dpP0.X = P0.X + 0.5 : dpP0.Y = P0.Y + 1
    dpP1.X = P1.X - 0.5 : dpP1.Y = P1.Y + 1
    DrawDOGS(dpP0, dpP1)
    AddLineBP(P1, P2)
    AddLineBP(P0, P3)
    ' dLength is the gap between the two heights, 5/12 of the length; for Length 12 it is 5, so
    ' Locate is given 1.667.
    dLength = LINELENGTH(P4, P3)
    Locate(P4, P3, dLength / 3, P0a)
    ' Shifting by 0.5 toward the centre bows the hand edge in; the right side subtracts 0.5 for
    ' the same effect.
    P0a.X = P0a.X + 0.5
    ' Top Hand Area
    dpP0.X = P3.X : dpP0.Y = P3.Y + 0.25
    AddArcBP(P3, dpP0, P0a)
    dpP0.X = P0a.X : dpP0.Y = P0a.Y + 0.25
    ' P4 is both input and output here, so after this call and the 0.5 shift it no longer holds
    ' the original three-quarter point; every later use of P4 sees the moved point.
    LocatePtArc(P4, dpP0, P0a, -1, P4)
    P4.X = P4.X + 0.5
    AddArcBP(P0a, dpP0, P4)
    ' Thumb Area
    Locate(P4, dpP0, 1, P1a)
    LinePt(P4, P1a, 1, gdRAngle, P5a)
    Locate(P4, P5a, 3, P5a)
    AddLineBP(P4, P5a)
    ' Lower Hand
    AddLineBP(P1, P2)
    Locate(P5, P2, (dLength / 3), P1a)
    P1a.X = P1a.X - 0.5
    dpP0.X = P2.X : dpP0.Y = P2.Y + 0.25
    AddArcBP(P2, dpP0, P1a)
    dpP0.X = P1a.X : dpP0.Y = P1a.Y + 0.25
    AddArcBP(P5, dpP0, P1a)
    ' P2a is read from the right-hand arc with the same distance of -1 used on the left, keeping
    ' the two sides matched.
    LocatePtArc(P5, dpP0, P1a, -1, P2a)
    AddLineBP(P5, P2a)
    LinePt(P2a, P5, 1, -gdRAngle, P3a)
    AddLineBP(P2a, P3a)
    ' The thumb top is an arc between P3a and P5a whose middle is dropped 0.5 below their
    ' midpoint; P0a is reused for it.
    LocateMid(P3a, P5a, P0a)
    P0a.Y = P0a.Y - 0.5
    AddArcBP(P3a, P0a, P5a)
    ' Add Text
    dpP0.X = 1 : dpP0.Y = 3
    gsPieceName = "Thumbed Mitts"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, False)
  End Sub
  ''' <summary>
  ''' Draws a mitt half like ThumbedMitts, but the right edge runs the full length as a mirrored CF,
  ''' and the top is pulled in by two shallow arcs meeting halfway.
  ''' </summary>
  Friend Sub ChapelMitts()
    ' Take care of needed Engine settings
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    P0.X = 0 : P0.Y = 0
    P1.X = udtAccess.Circum / 2 : P1.Y = 0
    P2.X = P1.X : P2.Y = udtAccess.Length
    P3.X = 0 : P3.Y = udtAccess.Length / 3
    P4.X = 0 : P4.Y = udtAccess.Length * 0.75
    AddLineBP(P0, P1)
    dpP0.X = P0.X + 0.5 : dpP0.Y = P0.Y + 1
    dpP1.X = P1.X - 0.5 : dpP1.Y = P1.Y + 1
    DrawDOGS(dpP0, dpP1)
    ' The CF is the mirror line; Last is read right after DrawCF so that only this entity is
    ' tagged.
    DrawCF(P1, P2)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetMirrorLineXData(glEHandle0)
    ' Short CF stubs extend the fold SeamAll past the bottom and top corners so that it crosses
    ' the seam allowance.
    If udtSetting.SeamAll > 0 Then
      dpP0.X = P1.X : dpP0.Y = P1.Y - udtSetting.SeamAll
      DrawCF(P1, dpP0)
      dpP0.X = P2.X : dpP0.Y = P2.Y + udtSetting.SeamAll
      DrawCF(P2, dpP0)
    End If
    AddLineBP(P0, P3)
    dLength = LINELENGTH(P4, P3)
    Locate(P4, P3, dLength / 3, P0a)
    P0a.X = P0a.X + 0.5
    ' Hand Area
    dpP0.X = P0a.X : dpP0.Y = P0a.Y + 0.25
    AddArcBP(P4, dpP0, P0a)
    dpP0.X = P3.X : dpP0.Y = P3.Y + 0.25
    AddArcBP(P3, dpP0, P0a)
    ' Shape the hand in (Chapel)
    LocateMid(P2, P4, P2a)
    dpP0.X = P2.X - 0.25 : dpP0.Y = P2.Y - 0.125
    AddArcBP(P2, dpP0, P2a)
    dpP0.X = P4.X + 0.25 : dpP0.Y = P4.Y + 0.125
    AddArcBP(P4, dpP0, P2a)
    ' Add Text
    dpP0.X = 1 : dpP0.Y = 3
    gsPieceName = "Chapel Mitts"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, False)
  End Sub
  ''' <summary>
  ''' Draws half a veil: the fold runs across the top. The sweep is one arc from the top outer
  ''' corner down to a third of the width along the bottom.
  ''' </summary>
  Friend Sub PointedVeil()
    Dim dWidth As Double = 0
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    dLength = udtAccess.Length
    dWidth = udtAccess.Width
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = dLength
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = dLength
    dpP1.X = -(dWidth) : dpP1.Y = dLength
    ' The fold lies along the top edge at y = Length, from x = 0 to -Width, and carries the
    ' mirror-line data.
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(EHandle)
    SetMirrorLineXData(EHandle)
    dpP0.X = -(dWidth / 2) : dpP0.Y = dLength - 0.25
    ' gsPieceName is borrowed for the fold label and set back to "Veil" before DrawAccessoryText
    ' reads it.
    gsPieceName = "Place on Fold"
    AddTextBP(dpP0, gsPieceName)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = -(dWidth / 3) : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' The sweep ends at x = -Width/3 with its middle point 0.25 beyond that; for Width 30 it ends
    ' at x = -10.
    dpP0.X = -(dWidth) : dpP0.Y = dLength
    dpP1.X = -((dWidth / 3) + 0.25) : dpP1.Y = 0
    dpP2.X = -(dWidth / 3) : dpP2.Y = 0
    AddArcBP(dpP0, dpP1, dpP2)
    ' Add Text
    dpP0.X = -(dWidth / 2) : dpP0.Y = dLength / 2
    gsPieceName = "Veil"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
  End Sub
  ''' <summary>
  ''' Draws half an oval veil: the fold runs along the x-axis, and two mirrored arcs meet at the
  ''' lowest point (Length/2, -Width).
  ''' </summary>
  Friend Sub OvalVeil()
    Dim dWidth As Double = 0
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' The name is set once here, because the fold label below uses a literal string and leaves
    ' gsPieceName untouched.
    gsPieceName = "Veil"
    dLength = udtAccess.Length
    dWidth = udtAccess.Width
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = dLength : dpP1.Y = 0
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(EHandle)
    SetMirrorLineXData(EHandle)
    dpP0.X = dLength / 2 : dpP0.Y = -0.25
    AddTextBP(dpP0, "Place on Fold")
    dpP0.X = dLength : dpP0.Y = 0
    ' Each arc's middle point sits 0.25 to the side of the meeting point, which keeps the two
    ' halves symmetric about x = Length/2.
    dpP1.X = (dLength / 2) + 0.25 : dpP1.Y = -dWidth
    dpP2.X = dLength / 2 : dpP2.Y = -dWidth
    AddArcBP(dpP0, dpP1, dpP2)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = (dLength / 2) - 0.25 : dpP1.Y = -dWidth
    dpP2.X = dLength / 2 : dpP2.Y = -dWidth
    AddArcBP(dpP0, dpP1, dpP2)
    ' Add Text
    dpP0.X = dLength / 2 : dpP0.Y = -(dWidth / 2)
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
  End Sub
  ''' <summary>
  ''' Draws three pieces on three layers: a crown disc of radius r, a brim ring from r out to r +
  ''' Depth, and a rectangular crown side Circum by Height.
  ''' </summary>
  Friend Sub LargeBrimHat()
    Dim dAngle As Double = 0
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    dAngle = udtAccess.Circum / (2 * Math.PI)
    ' Front Exterior
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = dAngle
    ' The crown disc is flagged not to be copied; with a seam allowance, a second circle SeamAll
    ' larger is drawn in the seam colour.
    AddCircleBP(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then
      dpP0.X = 0 : dpP0.Y = 0
      dpP1.X = 0 : dpP1.Y = dAngle + udtSetting.SeamAll
      AddCircleBP(dpP0, dpP1)
      bReturnVal = gActiveCAD.Last(glEHandle0)
      gActiveCAD.SetColor(glEHandle0, colSeams)
    End If
    dpP0.X = -1 : dpP0.Y = 0
    gsPieceName = "Crown"
    DrawAccessoryText(dpP0, lyUFront)
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUSFront)
    gActiveCAD.SetColor(-1, colUSFront)
    dAngle = udtAccess.Circum / (2 * Math.PI)
    ' Front Exterior
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = dAngle
    ' The brim's inner circle repeats the crown radius, so the ring's inside matches Circum, and
    ' it takes the seam colour.
    AddCircleBP(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    gActiveCAD.SetColor(glEHandle0, colSeams)
    dpP0.X = 0 : dpP0.Y = 0
    ' The outer brim edge lies Depth beyond the inner circle; for r 3.5 and Depth 6 its radius is
    ' 9.5.
    dpP1.X = 0 : dpP1.Y = dAngle + udtAccess.Depth
    AddCircleBP(dpP0, dpP1)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then
      dpP0.X = 0 : dpP0.Y = 0
      dpP1.X = 0 : dpP1.Y = dAngle + udtAccess.Depth + udtSetting.SeamAll
      AddCircleBP(dpP0, dpP1)
      bReturnVal = gActiveCAD.Last(glEHandle0)
      gActiveCAD.SetColor(glEHandle0, colSeams)
    End If
    dpP0.X = -1 : dpP0.Y = 0
    gsPieceName = "Brim"
    DrawAccessoryText(dpP0, lyUSFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)

    ' Sqaure
    gActiveCAD.SetLayer(-1, lyUCFront)
    gActiveCAD.SetColor(-1, colUCFront)
    ' The crown side is a Circum by Height rectangle; only its bottom line is flagged not to be
    ' copied.
    P0.X = 0 : P0.Y = 0
    P1.X = udtAccess.Circum : P1.Y = 0
    P2.X = 0 : P2.Y = udtAccess.Height
    P3.X = P1.X : P3.Y = P2.Y
    AddLineBP(P0, P1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    AddLineBP(P0, P2)
    AddLineBP(P1, P3)
    AddLineBP(P2, P3)
    ' Grainline
    dpP0.X = 2 : dpP0.Y = P2.Y / 2
    dpP1.X = udtAccess.Circum - 2 : dpP1.Y = dpP0.Y
    DrawGrainline(dpP0, dpP1)
    ' Add Text
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height / 2
    gsPieceName = "Crown Side"
    DrawAccessoryText(dpP0, lyUCFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, False)
    ' The side is separated 15 below and the brim 4 × Depth to the right, after the side's seams
    ' are added.
    dpP0.X = 0 : dpP0.Y = -15
    SeparatePieces(lyUCFront, dpP0)
    dpP0.X = udtAccess.Depth * 4 : dpP0.Y = 0
    SeparatePieces(lyUSFront, dpP0)
  End Sub
  ''' <summary>
  ''' Draws the same half-ring brim and crown as SunHat. Its band's top and bottom edges curve in by
  ''' 1 at the middle, so the band is Height - 2 tall at its centre.
  ''' </summary>
  Friend Sub ShapedHat()
    Dim dAngle As Double = 0
    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    dAngle = udtAccess.Circum / (2 * Math.PI)
    ' Front Exterior
    dpP0.X = udtAccess.Depth - dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth : dpP1.Y = udtAccess.Depth - dAngle
    dpP2.X = udtAccess.Depth + dAngle : dpP2.Y = udtAccess.Depth
    AddArcBP(dpP0, dpP1, dpP2)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetNumCopiesXData(glEHandle0, 3)
    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
    dpP0.X = -dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth - dAngle : dpP1.Y = udtAccess.Depth
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP1)
    ' Filled Circle Marking
    FilledCircleMarking(dpP0)
    dpP0.X = udtAccess.Depth + dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth + dAngle + udtAccess.Depth : dpP1.Y = udtAccess.Depth
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP0)
    ' Filled Circle Marking
    FilledCircleMarking(dpP1)
    dpP0.X = -dAngle : dpP0.Y = udtAccess.Depth
    dpP1.X = udtAccess.Depth : dpP1.Y = -dAngle
    dpP2.X = udtAccess.Depth + dAngle + udtAccess.Depth : dpP2.Y = udtAccess.Depth
    AddArcBP(dpP0, dpP1, dpP2)
    DrawCF(P0, dpP1)
    ' Add Text
    dpP0.X = udtAccess.Depth + 4 : dpP0.Y = udtAccess.Depth - dAngle / 2
    gsPieceName = "Hat Brim"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)

    ' Make the Layer current
    gActiveCAD.SetLayer(-1, lyUCFront)
    gActiveCAD.SetColor(-1, colUCFront)
    ' Draw Fabric Carrier
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height - 1
    dpP1.X = udtAccess.Circum / 2 : dpP1.Y = 1
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = udtAccess.Height
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP1)
    ' Filled Rectangle Marking
    FilledRectangleMarking(dpP0)
    ' Each edge is two arcs from the corners to the middle point, with middle points 0.25 off
    ' centre; for Height 4 the band narrows to 2 at x = Circum/2.
    dpP0.X = 0 : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum / 2 - 0.25 : dpP1.Y = udtAccess.Height - 1
    dpP2.X = udtAccess.Circum / 2 : dpP2.Y = udtAccess.Height - 1
    AddArcBP(dpP0, dpP1, dpP2)
    dpP0.X = udtAccess.Circum : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum / 2 + 0.25 : dpP1.Y = udtAccess.Height - 1
    dpP2.X = udtAccess.Circum / 2 : dpP2.Y = udtAccess.Height - 1
    AddArcBP(dpP0, dpP1, dpP2)
    dpP0.X = udtAccess.Circum : dpP0.Y = udtAccess.Height
    dpP1.X = udtAccess.Circum : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' Circle Marking
    CircleMarking(dpP0)
    ' Filled Rectangle Marking
    FilledRectangleMarking(dpP1)
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = udtAccess.Circum / 2 - 0.25 : dpP1.Y = 1
    dpP2.X = udtAccess.Circum / 2 : dpP2.Y = 1
    AddArcBP(dpP0, dpP1, dpP2)
    dpP0.X = udtAccess.Circum : dpP0.Y = 0
    dpP1.X = udtAccess.Circum / 2 + 0.25 : dpP1.Y = 1
    dpP2.X = udtAccess.Circum / 2 : dpP2.Y = 1
    AddArcBP(dpP0, dpP1, dpP2)
    ' Add Text
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height / 2
    gsPieceName = "Band"
    DrawAccessoryText(dpP0, lyUCFront)
    ' Now Draw Crown Pattern
    gActiveCAD.SetLayer(-1, lyUSFront)
    gActiveCAD.SetColor(-1, colUSFront)
    ' Layout and Fold Line
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = dAngle
    AddCircleBP(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    FilledRectangleMarking(dpP1)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then
      dpP0.X = 0 : dpP0.Y = 0
      dpP1.X = 0 : dpP1.Y = dAngle + udtSetting.SeamAll
      AddCircleBP(dpP0, dpP1)
      bReturnVal = gActiveCAD.Last(glEHandle0)
      gActiveCAD.SetColor(glEHandle0, colSeams)
    End If
    dpP0.X = -(dAngle / 2) : dpP0.Y = 2
    gsPieceName = "Crown"
    DrawAccessoryText(dpP0, lyUSFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
    If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)
    dpP0.X = 0 : dpP0.Y = udtAccess.Height * 2
    SeparatePieces(lyUCFront, dpP0)
    dpP0.X = udtAccess.Circum / 2 : dpP0.Y = 0
    SeparatePieces(lyUFront, dpP0)
  End Sub
  ''' <summary>
  ''' Builds a hood outline from points scaled by Depth and Height. Locate later moves two corners 1
  ''' inward, and the back curve is shaped around P7.
  ''' </summary>
  Friend Sub OpenHood()
    ' Take care of needed Engine settings
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' Draw HOOD Front
    P0.X = 0 : P0.Y = 0
    P1.X = -(udtAccess.Depth * 0.75) : P1.Y = 0
    P2.X = 0 : P2.Y = udtAccess.Height
    P3.X = -(udtAccess.Depth) : P3.Y = 1
    P4.X = -(udtAccess.Depth * 0.67) : P4.Y = P2.Y
    P5.X = -(udtAccess.Depth * 0.75) : P5.Y = udtAccess.Height + 2
    P6.X = -(udtAccess.Depth) : P6.Y = P5.Y - 1
    ' LegLength is measured before P5 is moved below, so it keeps the original corner gap; for
    ' Depth 8 it is √5 ≈ 2.236.
    LegLength = LINELENGTH(P5, P6)
    ' Foldline
    AddLineBP(P0, P1)
    dpP0.X = P1.X - 0.25 : dpP0.Y = P1.Y
    AddArcBP(P1, dpP0, P3)
    ' Draw Hood Front
    AddLineBP(P0, P2)
    ' HOOD
    Locate(P4, P5, 1, P5)
    Locate(P4, P2, 1, P4)
    dpP1.X = P4.X - 0.25 : dpP1.Y = P4.Y
    AddArcBP(P5, dpP1, P4)
    AddLineBP(P2, P4)
    dpP0.X = P6.X + LegLength / 2 : dpP0.Y = udtAccess.Height + 2
    AddArcBP(P5, dpP0, P6)
    ' P7 lies at a third of the height, halfway across the original P5–P6 gap; both back arcs meet
    ' there.
    P7.X = P6.X + LegLength / 2 : P7.Y = udtAccess.Height * 0.33
    dpP0.X = P7.X : dpP0.Y = P7.Y - 0.25
    AddArcBP(P3, dpP0, P7)
    dpP0.X = P6.X : dpP0.Y = P6.Y - 0.25
    AddArcBP(P6, dpP0, P7)
    ' Add Text
    dpP0.X = P3.X / 2 : dpP0.Y = udtAccess.Height / 2
    gsPieceName = "Open Hood"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
  End Sub
  ''' <summary>
  ''' Draws a rain hat whose base arc dips to -Depth, topped by a centred tab Width tall over the
  ''' middle half of the length. It then builds a band template through GeneralFacing.
  ''' </summary>
  Friend Sub RainHat()
    ' Take care of needed Engine settings
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' For Length 20 and Width 3, the tab runs from x = 5 to 15 at y = 3, and the arc passes (10,
    ' -Depth).
    P0.X = 0 : P0.Y = 0
    P1.X = udtAccess.Length : P1.Y = 0
    P2.X = P1.X / 2 : P2.Y = -udtAccess.Depth
    P3.X = udtAccess.Length * 0.25 : P3.Y = udtAccess.Width
    P4.X = udtAccess.Length * 0.75 : P4.Y = udtAccess.Width
    ' Draw Rain Hood
    dpP0.X = P3.X : dpP0.Y = P0.Y
    AddLineBP(P0, dpP0)
    ' Only the first base segment is flagged not to be copied.
    bReturnVal = gActiveCAD.Last(glEHandle0)
    SetDoNotCopyXData(glEHandle0)
    AddLineBP(dpP0, P3)
    AddLineBP(P3, P4)
    dpP1.X = P4.X : dpP1.Y = P1.Y
    AddLineBP(P4, dpP1)
    AddLineBP(dpP1, P1)
    DrawMarkings(dpP0, dpP1)
    AddArcBP(P0, P2, P1)
    ' The marking arc is inset by 6% of the length on every side; for Length 20 the inset is 1.2.
    dpP0.X = udtAccess.Length * 0.06 : dpP0.Y = -(udtAccess.Length * 0.06)
    dpP1.X = P2.X : dpP1.Y = P2.Y + udtAccess.Length * 0.06
    dpP2.X = P1.X - udtAccess.Length * 0.06 : dpP2.Y = dpP0.Y
    DrawArcMarkings(dpP0, dpP1, dpP2)
    ' Add Text
    dpP0.X = P1.X / 2 : dpP0.Y = P2.Y / 2
    gsPieceName = "Rain Hat"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    ' Now the strap (band)
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
    ' The facing width, length and name are assigned just before GeneralFacing, after AddSeams, so
    ' the band is not part of the front-layer seams.
    gdFacingWidth = udtAccess.Length / 2
    gdFacingLength = 1
    gsPieceName = "Band Template"
    GeneralFacing(True, False)
    dpP0.X = 0 : dpP0.Y = 5
    SeparatePieces(lyFacingFront, dpP0)
  End Sub
  ''' <summary>
  ''' Draws the hat body and a band on separate layers, each folded on a mirror line at x = dWidth.
  ''' The tie ends come from GeneralFacing.
  ''' </summary>
  Friend Sub WinterHat()
    ' Take care of needed Engine settings
    gActiveCAD.SetLayer(-1, lyUFront)
    gActiveCAD.SetColor(-1, colUFront)
    ' For Circum 22, dWidth is 10 and dLength is 22; this local dLength hides the module-level
    ' field.
    Dim dWidth As Double = (udtAccess.Circum / 2) - 1
    Dim dLength As Double = udtAccess.Circum
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = dWidth : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    ' The fold line extends SeamAll past both ends so that it crosses the seam allowance.
    dpP0.X = dWidth : dpP0.Y = dLength + udtSetting.SeamAll
    dpP1.X = dWidth : dpP1.Y = -udtSetting.SeamAll
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(EHandle)
    SetMirrorLineXData(EHandle)
    dpP0.X = dWidth : dpP0.Y = dLength
    dpP1.X = dWidth - 1.5 : dpP1.Y = dLength
    AddLineBP(dpP0, dpP1)
    ' The top is flat for 1.5 from the fold, then slopes down to the outer edge at a third of the
    ' length; for dLength 22 that is about y = 7.33.
    dpP0.X = dWidth - 1.5 : dpP0.Y = dLength
    dpP1.X = 0 : dpP1.Y = dLength / 3
    AddLineBP(dpP0, dpP1)
    dpP0.X = 0 : dpP0.Y = dLength / 3
    dpP1.X = 0 : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = 2 : dpP0.Y = 2
    gsPieceName = "Hat"
    DrawAccessoryText(dpP0, lyUFront)
    dpP0.Y = dpP0.Y - 0.625
    DrawCopyrightText(dpP0, lyUFront)
    gsPieceName = "Place on Fold"
    dpP0.Y = dpP0.Y - 0.375
    AddTextBP(dpP0, gsPieceName)
    gsPieceName = "Foldline"
    dpP0.X = (dWidth - 1) : dpP0.Y = (dLength / 2)
    AddTextBP(dpP0, gsPieceName)
    ' Turn on back layer SIDE FRONT
    gActiveCAD.SetLayer(-1, lyUBack)
    gActiveCAD.SetColor(-1, colUBack)
    ' Draw Baton CB
    ' The Facing Part
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = dWidth : dpP1.Y = 0
    AddLineBP(dpP0, dpP1)
    dpP0.X = dWidth : dpP0.Y = udtSetting.SeamAll
    dpP1.X = dWidth : dpP1.Y = -(1 + udtSetting.SeamAll)
    DrawCF(dpP0, dpP1)
    bReturnVal = gActiveCAD.Last(EHandle)
    SetMirrorLineXData(EHandle)
    ' Baton Foldline
    dpP0.X = 0 : dpP0.Y = 0
    dpP1.X = 0 : dpP1.Y = -1
    AddLineBP(dpP0, dpP1)
    ' The Mirror Line
    P0.X = dWidth - ((dWidth / 3) + 0.5) : P0.Y = -udtAccess.Depth
    dpP0.X = dWidth : dpP0.Y = -1
    dpP1.X = P0.X : dpP1.Y = P0.Y + 0.25
    AddArcBP(P0, dpP1, dpP0)
    P1.X = (dWidth / 3) - 0.5 : P1.Y = -udtAccess.Depth
    dpP0.X = 0 : dpP0.Y = -1
    dpP1.X = P1.X : dpP1.Y = P1.Y + 0.25
    AddArcBP(P1, dpP1, dpP0)
    AddLineBP(P0, P1)
    ' Add the markings for the Part
    CircleMarking(P0)
    CircleMarking(P1)
    ' The tie facing is twice the flat bottom of the band; with the values above, that is 2 ×
    ' 3.333 = 6.667.
    gdFacingWidth = LINELENGTH(P0, P1) * 2
    dpP0.X = dWidth / 3 : dpP0.Y = -1
    gsPieceName = "Hat Band"
    AddTextBP(dpP0, gsPieceName)
    gsPieceName = "Place on Fold"
    dpP0.Y = dpP0.Y - 0.375
    AddTextBP(dpP0, gsPieceName)
    gsPieceName = "Foldline"
    dpP0.X = (dWidth - 1) : dpP0.Y = -0.5
    AddTextBP(dpP0, gsPieceName)
    ' FACE - ENDS
    gdFacingLength = 20
    gsPieceName = "Tie Ends"
    GeneralFacing(True, True)
    ' Add Seams
    If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
    If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
    ' Let's set the pieces along x axis
    dpP0.X = dWidth + 3 : dpP0.Y = 5
    SeparatePieces(lyUBack, dpP0)
    dpP0.X = dWidth + 10 : dpP0.Y = 0
    SeparatePieces(lyFacingFront, dpP0)
  End Sub
End Module
