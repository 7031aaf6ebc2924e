' Builds an HTML catalog page of the styles in a style database, and loads one chosen style's
' options, settings and text from that database into shared structures. GenerateWildStylesHTML
' writes the page head into the module's sBodyText. It passes that string by reference to
' LoadWildStylesCatalog, which appends one table cell per matching StyleOptions row, then closes
' the markup and saves it as WildStyles.htm. LoadWildStylesRecord reads the StyleOptions row keyed
' by udtStyle.StyleName, giGarmentType and udtGlobal.Program, then calls the Settings, Settings2
' and Text loaders, which use the same three keys. Those keys must be set before it runs. The four
' record loaders copy only non-null columns, and they report their own exceptions through
' GeneralError.
Imports System.Data.SqlServerCe
Imports System.IO

Module modWildStyles

    ''' <summary>
    ''' Holds the HTML page while GenerateWildStylesHTML builds it. LoadWildStylesCatalog receives
    ''' it ByRef under the same parameter name, so its appends land in this field.
    ''' </summary>
    Dim sBodyText As String

    ''' <summary>
    ''' Appends one table cell for each StyleOptions row whose Program matches udtGlobal.Program and
    ''' whose garment type matches giGarmentType. The table has four cells per row. The filtering
    ''' happens here in code, not in the SQL, so every row of the table is read. The caller must
    ''' already have written the opening table markup, and it must close it afterwards.
    ''' </summary>
    Friend Sub LoadWildStylesCatalog(ByRef sBodyText As String)

        Dim sStyleName As String = ""
        Dim sImagePath As String = ""
        Dim sImageFile As String = ""

        ' Counts the styles emitted so far. It is 1 for the first matching style, and its parity,
        ' together with iX, decides where table rows open and close.
        Dim iCount As Integer = 0
        ' Divisor applied to both picture dimensions so the displayed image keeps its aspect ratio
        ' while fitting the size limits checked below.
        Dim dImageFactor As Double = 1
        Dim sFabricDescr As String = ""
        Dim iCountMem As Integer = 0
        ' Column position, from 1 to 4, of the next cell within the current table row.
        Dim iX As Integer = 1
        ' Garment type of the current row, passed to the page's click handler along with the style
        ' name.
        Dim iGarmentTypeMem As Integer = 0

        Dim sConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)

        Dim sSelect As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim sProgram As String = ""
        Dim da As SqlCeDataAdapter

        Try

            ' Ordering by StyleName fixes the left-to-right, top-to-bottom order of the cells on
            ' the page.
            sSelect = "SELECT * FROM StyleOptions ORDER BY StyleName"
            da = New SqlCeDataAdapter(sSelect, sConnection)
            da.Fill(dt)

            ' A failure on any row jumps to the Catch. That stops the loop, and the markup already
            ' appended stays in sBodyText.
            For Each dr In dt.Rows
                ' iCountMem advances on every row, matched or not, so dt.Rows(iCountMem) is the
                ' same row the For Each is visiting.
                dr = dt.Rows(iCountMem)
                ' A null Program would fail to convert to String here, which ends the catalog
                ' through the Catch.
                sProgram = dr("Program")
                If sProgram = udtGlobal.Program Then
                    ' A giGarmentType of 0 lets every garment type through. Otherwise only rows of
                    ' that type are shown. CInt on a null GarmentType throws and is caught below.
                    If CInt(dr("GarmentType")) = giGarmentType Or giGarmentType = 0 Then
                        ' Each match overwrites the shared udtStyle, so after the loop udtStyle
                        ' holds the last matched style's name and garment type.
                        udtStyle.GarmentType = dr("GarmentType")
                        sImagePath = gsSystemPath & "\Drawings\Images\"
                        iCount = iCount + 1
                        udtStyle.StyleName = dr("StyleName")
                        iGarmentTypeMem = dr("GarmentType")
                        ' The picture is looked for as "<StyleName>.png" in the Drawings\Images
                        ' folder under gsSystemPath. A style without that file still gets its name
                        ' cell, just without an image.
                        sImageFile = udtStyle.StyleName & ".png"

                        ' A row opens only on an odd count at column 1. With four cells per row,
                        ' that is counts 1, 5, 9 and so on.
                        If Not IsEvenNum(iCount) And iX = 1 Then
                            sBodyText = sBodyText & "<tr>" & vbCrLf
                        End If

                        ' Every cell is emitted inside this branch, so the row bookkeeping below
                        ' runs once per matched style.
                        sBodyText = sBodyText & "<td " & Chr(34) & "colspan=1" & Chr(34) & ">" & vbCrLf

                        '   This section formats the drawings
                        If File.Exists(sImagePath & sImageFile) Then
                            ' The full file path is used both to measure the bitmap here and as
                            ' the img src below, so the page points straight at the local image
                            ' file.
                            Dim oBitmap As New Bitmap(IO.Path.GetFullPath(sImagePath & sImageFile))
                            ' For a height over 285, the factor works out to height/285. For
                            ' example, a height of 570 gives (570-285)/285+1 = 2.
                            If oBitmap.Height > 285 Then dImageFactor = (oBitmap.Height - 285) / 285 + 1
                            ' This width check runs second, so when both limits are exceeded it
                            ' replaces the height factor. For a 500x855 image, the height gives 3,
                            ' the width gives (500-200)/200+1 = 2.5, and the image is drawn at
                            ' 200x342. For a 200x570 image, only the height applies, giving
                            ' 100x285.
                            If oBitmap.Width > 200 Then dImageFactor = (oBitmap.Width - 200) / 200 + 1
                            ' The link calls window.external.getstylename with the style name and
                            ' garment type, handing the chosen style back to whatever object the
                            ' hosting browser exposes as window.external. The width and height are
                            ' the bitmap's size divided by dImageFactor, written with ToString, so
                            ' they may contain decimals.
                            sBodyText = sBodyText & "<div align=" & Chr(34) & "center" & Chr(34) & "><a href=" & Chr(34) & "#" & Chr(34) & " onClick=" & Chr(34) & "window.external.getstylename('" & udtStyle.StyleName & "', '" & iGarmentTypeMem & "');" & Chr(34) & " return false" & Chr(34) & "> " & "<img src=" & Chr(34) & sImagePath & sImageFile & Chr(34) & " width=" & Chr(34) & (oBitmap.Width / dImageFactor).ToString & Chr(34) & " height=" & Chr(34) & (oBitmap.Height / dImageFactor).ToString & Chr(34) & " border = " & Chr(34) + "0" + Chr(34) & " /></a></div>" & vbCrLf
                        End If
                        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                        ' The style name is inserted into the markup as stored, with no HTML
                        ' encoding. The gray-blue-med-bold class is expected to be defined in
                        ' wildstyles.css, which the page head links.
                        sBodyText = sBodyText & "<div class=" & Chr(34) & "gray-blue-med-bold" & Chr(34) & ">" & udtStyle.StyleName & "</div>" & vbCrLf
                        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                        sBodyText = sBodyText & "<div style=" & Chr(34) & "text-align:center" & Chr(34) & ">" & sFabricDescr & "</div>" & vbCrLf

                        sBodyText = sBodyText & "</td>" & vbCrLf
                        ' A row closes on an even count at column 4, which is counts 4, 8 and so
                        ' on. Resetting iX to 0 just before the increment brings the next cell
                        ' back to column 1. Trace: counts 1–4 sit at columns 1–4, then count 5 is
                        ' at column 1 and opens a new row.
                        If IsEvenNum(iCount) And iX = 4 Then
                            sBodyText = sBodyText & "</tr>" & vbCrLf
                            iX = 0
                        End If
                        iX = iX + 1
                    End If
                End If
                ' The increment sits outside both filters so the index stays in step with the For
                ' Each on skipped rows too.
                iCountMem = iCountMem + 1
            Next

        Catch ex As Exception

            ' The current method's name is taken by reflection and passed with the exception to
            ' GeneralError. The Catch itself does not rethrow, so the caller goes on to close and
            ' save the page.
            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)

        Finally

            ' The adapter's Fill opened and closed the connection on its own, so only the table is
            ' released here.
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Fills udtStyle from the StyleOptions row for the current style, then fills the settings,
    ''' accessory and text structures through the three loaders it calls. udtStyle.StyleName,
    ''' giGarmentType and udtGlobal.Program must be set first. They form the key for all four
    ''' queries.
    ''' </summary>
    Friend Sub LoadWildStylesRecord()
        '   This sub runs the query to select a record from the Style Options table
        '   and stores the retrieved information in the style structure.

        Dim sConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)

        Dim sSelect As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iCountMem As Integer = 0

        Try

            '   Build the select query to retrieve just this style
            sSelect = "SELECT * FROM StyleOptions WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType & " AND Program = @Program"

            ' Fill opens the closed connection itself and closes it again when it finishes, so no
            ' explicit Open is needed.
            Dim da = New SqlCeDataAdapter(sSelect, sConnection)
            ' If(x, "") replaces a Nothing name with an empty string so the parameter always
            ' carries a value. Program is handled the same way on the next line.
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            da.Fill(dt)
            ' With no matching row, udtStyle is left as it was and the settings and text loaders
            ' still run. When several rows match, only the first is used.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' Each column is copied only when it is not null. A null leaves the field holding
                ' whatever it had before, possibly from an earlier style. Without the check,
                ' converting DBNull to the field's type would throw and skip every later
                ' assignment and all three loaders.
                If Not DBNull.Value.Equals(dr("DateEntered")) Then udtStyle.DateEntered = dr("DateEntered")
                If Not DBNull.Value.Equals(dr("WildStyle")) Then udtStyle.WildStyle = dr("WildStyle")
                If Not DBNull.Value.Equals(dr("Active")) Then udtStyle.StyleActive = dr("Active")
                If Not DBNull.Value.Equals(dr("UStyle")) Then udtStyle.UStyle = dr("UStyle")
                If Not DBNull.Value.Equals(dr("LStyle")) Then udtStyle.LStyle = dr("LStyle")
                If Not DBNull.Value.Equals(dr("ULength")) Then udtStyle.ULength = dr("ULength")
                If Not DBNull.Value.Equals(dr("LWaist")) Then udtStyle.LWaist = dr("LWaist")
                If Not DBNull.Value.Equals(dr("FNeckline")) Then udtStyle.FNeckline = dr("FNeckline")
                If Not DBNull.Value.Equals(dr("BNeckline")) Then udtStyle.BNeckline = dr("BNeckline")
                If Not DBNull.Value.Equals(dr("UClosure")) Then udtStyle.UClosure = dr("UClosure")
                If Not DBNull.Value.Equals(dr("BClosure")) Then udtStyle.BClosure = dr("BClosure")
                If Not DBNull.Value.Equals(dr("LClosure")) Then udtStyle.LClosure = dr("LClosure")
                If Not DBNull.Value.Equals(dr("FYoke")) Then udtStyle.FYoke = dr("FYoke")
                If Not DBNull.Value.Equals(dr("BYoke")) Then udtStyle.BYoke = dr("BYoke")
                If Not DBNull.Value.Equals(dr("YokeStyle")) Then udtStyle.YokeStyle = dr("YokeStyle")
                If Not DBNull.Value.Equals(dr("YokeSeam")) Then udtStyle.YokeSeam = dr("YokeSeam")
                If Not DBNull.Value.Equals(dr("NumFWaistDarts")) Then udtStyle.NumFWaistDarts = dr("NumFWaistDarts")
                If Not DBNull.Value.Equals(dr("NumBWaistDarts")) Then udtStyle.NumBWaistDarts = dr("NumBWaistDarts")
                If Not DBNull.Value.Equals(dr("NumFTorsoDarts")) Then udtStyle.NumFTorsoDarts = dr("NumFTorsoDarts")
                If Not DBNull.Value.Equals(dr("NumBTorsoDarts")) Then udtStyle.NumBTorsoDarts = dr("NumBTorsoDarts")
                If Not DBNull.Value.Equals(dr("FWaistPleats")) Then udtStyle.FWaistPleats = dr("FWaistPleats")
                If Not DBNull.Value.Equals(dr("BWaistPleats")) Then udtStyle.BWaistPleats = dr("BWaistPleats")
                ' Several columns map to differently named fields, such as FrontDarts to FDarts,
                ' SFBoxPleat to SsBoxPleat, FWaistShape to FWaistStyle, LegCut to PantLegStyle and
                ' FrontHemShape to HemShape. Renaming either side means changing both the lookup
                ' and the assignment.
                If Not DBNull.Value.Equals(dr("FrontDarts")) Then udtStyle.FDarts = dr("FrontDarts")
                If Not DBNull.Value.Equals(dr("BackDarts")) Then udtStyle.BDarts = dr("BackDarts")
                If Not DBNull.Value.Equals(dr("SFBoxPleat")) Then udtStyle.SsBoxPleat = dr("SFBoxPleat")
                ' The check uses CfBoxPleat and the read uses CFBoxPleat. DataRow column lookup by
                ' name falls back to a case-insensitive match, so both find the same column as
                ' long as no two columns differ only in case.
                If Not DBNull.Value.Equals(dr("CfBoxPleat")) Then udtStyle.CFBoxPleat = dr("CFBoxPleat")
                If Not DBNull.Value.Equals(dr("CbBoxPleat")) Then udtStyle.CbBoxPleat = dr("CbBoxPleat")
                If Not DBNull.Value.Equals(dr("FWaistShape")) Then udtStyle.FWaistStyle = dr("FWaistShape")
                If Not DBNull.Value.Equals(dr("BWaistShape")) Then udtStyle.BWaistStyle = dr("BWaistShape")
                If Not DBNull.Value.Equals(dr("CrotchCut")) Then udtStyle.CrotchCut = dr("CrotchCut")
                If Not DBNull.Value.Equals(dr("SkortPanel")) Then udtStyle.SkortPanel = dr("SkortPanel")
                If Not DBNull.Value.Equals(dr("CollarStyle")) Then udtStyle.CollarStyle = dr("CollarStyle")
                If Not DBNull.Value.Equals(dr("CollarStyleline")) Then udtStyle.CollarStyleLine = dr("CollarStyleLine")
                If Not DBNull.Value.Equals(dr("CollarShawlType")) Then udtStyle.ShawlType = dr("CollarShawlType")
                If Not DBNull.Value.Equals(dr("CollarNotchType")) Then udtStyle.NotchShape = dr("CollarNotchType")
                If Not DBNull.Value.Equals(dr("CollarRollType")) Then udtStyle.CollarRollType = dr("CollarRollType")
                If Not DBNull.Value.Equals(dr("SleeveStyle")) Then udtStyle.SleeveStyle = dr("SleeveStyle")
                If Not DBNull.Value.Equals(dr("SleeveCuff")) Then udtStyle.SleeveCuff = dr("SleeveCuff")
                If Not DBNull.Value.Equals(dr("SleevePlacket")) Then udtStyle.SleevePlacket = dr("SleevePlacket")
                If Not DBNull.Value.Equals(dr("SleeveHemShape")) Then udtStyle.SleeveHemShape = dr("SleeveHemShape")
                If Not DBNull.Value.Equals(dr("SleeveGodetStyle")) Then udtStyle.SleeveGodetStyle = dr("SleeveGodetStyle")
                If Not DBNull.Value.Equals(dr("SleevePleat")) Then udtStyle.SleevePleat = dr("SleevePleat")
                If Not DBNull.Value.Equals(dr("SleeveSeam")) Then udtStyle.SleeveSeam = dr("SleeveSeam")
                If Not DBNull.Value.Equals(dr("SleeveRaglanStyle")) Then udtStyle.RaglanStyle = dr("SleeveRaglanStyle")
                If Not DBNull.Value.Equals(dr("NumTiers")) Then udtStyle.NumTiers = dr("NumTiers")
                If Not DBNull.Value.Equals(dr("NumGores")) Then udtStyle.NumGores = dr("NumGores")
                If Not DBNull.Value.Equals(dr("SkirtWrapShape")) Then udtStyle.SkirtWrapShape = dr("SkirtWrapShape")
                If Not DBNull.Value.Equals(dr("SkirtFlounce")) Then udtStyle.SkirtFlounce = dr("SkirtFlounce")
                If Not DBNull.Value.Equals(dr("SleeveLengthOption")) Then udtStyle.SleeveLenOption = dr("SleeveLengthOption")
                If Not DBNull.Value.Equals(dr("SkirtLengthOption")) Then udtStyle.SkirtLenOption = dr("SkirtLengthOption")
                If Not DBNull.Value.Equals(dr("SheathLengthOption")) Then udtStyle.SheathLenOption = dr("SheathLengthOption")
                If Not DBNull.Value.Equals(dr("PantLengthOption")) Then udtStyle.PantLenOption = dr("PantLengthOption")
                If Not DBNull.Value.Equals(dr("PeplumStyle")) Then udtStyle.PeplumStyle = dr("PeplumStyle")
                If Not DBNull.Value.Equals(dr("BeltFront")) Then udtStyle.BeltedFront = dr("BeltFront")
                If Not DBNull.Value.Equals(dr("BeltBack")) Then udtStyle.BeltedBack = dr("BeltBack")
                If Not DBNull.Value.Equals(dr("ArmholeType")) Then udtStyle.ArmholeType = dr("ArmholeType")
                If Not DBNull.Value.Equals(dr("WaistFit")) Then udtStyle.WaistFit = dr("WaistFit")
                If Not DBNull.Value.Equals(dr("Styleline")) Then udtStyle.Styleline = dr("Styleline")
                If Not DBNull.Value.Equals(dr("InsetPleats")) Then udtStyle.InsetPleats = dr("InsetPleats")
                If Not DBNull.Value.Equals(dr("NumPleats")) Then udtStyle.NumPleats = dr("NumPleats")
                If Not DBNull.Value.Equals(dr("MidriffStyle")) Then udtStyle.MidriffStyle = dr("MidriffStyle")
                If Not DBNull.Value.Equals(dr("BeltLoops")) Then udtStyle.BeltLoops = dr("BeltLoops")
                If Not DBNull.Value.Equals(dr("KimonoStyle")) Then udtStyle.KimonoStyle = dr("KimonoStyle")
                If Not DBNull.Value.Equals(dr("LPocket")) Then udtStyle.LPocket = dr("LPocket")
                If Not DBNull.Value.Equals(dr("Pocket1")) Then udtStyle.Pocket1 = dr("Pocket1")
                If Not DBNull.Value.Equals(dr("Pocket2")) Then udtStyle.Pocket2 = dr("Pocket2")
                If Not DBNull.Value.Equals(dr("Pocket3")) Then udtStyle.Pocket3 = dr("Pocket3")
                If Not DBNull.Value.Equals(dr("Pocket4")) Then udtStyle.Pocket4 = dr("Pocket4")
                If Not DBNull.Value.Equals(dr("Pocket5")) Then udtStyle.Pocket5 = dr("Pocket5")
                If Not DBNull.Value.Equals(dr("Pocket6")) Then udtStyle.Pocket6 = dr("Pocket6")
                If Not DBNull.Value.Equals(dr("Pocket7")) Then udtStyle.Pocket7 = dr("Pocket7")
                If Not DBNull.Value.Equals(dr("Pocket8")) Then udtStyle.Pocket8 = dr("Pocket8")
                If Not DBNull.Value.Equals(dr("HemlineSweep")) Then udtStyle.HemlineSweep = dr("HemlineSweep")
                If Not DBNull.Value.Equals(dr("HemlineTreatment")) Then udtStyle.HemlineTreatment = dr("HemlineTreatment")
                If Not DBNull.Value.Equals(dr("FKickPleat")) Then udtStyle.FKickPleat = dr("FKickPleat")
                If Not DBNull.Value.Equals(dr("BKickPleat")) Then udtStyle.BKickPleat = dr("BKickPleat")
                If Not DBNull.Value.Equals(dr("FrontHemShape")) Then udtStyle.HemShape = dr("FrontHemShape")
                If Not DBNull.Value.Equals(dr("GodetStyle")) Then udtStyle.GodetStyle = dr("GodetStyle")
                If Not DBNull.Value.Equals(dr("LegCut")) Then udtStyle.PantLegStyle = dr("LegCut")
                If Not DBNull.Value.Equals(dr("WildCut")) Then udtStyle.WildCut = dr("WildCut")
                If Not DBNull.Value.Equals(dr("PantsHemline")) Then udtStyle.PantsHemline = dr("PantsHemline")
                If Not DBNull.Value.Equals(dr("FrontView")) Then udtStyle.FrontView = dr("FrontView")
                If Not DBNull.Value.Equals(dr("BackView")) Then udtStyle.BackView = dr("BackView")
                If Not DBNull.Value.Equals(dr("Description")) Then udtStyle.Description = dr("Description")

            End If

            '   Load all setting records
            LoadWildStylesSettings()
            ' These loaders run only when the StyleOptions part above completed without throwing.
            ' Each has its own Try, so a failure in one is reported without stopping the others.
            ' They reuse the same three keys, so changing udtStyle.StyleName before they run would
            ' load settings for a different style.
            LoadWildStylesSettings2()
            LoadWildStylesText()

        Catch ex As Exception

            ' Reports through GeneralError under this method's name. A failure here skips the
            ' three loaders above.
            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)

        Finally

            ' Both the table and this method's connection are released whether the load succeeded
            ' or failed.
            dt.Dispose()
            sConnection.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same three-part key as LoadWildStylesRecord and is called from it after the options
    ''' row is read. With no matching row, udtSetting is left unchanged, and null columns keep their
    ''' previous values as in the options loader.
    ''' </summary>
    Friend Sub LoadWildStylesSettings()
        '   This sub runs the query to select a record from the Style Settings table
        '   and stores the retrieved information in the settings structure.

        Dim sConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)

        Dim sSelect As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iCountMem As Integer = 0

        Try

            '   Build the select query to retrieve just this style
            sSelect = "SELECT * FROM StyleSettings WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType & " AND Program = @Program"

            ' Only the first matching StyleSettings row is used if more than one exists.
            Dim da = New SqlCeDataAdapter(sSelect, sConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                If Not DBNull.Value.Equals(dr("FNeckDepth")) Then udtSetting.FNeckDepth = dr("FNeckDepth")
                If Not DBNull.Value.Equals(dr("BNeckDepth")) Then udtSetting.BNeckDepth = dr("BNeckDepth")
                If Not DBNull.Value.Equals(dr("NeckWidth")) Then udtSetting.NeckWidth = dr("NeckWidth")
                If Not DBNull.Value.Equals(dr("NeckPoint")) Then udtSetting.NeckPoint = dr("NeckPoint")
                If Not DBNull.Value.Equals(dr("ShoulderHeight")) Then udtSetting.ShoulderHeight = dr("ShoulderHeight")
                If Not DBNull.Value.Equals(dr("ShoulderLength")) Then udtSetting.ShoulderLength = dr("ShoulderLength")
                If Not DBNull.Value.Equals(dr("ButtonWidth")) Then udtSetting.ButtonWidth = dr("ButtonWidth")
                If Not DBNull.Value.Equals(dr("CollarWidth")) Then udtSetting.CollarWidth = dr("CollarWidth")
                ' The ArmDepth column is stored in ArmDropSetting. This is one of the places where
                ' the column and field names differ.
                If Not DBNull.Value.Equals(dr("ArmDepth")) Then udtSetting.ArmDropSetting = dr("ArmDepth")
                If Not DBNull.Value.Equals(dr("SleeveHemCir")) Then udtSetting.SleeveHemCir = dr("SleeveHemCir")
                If Not DBNull.Value.Equals(dr("SleeveCapHeight")) Then udtSetting.SleeveCapHeight = dr("SleeveCapHeight")
                If Not DBNull.Value.Equals(dr("SleeveCuffWidth")) Then udtSetting.SleeveCuffWidth = dr("SleeveCuffWidth")
                If Not DBNull.Value.Equals(dr("SleeveCuffLength")) Then udtSetting.SleeveCuffLength = dr("SleeveCuffLength")
                If Not DBNull.Value.Equals(dr("CfDrop")) Then udtSetting.CfDrop = dr("CfDrop")
                If Not DBNull.Value.Equals(dr("CbDrop")) Then udtSetting.CbDrop = dr("CbDrop")
                If Not DBNull.Value.Equals(dr("SsDrop")) Then udtSetting.SsDrop = dr("SsDrop")
                If Not DBNull.Value.Equals(dr("PantHemCir")) Then udtSetting.PantHemCir = dr("PantHemCir")
                If Not DBNull.Value.Equals(dr("KneeDepth")) Then udtSetting.KneeDepth = dr("KneeDepth")
                If Not DBNull.Value.Equals(dr("RaiseWaist")) Then udtSetting.RaiseWaist = dr("RaiseWaist")
                If Not DBNull.Value.Equals(dr("ChestEase")) Then udtSetting.ChestEase = dr("ChestEase")
                If Not DBNull.Value.Equals(dr("WaistEase")) Then udtSetting.WaistEase = dr("WaistEase")
                If Not DBNull.Value.Equals(dr("HipEase")) Then udtSetting.HipEase = dr("HipEase")
                If Not DBNull.Value.Equals(dr("CrotchEase")) Then udtSetting.CrotchEase = dr("CrotchEase")

            End If

        Catch ex As Exception

            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)

        Finally

            dt.Dispose()
            sConnection.Dispose()

        End Try

    End Sub



    ''' <summary>
    ''' Same key and pattern as LoadWildStylesSettings. It fills both the pocket sizes in udtSetting
    ''' and the accessory measurements in udtAccess from a single StyleSettings2 row.
    ''' </summary>
    Friend Sub LoadWildStylesSettings2()
        '   This sub runs the query to select a record from the Style Settings2 table
        '   and stores the retrieved information in the settings structures.

        Dim sConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)

        Dim sSelect As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iCountMem As Integer = 0

        Try

            '   Build the select query to retrieve just this style
            sSelect = "SELECT * FROM StyleSettings2 WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType & " AND Program = @Program"

            ' Fill opens and closes the connection itself around the query.
            Dim da = New SqlCeDataAdapter(sSelect, sConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' Null columns are skipped, so an unmatched or partly empty row leaves earlier
                ' pocket values in place.
                If Not DBNull.Value.Equals(dr("LPocketHeight")) Then udtSetting.LPocketHeight = dr("LPocketHeight")
                If Not DBNull.Value.Equals(dr("LPocketWidth")) Then udtSetting.LPocketWidth = dr("LPocketWidth")
                If Not DBNull.Value.Equals(dr("PktOpen")) Then udtSetting.PktOpen = dr("PktOpen")
                If Not DBNull.Value.Equals(dr("PktDepth")) Then udtSetting.PktDepth = dr("PktDepth")
                ' PktBag is stored in BagDepth. The remaining pocket columns keep their names,
                ' numbered 1 to 8 in height and width pairs.
                If Not DBNull.Value.Equals(dr("PktBag")) Then udtSetting.BagDepth = dr("PktBag")
                If Not DBNull.Value.Equals(dr("PktHeight1")) Then udtSetting.PktHeight1 = dr("PktHeight1")
                If Not DBNull.Value.Equals(dr("PktWidth1")) Then udtSetting.PktWidth1 = dr("PktWidth1")
                If Not DBNull.Value.Equals(dr("PktHeight2")) Then udtSetting.PktHeight2 = dr("PktHeight2")
                If Not DBNull.Value.Equals(dr("PktWidth2")) Then udtSetting.PktWidth2 = dr("PktWidth2")
                If Not DBNull.Value.Equals(dr("PktHeight3")) Then udtSetting.PktHeight3 = dr("PktHeight3")
                If Not DBNull.Value.Equals(dr("PktWidth3")) Then udtSetting.PktWidth3 = dr("PktWidth3")
                If Not DBNull.Value.Equals(dr("PktHeight4")) Then udtSetting.PktHeight4 = dr("PktHeight4")
                If Not DBNull.Value.Equals(dr("PktWidth4")) Then udtSetting.PktWidth4 = dr("PktWidth4")
                If Not DBNull.Value.Equals(dr("PktHeight5")) Then udtSetting.PktHeight5 = dr("PktHeight5")
                If Not DBNull.Value.Equals(dr("PktWidth5")) Then udtSetting.PktWidth5 = dr("PktWidth5")
                If Not DBNull.Value.Equals(dr("PktHeight6")) Then udtSetting.PktHeight6 = dr("PktHeight6")
                If Not DBNull.Value.Equals(dr("PktWidth6")) Then udtSetting.PktWidth6 = dr("PktWidth6")
                If Not DBNull.Value.Equals(dr("PktHeight7")) Then udtSetting.PktHeight7 = dr("PktHeight7")
                If Not DBNull.Value.Equals(dr("PktWidth7")) Then udtSetting.PktWidth7 = dr("PktWidth7")
                If Not DBNull.Value.Equals(dr("PktHeight8")) Then udtSetting.PktHeight8 = dr("PktHeight8")
                If Not DBNull.Value.Equals(dr("PktWidth8")) Then udtSetting.PktWidth8 = dr("PktWidth8")
                ' Columns with the A prefix fill udtAccess fields named without it, for example
                ' ADepth to Depth and ACircum to Circum.
                If Not DBNull.Value.Equals(dr("ADepth")) Then udtAccess.Depth = dr("ADepth")
                If Not DBNull.Value.Equals(dr("AHeight")) Then udtAccess.Height = dr("AHeight")
                If Not DBNull.Value.Equals(dr("ADiameter")) Then udtAccess.Diameter = dr("ADiameter")
                If Not DBNull.Value.Equals(dr("ALength")) Then udtAccess.Length = dr("ALength")
                If Not DBNull.Value.Equals(dr("AWidth")) Then udtAccess.Width = dr("AWidth")
                If Not DBNull.Value.Equals(dr("ACircum")) Then udtAccess.Circum = dr("ACircum")
                If Not DBNull.Value.Equals(dr("AOpenWidth")) Then udtAccess.OpenWidth = dr("AOpenWidth")
                If Not DBNull.Value.Equals(dr("AOpenHeight")) Then udtAccess.OpenHeight = dr("AOpenHeight")

            End If

        Catch ex As Exception

            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)

        Finally

            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Last of the three loaders called from LoadWildStylesRecord. It uses the same key and fills
    ''' udtStyleText, whose fields largely share names with udtStyle.
    ''' </summary>
    Friend Sub LoadWildStylesText()
        '   This sub runs the query to select a record from the Style Text table
        '   and stores the retrieved information in the style text structure.

        Dim sConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)

        Dim sSelect As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iCountMem As Integer = 0

        Try

            '   Build the select query to retrieve just this style
            sSelect = "SELECT * FROM StyleText WHERE StyleName = @StyleName AND GarmentType = " & giGarmentType & " AND Program = @Program"

            ' Only the first matching StyleText row is read. With no match, udtStyleText keeps its
            ' earlier contents.
            Dim da = New SqlCeDataAdapter(sSelect, sConnection)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@Program", If(udtGlobal.Program, ""))
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' Same null guard as the other loaders: a null column leaves the field's previous
                ' value in place.
                If Not DBNull.Value.Equals(dr("UStyle")) Then udtStyleText.UStyle = dr("UStyle")
                If Not DBNull.Value.Equals(dr("LStyle")) Then udtStyleText.LStyle = dr("LStyle")
                If Not DBNull.Value.Equals(dr("FNeckline")) Then udtStyleText.FNeckline = dr("FNeckline")
                If Not DBNull.Value.Equals(dr("BNeckline")) Then udtStyleText.BNeckline = dr("BNeckline")
                If Not DBNull.Value.Equals(dr("UClosure")) Then udtStyleText.UClosure = dr("UClosure")
                If Not DBNull.Value.Equals(dr("BClosure")) Then udtStyleText.BClosure = dr("BClosure")
                If Not DBNull.Value.Equals(dr("LClosure")) Then udtStyleText.LClosure = dr("LClosure")
                If Not DBNull.Value.Equals(dr("FrontDarts")) Then udtStyleText.FDarts = dr("FrontDarts")
                If Not DBNull.Value.Equals(dr("BackDarts")) Then udtStyleText.BDarts = dr("BackDarts")
                If Not DBNull.Value.Equals(dr("LWaistline")) Then udtStyleText.LWaistline = dr("LWaistline")
                If Not DBNull.Value.Equals(dr("LPocket")) Then udtStyleText.LPocket = dr("LPocket")
                If Not DBNull.Value.Equals(dr("Pocket1")) Then udtStyleText.Pocket1 = dr("Pocket1")
                If Not DBNull.Value.Equals(dr("Pocket2")) Then udtStyleText.Pocket2 = dr("Pocket2")
                If Not DBNull.Value.Equals(dr("Pocket3")) Then udtStyleText.Pocket3 = dr("Pocket3")
                If Not DBNull.Value.Equals(dr("Pocket4")) Then udtStyleText.Pocket4 = dr("Pocket4")
                If Not DBNull.Value.Equals(dr("Pocket5")) Then udtStyleText.Pocket5 = dr("Pocket5")
                If Not DBNull.Value.Equals(dr("Pocket6")) Then udtStyleText.Pocket6 = dr("Pocket6")
                If Not DBNull.Value.Equals(dr("Pocket7")) Then udtStyleText.Pocket7 = dr("Pocket7")
                If Not DBNull.Value.Equals(dr("Pocket8")) Then udtStyleText.Pocket8 = dr("Pocket8")
                ' The column names here differ from StyleOptions in several places. Collar fills
                ' CollarStyle, CollarShawl fills ShawlType, SkirtLength fills SkirtLenOption and
                ' PantLegCut fills PantLegStyle.
                If Not DBNull.Value.Equals(dr("Collar")) Then udtStyleText.CollarStyle = dr("Collar")
                If Not DBNull.Value.Equals(dr("CollarRollType")) Then udtStyleText.CollarRollType = dr("CollarRollType")
                If Not DBNull.Value.Equals(dr("CollarStyleline")) Then udtStyleText.CollarStyleLine = dr("CollarStyleLine")
                If Not DBNull.Value.Equals(dr("CollarNotchType")) Then udtStyleText.NotchShape = dr("CollarNotchType")
                If Not DBNull.Value.Equals(dr("CollarShawl")) Then udtStyleText.ShawlType = dr("CollarShawl")
                If Not DBNull.Value.Equals(dr("ULength")) Then udtStyleText.ULength = dr("ULength")
                If Not DBNull.Value.Equals(dr("SkirtLength")) Then udtStyleText.SkirtLenOption = dr("SkirtLength")
                If Not DBNull.Value.Equals(dr("SheathLength")) Then udtStyleText.SheathLenOption = dr("SheathLength")
                If Not DBNull.Value.Equals(dr("PantLength")) Then udtStyleText.PantLenOption = dr("PantLength")
                If Not DBNull.Value.Equals(dr("FrontHemShape")) Then udtStyleText.HemShape = dr("FrontHemShape")
                If Not DBNull.Value.Equals(dr("HemlineTreatment")) Then udtStyleText.HemlineTreatment = dr("HemlineTreatment")
                If Not DBNull.Value.Equals(dr("HemlineSweep")) Then udtStyleText.HemlineSweep = dr("HemlineSweep")
                If Not DBNull.Value.Equals(dr("GodetStyle")) Then udtStyleText.GodetStyle = dr("GodetStyle")
                If Not DBNull.Value.Equals(dr("InsetPleats")) Then udtStyleText.InsetPleats = dr("InsetPleats")
                If Not DBNull.Value.Equals(dr("PantLegCut")) Then udtStyleText.PantLegStyle = dr("PantLegCut")
                If Not DBNull.Value.Equals(dr("YokeStyle")) Then udtStyleText.YokeStyle = dr("YokeStyle")
                If Not DBNull.Value.Equals(dr("YokeSeam")) Then udtStyleText.YokeSeam = dr("YokeSeam")
                If Not DBNull.Value.Equals(dr("SleeveStyle")) Then udtStyleText.SleeveStyle = dr("SleeveStyle")
                If Not DBNull.Value.Equals(dr("SleeveCuff")) Then udtStyleText.SleeveCuff = dr("SleeveCuff")
                If Not DBNull.Value.Equals(dr("SleeveLength")) Then udtStyleText.SleeveLenOption = dr("SleeveLength")
                If Not DBNull.Value.Equals(dr("SleeveGodetStyle")) Then udtStyleText.SleeveGodetStyle = dr("SleeveGodetStyle")
                If Not DBNull.Value.Equals(dr("SleevePlacket")) Then udtStyleText.SleevePlacket = dr("SleevePlacket")
                If Not DBNull.Value.Equals(dr("SleeveSeam")) Then udtStyleText.SleeveSeam = dr("SleeveSeam")
                If Not DBNull.Value.Equals(dr("SleevePleat")) Then udtStyleText.SleevePleat = dr("SleevePleat")
                If Not DBNull.Value.Equals(dr("SleeveHemShape")) Then udtStyleText.SleeveHemShape = dr("SleeveHemShape")
                If Not DBNull.Value.Equals(dr("SleeveRaglanStyle")) Then udtStyleText.RaglanStyle = dr("SleeveRaglanStyle")
                If Not DBNull.Value.Equals(dr("NumTiers")) Then udtStyleText.NumTiers = dr("NumTiers")
                If Not DBNull.Value.Equals(dr("NumGores")) Then udtStyleText.NumGores = dr("NumGores")
                If Not DBNull.Value.Equals(dr("SkirtWrapShape")) Then udtStyleText.SkirtWrapShape = dr("SkirtWrapShape")
                If Not DBNull.Value.Equals(dr("SkirtFlounce")) Then udtStyleText.SkirtFlounce = dr("SkirtFlounce")
                If Not DBNull.Value.Equals(dr("CrotchCut")) Then udtStyleText.CrotchCut = dr("CrotchCut")
                If Not DBNull.Value.Equals(dr("PantsHemline")) Then udtStyleText.PantsHemline = dr("PantsHemline")
                If Not DBNull.Value.Equals(dr("PeplumStyle")) Then udtStyleText.PeplumStyle = dr("PeplumStyle")
                If Not DBNull.Value.Equals(dr("MidriffStyle")) Then udtStyleText.MidriffStyle = dr("MidriffStyle")
                If Not DBNull.Value.Equals(dr("KimonoStyle")) Then udtStyleText.KimonoStyle = dr("KimonoStyle")
                If Not DBNull.Value.Equals(dr("WaistFit")) Then udtStyleText.WaistFit = dr("WaistFit")

            End If

        Catch ex As Exception

            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)

        Finally

            dt.Dispose()
            sConnection.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Builds the complete catalog page in sBodyText and saves it under gsSystemPath's
    ''' Contents\HTML folder, replacing any earlier copy.
    ''' </summary>
    Friend Sub GenerateWildStylesHTML()

        ' Clearing the field first keeps a second call from appending a new page after the
        ' previous one.
        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Wild Styles</title>" & vbCrLf
        ' This meta tag asks Internet Explorer-based renderers to use their newest document mode
        ' rather than a compatibility mode.
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf
        ' The stylesheet path is relative, so it resolves against the folder the page is saved in,
        ' and wildstyles.css is expected beside WildStyles.htm.
        sBodyText = sBodyText & "<link href=wildstyles.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The header cell spans four columns to match the four style cells LoadWildStylesCatalog
        ' places in each row.
        sBodyText = sBodyText & "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "4" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div><strong>Wild Styles</strong></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        '   Load up wild styles catalog
        LoadWildStylesCatalog(sBodyText)

        ' These closing tags follow whatever the catalog appended, even after a catalog failure,
        ' so the file is written either way.
        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        '   Create the wildstyles.htm file in the System\Contents\HTML Folder
        Dim sw As StreamWriter
        ' Passing False overwrites the file instead of appending to it. The writer's default UTF-8
        ' encoding agrees with the charset in the meta tag. The writer is created outside the Try,
        ' so failing to open the file raises to the caller with nothing written.
        sw = New StreamWriter(gsSystemPath & "\Contents\HTML\WildStyles.htm", False)

        Try

            Dim sTextLine As String = Nothing
            sTextLine = sBodyText
            ' WriteLine adds one line break after the whole page.
            sw.WriteLine(sTextLine)

        Finally

            ' Disposing the writer flushes the buffered text to disk and closes the file, even if
            ' the write throws.
            sw.Dispose()

        End Try

    End Sub

End Module
