' Builds and edits the small drawing symbols offered on the docker panel. LoadSymbols fills the
' cboYP combo with fixed entries (some literal, some from resource strings) plus the name of every
' .sym file in the system Symbols folder. DrawSymbols reads the combo text and the length, copies,
' offset, diameter and direction boxes, converts sizes by udtGlobal.dUnits, and either hands off
' to a routine that draws lines or circles at the global start point gdpP0 or places a library
' symbol there. Each drawing routine selects its new pieces, counts existing definition names to
' pick a new one, creates the definition and then clears the selection. The remaining routines
' walk the current selection to flip, rotate, tilt, scale or fill entities of kind 14, while
' ChangeRefLines and ChangeDrillHoles set layer, colour and an X-data flag in slot 5 on a given
' handle.
Imports System.Drawing.Color
Imports DevExpress.XtraEditors
Imports CADEngine.NET

Module modSymbolTools
    ''' <summary>
    ''' Message text shown through CustomBox. Every check in the module writes its own text here
    ''' just before showing it, so no text carries over from one call to the next.
    ''' </summary>
    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the value returned by the most recent CustomBox call. It is shared by every message in
    ''' the module.
    ''' </summary>
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Rebuilds the cboYP list from scratch, in a set order: the fixed entries first, then one
    ''' entry per symbol file. DrawSymbols picks its case by the entry's text, not its index, so the
    ''' file entries reach its Case Else and are placed by name.
    ''' </summary>
    Friend Sub LoadSymbols()
        Dim iSymbolY0 As Integer = 0
        Dim iSymbolY1 As Integer = 0
        Dim sSymbol As String = ""
        Dim iPeriod As Integer = 0
        Dim iExtract As Integer = 0

        ' Clearing first stops repeated calls from adding the fixed entries and the file names a
        ' second time.
        frmDocker.cboYP.Properties.Items.Clear()
        'add the refpts and Graup data
        frmDocker.cboYP.Properties.Items.Add(My.Resources.str11091)
        frmDocker.cboYP.Properties.Items.Add(My.Resources.str11096)
        frmDocker.cboYP.Properties.Items.Add(My.Resources.str11092)
        frmDocker.cboYP.Properties.Items.Add(My.Resources.str11093)
        ' These two are literal text because DrawSymbols matches exactly "One-way Grain" and
        ' "Two-way Grain". Changing the wording here without changing those cases sends the entry
        ' to Case Else, where it is treated as a library symbol name.
        frmDocker.cboYP.Properties.Items.Add("One-way Grain")
        frmDocker.cboYP.Properties.Items.Add("Two-way Grain")
        frmDocker.cboYP.Properties.Items.Add(My.Resources.str11095)

        'add the symbol files
        GetSymbolFiles()

        ' GetSymbolFiles must run first, because the count read here is of the file names it has
        ' just put in lstSymbolFiles. With zero files the loop is skipped and only the fixed
        ' entries remain.
        iSymbolY1 = frmDocker.lstSymbolFiles.Items.Count

        If iSymbolY1 > 0 Then
            Dim sAryFiles(iSymbolY1) As String
            For iSymbolY0 = 0 To iSymbolY1 - 1
                ' Each file name is read by selecting its row, so after the loop the last file
                ' stays selected in lstSymbolFiles.
                frmDocker.lstSymbolFiles.SelectedIndex = iSymbolY0
                sSymbol = frmDocker.lstSymbolFiles.SelectedItem.ToString
                ' The name is cut just before its first period. "Arrow.sym" is added as "Arrow",
                ' and a name such as "a.b.sym" becomes "a". Trim then removes spaces at either
                ' end.
                iPeriod = InStr(1, sSymbol, ".")
                iExtract = iPeriod - 1
                sSymbol = Mid(sSymbol, 1, iExtract)
                frmDocker.cboYP.Properties.Items.Add(Trim(sSymbol))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists only the files directly inside the Symbols folder under gsSystemPath, not its
    ''' subfolders. It keeps those whose extension is .sym and adds each one's short name, without
    ''' the folder, to lstSymbolFiles.
    ''' </summary>
    Friend Sub GetSymbolFiles()
        Dim sFolder As String = gsSystemPath & "\Symbols"
        Try
            ' GetFiles runs before the list is cleared. If the folder is missing or unreadable,
            ' the exception skips the Clear and the list keeps whatever it held before.
            Dim filePaths As String() = IO.Directory.GetFiles(sFolder)
            frmDocker.lstSymbolFiles.Items.Clear()
            For Each fileName As String In filePaths
                Dim file As New System.IO.FileInfo(fileName)
                Dim shortName = file.Name
                ' Lower-casing the extension makes "Arrow.SYM" match as well as "arrow.sym". Files
                ' with any other extension are left out.
                If file.Extension.ToLower = ".sym" Then
                    frmDocker.lstSymbolFiles.Items.Add(shortName)
                    fileName = Nothing
                End If
            Next
        Catch ex As Exception
            ' The exception is caught and passed to GeneralErrorNoDialog rather than thrown.
            ' LoadSymbols therefore continues with whatever lstSymbolFiles currently holds.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Go through the Y on Fold combo box and add
    ''' ref point and grain alignment arrow to work area
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawSymbols()
        ' Every size typed by the user is divided by udtGlobal.dUnits before use; with dUnits = 2,
        ' an entry of 6 becomes 3 drawing units. Copy counts are not divided. Each case checks its
        ' own required boxes, and if one is blank it shows a message and returns before anything
        ' is drawn. Drawing starts from the global point gdpP0.
        Try
            Dim iSymCopies As Integer = 0
            Dim iSymDirection As Integer = 0
            Dim dSymLength As Double = 0
            Dim dSymDiameter As Double = 0
            Dim iType As Integer = 0
            Dim dSymOffset As Double = 0
            Dim sSymbol As String = ""
            Dim bTest As Boolean = False
            Dim dpP As Point2d

            ' The cases below must match the combo entries exactly. Any other text, such as the
            ' symbol file names added in LoadSymbols, falls to Case Else and is placed as a library
            ' symbol under that name.
            Select Case frmDocker.cboYP.Text
                ' Length is required. The direction radios give 0 or 1, and if neither is checked
                ' the direction stays 0. DrawGrainline runs the line downward for 0 and rightward
                ' for 1, and draws heads at one end only for type 1.
                Case "One-way Grain"
                    iType = 1
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    sSymbol = "One-way Grain"
                    DrawGrainline(sSymbol, iType, dSymLength, iSymDirection)

                ' Takes the same inputs as One-way Grain. Type 2 makes DrawGrainline add a second
                ' pair of head lines at the far end of the line.
                Case "Two-way Grain"
                    iType = 2
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    sSymbol = "Two-way Grain"
                    DrawGrainline(sSymbol, iType, dSymLength, iSymDirection)

                ' A length is required, but the copies box is optional. A blank copies box leaves
                ' iSymCopies at 0, and DrawButtonhole's copy loop then draws nothing. An offset is
                ' demanded only when more than one copy is asked for; with one copy the offset
                ' stays 0.
                Case "Vertical Buttonhole"
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    ' CInt rounds a fractional entry to the nearest even integer on a tie, so
                    ' "2.5" gives 2 copies and "3.5" gives 4.
                    If frmDocker.txtYPCopies.Text <> "" Then iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    If iSymCopies > 1 Then
                        If frmDocker.txtYPOffset.Text = "" Then
                            sMsg = "Please enter an offset distance."
                            iResponse = CustomBox(sMsg, 1)
                            Exit Sub
                        End If
                        dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    DrawButtonhole(dSymLength, dSymOffset, iSymCopies, iSymDirection)

                ' Runs the same checks as the vertical case. DrawButtonhole reads cboYP.Text again
                ' itself to tell the two orientations apart.
                Case "Horizontal Buttonhole"
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    If frmDocker.txtYPCopies.Text <> "" Then iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    If iSymCopies > 1 Then
                        If frmDocker.txtYPOffset.Text = "" Then
                            sMsg = "Please enter an offset distance."
                            iResponse = CustomBox(sMsg, 1)
                            Exit Sub
                        End If
                        dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    DrawButtonhole(dSymLength, dSymOffset, iSymCopies, iSymDirection)

                ' Circles check copies and offset before the diameter, so with several copies and
                ' both boxes blank, the offset message appears first. A blank copies box leaves
                ' iSymCopies at 0, and DrawCircleSymbols then draws nothing.
                Case "Circle"
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If iSymCopies > 1 Then
                        If frmDocker.txtYPOffset.Text = "" Then
                            sMsg = "Please enter an offset distance."
                            iResponse = CustomBox(sMsg, 1)
                            Exit Sub
                        End If
                        dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPDiam.Text = "" Then
                        sMsg = "Please enter the diameter."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    ' The diameter is converted like the other sizes. With dUnits = 2, a diameter
                    ' of 1 becomes 0.5, and DrawCircleSymbols then places its second point 0.25
                    ' from the first.
                    dSymDiameter = CDbl(frmDocker.txtYPDiam.Text) / udtGlobal.dUnits
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    sSymbol = "Circle"
                    DrawCircleSymbols(sSymbol, dSymDiameter, dSymOffset, iSymCopies, iSymDirection)

                ' Takes the same inputs and checks as Circle. Only the name passed on differs, and
                ' DrawCircleSymbols counts and numbers its new definitions by that name.
                Case "Drill Hole"
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    If iSymCopies > 1 Then
                        If frmDocker.txtYPOffset.Text = "" Then
                            sMsg = "Please enter an offset distance."
                            iResponse = CustomBox(sMsg, 1)
                            Exit Sub
                        End If
                        dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.txtYPDiam.Text = "" Then
                        sMsg = "Please enter the diameter."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymDiameter = CDbl(frmDocker.txtYPDiam.Text) / udtGlobal.dUnits
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    sSymbol = "Drill Hole"
                    DrawCircleSymbols(sSymbol, dSymDiameter, dSymOffset, iSymCopies, iSymDirection)

                ' Needs only a length and a direction. Copies and offset are not read, so each
                ' call draws exactly one symbol.
                Case "Place on Fold"
                    If frmDocker.txtYPLength.Text = "" Then
                        sMsg = "Please enter length."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    dSymLength = CDbl(frmDocker.txtYPLength.Text) / udtGlobal.dUnits
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    DrawPlaceOnFold(dSymLength, iSymDirection)

                ' Any other combo text, including the names LoadSymbols took from the .sym files,
                ' is passed unchanged to SymbolPlace as the symbol name.
                Case Else
                    sSymbol = frmDocker.cboYP.Text
                    If frmDocker.txtYPCopies.Text <> "" Then
                        iSymCopies = CInt(frmDocker.txtYPCopies.Text)
                    End If
                    ' Copies and offset are both optional here. A blank offset puts every copy on
                    ' the same point, and a blank copies box places nothing.
                    If frmDocker.txtYPOffset.Text <> "" Then
                        dSymOffset = CDbl(frmDocker.txtYPOffset.Text) / udtGlobal.dUnits
                    End If
                    If frmDocker.optYPDirection0.Checked Then
                        iSymDirection = 0
                    ElseIf frmDocker.optYPDirection1.Checked Then
                        iSymDirection = 1
                    End If
                    ' Copies step outward from gdpP0. Direction 0 moves each next copy down by the
                    ' offset, and direction 1 moves it right. With offset 1.5 and three copies
                    ' going down, they land at Y0, Y0-1.5 and Y0-3.
                    dpP.X = gdpP0.X
                    dpP.Y = gdpP0.Y
                    For i As Integer = 0 To iSymCopies - 1
                        bTest = gActiveCAD.SymbolPlace(sSymbol, dpP.X, dpP.Y)
                        Select Case iSymDirection
                            Case 0
                                dpP.Y = dpP.Y - dSymOffset
                            Case 1
                                dpP.X = dpP.X + dSymOffset
                        End Select
                    Next
            End Select
        Catch ex As Exception
            ' Non-numeric text in any box makes CDbl or CInt throw. Every conversion comes before
            ' the drawing call, so the exception lands here and nothing is drawn for that request.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draw the cirlce symbols in the combo box
    ''' </summary>
    ''' <param name="sSymbolPicked"></param>
    ''' <param name="dSymDiameter"></param>
    ''' <param name="dSymOffset"></param>
    ''' <param name="iSymCopies"></param>
    ''' <param name="iSymDirection"></param>
    ''' <remarks></remarks>
    Friend Sub DrawCircleSymbols(ByVal sSymbolPicked As String, ByVal dSymDiameter As Double,
                                 ByVal dSymOffset As Double, ByVal iSymCopies As Integer, ByVal iSymDirection As Integer)
        ' Each copy becomes its own symbol definition: one circle is drawn, selected and turned
        ' into a newly named definition before the next copy is drawn. dpP1 is the first point
        ' handed to AddCircleBP, and dpP2 is kept half the diameter away from it, along X when
        ' stacking down and along Y when stacking right.
        Try
            Dim lEHandle As Long
            Dim bTest As Boolean
            Dim lEntitys As Integer
            Dim lTest As Integer
            Dim iCount As Integer
            Dim iGetNextSymbolName As Integer
            Dim dpP1 As Point2d
            Dim dpP2 As Point2d
            Dim z As Integer
            Dim sNewSymbolName As String
            Dim sAryHoles As Object

            With gActiveCAD
                ' Both points start on gdpP0, and the loop moves them by the offset after each
                ' copy.
                dpP1.X = gdpP0.X
                dpP1.Y = gdpP0.Y
                dpP2.X = gdpP0.X
                dpP2.Y = gdpP0.Y

                ' A copy count of 0 or less skips the loop, so nothing is drawn or defined.
                For z = 0 To iSymCopies - 1
                    Select Case iSymDirection
                        Case 0
                            ' dpP2.X is reset from gdpP0 on every pass while both Y values step
                            ' down, so each copy keeps the same half-diameter spacing. With gdpP0
                            ' at (4, 10), diameter 1 and offset 2, the first pair is
                            ' (4,10)/(4.5,10) and the second is (4,8)/(4.5,8).
                            dpP2.X = gdpP0.X + (dSymDiameter / 2)
                            'add the circle
                            AddCircleBP(dpP1, dpP2)
                            dpP1.Y = dpP1.Y - dSymOffset
                            dpP2.Y = dpP2.Y - dSymOffset
                        Case 1
                            ' For rightward copies, dpP2.Y is fixed at half the diameter above
                            ' gdpP0, and both X values step right by the offset after each circle.
                            dpP2.Y = gdpP0.Y + (dSymDiameter / 2)
                            'add the circle
                            AddCircleBP(dpP1, dpP2)
                            dpP1.X = dpP1.X + dSymOffset
                            dpP2.X = dpP2.X + dSymOffset
                    End Select

                    'get the handle of the circles
                    bTest = gActiveCAD.Last(lEHandle)
                    'make it the current entity
                    bTest = gActiveCAD.SetCurrentEntity(lEHandle)
                    'select it
                    bTest = gActiveCAD.SetSelected(lEHandle, True)

                    ' The new name is the picked name plus the number of existing definitions
                    ' whose names contain it, ignoring case. With "Circle0" and "Circle1" defined,
                    ' the count is 2 and the next name is "Circle2". The counter is not reset
                    ' between copies, so within one call it keeps adding to the previous copy's
                    ' total.
                    lEntitys = CInt(.GetSymbolDefinitionCount())
                    ReDim sAryHoles(lEntitys)
                    sNewSymbolName = .GetFirstSymbolDefName()
                    For iCount = 0 To lEntitys - 1
                        lTest = InStr(1, sNewSymbolName, sSymbolPicked, CompareMethod.Text)
                        If lTest > 0 Then
                            iGetNextSymbolName = iGetNextSymbolName + 1
                        End If
                        sNewSymbolName = .GetNextSymbolDefName
                    Next
                    sNewSymbolName = sSymbolPicked & CStr(iGetNextSymbolName)
                    'create the symbol
                    bTest = gActiveCAD.SymbolCreateAutoRefPoint(sNewSymbolName)
                    ' The definition is flagged not to explode. DeSelectAll then clears this
                    ' copy's circle, so it is no longer selected when the next copy is drawn and
                    ' defined.
                    gActiveCAD.SetDoNotExplodeDef(sNewSymbolName, True)
                    bTest = gActiveCAD.DeSelectAll
                    .RedrawTool()
                Next
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks an existing entity as a drill hole. It moves the entity to lyDrillHole, colours it
    ''' with colNotches, makes it current and selected, and writes 10 into X-data slot 5. There is
    ''' no Try here, so an exception from the CAD calls passes back to the caller.
    ''' </summary>
    Friend Sub ChangeDrillHoles(ByVal lEHandle As Long, ByVal dpP0 As Point2d)
        Dim iGetFlag As Integer = 0
        Dim bTest As Boolean = False

        With gActiveCAD

            gActiveCAD.SetLayer(lEHandle, lyDrillHole)
            gActiveCAD.SetColor(lEHandle, colNotches)

            .SetCurrentEntity(lEHandle)
            bTest = .SetSelected(lEHandle, True)
            ' Slot 5 is the same slot the drawing routines flag: 11 for buttonhole centerlines and
            ' 12 for the place-on-fold line. This routine writes 10.
            iGetFlag = 10
            bTest = .SetXData(lEHandle, 5, iGetFlag)
        End With
    End Sub

    ''' <summary>
    ''' Draw Buttonholes
    ''' </summary>
    ''' <param name="dSymLength"></param>
    ''' <param name="dSymOffset"></param>
    ''' <param name="iSymCopies"></param>
    ''' <param name="iSymDirection"></param>
    ''' <remarks></remarks>
    Friend Sub DrawButtonhole(ByVal dSymLength As Double, ByVal dSymOffset As Double, ByVal iSymCopies As Integer,
                              ByVal iSymDirection As Integer)
        ' Each copy is a centerline of the given length with a short crossbar at each end. Only
        ' the centerline gets X-data 11, and the copy is turned into its own numbered definition
        ' before the next copy is drawn. The orientation comes from cboYP.Text, read again here,
        ' so this depends on the combo showing one of the two buttonhole entries. Direction only
        ' decides how the copies are spaced.
        Try
            Dim sAryHoles As Object
            Dim lEHandle As Long = -1
            Dim sEntity As String = ""
            Dim bRet As Boolean = False
            Dim lEntitys As Integer = 0
            Dim lTest As Integer = 0
            Dim iCount As Integer = 0
            Dim iGetNextSymbolName As Integer = 0
            Dim z As Integer = 0
            Dim dpP1 As Point2d
            Dim dpP2 As Point2d
            Dim iGetFlag As Integer = 0
            Dim dp1 As Point2d
            Dim dpP3 As Point2d

            'get the starting point
            Select Case frmDocker.cboYP.Text
                ' Vertical: the centerline runs from gdpP0 straight down by the length.
                Case "Vertical Buttonhole"
                    dpP1.X = gdpP0.X
                    dpP1.Y = gdpP0.Y
                    dpP2.X = gdpP0.X
                    dpP2.Y = gdpP0.Y - dSymLength

                ' Horizontal: the centerline runs from gdpP0 to the left by the length.
                Case "Horizontal Buttonhole"
                    dpP1.X = gdpP0.X
                    dpP1.Y = gdpP0.Y
                    dpP2.X = gdpP0.X - dSymLength
                    dpP2.Y = gdpP0.Y
            End Select

            ' A copy count of 0 or less skips everything except the final DeSelectAll.
            For z = 0 To iSymCopies - 1
                Select Case iSymDirection
                    Case 0
                        'add the centerline
                        AddLineBP(dpP1, dpP2)
                        'get the handle
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)
                        'add the flag for non growth
                        iGetFlag = 11  '11 is the X-data value that prevents the drawing
                        ' from growing in the Symbol will not pass this value
                        bRet = gActiveCAD.SetXData(lEHandle, 5, iGetFlag)

                        ' The crossbars reach a fixed 0.125 on either side of each end point, in
                        ' drawing units. Unlike the length, they are not divided by dUnits, so
                        ' they stay 0.25 long whatever length is entered.
                        Select Case frmDocker.cboYP.Text
                            Case "Vertical Buttonhole"
                                'draw the line across
                                dp1.X = dpP1.X - 0.125
                                dp1.Y = dpP1.Y
                                dpP3.X = dpP1.X + 0.125
                                dpP3.Y = dpP1.Y
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                'draw the lines across
                                dp1.X = dpP2.X - 0.125
                                dp1.Y = dpP2.Y
                                dpP3.X = dpP2.X + 0.125
                                dpP3.Y = dpP2.Y
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                ' When stepping vertical holes down, the next copy starts one
                                ' offset below the current bottom end. With top Y 10, length 1 and
                                ' offset 0.5, the first hole spans 10 to 9 and the second 8.5 to
                                ' 7.5.
                                dpP1.Y = dpP2.Y - dSymOffset
                                dpP2.Y = dpP2.Y - (dSymLength + dSymOffset)

                            ' Horizontal holes get vertical crossbars, reaching 0.125 above and
                            ' 0.125 below each end.
                            Case "Horizontal Buttonhole"
                                'draw the lines across
                                dp1.X = dpP1.X
                                dp1.Y = dpP1.Y - 0.125
                                dpP3.X = dpP1.X
                                dpP3.Y = dpP1.Y + 0.125
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                'draw the lines across
                                dp1.X = dpP2.X
                                dp1.Y = dpP2.Y - 0.125
                                dpP3.X = dpP2.X
                                dpP3.Y = dpP2.Y + 0.125
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                ' Both ends share one Y here, so moving each down by the offset
                                ' stacks the horizontal holes in rows one offset apart, each
                                ' spanning the same X range.
                                dpP1.Y = dpP2.Y - dSymOffset
                                dpP2.Y = dpP2.Y - dSymOffset
                        End Select

                        gActiveCAD.RedrawTool()

                    Case 1
                        'add the centerline
                        AddLineBP(dpP1, dpP2)
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)
                        iGetFlag = 11  '11 is the X-data value that prevents the drawing growth
                        bRet = gActiveCAD.SetXData(lEHandle, 5, iGetFlag)

                        Select Case frmDocker.cboYP.Text
                            Case "Vertical Buttonhole"
                                'draw the line across
                                dp1.X = dpP1.X - 0.125
                                dp1.Y = dpP1.Y
                                dpP3.X = dpP1.X + 0.125
                                dpP3.Y = dpP1.Y
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                'draw the lines across
                                dp1.X = dpP2.X - 0.125
                                dp1.Y = dpP2.Y
                                dpP3.X = dpP2.X + 0.125
                                dpP3.Y = dpP2.Y
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                ' Both ends of a vertical hole share one X, so stepping right
                                ' moves the whole column right by the offset and each hole keeps
                                ' its Y range.
                                dpP1.X = dpP2.X + dSymOffset
                                dpP2.X = dpP2.X + dSymOffset

                            Case "Horizontal Buttonhole"
                                'draw the lines across
                                dp1.X = dpP1.X
                                dp1.Y = dpP1.Y - 0.125
                                dpP3.X = dpP1.X
                                dpP3.Y = dpP1.Y + 0.125
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                'draw the lines across
                                dp1.X = dpP2.X
                                dp1.Y = dpP2.Y - 0.125
                                dpP3.X = dpP2.X
                                dpP3.Y = dpP2.Y + 0.125
                                AddLineBP(dp1, dpP3)
                                bRet = gActiveCAD.Last(lEHandle)
                                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                                bRet = gActiveCAD.SetSelected(lEHandle, True)
                                ' Horizontal holes stepped right move by length plus offset,
                                ' because each hole spans that much X. With X0 = 0, length 1 and
                                ' offset 0.5, the first hole runs from 0 to -1 and the second from
                                ' 1.5 to 0.5, leaving a 0.5 gap between 0 and 0.5.
                                dpP1.X = dpP1.X + (dSymLength + dSymOffset)
                                dpP2.X = dpP2.X + (dSymLength + dSymOffset)
                        End Select
                End Select

                ' The count matches "Buttonhole" anywhere in a name, ignoring case, so vertical
                ' and horizontal definitions share one count. With "VButtonhole0" already defined,
                ' the next horizontal hole is named "HButtonhole1".
                lEntitys = CInt(gActiveCAD.GetSymbolDefinitionCount())
                ReDim sAryHoles(0 To lEntitys)
                sEntity = gActiveCAD.GetFirstSymbolDefName()
                For iCount = 0 To lEntitys - 1
                    lTest = InStr(1, sEntity, "Buttonhole", CompareMethod.Text)
                    If lTest > 0 Then
                        iGetNextSymbolName = iGetNextSymbolName + 1
                    End If
                    sEntity = gActiveCAD.GetNextSymbolDefName
                Next

                Select Case frmDocker.cboYP.Text
                    Case "Vertical Buttonhole"
                        sEntity = "VButtonhole" & CStr(iGetNextSymbolName)
                    Case "Horizontal Buttonhole"
                        sEntity = "HButtonhole" & CStr(iGetNextSymbolName)
                End Select

                'create the symbol
                bRet = gActiveCAD.SymbolCreateAutoRefPoint(sEntity)
                'we do purposly
                gActiveCAD.SetDoNotExplodeDef(sEntity, True)
                ' Clearing the selection after each definition means this copy's lines are no
                ' longer selected when the next copy is drawn and defined.
                bRet = gActiveCAD.DeSelectAll
                gActiveCAD.RedrawTool()
            Next

            bRet = gActiveCAD.DeSelectAll
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draw Place on Fold
    ''' </summary>
    ''' <param name="dSymLength"></param>
    ''' <param name="iSymDirection"></param>
    ''' <remarks></remarks>
    Friend Sub DrawPlaceOnFold(ByVal dSymLength As Double, ByVal iSymDirection As Integer)
        ' Draws a main line of the given length from gdpP0 plus a 0.25 tick at each end, all in
        ' one symbol definition. Only the main line gets X-data 12 in slot 5; the ticks carry no
        ' flag.
        Try
            Dim lEHandle As Long
            Dim sEntity As String
            Dim bRet As Boolean
            Dim lEntitys As Integer
            Dim lTest As Integer
            Dim iCount As Integer
            Dim iGetNextSymbolName As Integer
            Dim dp3 As Point2d
            Dim dpP3 As Point2d
            Dim iGetFlag As Integer
            With gActiveCAD
                ' Direction 0 puts the end point dSymLength below gdpP0, and direction 1 puts it
                ' the same distance to the right.
                Select Case iSymDirection
                    Case 0
                        dpP3.X = gdpP0.X
                        dpP3.Y = gdpP0.Y - dSymLength
                    Case 1
                        dpP3.X = gdpP0.X + dSymLength
                        dpP3.Y = gdpP0.Y
                End Select
                'draw the line
                AddLineBP(gdpP0, dpP3)
                'get the handle of the line
                bRet = gActiveCAD.Last(lEHandle)
                'make it the current entity
                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                'select it
                bRet = gActiveCAD.SetSelected(lEHandle, True)
                'create a flag in the x-data to identify Place On Fold after its blown up
                iGetFlag = 12
                'set the x-data as a line
                bRet = gActiveCAD.SetXData(lEHandle, 5, iGetFlag)
                'draw a line for the Place on Fold symbol
                Select Case iSymDirection
                    ' The ticks point across the line, to the right of a downward line and below a
                    ' rightward one. With gdpP0 at (0,0), length 5 and direction 0, the main line
                    ' is (0,0)-(0,-5) and the ticks are (0,0)-(0.25,0) and (0.25,-5)-(0,-5).
                    Case 0
                        dp3.X = gdpP0.X + 0.25
                        dp3.Y = gdpP0.Y
                    Case 1
                        dp3.X = gdpP0.X
                        dp3.Y = gdpP0.Y - 0.25
                End Select
                AddLineBP(gdpP0, dp3)
                'get the handle of the line
                bRet = gActiveCAD.Last(lEHandle)
                'make it the current entity
                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                'select it
                bRet = gActiveCAD.SetSelected(lEHandle, True)
                ' The second tick hangs off the far end dpP3 rather than off gdpP0.
                Select Case iSymDirection
                    Case 0
                        dp3.X = dpP3.X + 0.25
                        dp3.Y = dpP3.Y
                    Case 1
                        dp3.X = dpP3.X
                        dp3.Y = dpP3.Y - 0.25
                End Select
                AddLineBP(dp3, dpP3)
                'get the handle of the line
                bRet = gActiveCAD.Last(lEHandle)
                'make it the current entity
                bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                'select it
                bRet = gActiveCAD.SetSelected(lEHandle, True)
                'get the count of the symbol
                lEntitys = CInt(gActiveCAD.GetSymbolDefinitionCount())
                ' Uses the same naming rule as the other symbols: it counts existing definitions
                ' containing "Place on Fold", ignoring case, and appends the count. With none
                ' defined, the first name is "Place on Fold0".
                Dim sAryHoles(lEntitys) As String
                sEntity = gActiveCAD.GetFirstSymbolDefName()
                For iCount = 0 To lEntitys - 1
                    lTest = InStr(1, sEntity, "Place on Fold", CompareMethod.Text)
                    If lTest > 0 Then
                        iGetNextSymbolName = iGetNextSymbolName + 1
                    End If
                    sEntity = gActiveCAD.GetNextSymbolDefName
                Next
                sEntity = "Place on Fold" & CStr(iGetNextSymbolName)
                'create the symbol
                bRet = gActiveCAD.SymbolCreateAutoRefPoint(sEntity)
                'we do purposly
                gActiveCAD.SetDoNotExplodeDef(sEntity, True)
                bRet = gActiveCAD.DeSelectAll
                .RedrawTool()
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Place selected symbols on selected lines
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub AlignSymbols()
        ' Shows a message when nothing is selected. Otherwise it walks the selection from
        ' FirstSelected through NextSelected until that returns False, then redraws.
        Dim lEntity As Long
        With gActiveCAD
            If gActiveCAD.IsAnythingSelected = False Then
                sMsg = "Please select a symbol to align."
                iResponse = CustomBox(sMsg, 1)
            Else
                ' The result of First is overwritten at once, so only FirstSelected decides
                ' whether the walk starts.
                Dim b As Boolean = gActiveCAD.First(lEntity)
                b = gActiveCAD.FirstSelected(lEntity)
                While (b)
                    ' Get the kind of entity of the handle.
                    Dim k As Long = gActiveCAD.GetKind(lEntity)
                    If k = 14 Then
                        'check to see if it is a symbol
                    End If
                    b = gActiveCAD.NextSelected(lEntity)
                End While
                gActiveCAD.RedrawTool()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Mirror the selected symbols horizontally
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub FlipHorizontal()
        ' Mirrors each selected kind-14 entity by reading its symbol scale and writing it back
        ' with X negated. Selected entities of any other kind are passed over. Flipping twice
        ' restores the original scale.
        Try
            Dim k As Long
            Dim dpScale As Point2d
            Dim b As Boolean
            Dim lEntity As Long
            With gActiveCAD
                If gActiveCAD.IsAnythingSelected = False Then
                    sMsg = "Please select a symbol to flip."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                b = gActiveCAD.First(lEntity)
                b = gActiveCAD.FirstSelected(lEntity)
                While (b)
                    ' Get the kind of entity of the handle.
                    k = gActiveCAD.GetKind(lEntity)
                    If k = 14 Then
                        'get the current scale of the symbol
                        b = gActiveCAD.GetSymScale(lEntity, dpScale.X, dpScale.Y)
                        ' The sign of X is reversed and its size kept, so a symbol at X scale 1.5
                        ' becomes -1.5. The Y scale is passed back as read.
                        dpScale.X = -dpScale.X
                        ' b holds the result of GetSymScale here, but NextSelected overwrites it
                        ' before the loop test, so a failed read does not end the walk.
                        SetSymbolScaleBP(lEntity, dpScale)
                    End If
                    b = gActiveCAD.NextSelected(lEntity)
                End While
                gActiveCAD.RedrawTool()
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror the selected symbols vertically
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub FlipVertical()
        ' Uses the same walk as FlipHorizontal but negates Y, so a scale of (1, 2) becomes (1,
        ' -2).
        Try
            Dim k As Long
            Dim dpScale As Point2d
            Dim b As Boolean
            Dim lEntity As Long
            With gActiveCAD
                If gActiveCAD.IsAnythingSelected = False Then
                    sMsg = "Please select a symbol to flip."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                b = gActiveCAD.First(lEntity)
                b = gActiveCAD.FirstSelected(lEntity)
                While (b)
                    ' Get the kind of entity of the handle.
                    k = gActiveCAD.GetKind(lEntity)
                    If k = 14 Then
                        'get the current scale of the symbol
                        b = gActiveCAD.GetSymScale(lEntity, dpScale.X, dpScale.Y)
                        ' The sign of Y is reversed and its size kept. The X scale is passed back
                        ' as read.
                        dpScale.Y = -dpScale.Y
                        SetSymbolScaleBP(lEntity, dpScale)
                    End If
                    b = gActiveCAD.NextSelected(lEntity)
                End While
                gActiveCAD.RedrawTool()
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' This rotates any symbol 45 degrees
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub RotateSymbols()
        ' Adds 45 degrees to the current angle of each selected kind-14 entity. Angles accumulate,
        ' so eight calls bring a symbol back to its starting direction, with the stored value 2π
        ' larger.
        Try
            Dim lEntity As Long
            With gActiveCAD
                If gActiveCAD.IsAnythingSelected = False Then
                    sMsg = "Please select a symbol to rotate."
                    iResponse = CustomBox(sMsg, 1)
                Else
                    Dim dAngle As Double
                    Dim b As Boolean = gActiveCAD.First(lEntity)
                    b = gActiveCAD.FirstSelected(lEntity)
                    While (b)
                        ' Get the kind of entity of the handle.
                        Dim k As Long = gActiveCAD.GetKind(lEntity)
                        If k = 14 Then
                            'get the current angle of the symbol
                            dAngle = .GetSymAngle(lEntity)
                            dAngle = dAngle + DEG2RAD(45)
                            b = gActiveCAD.SetSymAngle(lEntity, dAngle)
                        End If
                        b = gActiveCAD.NextSelected(lEntity)
                    End While
                    gActiveCAD.RedrawTool()
                End If
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try

    End Sub

    ''' <summary>
    ''' This will scale the selected symbol
    ''' </summary>
    ''' <param name="iScaleDirection"></param>
    ''' <remarks></remarks>
    Friend Sub ScaleSymbols(ByVal iScaleDirection As Integer)
        ' iScaleDirection 1 shrinks and 2 enlarges by the percentages in txtYP0 (for X) and txtYP1
        ' (for Y). The factor comes from these boxes alone; the symbol's current scale is not read
        ' first.
        Try
            Dim lEntity As Long
            Dim dpP0 As Point2d
            With gActiveCAD
                If gActiveCAD.IsAnythingSelected = False Then
                    sMsg = "Please select a symbol to scale."
                    iResponse = CustomBox(sMsg, 1)
                Else
                    Dim b As Boolean = gActiveCAD.First(lEntity)
                    b = gActiveCAD.FirstSelected(lEntity)
                    While (b)
                        ' Get the kind of entity of the handle.
                        Dim k As Long = gActiveCAD.GetKind(lEntity)
                        If k = 14 Then
                            Select Case iScaleDirection
                                ' With 10 in txtYP0 and 20 in txtYP1, scaling down gives (0.9,
                                ' 0.8) and scaling up gives (1.1, 1.2). Entering 100 while scaling
                                ' down gives a factor of 0.
                                Case 1
                                    'scale down
                                    dpP0.X = (100 - CDbl(frmDocker.txtYP0.Text)) / 100
                                    dpP0.Y = (100 - CDbl(frmDocker.txtYP1.Text)) / 100
                                Case 2
                                    'scale up
                                    dpP0.X = (100 + CDbl(frmDocker.txtYP0.Text)) / 100
                                    dpP0.Y = (100 + CDbl(frmDocker.txtYP1.Text)) / 100
                            End Select
                            SetSymbolScaleBP(lEntity, dpP0)
                        End If
                        b = gActiveCAD.NextSelected(lEntity)
                    End While
                    gActiveCAD.RedrawTool()
                End If
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tilt the symbol one degree
    ''' </summary>
    ''' <param name="TiltIndex"></param>
    ''' <remarks></remarks>
    Friend Sub TiltSymbols(ByVal TiltIndex As Integer)
        ' Uses the same selection walk as RotateSymbols but in steps of one degree. TiltIndex 0
        ' adds a degree, 1 subtracts one, and any other value writes the angle back unchanged.
        Try
            Dim bRet As Boolean
            Dim lEntity As Long
            Dim k As Long
            Dim dAngle As Double
            With gActiveCAD

                If gActiveCAD.IsAnythingSelected = False Then
                    sMsg = "Please select a symbol to tilt."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                bRet = gActiveCAD.First(lEntity)
                bRet = gActiveCAD.FirstSelected(lEntity)
                While (bRet)
                    'Get the kind of entity of the handle.
                    k = gActiveCAD.GetKind(lEntity)
                    If k = 14 Then
                        'Get angle of symbol
                        dAngle = .GetSymAngle(lEntity)
                        Select Case TiltIndex
                            Case 0 'Rotate the symbol +1 degree
                                dAngle = dAngle + 0.017453292519943278
                            Case 1 'Rotate the symbol -1 degree
                                dAngle = dAngle - 0.017453292519943278
                        End Select

                        bRet = gActiveCAD.SetSymAngle(lEntity, dAngle)
                    End If
                    bRet = gActiveCAD.NextSelected(lEntity)
                End While
                gActiveCAD.RedrawTool()
                ' After redrawing, the view is zoomed to show everything, which the other
                ' selection tools here do not do.
                .ZoomAllTool()
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draw a one-way or two-way grainline symbol
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub DrawGrainline(ByVal sSymbolPicked As String, ByVal iGrainType As Integer,
                            ByVal dSymLength As Double, ByVal iSymDirection As Integer)
        ' Draws the grain line from gdpP0, then two short head lines at gdpP0 and, for type 2, two
        ' more at the far end. Each piece is selected as it is added, so all of them go into one
        ' named definition. LinePt is given the head point, a reference point 0.25 away, the
        ' length 0.25 and a ±45° angle, and the point passed last is then used as the other end of
        ' the head line.
        Try
            Dim lEHandle As Long
            Dim sEntity As String
            Dim bRet As Boolean
            Dim lEntitys As Integer
            Dim lTest As Integer
            Dim iCount As Integer
            Dim iGetNextSymbolName As Integer
            Dim dpP0 As Point2d
            Dim dpP1 As Point2d
            Dim TempPt1, TempPt2 As Point2d

            With gActiveCAD
                ' Direction 0 runs the line down from gdpP0, and direction 1 runs it to the right.
                Select Case iSymDirection
                    Case 0
                        'down
                        'set the first point
                        dpP0.X = gdpP0.X
                        dpP0.Y = gdpP0.Y
                        'set the second point
                        dpP1.X = gdpP0.X
                        dpP1.Y = gdpP0.Y - dSymLength

                        'add the line for the grain direction
                        AddLineBP(dpP0, dpP1)
                        'get the handle of the line
                        bRet = gActiveCAD.Last(lEHandle)
                        'make it the current entity
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        'select it
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        'draw the down headed awl
                        TempPt1.X = dpP0.X - 0.25
                        TempPt1.Y = dpP0.Y
                        TempPt2.X = dpP0.X
                        TempPt2.Y = dpP0.Y
                        ' The head lines at gdpP0 use opposite angles, +45° from the left
                        ' reference point and -45° toward the right one, so the pair is mirrored
                        ' about the line.
                        LinePt(TempPt2, TempPt1, 0.25, DEG2RAD(45), TempPt1)
                        AddLineBP(TempPt1, TempPt2)
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        TempPt1.X = dpP0.X
                        TempPt1.Y = dpP0.Y
                        TempPt2.X = dpP0.X + 0.25
                        TempPt2.Y = dpP0.Y
                        LinePt(TempPt1, TempPt2, 0.25, DEG2RAD(-45), TempPt2)
                        AddLineBP(TempPt1, TempPt2)
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        ' For two-way grain, the far-end pair uses the angles swapped relative to
                        ' the start, so its head faces the other way.
                        If iGrainType = 2 Then
                            'draw the up head awl
                            TempPt1.X = dpP1.X - 0.25
                            TempPt1.Y = dpP1.Y
                            TempPt2.X = dpP1.X
                            TempPt2.Y = dpP1.Y
                            LinePt(TempPt2, TempPt1, 0.25, DEG2RAD(-45), TempPt1)
                            AddLineBP(TempPt1, TempPt2)
                            bRet = gActiveCAD.Last(lEHandle)
                            bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                            bRet = gActiveCAD.SetSelected(lEHandle, True)

                            TempPt1.X = dpP1.X
                            TempPt1.Y = dpP1.Y
                            TempPt2.X = dpP1.X + 0.25
                            TempPt2.Y = dpP1.Y
                            LinePt(TempPt1, TempPt2, 0.25, DEG2RAD(45), TempPt2)
                            AddLineBP(TempPt1, TempPt2)
                            bRet = gActiveCAD.Last(lEHandle)
                            bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                            bRet = gActiveCAD.SetSelected(lEHandle, True)
                        End If

                        .RedrawTool()

                    ' In this direction the heads use reference points 0.25 above and below the
                    ' start. This case has no redraw of its own; the screen is refreshed only
                    ' after the definition is created.
                    Case 1
                        'set the first point
                        dpP0.X = gdpP0.X
                        dpP0.Y = gdpP0.Y
                        'set the second point
                        dpP1.X = gdpP0.X + dSymLength
                        dpP1.Y = gdpP0.Y
                        'add the line for the grain direction
                        AddLineBP(dpP0, dpP1)
                        'add the right arrow head awl
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        TempPt1.X = dpP0.X
                        TempPt1.Y = dpP0.Y
                        TempPt2.X = dpP0.X
                        TempPt2.Y = dpP0.Y + 0.25
                        LinePt(TempPt1, TempPt2, 0.25, DEG2RAD(-45), TempPt2)
                        AddLineBP(TempPt1, TempPt2)
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        TempPt1.X = dpP0.X
                        TempPt1.Y = dpP0.Y - 0.25
                        TempPt2.X = dpP0.X
                        TempPt2.Y = dpP0.Y
                        LinePt(TempPt2, TempPt1, 0.25, DEG2RAD(45), TempPt1)
                        AddLineBP(TempPt1, TempPt2)
                        bRet = gActiveCAD.Last(lEHandle)
                        bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                        bRet = gActiveCAD.SetSelected(lEHandle, True)

                        ' For two-way grain in this direction, the far-end pair also uses angles
                        ' swapped from the start pair.
                        If iGrainType = 2 Then
                            TempPt1.X = dpP1.X
                            TempPt1.Y = dpP1.Y + 0.25
                            TempPt2.X = dpP1.X
                            TempPt2.Y = dpP1.Y
                            LinePt(TempPt2, TempPt1, 0.25, DEG2RAD(45), TempPt1)
                            AddLineBP(TempPt1, TempPt2)
                            bRet = gActiveCAD.Last(lEHandle)
                            bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                            bRet = gActiveCAD.SetSelected(lEHandle, True)

                            TempPt1.X = dpP1.X
                            TempPt1.Y = dpP1.Y
                            TempPt2.X = dpP1.X
                            TempPt2.Y = dpP1.Y - 0.25
                            LinePt(TempPt1, TempPt2, 0.25, DEG2RAD(-45), TempPt2)
                            AddLineBP(TempPt1, TempPt2)
                            bRet = gActiveCAD.Last(lEHandle)
                            bRet = gActiveCAD.SetCurrentEntity(lEHandle)
                            bRet = gActiveCAD.SetSelected(lEHandle, True)
                        End If

                End Select

                ' Naming counts existing definitions whose names contain sSymbolPicked, ignoring
                ' case. "One-way Grain" and "Two-way Grain" do not contain each other, so each
                ' type keeps its own count; with "One-way Grain0" defined, the next one-way symbol
                ' is "One-way Grain1".
                lEntitys = CInt(.GetSymbolDefinitionCount())
                Dim sAryHoles(lEntitys) As String
                sEntity = .GetFirstSymbolDefName()
                For iCount = 0 To lEntitys - 1
                    lTest = InStr(1, sEntity, sSymbolPicked, CompareMethod.Text)
                    If lTest > 0 Then
                        iGetNextSymbolName = iGetNextSymbolName + 1
                    End If
                    sEntity = .GetNextSymbolDefName
                Next
                sEntity = sSymbolPicked & CStr(iGetNextSymbolName)
                'create the symbol
                bRet = gActiveCAD.SymbolCreateAutoRefPoint(sEntity)

                'we do purposly
                gActiveCAD.SetDoNotExplodeDef(sEntity, True)
                ' The selection is cleared only after the definition is created, so every piece
                ' drawn above is still selected when SymbolCreateAutoRefPoint runs.
                bRet = gActiveCAD.DeSelectAll
                .RedrawTool()
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fill the selected symbol
    ''' </summary>
    ''' <param name="FillColor"></param>
    ''' <remarks></remarks>
    Friend Sub FillSymbol(ByVal FillColor As Color)
        ' Checks only the first selected entity. If it is kind 14, fill display is switched on
        ' (SetFillDisplay takes no handle), the entity's fill flag is set and its colour becomes
        ' FillColor; otherwise a message is shown. Any other selected entities are left unchanged.
        Try
            Dim lEntity As Long
            Dim k As Long

            With gActiveCAD
                Dim bRet As Boolean = gActiveCAD.FirstSelected(lEntity)
                ' Get the kind of entity of the handle.
                k = gActiveCAD.GetKind(lEntity)
                If k = 14 Then
                    ' The selection is cleared after filling, so a second fill needs a fresh
                    ' selection.
                    gActiveCAD.SetFillDisplay(True)
                    gActiveCAD.SetEntityFillFlag(lEntity, True)
                    gActiveCAD.SetColor(lEntity, FillColor)
                    bRet = gActiveCAD.DeSelectAll()
                    gActiveCAD.RedrawTool()
                Else
                    sMsg = "Please select a symbol to fill."
                    iResponse = CustomBox(sMsg, 1)
                End If
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' This deals with setting the different symbol's colors
    ''' It also puts the flag in the x - data to indicate that
    ''' these lines don't grow
    ''' </summary>
    ''' <param name="sSymbolPicked"></param>
    ''' <param name="lEHandle"></param>
    ''' <remarks></remarks>
    Friend Sub ChangeRefLines(ByVal sSymbolPicked As String, ByVal lEHandle As Long)
        ' Maps a line-type name to a layer and a colour taken from objCameo, then writes an X-data
        ' flag to slot 5 of the handle.
        Try
            Dim iGetFlag As Integer
            Dim bRet As Boolean

            With gActiveCAD
                ' "Internal Cut Out" and "Notches" share lySewLine with "Sew Lines" and differ
                ' from it only in colour.
                Select Case sSymbolPicked
                    Case "Sew Lines"
                        gActiveCAD.SetLayer(lEHandle, lySewLine)
                        gActiveCAD.SetColor(lEHandle, objCameo.SEColor)
                    Case "Cut Lines"
                        gActiveCAD.SetLayer(lEHandle, lyBoundary)
                        gActiveCAD.SetColor(lEHandle, objCameo.CEColor)
                    Case "Internal Lines"
                        gActiveCAD.SetLayer(lEHandle, lyInternalLine)
                        gActiveCAD.SetColor(lEHandle, objCameo.IEColor)
                    Case "Internal Cut Out"
                        gActiveCAD.SetLayer(lEHandle, lySewLine)
                        gActiveCAD.SetColor(lEHandle, objCameo.OEColor)
                    Case "Notches"
                        gActiveCAD.SetLayer(lEHandle, lySewLine)
                        gActiveCAD.SetColor(lEHandle, objCameo.NEColor)
                    Case "DartLeg"
                        gActiveCAD.SetLayer(lEHandle, lyDartLeg)
                        gActiveCAD.SetColor(lEHandle, objCameo.DEColor)
                        'pen flag 6 code no drawing grow in symbol
                        iGetFlag = 6
                    Case "FoldLine"
                        gActiveCAD.SetLayer(lEHandle, lyFoldline)
                        gActiveCAD.SetColor(lEHandle, objCameo.FEColor)
                        'pen flag 8 code no drawing grow
                        iGetFlag = 8
                    Case "Grainline"
                        gActiveCAD.SetLayer(lEHandle, lyGrainline)
                        gActiveCAD.SetColor(lEHandle, objCameo.GEColor)
                        'pen flag 203 code no drawing grow
                        iGetFlag = 203
                End Select

                ' Only DartLeg (6), FoldLine (8) and Grainline (203) set a flag. Every other name
                ' writes 0 to slot 5, and a name matching no case gets no layer or colour change
                ' either.
                bRet = gActiveCAD.SetXData(lEHandle, 5, iGetFlag)
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub

End Module
