Option Explicit On
Module modText
Private bReturnVal As Boolean = False
''' <summary>
''' Fixed at half of udtText.TextHeight when the module first initializes, and never updated. Each
''' line below steps down TextHeight + dTextHeight, so a height of 0.25 gives a step of 0.375.
''' </summary>
Private ReadOnly dTextHeight As Double = (udtText.TextHeight / 2)

'Description: Display style information
'Parameters: P0, Base point for drawing.
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions: 7.0

Friend Sub DrawStyleText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)
  Dim sText As String = ""

  If udtText.PrintText Then
  gActiveCAD.SetLayer(-1, lLayerNum)
  gActiveCAD.SetColor(-1, colText)
  gActiveCAD.SetTextFont(-1, udtText.FontName)
  gActiveCAD.SetTextHeight(-1, udtText.TextHeight)

  sText = "Pattern: " & gsPieceName
  AddTextBP(dpP0, sText)
  ' Must follow AddTextBP directly, so that glEHandle0 is the pattern-name text and the XData
  ' below is attached to it.
  bReturnVal = gActiveCAD.Last(glEHandle0)
  SetWDFXData(glEHandle0)
  SetPatternNameXData(glEHandle0)
  ' Uses the current giBodySideXData before it is overwritten with 207 for later calls, so these
  ' two lines must stay in this order.
  SetBodySideXData(glEHandle0, giBodySideXData)
  giBodySideXData = 207
  sText = "Chart: " & gsFirstName & " " & gsLastName
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)

  ' Without a style name, no line is added, and the date moves up one step.
  If (udtStyle.StyleName <> "") Then
    dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
    sText = "Style: " & udtStyle.StyleName
    AddTextBP(dpP0, sText)
  End If

  sText = "Date: " & Today
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)

  sText = "Program: " & udtGlobal.Program
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)
  ' DrawCopyrightText drops another 0.5 itself, so the company line sits 1.0 below the program
  ' line.
  dpP0.Y = dpP0.Y - 0.5
  DrawCopyrightText(dpP0, lLayerNum)
  End If

  dpP0.X = -1.5 : dpP0.Y = 1.5

End Sub

'Description: Display information text
'Parameters: P0, Base point for drawing.
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions: 7.0
Friend Sub DrawText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)
  Dim sText As String = ""

  If udtText.PrintText Then
  gActiveCAD.SetLayer(-1, lLayerNum)
  gActiveCAD.SetColor(-1, colText)

  sText = "Pattern: " & gsPieceName
  AddTextBP(dpP0, sText)
  bReturnVal = gActiveCAD.Last(glEHandle0)
  SetPatternNameXData(glEHandle0)
  SetBodySideXData(glEHandle0, giBodySideXData)
  giBodySideXData = 207
  sText = "Chart: " & gsFirstName & " " & gsLastName
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)

  If (udtStyle.StyleName <> "") Then
    dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
    sText = "Style: " & udtStyle.StyleName
    AddTextBP(dpP0, sText)
  End If

  sText = "Date: " & Today
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)
  End If

End Sub

'Description: Display accessory text information
'Parameters: P0, Base point for drawing.
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions: 7.0
Friend Sub DrawAccessoryText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)
  Dim sText As String = ""

  If udtText.PrintText Then
  gActiveCAD.SetLayer(-1, lLayerNum)
  gActiveCAD.SetColor(-1, colText)

  sText = "Pattern: " & gsPieceName
  AddTextBP(dpP0, sText)
  bReturnVal = gActiveCAD.Last(glEHandle0)
  SetPatternNameXData(glEHandle0)
  ' Unlike the other text routines, giBodySideXData is not reset here.
  SetBodySideXData(glEHandle0, giBodySideXData)
  sText = "Date: " & Today
  dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
  AddTextBP(dpP0, sText)
  End If

End Sub

'Description: Display "Place On Fold" test along arrow
'Parameters: P0, Base point for drawing, Angle
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions: 7.0
Friend Sub DrawPlaceOnFoldText(ByVal dpP0 As Point2d, ByVal dAngle As Double)
  Dim sText As String = ""

  If udtText.PrintText Then
    gActiveCAD.SetTextAngle(-1, dAngle)
    gActiveCAD.SetTextHeight(-1, 0.125)
    sText = "Place On Fold"
    AddTextBP(dpP0, sText)
    ' Restores a horizontal angle and the standard height, so later text is not drawn rotated or
    ' small.
    gActiveCAD.SetTextAngle(-1, 0.0)
    gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub

'Description: Display "Fold Line" test along arrow
'Parameters: P0, Base point for drawing
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions:
Friend Sub DrawFoldlineText(ByVal dpP0 As Point2d)
  Dim sText As String = ""

  If udtText.PrintText Then
    gActiveCAD.SetTextAngle(-1, gdRAngle)
    gActiveCAD.SetTextHeight(-1, 0.125)
    sText = "Foldline"
    AddTextBP(dpP0, sText)
    gActiveCAD.SetTextAngle(-1, 0.0)
    gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub

'Description: Display "Foldline #height#, Days of the week" text along arrow
'Parameters: P0, Base point for drawing
'Data File: na
'Called By: MainMDI
'Calls: AddTextBP
'Revisions:
Friend Sub DrawFoldlineTextWithNumbers(ByVal dpP0 As Point2d, ByVal PieceText As String, ByVal dAngle As Double)

  If udtText.PrintText Then
    gActiveCAD.SetTextAngle(-1,dAngle)
    gActiveCAD.SetTextHeight(-1, 0.125)
    AddTextBP(dpP0, PieceText)
    gActiveCAD.SetTextAngle(-1, 0)
    gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub


'Description: Display text along a line at given angle
'Parameters: P0, Base point for text
'Data File: na
'Called By: DrawArrowAtAngle, DrawCFText, DrawCBText
'Calls: na
'Revisions:
Friend Sub DrawTextToAngle(ByVal dpP0 As Point2d, ByVal dAngle As Double)

  If udtText.PrintText Then
  gActiveCAD.SetTextAngle(-1, dAngle)
  gActiveCAD.SetTextHeight(-1, 0.125)
  AddTextBP(dpP0, gsPieceName)
  gActiveCAD.SetTextAngle(-1, 0.0)
  gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub


'Description: Display Center Front text to the left of P0, along the foldline
'Parameters: P0, Base point for text
'Data File: na
'Called By: DrawRectangle, DrawFacingHalfCircle, DrawFacingShape, DrawPiece,
'           DrawBodyTrace, DrawNeckArc, DrawPatch, DrawPocketFacing, DrawPocketLining,
'           DrawRectWithNotchPoly, DrawStand, DrawLapel
'Calls: AddTextBP
'Revisions: 7.0
Friend Sub DrawCFText(ByVal dpP0 As Point2d)
  Dim sText As String = ""

  If udtText.PrintText Then
  gActiveCAD.SetTextAngle(-1, gdRAngle)
  gActiveCAD.SetTextHeight(-1, 0.125)

  ' For garment types 6 and 8, a closure not listed leaves sText empty, and an empty string is
  ' still passed to AddTextBP.
  Select Case giGarmentType
    Case gtPants, gtSkirt
      Select Case udtStyleText.LClosure
        Case "Front Zipper", "Zipper Fly", "Button Fly"
          sText = "Center Front"
        Case "Side Zipper", "Side Gusset"
          sText = "Sideseam"
      End Select
    Case Else
      sText = "Center Front"
  End Select

  AddTextBP(dpP0, sText)
  gActiveCAD.SetTextAngle(-1, 0.0)
  gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub

'Description: Display Center Back text to the left of P0, along the foldline
'Parameters: P0, Base point for text
'Data File: na
'Called By: na
'Calls: AddTextBP
'Revisions:
Friend Sub DrawCBText(ByVal dpP0 As Point2d)
  Dim sText As String = ""

  If udtText.PrintText Then
  ' The negative angle makes this caption read in the opposite direction to the center-front
  ' caption.
  gActiveCAD.SetTextAngle(-1, -gdRAngle)
  gActiveCAD.SetTextHeight(-1, 0.125)

  sText = "Center Back"
  AddTextBP(dpP0, sText)

  gActiveCAD.SetTextAngle(-1, 0.0)
  gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub

'Description: Display company text, copyright
'Parameters: P0, Base point for drawing.
'Data File: na
'Called By: na
'Calls: AddTextBP
'Revisions: 7.0
Friend Sub DrawCopyrightText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)
  Dim sText As String = ""

  If udtText.PrintText Then
  gActiveCAD.SetLayer(-1, lLayerNum)
  gActiveCAD.SetColor(-1, colText)
  gActiveCAD.SetTextHeight(-1, 0.125)

  sText = "Example Pattern Works"
  dpP0.Y = dpP0.Y - 0.5
  AddTextBP(dpP0, sText)

  sText = "Copyright 1995-Present"
  dpP0.Y = dpP0.Y - 0.125
  AddTextBP(dpP0, sText)
  gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
  End If

End Sub

Friend Sub DrawSingleText(ByRef dpP0 As Point2d, ByVal lLayerNum As Integer)
  Dim lHandle As Long = -1
  gActiveCAD.SetLayer(-1, lLayerNum)

  AddText(dpP0, gsPieceName, 0, udtText.TextHeight)
  ' The new entity's handle is fetched so the color can be set on that text after it is created.
  gActiveCAD.Last(lHandle)
  gActiveCAD.SetCurrentEntity(lHandle)
  gActiveCAD.SetColor(lHandle, colText)

End Sub

Friend Sub AddText(ByVal dpP0 As Point2d, ByVal sText As String, ByVal dAngle As Double, ByVal dHeight As Double)

  ' AddText takes degrees, unlike the routines above, which pass their angle straight to
  ' SetTextAngle.
  gActiveCAD.SetTextAngle(-1, DEG2RAD(dAngle))
  gActiveCAD.SetTextHeight(-1, dHeight)
  AddTextBP(dpP0, sText)
  gActiveCAD.SetTextAngle(-1, 0.0)

End Sub
End Module
