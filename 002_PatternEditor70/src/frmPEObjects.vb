Imports CADEngine.NET
Imports PatternEditor70.modErrorCode
''' <summary>
''' Dialog that appends one block of text per selected drawing object into txtObjectInfo, in inches
''' or centimetres depending on udtGlobal.iUnits.
''' </summary>
Public Class frmPEObjects
    ''' <summary>
    ''' Shared by every CAD call in the fill loops. The loop reads it after NextSelected, so its
    ''' value is only meaningful right after that call.
    ''' </summary>
    Private bReturnVal As Boolean

    'General Variables
    Private lKind As Long
    ''' <summary>
    ''' A member field, so it keeps its last value between loop iterations unless EntityLength or
    ''' the arc branch sets it again.
    ''' </summary>
    Private dELength As Double
    ''' <summary>
    ''' Base point 0 of the current object. It is passed to GetPointBP with index 0 and then shown
    ''' under the label P1. In GetCMObjectInfo its X and Y are overwritten in place with the scaled
    ''' values, so after scaling it no longer holds the value read from the drawing.
    ''' </summary>
    Private dpP0 As Point2d
    ''' <summary>
    ''' Base point 1, shown as P2 for lines, arcs and circles. The point, text and symbol branches
    ''' do not read it, so during those branches it still holds whatever the last two-point object
    ''' left in it.
    ''' </summary>
    Private dpP1 As Point2d
    ''' <summary>
    ''' Base point 2. Only the arc branches read it, and they show it as the P3 line.
    ''' </summary>
    Private dpP2 As Point2d
    Private lELayer As Integer
    ''' <summary>
    ''' Handle of the current object. FirstSelected and NextSelected are given this variable, and
    ''' every GetKind, GetPointBP, EntityLength, GetArcData and name call in the loop body reads it.
    ''' NextSelected also receives this same variable, so a branch that altered it would pass a
    ''' different handle to NextSelected.
    ''' </summary>
    Private lEHandle As Long
    ''' <summary>
    ''' Running object number shown as "# n". GetObjectInfo resets it, and GetCMObjectInfo does not.
    ''' </summary>
    Private iCount As Integer
    ''' <summary>
    ''' Line angle. It holds the ComputeLineAngle result and is then replaced in place by the
    ''' RAD2DEG result. Only the line branches write it out, right after it is computed for the same
    ''' object.
    ''' </summary>
    Private dAngle As Double

    'Arc Variables
    Private dArcCenter As Point2d
    ''' <summary>
    ''' Arc radius written ByRef by GetArcData. In GetCMObjectInfo it is multiplied by dUnits after
    ''' the call, so it is scaled there before any output.
    ''' </summary>
    Private dArcRadius As Double
    ''' <summary>
    ''' Filled together with dArcSpanAngle by GetArcData for each arc. Neither angle goes through
    ''' the dUnits scaling, so the same arc shows the same start and span in both unit modes.
    ''' </summary>
    Private dArcStartAngle As Double
    Private dArcSpanAngle As Double

    'Circle Variables
    Private dCircleRadius As Double

    'String Holders
    Private sEType As String
    Private sELayer As String
    Private sELength As String
    Private sEInfo1 As String
    Private sEInfo2 As String
    Private sEInfo3 As String
    Private sEInfo4 As String
    Private sEInfo5 As String
    Private sEInfo6 As String
    Private sP1x As String
    Private sP1y As String
    Private sP2x As String
    Private sP2y As String
    Private sP3x As String
    Private sP3y As String
    Private sTempString As String = ""
    ''' <summary>
    ''' Set from GetSymbolName just before a symbol block is written, so each symbol block shows the
    ''' name read for that object.
    ''' </summary>
    Private sSymName As String = ""
    ''' <summary>
    ''' Set from GetTextString just before a text block is written. The whole returned string is
    ''' inserted as one regular-font segment after the Text label.
    ''' </summary>
    Private sTextString As String = ""

    ''' <summary>
    ''' Applies the global skin, resizes for it, then fills the text box in the unit chosen in
    ''' udtGlobal.iUnits.
    ''' </summary>
    Private Sub frmObjects_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The skin name comes from the shared udtGlobal settings, and the Select below tests the
        ' same value, so the size change follows whichever skin was applied here.
        Me.LookAndFeel.SetSkinStyle(modPEStructures.udtGlobal.SkinName)
        ' The match is on the skin name string, so the larger size goes only to the name listed in
        ' the Case.
        Select Case modPEStructures.udtGlobal.SkinName
            Case "Metropolis"
                ' The Metropolis skin gets 40 more height and 25 more width. Other skins keep the
                ' designer size of 402 by 623 client area.
                Me.Height = Me.Height + 40
                ' Both adjustments are added to the size the form has at load time, so a change to
                ' the designer size still gets the same 40 and 25 on top.
                Me.Width = Me.Width + 25
            ' Any other skin name falls through here and keeps the size unchanged.
            Case Else
        End Select
        ' Cleared before the fill, because both fill methods only append at the caret.
        txtObjectInfo.Text = ""
        ' Only inches and centimetres are handled. Any other unit value leaves the box empty.
        Select Case modPEStructures.udtGlobal.iUnits
            ' Inches. Values are written as GetPointBP, EntityLength and GetArcData return them,
            ' with no multiplication by dUnits.
            Case UnitType.Inches
                GetObjectInfo()
            ' Centimetres. Same block layout, with positions and lengths multiplied by
            ' udtGlobal.dUnits before they are shown.
            Case UnitType.Centimeters
                GetCMObjectInfo()
            Case Else
        End Select
        ' The title is set after the fill. An exception inside either fill loop is handled by that
        ' method's own Catch block, so on its own it does not skip this line.
        Me.Text = "Object Information"
    End Sub
    ''' <summary>
    ''' Walks the current CAD selection from FirstSelected through NextSelected and appends one
    ''' block per object to txtObjectInfo, with the fields chosen by GetKind. Values are shown as
    ''' the CAD calls return them, rounded to udtGlobal.RoundUnits digits. GetCMObjectInfo uses the
    ''' same fields and layout but multiplies lengths and positions by dUnits.
    ''' </summary>
    Private Sub GetObjectInfo()

        ' Local rather than a field, so it starts fresh on each call. Within one call it holds the
        ' centre of the most recent arc, because GetArcData writes its X and Y for each arc read.
        Dim dpArcC As New Point2d

        ' The Try encloses the whole walk. An exception from any CAD call, Font constructor or
        ' Math.Round ends the fill at that object, and control passes to the Catch below.
        Try
            ' Reset so that the first selected object is numbered 1 each time this method runs.
            iCount = 0
            ' Its return value is replaced by the FirstSelected call on the next line, so it has
            ' no effect on whether the loop starts. The lEHandle it receives is the same variable
            ' that FirstSelected fills next.
            bReturnVal = gActiveCAD.First(lEHandle)
            ' FirstSelected puts the first selected object's handle into lEHandle. If it returns
            ' False the loop never runs and the box stays empty.
            bReturnVal = gActiveCAD.FirstSelected(lEHandle)
            ' The body runs while the last FirstSelected or NextSelected call returned True. For
            ' example, with three selected objects and NextSelected returning False after the
            ' third, the body runs three times.
            Do While bReturnVal = True
                ' The number is taken before the kind is checked, so ellipses, splines, text boxes
                ' and unlisted kinds still use one up. A line, a spline and a line show as #1 and
                ' #3.
                iCount = iCount + 1
                ' The kind is read once per object into lKind and then matched below. The Kind
                ' members are compared with this Long as numbers.
                lKind = gActiveCAD.GetKind(lEHandle)
                ' VB takes the first Case that matches. If gActiveCAD.KIND_SYMBOL ever held the
                ' same value as a Kind member listed above it, that earlier branch would handle
                ' the object instead of the symbol branch.
                Select Case lKind
                    Case Kind.KIND_LINE
                        sEType = "Line"
                        GetLayerName(lEHandle, sELayer)
                        ' Index 0 feeds the P1 line and index 1 feeds the P2 line, so each label
                        ' number is one higher than its GetPointBP index.
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        ' The four coordinates are passed separately, start point first. In this
                        ' method they are the raw values from GetPointBP.
                        dAngle = gActiveCAD.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        dAngle = RAD2DEG(dAngle)
                        ' Only dELength is used from this call. The positive-length test below,
                        ' not the Boolean result, decides what the block shows.
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        ' Each pair sets SelectionFont and then SelectedText. The text goes in at
                        ' the caret with that font, and the caret then sits after it, so the pairs
                        ' append in order. Setting the font after the text would style nothing.
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        ' Each block opens with a bold "# " followed by the count in the regular
                        ' font, so the third object reads "# 3" on its own line.
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The & operator turns the Integer count into text. This line ends with
                        ' vbLf, as the Object line does, while the value lines below end with
                        ' vbCrLf.
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' sEType was set at the top of this branch, so the Object line names the
                        ' kind matched by the Case.
                        txtObjectInfo.SelectedText = sEType & vbLf

                        ' A length that is zero or negative skips the points, angle and length,
                        ' and writes a red "Length: 0" flag instead.
                        If dELength > 0 Then

                            ' A coordinate of exactly zero is written without rounding. Any other
                            ' value is rounded to udtGlobal.RoundUnits decimals.
                            If (dpP0.X = 0) = False Then
                                ' Both branches write the same bold label. They differ only in
                                ' whether the number goes through Math.Round.
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                ' Math.Round rounds halves to even. With RoundUnits of 2, 2.125
                                ' shows as 2.12 and 2.375 as 2.38.
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            ' Y has no label of its own. It follows X and the ", " on the same
                            ' line and ends it with vbCrLf.
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            ' Same zero test and layout as the P1 line, applied to base point 1.
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Rounded to the same RoundUnits digits as the coordinates. For
                            ' example, with two digits 44.99999 shows as 45.
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The extra vbLf after vbCrLf leaves a blank line between this block
                            ' and the next. Math.Round throws ArgumentOutOfRangeException when
                            ' RoundUnits is below 0 or above 15, and the Catch below then takes
                            ' over.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf

                        Else
                            ' The flag is written in bold. The next block starts with its own bold
                            ' segment, so the font needs no reset after the flag.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            ' The colour applies to the flag text inserted next. It is set back
                            ' to the box colour right after the flag.
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                        End If

                    ' Arcs show three base points plus the GetArcData values. All of them sit
                    ' behind the same positive-length test as lines.
                    Case Kind.KIND_ARC
                        sEType = "Arc"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        ' Index 2 is read only for arcs and is shown as the P3 line.
                        GetPointBP(lEHandle, 2, dpP2)
                        ' GetArcData fills the centre, radius and start and span angles. The
                        ' angles are shown as returned, with no RAD2DEG step like the line angle.
                        bReturnVal = gActiveCAD.GetArcData(lEHandle, dpArcC.X, dpArcC.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' Called after GetArcData. Both calls put their Boolean result into
                        ' bReturnVal, and only their ByRef outputs are used.
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        ' A zero or negative length hides the points, centre, radius and angles
                        ' together. The arc then shows only its number, its kind and the red flag.
                        If dELength > 0 Then

                            If (dpP0.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If
                            If (dpP2.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.X & ", "
                            End If
                            If (dpP2.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.Y & vbCrLf
                            End If


                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Centre coordinates are always rounded, with no zero test as the base
                            ' points have.
                            txtObjectInfo.SelectedText = Math.Round(dpArcC.X, udtGlobal.RoundUnits) & ", " & Math.Round(dpArcC.Y, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The radius comes straight from GetArcData. The circle branch instead
                            ' measures its radius between two base points.
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Start and span angles are rounded to the same digits as lengths. For
                            ' example, with RoundUnits 2, 90.004 shows as 90.
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Arc length is the EntityLength value and is not computed from the
                            ' radius and span.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf

                        Else
                            ' Same red flag as the line branch. The colour is set back right after
                            ' the flag, so later blocks use the box colour.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                        End If
                        ' Cleared after each arc, so the field no longer holds this arc's length
                        ' when the next object is read.
                        dELength = 0
                    ' These kinds write nothing but have already been given a number.
                    Case Kind.KIND_ELLIPSE, Kind.KIND_SPLINE, Kind.KIND_TEXTBOX
                    ' Circles show two base points, the circumference from EntityLength and a
                    ' radius measured between those points.
                    Case Kind.KIND_CIRCLE
                        sEType = "Circle"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        ' The radius is the LINELENGTH between base points 0 and 1, separate from
                        ' the length EntityLength returns.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If dELength > 0 Then

                            If (dpP0.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Circum: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Circum is the EntityLength value, rounded. For example 12.5664 shows
                            ' as 12.57 with two decimals.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The radius line closes the circle block with vbCrLf and vbLf, as the
                            ' Length line does for lines and arcs.
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf

                        Else
                            ' For a circle with no positive length only this bold label is
                            ' written. Points, circumference and radius are left out.
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf

                        End If
                    ' Points have no length test and are always written with their single base
                    ' point.
                    Case Kind.KIND_POINT
                        sEType = "Point"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' For a point the Y line is the last line, so it carries the extra
                            ' vbLf that ends the block.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf & vbLf
                        End If

                    ' Text objects show their base point and the string from GetTextString, with
                    ' no length test.
                    Case Kind.KIND_TEXT
                        sEType = "Text"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        ' The text string is written as returned, after the position line.
                        sTextString = gActiveCAD.GetTextString(lEHandle)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' Adds the blank line after the string, which closes the text block.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf


                    ' This case compares against a member of gActiveCAD rather than the Kind enum.
                    ' A VB Select Case accepts a non-constant expression here.
                    Case gActiveCAD.KIND_SYMBOL
                        sEType = "Symbol"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        ' If this call throws, nothing of this object's block has been written
                        ' yet, because the header lines come after it. The same holds for
                        ' GetTextString in the text branch.
                        sSymName = gActiveCAD.GetSymbolName(lEHandle)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        ' The symbol name closes the block with the blank line that separates one
                        ' block from the next.
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                    ' Any other kind writes nothing, but it is still counted in iCount.
                    Case Else

                End Select
                ' Only this call decides whether the loop continues. The case branches also
                ' overwrite bReturnVal (EntityLength, GetArcData), so any such call must stay
                ' above this line, or its result would end or prolong the loop.
                bReturnVal = gActiveCAD.NextSelected(lEHandle)
            Loop
            ' Returns the caret to the start of the text once every selected object has been
            ' appended.
            txtObjectInfo.SelectionStart = 0

        Catch ex As Exception
            ' Declared inside the Catch, so it exists only while the error is being reported.
            Dim sFunctionName As String

            ' The name passed to GeneralError is the running method's name. Text already appended
            ' stays in the box if an exception stops the loop.
            sFunctionName = System.Reflection.MethodInfo.GetCurrentMethod.Name

            'call error routine 
            GeneralError(sFunctionName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as GetObjectInfo. Coordinates, lengths, the arc centre and the arc radius are
    ''' multiplied by udtGlobal.dUnits before the zero tests and rounding. Angles are not scaled.
    ''' </summary>
    Private Sub GetCMObjectInfo()

        ' Fresh on each call. In this method its X and Y are multiplied by dUnits in place after
        ' GetArcData fills them.
        Dim dpArcC As New Point2d

        ' Same walk and block layout as GetObjectInfo. After the loop the caret is not moved back
        ' to position 0, so it stays after the last block.
        Try
            ' As in GetObjectInfo, only the result of the FirstSelected call on the next line
            ' decides whether the loop starts.
            bReturnVal = gActiveCAD.First(lEHandle)
            bReturnVal = gActiveCAD.FirstSelected(lEHandle)
            Do While bReturnVal = True
                ' iCount is not reset in this method, so numbering starts from the field's value,
                ' which is 0 on a freshly loaded form.
                iCount = iCount + 1
                lKind = gActiveCAD.GetKind(lEHandle)
                ' Same Case order as GetObjectInfo, so the same first-match rule applies to the
                ' KIND_SYMBOL case.
                Select Case lKind
                    Case Kind.KIND_LINE
                        sEType = "Line"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        ' The points are scaled before the angle is computed. A common factor does
                        ' not change direction: doubling (1,1)-(3,3) gives (2,2)-(6,6), still at
                        ' 45 degrees.
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        dAngle = gActiveCAD.ComputeLineAngle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
                        dAngle = RAD2DEG(dAngle)
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        ' Scaled before the positive-length test. A zero length stays zero, and a
                        ' positive dUnits keeps the sign. For example, with dUnits 2 a length of 3
                        ' shows as 6.
                        dELength = dELength * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        ' If dUnits is 0, every scaled length becomes 0 and each line shows the
                        ' red flag. A negative dUnits turns a positive length negative, which also
                        ' fails this test.
                        If dELength > 0 Then

                            If (dpP0.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' Shows the scaled length. For example, 1.25 with dUnits 10 appears as
                            ' 12.5.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf

                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                        End If

                    ' Arc branch: the base points, centre, radius and length are scaled, and the
                    ' angles are not.
                    Case Kind.KIND_ARC
                        sEType = "Arc"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        GetPointBP(lEHandle, 2, dpP2)
                        ' All three base points are scaled in place before output, so the P lines
                        ' show scaled coordinates and the zero tests run on scaled values. A
                        ' coordinate of 0 stays 0 after scaling.
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        dpP2.X = dpP2.X * udtGlobal.dUnits
                        dpP2.Y = dpP2.Y * udtGlobal.dUnits
                        ' EntityLength is called here and again after GetArcData. The second
                        ' call's value is the one scaled below, so this result is replaced before
                        ' it is used.
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        bReturnVal = gActiveCAD.GetArcData(lEHandle, dpArcC.X, dpArcC.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        dELength = dELength * udtGlobal.dUnits
                        ' Centre and radius are lengths, so they are scaled. The start and span
                        ' angles from GetArcData are left as returned.
                        dpArcC.X = dpArcC.X * udtGlobal.dUnits
                        dpArcC.Y = dpArcC.Y * udtGlobal.dUnits
                        ' Example: a GetArcData radius of 1.5 with dUnits 10 is shown as 15.
                        dArcRadius = dArcRadius * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        ' Tested after scaling, so the same dUnits rule as in the line branch
                        ' applies here.
                        If dELength > 0 Then

                            If (dpP0.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If
                            If (dpP2.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.X & ", "
                            End If
                            If (dpP2.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP2.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP2.Y & vbCrLf
                            End If


                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Center: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The centre shown here has already been multiplied by dUnits above.
                            txtObjectInfo.SelectedText = Math.Round(dpArcC.X, udtGlobal.RoundUnits) & ", " & Math.Round(dpArcC.Y, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf

                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                            txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                        End If
                        ' Cleared after each arc, so the field no longer holds this arc's length
                        ' when the next object is read.
                        dELength = 0
                    ' Ellipses, splines and text boxes get a number but no block here as well, so
                    ' the shown numbering skips them.
                    Case Kind.KIND_ELLIPSE, Kind.KIND_SPLINE, Kind.KIND_TEXTBOX
                    ' Circle branch: the radius is measured before the points are scaled and is
                    ' scaled separately afterwards.
                    Case Kind.KIND_CIRCLE
                        sEType = "Circle"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        ' Measured on the raw points. Moving it below the scaling lines would
                        ' apply dUnits to its inputs and then once more at the dCircleRadius
                        ' scaling step.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        dpP1.X = dpP1.X * udtGlobal.dUnits
                        dpP1.Y = dpP1.Y * udtGlobal.dUnits
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        dELength = dELength * udtGlobal.dUnits
                        dCircleRadius = dCircleRadius * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If dELength > 0 Then

                            If (dpP0.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.X & ", "
                            End If
                            If (dpP0.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                            End If
                            If (dpP1.X = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.X, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.X & ", "
                            End If
                            If (dpP1.Y = 0) = False Then
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = Math.Round(dpP1.Y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                                txtObjectInfo.SelectedText = dpP1.Y & vbCrLf
                            End If


                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Circum: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            ' The circumference is the scaled EntityLength value, rounded like the
                            ' other lengths.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf

                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf

                        End If
                    Case Kind.KIND_POINT
                        sEType = "Point"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        ' Single-point kinds scale only their base point before it is written.
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf & vbLf
                        End If

                    ' Text branch: only the base point is scaled. The string from GetTextString is
                    ' written unchanged.
                    Case Kind.KIND_TEXT
                        sEType = "Text"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        ' Read after the point is scaled. The two steps do not depend on each
                        ' other, so their order does not change the output.
                        sTextString = gActiveCAD.GetTextString(lEHandle)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf


                    ' Compared against the gActiveCAD member, as in GetObjectInfo. Only the
                    ' symbol's base point is scaled.
                    Case gActiveCAD.KIND_SYMBOL
                        sEType = "Symbol"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)
                        dpP0.X = dpP0.X * udtGlobal.dUnits
                        dpP0.Y = dpP0.Y * udtGlobal.dUnits
                        sSymName = gActiveCAD.GetSymbolName(lEHandle)

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "# "

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sEType & vbLf

                        If (dpP0.X = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.X, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.X & ", "
                        End If
                        If (dpP0.Y = 0) = False Then
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = Math.Round(dpP0.Y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                            txtObjectInfo.SelectedText = dpP0.Y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Bold)
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab
                        txtObjectInfo.SelectionFont = New Font("Verdana", 9, FontStyle.Regular)
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                    ' Any kind not listed still uses up a number, as in GetObjectInfo.
                    Case Else

                End Select
                ' Only this call decides whether the loop continues. The case branches overwrite
                ' bReturnVal too, so those calls must stay above this line.
                bReturnVal = gActiveCAD.NextSelected(lEHandle)
            Loop

        Catch ex As Exception
            ' Only the running method's name and the exception are passed on. The blocks appended
            ' before the failure remain in the box.
            Dim sFunctionName As String

            sFunctionName = System.Reflection.MethodInfo.GetCurrentMethod.Name

            'call error routine 
            GeneralError(sFunctionName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets sELayer to a display name for the entity's layer.
    ''' </summary>
    Private Sub GetLayerName(ByVal lEHandle As Long, ByRef sELayer As String)
        ' The parameters lEHandle and sELayer hide the fields of the same names inside this
        ' method. Callers pass the field sELayer ByRef, so the assignments below update that
        ' field.
        Dim lGetELayer As Long
        ' The layer value is read as a Long and matched against Layer members and three literal
        ' numbers.
        lGetELayer = gActiveCAD.GetLayer(lEHandle)
        ' Three layers are matched by literal number instead of Layer members. For any layer not
        ' listed, Case Else leaves sELayer unchanged, so it keeps the name set for an earlier
        ' object.
        Select Case lGetELayer
            ' Each match sets a fixed display name. The first matching Case wins, so if two
            ' entries shared a value, the upper one would decide.
            Case Layer.LAYER_CUT
                sELayer = "Cut Line"
            Case Layer.LAYER_VNOTCH
                sELayer = "V or Slit Notch"
            ' 80 is a literal value, compared the same way as the Layer members around it.
            Case 80
                sELayer = "T Notch"
            Case Layer.LAYER_SEW
                sELayer = "Sew Line"
            Case 81
                sELayer = "Castle Notch"
            Case Layer.LAYER_INTERNAL
                sELayer = "Internal Line"
            Case Layer.LAYER_IC
                sELayer = "Internal Cut Out"
            Case Layer.LAYER_CHECK
                sELayer = "Check Notch"
            Case Layer.LAYER_DART
                sELayer = "Dart Leg"
            Case Layer.LAYER_GRAIN
                sELayer = "Grainline"
            Case Layer.LAYER_FOLD
                sELayer = "Foldline"
            Case Layer.LAYER_UNOTCH
                sELayer = "U Notch"
            ' 15 is also a literal and matches only that exact value, even though it sits last
            ' before Case Else.
            Case 15
                sELayer = "Text"
            Case Else
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' Bound by its Handles clause to btnDone.Click, so it runs when that button is clicked,
    ''' whatever the method name says.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' The active tool is cleared before the form is disposed, so the editor does not keep the
        ' tool that opened this dialog.
        glCurrUserTool = UserTool.utNone
        ' Dispose closes the dialog and releases it, so this instance cannot be shown again.
        Me.Dispose()
    End Sub
End Class
