' Draws flat pattern pieces for two accessories, a garment bag and a bottle carrier, from the
' dimensions in udtAccess and the seam allowance in udtSetting. Each piece goes on its own layer
' and color, mostly as a rectangle built from four lines, and is followed by optional seams, a
' label and, on some pieces, XData tags. Pieces drawn at the origin are then shifted apart with
' SeparatePieces. The module-level scratch points and LegLength are shared by every step, so the
' order of the drawing steps matters.
Option Strict Off
Option Explicit On
Imports DevExpress
Imports System.Reflection
Imports CADEngine
Module modBagAccessories
    ''' <summary>
    ''' Module-level scratch state is reused by both subs and overwritten before each line, so no
    ''' value should be relied on across calls.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    ''' <summary>
    ''' LegLength carries a measurement from the upper garment bag piece to the top and side pieces
    ''' that are drawn after it.
    ''' </summary>
    Dim LegLength As Double

    ''' <summary>
    ''' Builds four garment bag pieces on layers lyUFront, lyUBack, lyUCFront and lyUSFront, then
    ''' moves the last three away from the origin.
    ''' </summary>
    Friend Sub GarmentBag()

        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        'Add Front Long Rectangle - Long Side on Refrence Line
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height - 4
        dpP1.X = 0
        dpP1.Y = (udtAccess.Height - 4)
        AddLineBP(dpP0, dpP1)
        ' Last must be called right after AddLineBP so that the handle refers to the line just
        ' drawn, the only one tagged for 3 copies.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        ' This value is discarded when the upper piece recomputes LegLength below.
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = (udtAccess.Height - 4)
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Width / 2)
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = (udtAccess.Height - 4)
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUFront, colUFront)
        End If
        dpP0.X = (udtAccess.Width / 4)
        dpP0.Y = (udtAccess.Height / 2)
        gsPieceName = "Garment Bag Lower Front and Back"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
        '______________________________________________________________________________________________________
        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        'Add Short Front Rectangle - Long Side on Refrence Line
        dpP0.X = (udtAccess.Width / 2)
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = (udtAccess.Height - 4)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 1)
        ' With Width 20 and Height 40 the edge runs from (10, 40) to (0, 36), so LegLength is the
        ' length of that slanted edge, about 10.77 if LINELENGTH measures the distance between the
        ' points.
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = (udtAccess.Width / 2)
        ' The center line extends SeamAll past both ends so that it still crosses the seam
        ' outline. It is tagged as a mirror line, which is what CheckForMirrorLine later finds on
        ' lyUBack.
        dpP0.Y = (udtAccess.Height - 4) - udtSetting.SeamAll
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = udtAccess.Height + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = (udtAccess.Height - 4)
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = (udtAccess.Height - 4)
        AddLineBP(dpP0, dpP1)
        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        dpP0.X = (udtAccess.Width / 4)
        dpP0.Y = (udtAccess.Height - 3)
        gsPieceName = "Garment Bag Upper Front and Back"
        DrawAccessoryText(dpP0, lyUBack)
        '______________________________________________________________________________________________________
        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUCFront)
        gActiveCAD.SetColor(-1, colUCFront)
        'Add Curved Top
        dpP0.X = udtAccess.Depth
        dpP0.Y = (LegLength - 2)
        dpP1.X = 0
        dpP1.Y = (LegLength - 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = (LegLength - 2)
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Depth
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = (LegLength - 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUCFront, colUCFront)
        End If
        dpP0.X = 1
        dpP0.Y = (LegLength - 4)
        gsPieceName = "Garment Bag Top"
        DrawAccessoryText(dpP0, lyUCFront)
        '______________________________________________________________________________________________________
        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
        'Add Two Side Long Rectangle - Long Side on Refrence Line
        dpP0.X = udtAccess.Depth
        dpP0.Y = (udtAccess.Height - 4) + 2
        dpP1.X = 0
        dpP1.Y = (udtAccess.Height - 4) + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = (udtAccess.Height - 4) + 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Depth
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = (udtAccess.Height - 4) + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Add Seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSFront, colUSFront)
        End If
        dpP0.X = 1
        dpP0.Y = (LegLength - 4)
        gsPieceName = "Garment Bag Side"
        DrawAccessoryText(dpP0, lyUSFront)
        ' The lower piece stays at the origin. The others are passed offsets of (0, 3), (0.75 W,
        ' 0) and (1.1 W, 0); for Width 20 these are 15 and 22 along X.
        dpP0.X = 0
        dpP0.Y = 3
        SeparatePieces(lyUBack, dpP0)
        dpP0.X = udtAccess.Width * 0.75
        dpP0.Y = 0
        SeparatePieces(lyUCFront, dpP0)
        dpP0.X = udtAccess.Width * 1.1
        dpP0.Y = 0
        SeparatePieces(lyUSFront, dpP0)
    End Sub
    ''' <summary>
    ''' Draws a rectangular body whose length equals the bottle's circumference, a circular bottom
    ''' of matching circumference, and a strap, each on its own layer.
    ''' </summary>
    Friend Sub BottleCarrier()
        Dim Offset As Double = 0
        Dim Length As Double

        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)

        ' Dividing the circumference by pi gives the matching diameter. For Circum 12, Offset is
        ' about 3.82.
        Offset = udtAccess.Circum / 3.14159265358979
        Length = udtAccess.Circum
        'Add Center Axis
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        CircleMarking(dpP0)
        CircleMarking(dpP1)
        'Add Bottom Rectangle
        dpP0.X = 0
        dpP0.Y = Length
        dpP1.X = udtAccess.Height
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Height
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The body is widened by 4 past Height, and the marking line drawn at Height + 2 falls
        ' midway in that extra strip.
        dpP0.X = udtAccess.Height
        dpP0.Y = Length
        dpP1.X = (udtAccess.Height + 4)
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Height + 4)
        dpP0.Y = Length
        dpP1.X = (udtAccess.Height + 4)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Add Curved Top
        dpP0.X = (udtAccess.Height + 2)
        dpP0.Y = Length
        dpP1.X = (udtAccess.Height + 2)
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)
        dpP0.X = (udtAccess.Height + 4)
        dpP0.Y = 0
        dpP1.X = (udtAccess.Height)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 3
        dpP0.Y = 2
        gsPieceName = "Bottle Carrier"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
        '______________________________________________________________________________________________________
        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        'Add Half Circle
        dpP0.X = (-Offset)
        dpP0.Y = 0
        dpP1.X = (-Offset)
        dpP1.Y = (Offset / 2)
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        CircleMarking(dpP1)
        'Add Seams
        If udtSetting.SeamAll > 0 Then
            ' AddSeams is not used for the circle. Instead, a concentric circle SeamAll larger is
            ' drawn and given the seam color.
            dpP0.X = (-Offset)
            dpP0.Y = 0
            dpP1.X = (-Offset)
            dpP1.Y = ((Offset / 2) + udtSetting.SeamAll)
            AddCircleBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            gActiveCAD.SetColor(glEHandle0, colSeams)
        End If

        ' The center sits at -Offset and the radius is Offset / 2, so the bottom piece lies left
        ' of the body's x = 0 edge.
        dpP0.X = (-(Offset + 1))
        dpP0.Y = 0
        gsPieceName = "Bottle Carrier Bottom"
        DrawAccessoryText(dpP0, lyUBack)
        '______________________________________________________________________________________________________
        'Add Strap
        'Set Active Layer and Color
        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        'Add Non Seam Line for Seam Line
        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = (udtAccess.Height + 5)
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Height + 5)
        dpP0.Y = -1
        dpP1.X = (udtAccess.Height + 5)
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Height + 5)
        dpP0.Y = -3
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Height / 2)
        dpP0.Y = -1.5
        gsPieceName = "Strap"
        DrawAccessoryText(dpP0, lyStraps)
        ' The body's seams are added here, after the strap layer has become active, so the body
        ' layer and color are passed explicitly.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUFront, colUFront)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyStraps, colStraps)
        End If
        ' The strap layer is passed the offset (0, -3), and the other carrier pieces are not
        ' moved.
        dpP0.X = 0
        dpP0.Y = (-3)
        SeparatePieces(lyStraps, dpP0)
    End Sub

End Module
