Imports CADEngine.NET
Imports FocusedTextBox
Imports DevExpress.XtraPrinting.BarCode

''' <summary>
''' Lists each selected drawing entity as a numbered block in txtObjectInfo, a RichTextBox, so
''' labels can be bold and values regular in one control. The entity fields below are shared by both
''' listing methods and by every pass of their loops, so a value not set for the current entity
''' still holds the previous one's.
''' </summary>
Public Class frmObjectInfo
    ''' <summary>
    ''' Holds the Boolean result of the latest gActiveCAD call. FirstSelected and NextSelected set
    ''' it for the While tests, and EntityLength and GetArcData also write it in the middle of a
    ''' pass, so its value inside a branch says nothing about the loop.
    ''' </summary>
    Dim bReturnVal As Boolean
    ''' <summary>
    ''' Kind code returned by GetKind for the current handle. It is set at the top of every pass
    ''' before the Select Case reads it, so it never carries a value from one entity to the next.
    ''' </summary>
    Dim lKind As Long
    ''' <summary>
    ''' Length from EntityLength. The line, arc and circle branches test it against 0 to choose
    ''' between the full block and the "Length: 0" line, and each of them fetches it in the same
    ''' pass before testing. The point, text and symbol branches neither set nor read it.
    ''' </summary>
    Dim dELength As Double
    ''' <summary>
    ''' Base point 0 from GetPointBP, shown as P1. GetCMObjectInfo multiplies it in place by dUnits,
    ''' so after a scaled branch the field holds the scaled value until the next GetPointBP call
    ''' overwrites it.
    ''' </summary>
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Base point 1, shown as P2 by the line, arc and circle blocks. It is also the second end for
    ''' the line angle and the second point for the circle radius.
    ''' </summary>
    Dim dpP1 As Point2d
    ''' <summary>
    ''' Base point 2, shown as P3. Only the arc branches fill it, so it keeps the last arc's value
    ''' while other kinds are listed.
    ''' </summary>
    Dim dpP2 As Point2d
    Dim lELayer As Long
    ''' <summary>
    ''' Handle of the entity being listed. FirstSelected and NextSelected write the next selected
    ''' handle into it, and every query in the pass reads it. GetLayerName has a parameter of the
    ''' same name that shadows this field inside that method.
    ''' </summary>
    Dim lEHandle As Long
    ''' <summary>
    ''' Running number printed after "# " at the head of each block. GetObjectInfo sets it to 0
    ''' before its walk, and both methods add 1 before looking at the kind.
    ''' </summary>
    Dim iCount As Integer
    ''' <summary>
    ''' Line angle in degrees after RAD2DEG. Only the line branches set it, and only the line block
    ''' prints it.
    ''' </summary>
    Dim dAngle As Double
    Dim dArcCenter As Point2d
    ''' <summary>
    ''' Arc radius written by GetArcData. GetCMObjectInfo multiplies it by dUnits before it is
    ''' printed.
    ''' </summary>
    Dim dArcRadius As Double
    ''' <summary>
    ''' Start angle written by GetArcData. Neither method scales or converts it before rounding.
    ''' </summary>
    Dim dArcStartAngle As Double
    ''' <summary>
    ''' Span angle written by GetArcData. Like the start angle, it is rounded and printed with no
    ''' unit conversion.
    ''' </summary>
    Dim dArcSpanAngle As Double
    ''' <summary>
    ''' Circle radius taken from LINELENGTH of base points 0 and 1. In GetCMObjectInfo the result is
    ''' multiplied by dUnits.
    ''' </summary>
    Dim dCircleRadius As Double
    ''' <summary>
    ''' Kind name printed after the "Object:" label. Each handled branch sets it before the block is
    ''' written.
    ''' </summary>
    Dim sEType As String
    ''' <summary>
    ''' Text printed after the "Type:" label in every block. GetLayerName receives it ByRef just
    ''' before the block is written.
    ''' </summary>
    Dim sELayer As String
    Dim sELength As String
    Dim sEInfo1 As String
    Dim sEInfo2 As String
    Dim sEInfo3 As String
    Dim sEInfo4 As String
    Dim sEInfo5 As String
    Dim sEInfo6 As String
    Dim sP1x As String
    Dim sP1y As String
    Dim sP2x As String
    Dim sP2y As String
    Dim sP3x As String
    Dim sP3y As String
    Dim sTempString As String = ""
    ''' <summary>
    ''' Name returned by GetSymbolName, printed after the "Symbol:" label in symbol blocks.
    ''' </summary>
    Dim sSymName As String = ""
    ''' <summary>
    ''' Contents returned by GetTextString, printed after the "Text:" label in text blocks.
    ''' </summary>
    Dim sTextString As String = ""

    ''' <summary>
    ''' Picks the listing by udtGlobal.iUnits: 0 lists values as stored in the drawing, and 1 lists
    ''' them multiplied by udtGlobal.dUnits. Any other value leaves the box empty.
    ''' </summary>
    Private Sub frmObjects_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies the skin name kept in udtGlobal to this form before the listing is built, so the
        ' window is styled before its contents appear.
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' Both listing methods append at the caret. Starting from an empty box places the first
        ' block at position 0, with no leftover text above it.
        txtObjectInfo.Text = "" 'Clear the TextBox

        Select Case udtGlobal.iUnits
            Case 0
                ' GetObjectInfo resets iCount itself, so the first listed entity shows as "# 1".
                GetObjectInfo()
            Case 1
                ' The scaled listing reads udtGlobal.dUnits once per value, at the moment the
                ' value is shown. A dUnits of 1 gives the same numbers as GetObjectInfo.
                GetCMObjectInfo()
        End Select

        ' Both listing methods catch their own exceptions, so this line runs even when a listing
        ' stops early, and the title is set in every case.
        Me.Text = "Object Information" 'Reset the Text

    End Sub

    ''' <summary>
    ''' Walks the current selection of gActiveCAD and appends one block per entity, with values in
    ''' drawing units as stored. Each block starts with "# n", the object name and the layer, then
    ''' adds the lines for that kind and a blank line.
    ''' </summary>
    Private Sub GetObjectInfo()

        ' Local that receives the arc centre from GetArcData. Each arc in the same walk overwrites
        ' the previous arc's centre, and the value only reaches the box through the arc block.
        Dim udtPoint2d As Point2d
        ' Starts at -1 and is set from GetLayerIndex only in the line branch.
        Dim lPCount As Long = -1

        ' One Try surrounds the whole walk, so a failure on any entity stops the listing for every
        ' entity after it.
        Try
            ' Resetting here makes numbering start at 1 for each call, whatever iCount held
            ' before.
            iCount = 0

            bReturnVal = gActiveCAD.First(lEHandle)

            ' The walk over the selection starts here and overwrites both lEHandle and bReturnVal
            ' from the First call above. When nothing is selected the loop body never runs and the
            ' box stays empty.
            bReturnVal = gActiveCAD.FirstSelected(lEHandle)

            ' The loop runs once per selected handle, stopping as soon as FirstSelected or
            ' NextSelected returns False.
            While bReturnVal = True
                ' The first entity is numbered 1 because iCount was reset to 0 just before the
                ' walk.
                iCount = iCount + 1

                ' The code returned here picks one branch below. A code not listed in the Select
                ' Case writes no block for this handle.
                lKind = gActiveCAD.GetKind(lEHandle)
                ' Each block starts in the control's normal colour. Without this reset, every
                ' block after a red "Length: 0" line would also be red.
                txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                ' Kind codes handled here are 1 line, 8 arc, 3 circle, 2 point, 7 text and 14
                ' symbol. Any other kind writes nothing, but iCount was already incremented, so
                ' the numbers shown skip that entity.
                Select Case lKind
                    Case 1
                        ' The name "Line" is fixed text and is not read from the entity.
                        sEType = "Line"
                        ' Passes the shared sELayer ByRef, and the header below prints sELayer
                        ' directly afterwards.
                        GetLayerName(lEHandle, sELayer)
                        ' The index from GetLayerIndex is stored in lPCount only.
                        lPCount = gActiveCAD.GetLayerIndex(lEHandle)

                        ' Base points 0 and 1 are the two points used for the angle and shown as
                        ' P1 and P2.
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)

                        ' The angle from P1 to P2 is converted with RAD2DEG before rounding, so
                        ' RoundUnits counts decimal places of degrees.
                        dAngle = CADControl.ComputeLineAngle(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
                        dAngle = RAD2DEG(dAngle)
                        ' dELength must be set before the If below tests it. The Boolean result
                        ' lands in bReturnVal, but NextSelected overwrites that before the While
                        ' test.
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        ' SelectionFont must be set before SelectedText. The font applies to text
                        ' inserted at the caret, and each insert leaves the caret after it, so
                        ' these pairs build the block in order with bold labels and regular
                        ' values.
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        ' Every label and value is inserted as its own piece, and each piece gets
                        ' its own newly created Font, so a piece's style depends only on the
                        ' SelectionFont line just above it.
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The number is followed by a space and a line feed, so "# 3 " stands
                        ' alone on the first line of the block.
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The kind name ends the Object line, and the layer line follows directly.
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        ' The "Type:" label carries the layer name from sELayer, not the entity
                        ' kind.
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The layer line closes the three-line header that every handled kind
                        ' writes the same way.
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Coordinates, angle and length are shown only when EntityLength gives a
                        ' positive length. A zero or negative length prints only a "Length: 0"
                        ' line.
                        If dELength > 0 Then
                            ' An exact zero is written without Math.Round, and any other value is
                            ' rounded to RoundUnits digits. The label is written the same way in
                            ' both branches.
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                ' Math.Round with a digit count uses banker's rounding by default,
                                ' so with RoundUnits = 0 a value of 2.5 shows as 2 and 3.5 shows
                                ' as 4. RoundUnits must lie between 0 and 15, or Math.Round throws
                                ' and the Catch below ends the listing, keeping whatever text is
                                ' already in the box.
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                ' A coordinate that is exactly 0.0 is concatenated as is and shows
                                ' as "0". The & operator turns a Double into text with the current
                                ' culture's number format.
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            ' The y value has no label of its own; it follows the x value and ", "
                            ' on the same P1 line. For example, (2.456, 0) with RoundUnits 2 shows
                            ' "P1: 2.46, 0".
                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            ' P2 uses the same zero test and rounding as P1, applied to base point
                            ' 1.
                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            ' The angle line appears only inside the positive-length branch, so a
                            ' line with no positive length shows no angle.
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' Rounds the degree value, so 45.123 with RoundUnits 1 shows as 45.1.
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Length: " & vbTab

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' vbCrLf & vbLf ends the value line and adds a blank line before the
                            ' next entity's block.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            ' The font and colour are both set before the insert, so the whole
                            ' "Length: 0" string is bold and red.
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            ' SelectionColor stays in effect for the rest of this block and is set
                            ' back to ForeColor at the start of the next pass.
                            txtObjectInfo.SelectionColor = Color.Red
                            ' The text is fixed, so a negative length also shows as 0, and the P1,
                            ' P2, angle and length value lines are absent for this entity.
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    Case 8
                        ' Arcs list three base points and, from GetArcData, a centre, radius and
                        ' angles.
                        sEType = "Arc"
                        GetLayerName(lEHandle, sELayer)

                        ' Base points 0, 1 and 2 become P1, P2 and P3 of the arc block.
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        GetPointBP(lEHandle, 2, dpP2)

                        ' GetArcData writes the center through the X and Y members of the local
                        ' udtPoint2d, which is read only by this arc block.
                        bReturnVal = gActiveCAD.GetArcData(lEHandle, udtPoint2d.X, udtPoint2d.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' The length must be known before the If below chooses between the full
                        ' arc block and "Length: 0".
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' The same positive-length rule as for lines controls whether any arc
                        ' coordinates are shown.
                        If dELength > 0 Then
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            ' P3 exists only in arc blocks and follows the same zero and rounding
                            ' rule as P1 and P2.
                            If dpP2.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP2.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP2.x & ", "
                            End If

                            If dpP2.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP2.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP2.y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Center: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The centre is rounded without the exact-zero special case used for
                            ' base points, so (0, 3.14159) with RoundUnits 2 shows "0, 3.14".
                            txtObjectInfo.SelectedText = Math.Round(udtPoint2d.X, udtGlobal.RoundUnits) & ", " & Math.Round(udtPoint2d.Y, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The radius comes straight from GetArcData, rounded to RoundUnits
                            ' digits.
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' Start and span angles are printed as GetArcData returns them, with
                            ' no RAD2DEG step, unlike the line angle.
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The span angle line is followed by the length line, which closes the
                            ' arc block.
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' Same rounding and Abs step as the line length. The trailing vbLf
                            ' leaves a blank line before the next block.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            ' The red colour set here lasts until the next pass resets
                            ' SelectionColor.
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If
                        ' Clears the shared length after each arc block. The line and circle
                        ' branches do not clear it, but every branch that tests dELength fetches
                        ' it first in the same pass.
                        dELength = 0

                    Case 3
                        ' Circles show two base points, the EntityLength value under "Circum" and
                        ' the LINELENGTH radius.
                        sEType = "Circle"
                        GetLayerName(lEHandle, sELayer)

                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)

                        ' The length is fetched before the radius. The If below tests only this
                        ' value and ignores the radius.
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        ' The circle radius comes from LINELENGTH of base points 0 and 1, not from
                        ' GetArcData as for arcs.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' A circle whose EntityLength is not positive gets no coordinate,
                        ' circumference or radius lines.
                        If dELength > 0 Then
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            ' The Circum line shows the EntityLength value, with the same rounding
                            ' and Abs step as the line length.
                            txtObjectInfo.SelectedText = "Circum: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The radius line ends the circle block, so the blank-line separator
                            ' is added here rather than after Circum.
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            ' For a circle with no positive length the line is written in bold
                            ' with no colour change, unlike the line and arc cases.
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    Case 2
                        ' Points have no length test, so a point block shows its coordinate
                        ' whatever its length would be.
                        sEType = "Point"
                        GetLayerName(lEHandle, sELayer)
                        ' Only base point 0 is read for a point.
                        GetPointBP(lEHandle, 0, dpP0)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The point block has no lines after P1, so the y value also carries
                            ' the blank-line separator.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf & vbLf
                        End If

                    Case 7
                        ' Text blocks add the string contents after the position line.
                        sEType = "Text"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)

                        ' The contents are stored in sTextString before any text is inserted for
                        ' this block.
                        sTextString = gActiveCAD.GetTextString(lEHandle)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' Unlike the point block, the y value here ends only its own line,
                            ' because the Text line follows.
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The string is inserted as is, so any line breaks inside it become extra
                        ' lines in the block before the separator.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf

                    Case 14

                        Dim iSymID As Integer = 0

                        ' The kind name printed for kind 14 is the fixed text "Symbols".
                        sEType = "Symbols"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)

                        ' The symbol name is stored in sSymName before any text is inserted for
                        ' this block.
                        sSymName = gActiveCAD.GetSymbolName(lEHandle)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The symbol name line closes the block with the blank-line separator.
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                End Select

                ' Fetches the next selected handle into lEHandle. This is the only assignment of
                ' bReturnVal that the While test sees, so the EntityLength and GetArcData results
                ' stored in bReturnVal earlier in the pass never end the loop.
                bReturnVal = gActiveCAD.NextSelected(lEHandle)

            End While
            ' Puts the caret back at the start of the text once all blocks are written.
            txtObjectInfo.SelectionStart = 0

        Catch ex As Exception
            ' GetCurrentMethod supplies this method's name to GeneralError. An exception ends the
            ' walk, and the blocks already written stay in the box.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the method name and the exception. Control then leaves the
            ' method, and whatever text was inserted stays in the box.
            GeneralError(strProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same listing as GetObjectInfo, but coordinates and lengths of lines, arcs and circles are
    ''' multiplied by udtGlobal.dUnits before they are rounded and shown. Point, text and symbol
    ''' positions are shown as stored.
    ''' </summary>
    Private Sub GetCMObjectInfo()

        ' Local that receives the arc centre from GetArcData. It is multiplied by dUnits in place
        ' before the centre line uses it.
        Dim udtPtCenter As Point2d

        ' As in GetObjectInfo, one Try covers the whole walk.
        Try
            bReturnVal = gActiveCAD.First(lEHandle)

            ' As in GetObjectInfo, this overwrites lEHandle and bReturnVal from First. With
            ' nothing selected the loop body never runs.
            bReturnVal = gActiveCAD.FirstSelected(lEHandle)

            While bReturnVal = True
                ' iCount is not cleared in this method, so numbering continues from the field's
                ' value. That value is 0 on a new form, since Load runs once per instance.
                iCount = iCount + 1

                ' The same kind codes as in GetObjectInfo choose the branch, and unhandled codes
                ' write nothing.
                lKind = gActiveCAD.GetKind(lEHandle)
                ' Resets the colour so a red line from an earlier block does not carry into this
                ' one.
                txtObjectInfo.SelectionColor = txtObjectInfo.ForeColor

                Select Case lKind
                    Case 1
                        sEType = "Line"
                        GetLayerName(lEHandle, sELayer)

                        ' The points are read unscaled, then multiplied just below before any of
                        ' them is shown.
                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)

                        ' Scaling in place changes the shared fields. For example, with dUnits
                        ' 2.54 the point (1, 2) becomes (2.54, 5.08).
                        dpP0.x = dpP0.x * udtGlobal.dUnits
                        dpP0.y = dpP0.y * udtGlobal.dUnits

                        dpP1.x = dpP1.x * udtGlobal.dUnits
                        dpP1.y = dpP1.y * udtGlobal.dUnits

                        ' Both points are scaled by the same positive udtGlobal.dUnits factor
                        ' before the angle is taken, so the angle is the same as for the unscaled
                        ' points. Only the shown coordinates and length change; with dUnits = 10,
                        ' a length of 3 drawing units shows as 30.
                        dAngle = CADControl.ComputeLineAngle(dpP0.x, dpP0.y, dpP1.x, dpP1.y)
                        dAngle = RAD2DEG(dAngle)
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        ' The scaled length is what the If below tests. A dUnits of 0 makes every
                        ' line show "Length: 0", and a negative dUnits turns positive lengths
                        ' negative, which also selects the "Length: 0" line.
                        dELength = dELength * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' Because the test comes after scaling, whether the full block is shown
                        ' depends on both the stored length and the sign of dUnits.
                        If dELength > 0 Then
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                ' The scaled value is rounded, so x = 1.23456 with dUnits 10
                                ' becomes 12.3456 and shows as 12.35 with RoundUnits 2.
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                ' A coordinate stored as exactly 0 stays 0 after multiplying, so
                                ' it takes this unrounded branch here just as in GetObjectInfo.
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Angle: " & vbTab & vbTab

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Length: " & vbTab

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The scaled length is rounded, and then Abs is applied to the rounded
                            ' value.
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectionColor = Color.Red
                            ' Same fixed bold red text as in GetObjectInfo, whatever the scaled
                            ' value was.
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    Case 8
                        ' All three arc base points, the centre, the radius and the length are
                        ' scaled. The start and span angles are not.
                        sEType = "Arc"
                        GetLayerName(lEHandle, sELayer)

                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)
                        GetPointBP(lEHandle, 2, dpP2)

                        ' Each coordinate of the three base points is multiplied by dUnits before
                        ' the block is written.
                        dpP0.x = dpP0.x * udtGlobal.dUnits
                        dpP0.y = dpP0.y * udtGlobal.dUnits

                        dpP1.x = dpP1.x * udtGlobal.dUnits
                        dpP1.y = dpP1.y * udtGlobal.dUnits

                        dpP2.x = dpP2.x * udtGlobal.dUnits
                        dpP2.y = dpP2.y * udtGlobal.dUnits

                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)

                        ' The centre lands in the local udtPtCenter and the radius in dArcRadius,
                        ' both unscaled at this point.
                        bReturnVal = gActiveCAD.GetArcData(lEHandle, udtPtCenter.X, udtPtCenter.Y, dArcRadius, dArcStartAngle, dArcSpanAngle)
                        ' The centre and radius are multiplied by the same factor as the base
                        ' points, so the shown centre matches the scaled P1 to P3.
                        udtPtCenter.X = udtPtCenter.X * udtGlobal.dUnits
                        udtPtCenter.Y = udtPtCenter.Y * udtGlobal.dUnits
                        dArcRadius = dArcRadius * udtGlobal.dUnits
                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        ' dELength is fetched again on the line above and multiplied once here, so
                        ' the value tested below is the entity length times dUnits.
                        dELength = dELength * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        ' The same length rule decides whether the scaled arc details are shown.
                        If dELength > 0 Then
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            If dpP2.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP2.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P3: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP2.x & ", "
                            End If

                            If dpP2.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP2.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP2.y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Center: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The scaled centre is rounded without the zero special case used for
                            ' base points.
                            txtObjectInfo.SelectedText = Math.Round(udtPtCenter.X, udtGlobal.RoundUnits) & ", " & Math.Round(udtPtCenter.Y, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dArcRadius, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Start Angle: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The angles are shown as GetArcData returned them. Scaling lengths
                            ' does not change them.
                            txtObjectInfo.SelectedText = Math.Round(dArcStartAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Span Angle: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dArcSpanAngle, udtGlobal.RoundUnits) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Length: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectionColor = Color.Red
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If
                        ' As in GetObjectInfo, the shared length is cleared after an arc block.
                        dELength = 0

                    Case 3
                        sEType = "Circle"
                        GetLayerName(lEHandle, sELayer)

                        GetPointBP(lEHandle, 0, dpP0)
                        GetPointBP(lEHandle, 1, dpP1)

                        ' The radius is computed from the base points before they are scaled and
                        ' is then multiplied by dUnits itself on the next line.
                        dCircleRadius = LINELENGTH(dpP0, dpP1)
                        dCircleRadius = dCircleRadius * udtGlobal.dUnits

                        ' The circle's base points are scaled after the radius is taken, so
                        ' LINELENGTH sees drawing-unit values.
                        dpP0.x = dpP0.x * udtGlobal.dUnits
                        dpP0.y = dpP0.y * udtGlobal.dUnits

                        dpP1.x = dpP1.x * udtGlobal.dUnits
                        dpP1.y = dpP1.y * udtGlobal.dUnits

                        bReturnVal = gActiveCAD.EntityLength(lEHandle, dELength)
                        ' The scaled length feeds both the test below and the Circum line.
                        dELength = dELength * udtGlobal.dUnits

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dELength > 0 Then
                            If dpP0.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.x & ", "
                            End If

                            If dpP0.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                            End If

                            If dpP1.x <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.x, udtGlobal.RoundUnits) & ", "
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                                txtObjectInfo.SelectedText = "P2: " & vbTab & vbTab
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.x & ", "
                            End If

                            If dpP1.y <> 0.0 Then
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = Math.Round(dpP1.y, udtGlobal.RoundUnits) & vbCrLf
                            Else
                                txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                                txtObjectInfo.SelectedText = dpP1.y & vbCrLf
                            End If

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Circum: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Abs(Math.Round(dELength, udtGlobal.RoundUnits)) & vbCrLf

                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "Radius: " & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            ' The scaled radius closes the circle block with the blank-line
                            ' separator.
                            txtObjectInfo.SelectedText = Math.Round(dCircleRadius, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            ' Bold only, with no red colour, matching the circle case in
                            ' GetObjectInfo.
                            txtObjectInfo.SelectedText = "Length: 0" & vbCrLf & vbLf
                        End If

                    Case 2
                        sEType = "Point"
                        GetLayerName(lEHandle, sELayer)
                        ' dpP0 has just been refilled by GetPointBP, so no scaled value from an
                        ' earlier line, arc or circle carries into this block.
                        GetPointBP(lEHandle, 0, dpP0)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf & vbLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf & vbLf
                        End If

                    Case 7
                        sEType = "Text"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)

                        ' The text contents are not affected by dUnits; only numeric values are
                        ' scaled in this method.
                        sTextString = gActiveCAD.GetTextString(lEHandle)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Text: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The text is inserted as is and closes the block with the blank-line
                        ' separator.
                        txtObjectInfo.SelectedText = sTextString & vbCrLf & vbLf

                    Case 14
                        sEType = "Symbols"
                        GetLayerName(lEHandle, sELayer)
                        GetPointBP(lEHandle, 0, dpP0)

                        ' The symbol name is fetched the same way as in GetObjectInfo.
                        sSymName = gActiveCAD.GetSymbolName(lEHandle)

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "# "
                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = iCount & " " & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Object: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sEType & vbLf

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Type: " & vbTab & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        txtObjectInfo.SelectedText = sELayer & vbCrLf

                        If dpP0.x <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.x, udtGlobal.RoundUnits) & ", "
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                            txtObjectInfo.SelectedText = "P1: " & vbTab & vbTab
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.x & ", "
                        End If

                        If dpP0.y <> 0.0 Then
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = Math.Round(dpP0.y, udtGlobal.RoundUnits) & vbCrLf
                        Else
                            txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                            txtObjectInfo.SelectedText = dpP0.y & vbCrLf
                        End If

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Bold))
                        txtObjectInfo.SelectedText = "Symbol: " & vbTab

                        txtObjectInfo.SelectionFont = (New Font("Verdana", 9, FontStyle.Regular))
                        ' The symbol name closes the block with the blank-line separator.
                        txtObjectInfo.SelectedText = sSymName & vbCrLf & vbLf

                End Select

                ' Advances to the next selected handle, and the loop ends when this returns False.
                ' Unlike GetObjectInfo, this method does not set SelectionStart back to 0 after
                ' the walk.
                bReturnVal = gActiveCAD.NextSelected(lEHandle)
            End While
        Catch ex As Exception
            ' An exception ends the walk here too, and the blocks already written stay in the box.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The name from GetCurrentMethod and the exception go to GeneralError, and the blocks
            ' written so far stay in the box.
            GeneralError(strProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Called by every handled branch with the current handle and the shared sELayer, passed ByRef.
    ''' The lEHandle parameter shadows the field of the same name inside this method.
    ''' </summary>
    Private Sub GetLayerName(lEHandle As Long, ByRef sELayer As String)

        ' Local that holds the layer index returned for the entity.
        Dim iIndex As Long

        ' gActiveCAD.GetLayer receives the handle passed in, not the field, although callers pass
        ' the field's value.
        iIndex = gActiveCAD.GetLayer(lEHandle)

    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click

        ' Sets the shared glCurrUserTool to 0 before the form is released. This runs only when the
        ' close button is used.
        glCurrUserTool = 0

        ' Dispose releases the form and its controls, so this instance cannot be shown again
        ' afterwards.
        Me.Dispose()

    End Sub

End Class
