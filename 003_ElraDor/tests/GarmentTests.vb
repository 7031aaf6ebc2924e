Imports System.Reflection
Imports Xunit

' Each garment drafted from its Classic form as the program opens it: the start, the evaluation
' screen, the home screen's garment button, then a style and an option chosen through the form.
Public Class GarmentTests

    ' The test's own copy of the program folder (xunit makes the class anew for each test).
    Private Shared sGarmentDir As String

    Public Sub New()
        sGarmentDir = tsNewFolder()
    End Sub

    Private Shared ReadOnly Property sGarmentError As String
        Get
            Return IO.Path.Combine(sGarmentDir, "error.txt")
        End Get
    End Property

    Private Shared ReadOnly Property sGarmentHtml As String
        Get
            Return IO.Path.Combine(sGarmentDir, "Contents", "HTML")
        End Get
    End Property

    ' What a draft left: CAD1's entity count, width and height, the sketch symbols in CAD2 and CAD3,
    ' and the text of Summary.htm and Dimensions.htm.
    Private Class GarmentShot
        Friend Entities As Integer, Width As Double, Height As Double
        Friend Front As New List(Of String), Back As New List(Of String)
        Friend Summary As String, Dimensions As String, Points As Double
    End Class

    Private Shared Function GarmentShoot() As GarmentShot
        Dim r As New GarmentShot
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        Dim h As Long
        Dim x0 As Double = Double.MaxValue, y0 As Double = Double.MaxValue, x1 As Double = Double.MinValue, y1 As Double = Double.MinValue
        Dim ok As Boolean = cad.First(h)
        While ok
            Dim a, b, c, d As Double
            If cad.GetEntityExtents(h, a, b, c, d) Then
                r.Entities += 1
                x0 = Math.Min(x0, a) : y0 = Math.Min(y0, b) : x1 = Math.Max(x1, c) : y1 = Math.Max(y1, d)
                r.Points += a + 2 * b + 3 * c + 4 * d
            End If
            ok = cad.Next(h)
        End While
        If r.Entities > 0 Then r.Width = x1 - x0 : r.Height = y1 - y0
        For Each oSketch In {New With {.Cad = ElraDor.modGlobals.gsDrawFrontCAD, .Names = r.Front}, New With {.Cad = ElraDor.modGlobals.gsDrawBackCAD, .Names = r.Back}}
            ok = oSketch.Cad.First(h)
            While ok
                If oSketch.Cad.GetKind(h) = ElraDor.modConstants.objSymbols Then oSketch.Names.Add(oSketch.Cad.GetSymbolName(h))
                ok = oSketch.Cad.Next(h)
            End While
        Next
        r.Summary = GarmentPage("Summary.htm")
        r.Dimensions = GarmentPage("Dimensions.htm")
        Return r
    End Function

    ' A page the draft did not write (the accessories write no dimensions) reads as "".
    Private Shared Function GarmentPage(sName As String) As String
        If Not IO.File.Exists(IO.Path.Combine(sGarmentHtml, sName)) Then Return ""
        Dim s As String = IO.File.ReadAllText(IO.Path.Combine(sGarmentHtml, sName))
        Return Text.RegularExpressions.Regex.Replace(Text.RegularExpressions.Regex.Replace(s, "<[^>]*>", " "), "(\s|&nbsp;)+", " ")
    End Function

    ' The sketch symbols a draft places, as a library in the program's drawings folder, each a
    ' plain line (the shipped data holds no sketch libraries).
    Private Shared Sub GarmentSymbols(ParamArray sNames() As String)
        Dim sDraw As String = IO.Path.Combine(sGarmentDir, "Drawings", "JALTELIX7")
        IO.Directory.CreateDirectory(sDraw)
        Dim sb As New Text.StringBuilder("LAS" & vbTab & "1" & vbLf)
        For Each s As String In sNames
            sb.Append("BLOCK" & vbTab & s & vbTab & "0" & vbLf & "ENT" & vbTab & "1" & vbTab & "1" & vbTab & "0,0,0" & vbTab & "0" & vbTab & "1" & vbTab & "0,0;1,1" & vbLf & "ENDBLOCK" & vbLf)
        Next
        For Each f As String In {"TopSymbols", "SloperSymbols", "PantSymbols", "SkirtSymbols", "KnitsAccessories"}
            IO.File.WriteAllText(IO.Path.Combine(sDraw, f & ".las"), sb.ToString())
        Next
    End Sub

    ' The chart's girths, as the measurement chart holds them.
    Private Shared Sub GarmentChart(dChest As Double, dWaist As Double, dHip As Double)
        ElraDor.modStructures.udtMeas.ChestCir = dChest
        ElraDor.modStructures.udtMeas.WaistCir = dWaist
        ElraDor.modStructures.udtMeas.HipCir = dHip
    End Sub

    Private Shared Function GarmentControl(Of T As Control)(f As Form, sName As String) As T
        Return CType(f.Controls.Find(sName, True)(0), T)
    End Function

    ' Picks sStyle in the form's list sList (its style list unless named) and clicks it.
    Private Shared Sub GarmentStyle(f As Form, sStyle As String, Optional sList As String = "lstMainStyles")
        Dim lst As ListBox = GarmentControl(Of ListBox)(f, sList)
        lst.SelectedIndex = lst.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList().IndexOf(sStyle)
        Assert.True(lst.SelectedIndex >= 0, sStyle & " is not in the style list.")
        tsClick(lst)
    End Sub

    ' Picks the first item of a combo that differs from its current text; returns that text.
    Private Shared Function GarmentCombo(f As Form, sName As String) As String
        Dim cmb As ComboBox = GarmentControl(Of ComboBox)(f, sName)
        Dim sOld As String = cmb.Text
        For i As Integer = cmb.Items.Count - 1 To 0 Step -1
            If cmb.Items(i).ToString() <> sOld Then cmb.SelectedIndex = i : Exit For
        Next
        Application.DoEvents()
        Return cmb.Text
    End Function

    ' Opens a garment from the home screen's button with a chart of the test's own, chooses the
    ' style in the style list and records the draft; then redrafts it for a larger chart, then
    ' chooses another value in the combo sCombo.
    Private Shared Function GarmentDraft(sButton As String, sStyle As String, sCombo As String) As GarmentShot()
        Dim r(2) As GarmentShot
        GarmentSymbols("Classic", "FittingTop", "FittingTopBack", "FrontCrotch", "BackCrotch", "StraightKnee", "SpaWrap")
        tsRun(sGarmentDir, Sub()
                               GarmentChart(34, 26, 36)
                               ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0).Select()
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
                               Application.DoEvents()
                               Dim f As Form = Application.OpenForms(ElraDor.modGlobals.gsFormFlag)
                               Assert.True(f.Visible)
                               GarmentStyle(f, sStyle)
                               r(0) = GarmentShoot()
                               GarmentChart(42, 34, 44)
                               GarmentStyle(f, sStyle)
                               r(1) = GarmentShoot()
                               Dim sValue As String = GarmentCombo(f, sCombo)
                               r(2) = GarmentShoot()
                               r(2).Summary &= " [" & sValue & "]"
                           End Sub, tsStart.Evaluation, True)
        Return r
    End Function

    ' The checks every garment's draft must pass.
    Private Shared Sub GarmentCheck(r() As GarmentShot, sStyle As String, sFront As String, sBack As String, sWidth As String, sLabel As String)
        Assert.True(r(0).Entities > 20, "CAD1 holds " & r(0).Entities & " entities.")
        If sWidth <> "" Then Assert.True(r(1).Width > r(0).Width + 1, "A larger chart gave width " & r(1).Width & " against " & r(0).Width)
        Assert.Contains(sFront, r(0).Front)
        If sBack <> "" Then Assert.Contains(sBack, r(0).Back)
        Assert.Contains("Style Summary: " & sStyle, r(0).Summary)
        If sWidth <> "" Then Assert.Contains("Style: " & sStyle, r(0).Summary)
        Assert.Contains("Chart: Sample Measurements", r(0).Summary)
        If sWidth <> "" Then Assert.True(r(1).Dimensions.Contains(sWidth), r(1).Dimensions)
        Dim sValue As String = r(2).Summary.Substring(r(2).Summary.LastIndexOf("["c)).Trim("["c, "]"c)
        If sLabel <> "" Then Assert.Contains(sLabel & ": " & sValue & " ", r(2).Summary)
        Assert.NotEqual(r(1).Points, r(2).Points)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    <Fact>
    Public Sub GarmentTopsDraftFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnBlouses", "Classic", "cmbHipEase")
        ' Chest 42 with the fit default's 2 of ease.
        GarmentCheck(r, "Classic", "Classic", "Classic", "Total Chest Width: 44", "Hip Ease")
    End Sub

    <Fact>
    Public Sub GarmentFitTopDraftsFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnFitGarments", "Fitting Top", "cmbHipEase")
        GarmentCheck(r, "Fitting Top", "FittingTop", "FittingTopBack", "Total Chest Width: 44", "Hip Ease")
    End Sub

    <Fact>
    Public Sub GarmentDressDraftsFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnDresses", "Classic", "cmbChestEase")
        GarmentCheck(r, "Classic", "Classic", "Classic", "Total Chest Width: 44", "Chest Ease")
    End Sub

    <Fact>
    Public Sub GarmentJumpsuitDraftsFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnJumpsuits", "Classic", "cmbHipEase")
        GarmentCheck(r, "Classic", "FrontCrotch", "BackCrotch", "Total Hip Width: 46", "Hip Ease")
    End Sub

    <Fact>
    Public Sub GarmentPantsDraftFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnPants", "Classic", "cmbHipEase")
        GarmentCheck(r, "Classic", "FrontCrotch", "BackCrotch", "Total Hip Width: 46", "Hip Ease")
    End Sub

    <Fact>
    Public Sub GarmentSkirtDraftsFromChartStyleAndEase()
        Dim r() As GarmentShot = GarmentDraft("btnSkirts", "Classic", "cmbHipEase")
        GarmentCheck(r, "Classic", "StraightKnee", "StraightKnee", "Total Hip Width: 46", "Hip Ease")
    End Sub

    <Fact>
    Public Sub GarmentAccessoryDraftsFromChartStyleAndLength()
        Dim r() As GarmentShot = GarmentDraft("btnAccessories", "Bath Wrap", "cmbLength")
        GarmentCheck(r, "Bath Wrap", "SpaWrap", "", "", "")
    End Sub

    ' The seam allowance drafted round each pants piece follows its outline: every point of the
    ' lines in the seam colour on the piece's layer lies near the piece's own lines, within the
    ' allowance and the hem's width (the hem allowance is drawn in that colour too, out to the seam
    ' allowance at its sides); none cuts across the piece.
    <Fact>
    Public Sub GarmentPantsSeamLinesFollowEachPiece()
        Dim lstFar As New List(Of String)
        GarmentSymbols("FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               GarmentChart(34, 26, 36)
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btnPants", True)(0), Button).PerformClick()
                               Application.DoEvents()
                               GarmentStyle(Application.OpenForms(ElraDor.modGlobals.gsFormFlag), "Classic")
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               Dim dReach As Double = ElraDor.modStructures.udtSetting.SeamAll + ElraDor.modStructures.udtSetting.HemWidth + 0.03
                               ' The front and the back.
                               For Each iLayer As Integer In {ElraDor.modLayerConstants.lyLFront, ElraDor.modLayerConstants.lyLBack}
                                   Dim lstPiece As New List(Of PointF), lstSeam As New List(Of PointF)
                                   Dim h As Long
                                   Dim ok As Boolean = cad.First(h)
                                   While ok
                                       If cad.GetLayer(h) = iLayer AndAlso (cad.GetKind(h) = ElraDor.modConstants.objLines OrElse cad.GetKind(h) = ElraDor.modConstants.objArcs) Then
                                           Dim r, g, b As Long, dLen, x0, y0, x, y As Double
                                           cad.GetColorRGB(h, r, g, b)
                                           Dim c As Color = ElraDor.modAAConvert.colSeams
                                           cad.EntityLength(h, dLen)
                                           cad.GetPoint(h, 0, x0, y0)
                                           ' Points 0.05 apart along the entity.
                                           Dim n As Integer = CInt(Math.Ceiling(dLen / 0.05))
                                           For i As Integer = 0 To n
                                               cad.LocatePointAlongAnEntity(h, x0, y0, dLen * i / Math.Max(1, n), x, y)
                                               If r = c.R AndAlso g = c.G AndAlso b = c.B Then lstSeam.Add(New PointF(x, y)) Else lstPiece.Add(New PointF(x, y))
                                           Next
                                       End If
                                       ok = cad.Next(h)
                                   End While
                                   Assert.NotEmpty(lstSeam)
                                   lstFar.AddRange(lstSeam.Where(Function(p) lstPiece.Min(Function(q) Math.Sqrt((p.X - q.X) ^ 2 + (p.Y - q.Y) ^ 2)) > dReach).Select(Function(p) iLayer & ": " & p.ToString()))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstFar)
    End Sub

    ' Opens the tops form from the home screen with the Classic style chosen, then runs a.
    Private Shared Sub GarmentTops(a As Action(Of Form), Optional lstShown As List(Of String) = Nothing)
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               GarmentChart(36, 28, 38)
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btnBlouses", True)(0), Button).PerformClick()
                               Application.DoEvents()
                               Dim f As Form = Application.OpenForms("frmBlouses")
                               GarmentStyle(f, "Classic")
                               a(f)
                           End Sub, tsStart.Evaluation, True, lstShown:=lstShown)
    End Sub

    <Fact>
    Public Sub GarmentTopsClosureOptionRedraws()
        Dim r(1) As GarmentShot
        GarmentTops(Sub(f)
                        r(0) = GarmentShoot()
                        tsClick(GarmentControl(Of CheckBox)(f, "optClosure4"))
                        r(1) = GarmentShoot()
                        Assert.Equal(4, ElraDor.modStructures.udtStyle.UClosure)
                    End Sub)
        Assert.Contains("Front Closure: No Closure", r(0).Summary)
        Assert.Contains("Front Closure: Double Breasted", r(1).Summary)
        Assert.NotEqual(r(0).Points, r(1).Points)
    End Sub

    <Fact>
    Public Sub GarmentTopsLengthComboRedraws()
        Dim r(1) As GarmentShot, sLength As String = "", dCb As Double
        GarmentTops(Sub(f)
                        dCb = ElraDor.modStructures.udtMeas.Cb
                        r(0) = GarmentShoot()
                        sLength = GarmentCombo(f, "cmbLength")
                        r(1) = GarmentShoot()
                    End Sub)
        ' The length is taken below the waist: the chart's center back length comes on top.
        Assert.Contains("Finished Cb/Hem Length: " & (CDbl(sLength) + dCb) & " ", r(1).Dimensions)
        Assert.True(r(1).Height > r(0).Height + 1, "The pattern kept its height " & r(0).Height)
    End Sub

    <Fact>
    Public Sub GarmentTopsTabsToolbarAndGarmentSwitch()
        Dim lstShown As New List(Of String)
        Dim r(2) As GarmentShot, rCap As GarmentShot = Nothing, iSleeveFlag As Integer, sSleeve As String = "", dCapEase As Double, bOverlay As Boolean, sSwitched As String = ""
        Dim sDefaults As String = IO.Path.Combine(sGarmentHtml, "PMDefaults.htm")
        If IO.File.Exists(sDefaults) Then IO.File.Delete(sDefaults)
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses)
                        r(0) = GarmentShoot()
                        frm.tabAll.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        frm.lstSleeveStyles.SelectedIndex = frm.lstSleeveStyles.Items.IndexOf("Set In")
                        tsClick(frm.lstSleeveStyles)
                        iSleeveFlag = ElraDor.modGlobals.giComponentFlag
                        r(1) = GarmentShoot()
                        sSleeve = ElraDor.modStructures.udtStyleText.SleeveStyle
                        frm.cmdCapUp.PerformClick()
                        dCapEase = ElraDor.modStructures.udtSetting.SleeveCapEase
                        rCap = GarmentShoot()
                        frm.tabAll.SelectedTabPageIndex = 0
                        frm.tabPatterns.SelectedTabPageIndex = 2
                        Application.DoEvents()
                        bOverlay = ElraDor.modStructures.udtGlobal.ShowSloper
                        frm.tbSloper.PerformClick()
                        Application.DoEvents()
                        bOverlay = bOverlay Xor ElraDor.modStructures.udtGlobal.ShowSloper
                        r(2) = GarmentShoot()
                        frm.tbSloper.PerformClick()
                        frm.tbZoomAll.PerformClick()
                        frm.tbDecimal.PerformClick()
                        frm.tbEase.PerformClick()
                        frm.btnDresses.PerformClick()
                        Application.DoEvents()
                        sSwitched = ElraDor.modGlobals.gsFormFlag & " " & Application.OpenForms("frmDresses").Visible
                    End Sub, lstShown)
        ' The sleeve tab draws the sleeve alone.
        Assert.Equal(3, iSleeveFlag)
        Assert.True(r(1).Entities > 0 AndAlso r(1).Width < r(0).Width, "The sleeve tab drew " & r(1).Entities & " entities " & r(1).Width & " wide.")
        Assert.Contains("Sleeve Style: " & sSleeve, r(1).Summary)
        Assert.Equal(0.1, dCapEase, 6)
        Assert.NotEqual(r(1).Points, rCap.Points)
        Assert.True(IO.File.Exists(sDefaults), "The fit defaults page was not written.")
        Assert.True(bOverlay)
        Assert.NotEqual(r(0).Entities, r(2).Entities)
        Assert.Contains("frmDecimal", lstShown)
        Assert.Contains("frmEase", lstShown)
        Assert.Equal("frmDresses True", sSwitched)
    End Sub

    <Fact>
    Public Sub GarmentFitPantsAndSkirtDraft()
        Dim r(1) As GarmentShot
        GarmentSymbols("FittingTop")
        tsRun(sGarmentDir, Sub()
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btnFitGarments", True)(0), Button).PerformClick()
                               Application.DoEvents()
                               Dim f As Form = Application.OpenForms("frmSlopers")
                               GarmentStyle(f, "Fitting Pants")
                               r(0) = GarmentShoot()
                               GarmentStyle(f, "Fitting Skirt")
                               r(1) = GarmentShoot()
                           End Sub, tsStart.Evaluation, True)
        Assert.Contains("Style: Fitting Pants", r(0).Summary)
        Assert.Contains("Style: Fitting Skirt", r(1).Summary)
        Assert.True(r(0).Entities > 20 AndAlso r(1).Entities > 10, r(0).Entities & " and " & r(1).Entities & " entities.")
        Assert.True(r(0).Height > r(1).Height + 10, "The pants are no longer than the skirt.")
    End Sub

    ' The Designer interface: each garment button of the home screen opens the designer, and Draft
    ' drafts the designer's style into the garment form (LoadSloperControls ... LoadAccessoriesControls)
    ' with the chart's girths. The designer's own garment menu switches the garment it designs.
    <Fact>
    Public Sub GarmentDesignerDraftsIntoEachGarmentForm()
        Dim lst As New List(Of String), r As New List(Of GarmentShot), sSwitched As String = ""
        GarmentSymbols("Classic", "FittingTop", "FittingTopBack", "FrontCrotch", "BackCrotch", "StraightKnee", "SpaWrap")
        tsRun(sGarmentDir, Sub()
                               GarmentChart(42, 34, 44)
                               ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
                               ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
                               For Each sButton As String In {"btnFitGarments", "btnBlouses", "btnDresses", "btnJumpsuits", "btnPants", "btnSkirts", "btnAccessories"}
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   Dim d As ElraDor.frmDesigner = ElraDor.My.MyProject.Forms.frmDesigner
                                   If sButton = "btnBlouses" Then
                                       d.btnDresses.PerformClick()
                                       sSwitched = ElraDor.modGlobals.giGarmentType & " " & d.Text
                                       d.btnBlouses.PerformClick()
                                   End If
                                   Dim sDesigner As String = d.Visible & " " & d.Text
                                   d.btnDraft.PerformClick()
                                   Application.DoEvents()
                                   lst.Add(sDesigner & ": " & ElraDor.modGlobals.gsFormFlag & " " & Application.OpenForms(ElraDor.modGlobals.gsFormFlag).Visible)
                                   r.Add(GarmentShoot())
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal({"True FitGarment - Designer: frmSlopers True", "True Top Designer: frmBlouses True", "True Dress - Designer: frmDresses True",
                      "True Jumpsuit - Designer: frmJumpsuits True", "True Pants - Designer: frmPants True", "True Skirt - Designer: frmSkirts True",
                      "True Accessories - Designer: frmAccessories True"}, lst)
        Assert.Equal("3 Dress Designer", sSwitched)
        Assert.Equal({"Fitting Top", "Classic", "Classic", "Classic", "Classic", "Classic", "Bath Wrap"}, r.Select(Function(x) x.Summary.Split({"Style Summary: "}, StringSplitOptions.None)(1).Trim()))
        Assert.All(r, Sub(x) Assert.True(x.Entities > 20, x.Entities & " entities in CAD1."))
        For i As Integer = 0 To 2
            Assert.Contains("Total Chest Width: 44 ", r(i).Dimensions)
        Next
        For i As Integer = 3 To 5
            Assert.Contains("Total Hip Width: 46 ", r(i).Dimensions)
        Next
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The neck and arm nudges (open for a scoop neckline), the front yoke check box, the collar and
    ' pocket tabs (each draws its component alone, the style tab the body again) and the summary
    ' and dimensions tabs, which write their page.
    <Fact>
    Public Sub GarmentTopsNudgesCheckBoxAndComponentTabs()
        Dim r As New Dictionary(Of String, GarmentShot), lstFlags As New List(Of Integer), lstPages As New List(Of Boolean)
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses)
                        frm.lstFNeckStyles.SelectedIndex = frm.lstFNeckStyles.Items.IndexOf("Scoop")
                        tsClick(frm.lstFNeckStyles)
                        r("Scoop") = GarmentShoot()
                        frm.seFNeckUpDown.Value = 0.5D
                        tsClick(frm.seFNeckUpDown)
                        r("Neck") = GarmentShoot()
                        frm.seFArmUpDown.Value = 0.5D
                        tsClick(frm.seFArmUpDown)
                        r("Arm") = GarmentShoot()
                        tsClick(frm.chkFYoke)
                        r("Yoke") = GarmentShoot()
                        For Each iTab As Integer In {3, 4, 0}
                            frm.tabAll.SelectedTabPageIndex = iTab
                            Application.DoEvents()
                            lstFlags.Add(ElraDor.modGlobals.giComponentFlag)
                            If iTab = 3 Then frm.lstCollarStyles.SelectedIndex = frm.lstCollarStyles.Items.IndexOf("Binding") : tsClick(frm.lstCollarStyles)
                            If iTab = 4 Then frm.cmbPocket1.SelectedIndex = frm.cmbPocket1.Properties.Items.IndexOf("Patch") : Application.DoEvents()
                            r("Tab" & iTab) = GarmentShoot()
                        Next
                        For Each iPage As Integer In {1, 3}
                            Dim sPage As String = IO.Path.Combine(sGarmentHtml, If(iPage = 1, "Summary.htm", "Dimensions.htm"))
                            IO.File.Delete(sPage)
                            frm.tabPatterns.SelectedTabPageIndex = iPage
                            Application.DoEvents()
                            lstPages.Add(IO.File.Exists(sPage))
                        Next
                    End Sub)
        Assert.Contains("Front Neckline: Scoop ", r("Scoop").Summary)
        Assert.Contains("Front Neckline Shape Up: 0.5 clicks", r("Neck").Summary)
        Assert.NotEqual(r("Scoop").Points, r("Neck").Points)
        Assert.Contains("Front Armhole Shape Up: 0.5 clicks", r("Arm").Summary)
        Assert.NotEqual(r("Neck").Points, r("Arm").Points)
        Assert.Contains("Front Yoke: Yes ", r("Yoke").Summary)
        Assert.True(r("Yoke").Entities > r("Arm").Entities, "The yoke added no pieces.")
        Assert.Equal({2, 4, 1}, lstFlags)
        Assert.True(r("Tab3").Entities > 0 AndAlso r("Tab3").Width < r("Yoke").Width, "The collar tab drew " & r("Tab3").Entities & " entities " & r("Tab3").Width & " wide.")
        Assert.Contains("Collar Style: Binding ", r("Tab3").Summary)
        Assert.Contains("Pocket 1: Patch ", r("Tab4").Summary)
        Assert.True(r("Tab4").Entities > 0 AndAlso r("Tab4").Width < r("Yoke").Width / 2, "The pocket tab drew " & r("Tab4").Entities & " entities " & r("Tab4").Width & " wide.")
        Assert.Equal(r("Yoke").Entities, r("Tab0").Entities)
        Assert.Equal({True, True}, lstPages)
    End Sub

    <Fact>
    Public Sub GarmentPantsCrotchNudgeRedraws()
        Dim r(1) As GarmentShot
        GarmentSymbols("FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btnPants", True)(0), Button).PerformClick()
                               Application.DoEvents()
                               Dim f As ElraDor.frmPants = Application.OpenForms("frmPants")
                               GarmentStyle(f, "Classic")
                               r(0) = GarmentShoot()
                               f.seFPantUpDown.Value = 0.5D
                               tsClick(f.seFPantUpDown)
                               r(1) = GarmentShoot()
                           End Sub, tsStart.Evaluation, True)
        Assert.DoesNotContain("Front Crotch Shape", r(0).Summary)
        Assert.Contains("Front Crotch Shape Up: 0.5 clicks", r(1).Summary)
        Assert.NotEqual(r(0).Points, r(1).Points)
    End Sub

    ' The toolbar's zoom window (two corners clicked in the pattern) and zoom all.
    <Fact>
    Public Sub GarmentTopsZoomWindowAndZoomAll()
        Dim dWin(1)() As Double, r As GarmentShot = Nothing
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses)
                        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                        r = GarmentShoot()
                        frm.tbZoomWin.PerformClick()
                        For Each pt As Point In {New Point(cad.ClientSize.Width \ 4, cad.ClientSize.Height \ 4), New Point(cad.ClientSize.Width \ 2, cad.ClientSize.Height \ 2)}
                            For Each sEvent As String In {"OnMouseDown", "OnMouseUp"}
                                GetType(Control).GetMethod(sEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cad, New Object() {New MouseEventArgs(MouseButtons.Left, 1, pt.X, pt.Y, 0)})
                            Next
                        Next
                        For i As Integer = 0 To 1
                            If i = 1 Then frm.tbZoomAll.PerformClick()
                            dWin(i) = New Double(3) {}
                            cad.GetCurrentZoom(dWin(i)(0), dWin(i)(1), dWin(i)(2), dWin(i)(3))
                        Next
                    End Sub)
        Assert.True(dWin(0)(2) - dWin(0)(0) < r.Width / 2, "Zoom window kept a window " & (dWin(0)(2) - dWin(0)(0)) & " wide.")
        Assert.Equal(r.Width, dWin(1)(2) - dWin(1)(0), 6)
        Assert.Equal(r.Height, dWin(1)(3) - dWin(1)(1), 6)
    End Sub

    ' Each other garment form as the home screen opens it: its summary, fit-defaults and dimensions
    ' tabs write their page, the toolbar's overlay redraws with the sloper, zoom all fits the
    ' pattern, the decimal and ease charts open, and its garment menu switches the garment.
    <Fact>
    Public Sub GarmentFormsTabsToolbarAndGarmentSwitch()
        Dim lstShown As New List(Of String), lst As New List(Of String)
        GarmentSymbols("Classic", "FittingTop", "FittingTopBack", "FrontCrotch", "BackCrotch", "StraightKnee", "SpaWrap")
        tsRun(sGarmentDir, Sub()
                               For Each sForm As String In {"FitGarments:frmSlopers", "Dresses:frmDresses", "Jumpsuits:frmJumpsuits", "Pants:frmPants", "Skirts:frmSkirts", "Accessories:frmAccessories"}
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btn" & sForm.Split(":"c)(0), True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   Dim f As Form = Application.OpenForms(sForm.Split(":"c)(1))
                                   Dim fnItem As Func(Of String, DevExpress.XtraBars.BarItem) = Function(n) CType(f.GetType().GetProperty(n, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f), DevExpress.XtraBars.BarItem)
                                   Dim tab As DevExpress.XtraTab.XtraTabControl = GarmentControl(Of DevExpress.XtraTab.XtraTabControl)(f, "tabPatterns")
                                   Dim sRow As String = f.Name & ":"
                                   For iPage As Integer = 1 To tab.TabPages.Count - 1
                                       Dim sPage As String = IO.Path.Combine(sGarmentHtml, {"", "Summary.htm", "PMDefaults.htm", "Dimensions.htm"}(iPage))
                                       IO.File.Delete(sPage)
                                       tab.SelectedTabPageIndex = iPage
                                       Application.DoEvents()
                                       sRow &= " " & IO.Path.GetFileNameWithoutExtension(sPage) & "=" & IO.File.Exists(sPage)
                                   Next
                                   tab.SelectedTabPageIndex = 0
                                   Dim r0 As GarmentShot = GarmentShoot(), bSloper As Boolean = ElraDor.modStructures.udtGlobal.ShowSloper
                                   fnItem("tbSloper").PerformClick()
                                   Application.DoEvents()
                                   Dim r1 As GarmentShot = GarmentShoot()
                                   sRow &= " overlay=" & (bSloper <> ElraDor.modStructures.udtGlobal.ShowSloper) & "/" & (r1.Entities > r0.Entities)
                                   fnItem("tbSloper").PerformClick()
                                   Application.DoEvents()
                                   Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD, d(3) As Double
                                   cad.ZoomInTool()
                                   fnItem("tbZoomAll").PerformClick()
                                   cad.GetCurrentZoom(d(0), d(1), d(2), d(3))
                                   Dim r2 As GarmentShot = GarmentShoot()
                                   sRow &= " zoomall=" & (Math.Abs(d(2) - d(0) - r2.Width) < 0.000001 AndAlso Math.Abs(d(3) - d(1) - r2.Height) < 0.000001)
                                   lstShown.Clear()
                                   fnItem("tbDecimal").PerformClick()
                                   fnItem("tbEase").PerformClick()
                                   sRow &= " " & String.Join(",", lstShown)
                                   fnItem(If(f.Name = "frmDresses", "btnBlouses", "btnDresses")).PerformClick()
                                   Application.DoEvents()
                                   sRow &= " switch=" & ElraDor.modGlobals.gsFormFlag & "/" & Application.OpenForms(ElraDor.modGlobals.gsFormFlag).Visible
                                   lst.Add(sRow)
                               Next
                           End Sub, tsStart.Evaluation, True, lstShown:=lstShown)
        ' The fit garments and accessories draw no sloper under them.
        Assert.Equal({"frmSlopers: Summary=True PMDefaults=True Dimensions=True overlay=True/False zoomall=True frmDecimal,frmEase switch=frmDresses/True",
                      "frmDresses: Summary=True PMDefaults=True Dimensions=True overlay=True/True zoomall=True frmDecimal,frmEase switch=frmBlouses/True",
                      "frmJumpsuits: Summary=True PMDefaults=True Dimensions=True overlay=True/True zoomall=True frmDecimal,frmEase switch=frmDresses/True",
                      "frmPants: Summary=True PMDefaults=True Dimensions=True overlay=True/True zoomall=True frmDecimal,frmEase switch=frmDresses/True",
                      "frmSkirts: Summary=True PMDefaults=True Dimensions=True overlay=True/True zoomall=True frmDecimal,frmEase switch=frmDresses/True",
                      "frmAccessories: Summary=True overlay=True/False zoomall=True frmDecimal,frmEase switch=frmDresses/True"}, lst)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' An option group and a check box of each other garment form redraw the pattern: the lower
    ' pockets (drawn from the dress's and the skirt's waist and hip), the fit garment's waist fit,
    ' the kick pleat and the gusset.
    <Fact>
    Public Sub GarmentFormsOptionAndCheckBoxRedraw()
        Dim lst As New List(Of String)
        GarmentSymbols("Classic", "FittingTop", "FittingTopBack", "FrontCrotch", "BackCrotch", "StraightKnee")
        tsRun(sGarmentDir, Sub()
                               For Each sCase As String In {"FitGarments:frmSlopers:0:optWaistFit3:", "Dresses:frmDresses:4:optLPocket9:", "Dresses:frmDresses:6::chkFKickPleat",
                                                            "Jumpsuits:frmJumpsuits:4:optLPocket9:", "Jumpsuits:frmJumpsuits:5::chkPantGusset", "Pants:frmPants:1:optLPocket3:",
                                                            "Pants:frmPants:0::chkPantGusset", "Skirts:frmSkirts:1:optLPocket9:"}
                                   Dim s() As String = sCase.Split(":"c)
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btn" & s(0), True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   Dim f As Form = Application.OpenForms(s(1))
                                   GarmentControl(Of DevExpress.XtraTab.XtraTabControl)(f, "tabAll").SelectedTabPageIndex = CInt(s(2))
                                   Application.DoEvents()
                                   Dim c As DevExpress.XtraEditors.CheckEdit = GarmentControl(Of DevExpress.XtraEditors.CheckEdit)(f, s(3) & s(4))
                                   Dim r0 As GarmentShot = GarmentShoot()
                                   tsClick(c)
                                   Dim r1 As GarmentShot = GarmentShoot()
                                   lst.Add(f.Name & " " & c.Name & " " & (r0.Points <> r1.Points) & If(c.Name.StartsWith("optLPocket"), " " & r1.Summary.Contains(": " & c.Text & " "), ""))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal({"frmSlopers optWaistFit3 True", "frmDresses optLPocket9 True True", "frmDresses chkFKickPleat True", "frmJumpsuits optLPocket9 True True",
                      "frmJumpsuits chkPantGusset True", "frmPants optLPocket3 True True", "frmPants chkPantGusset True", "frmSkirts optLPocket9 True True"}, lst)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The ends of the lines and arcs on layer iLayer drawn in the piece's colour c, the hem's or
    ' a fold's that meet no other end: where the outline is open (bWaist: only those within 1 of
    ' the piece's top, its waist, that lie on no marking line either, as a cut-on facing's centre
    ' front fold is drawn). bLeft: their points lie left of centre front (x 0), or the piece is
    ' mirrored.
    Private Shared Function GarmentOpenEnds(iLayer As Integer, c As Color, ByRef bLeft As Boolean, Optional bWaist As Boolean = False) As List(Of String)
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        Dim lstEnds As New List(Of PointF), lstMarks As New List(Of PointF())
        bLeft = True
        For Each h As Long In GarmentHandles(cad)
            Dim x, y As Double
            If cad.GetLayer(h) = iLayer AndAlso (cad.GetKind(h) = ElraDor.modConstants.objLines OrElse cad.GetKind(h) = ElraDor.modConstants.objArcs) AndAlso (GarmentInColour(cad, h, c) OrElse GarmentInColour(cad, h, ElraDor.modAAConvert.colHemline) OrElse GarmentInColour(cad, h, ElraDor.modAAConvert.colMirror)) Then
                Dim i As Integer = 0
                While cad.GetPoint(h, i, x, y)
                    bLeft = bLeft AndAlso x < 0.001
                    If i = 0 Then lstEnds.Add(New PointF(x, y))
                    i += 1
                End While
                cad.GetPoint(h, i - 1, x, y)
                lstEnds.Add(New PointF(x, y))
            ElseIf bWaist AndAlso cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, h, ElraDor.modAAConvert.colMarking) Then
                Dim x1, y1 As Double
                cad.GetPoint(h, 0, x, y) : cad.GetPoint(h, 1, x1, y1)
                lstMarks.Add({New PointF(x, y), New PointF(x1, y1)})
            End If
        Next
        Dim dTop As Double = If(bWaist AndAlso lstEnds.Count > 0, lstEnds.Max(Function(p) p.Y) - 1, Double.MinValue)
        Dim Apart = Function(p As PointF, q As PointF) Math.Sqrt((p.X - q.X) ^ 2 + (p.Y - q.Y) ^ 2)
        Return lstEnds.Where(Function(p) p.Y > dTop AndAlso lstEnds.Where(Function(q) Math.Abs(p.X - q.X) < 0.01 AndAlso Math.Abs(p.Y - q.Y) < 0.01).Count() < 2 AndAlso Not lstMarks.Any(Function(m) Apart(p, m(0)) + Apart(p, m(1)) - Apart(m(0), m(1)) < 0.01)).Select(Function(p) iLayer & ": " & p.ToString()).ToList()
    End Function

    ' Tops Classic: the front lies on the armhole's side of centre front, hip curve and hem
    ' included, and the front and back are closed, side seams from the underarm to the waist
    ' drawn.
    <Fact>
    Public Sub GarmentTopsClassicFrontAndBackAreWhole()
        Dim lstOpen As New List(Of String), bLeft, bBack As Boolean
        GarmentTops(Sub(f)
                        lstOpen.AddRange(GarmentOpenEnds(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront, bLeft))
                        lstOpen.AddRange(GarmentOpenEnds(ElraDor.modLayerConstants.lyUBack, ElraDor.modLayerConstants.colUBack, bBack))
                    End Sub)
        Assert.True(bLeft, "The front has points right of centre front.")
        Assert.Empty(lstOpen)
    End Sub

    ' The Skirts form's front hem depth list in the units chosen in Settings: 1 to 25 in inches,
    ' 2.5 to 61.5 in centimetres (the program started again after the choice was saved).
    <Fact>
    Public Sub GarmentSkirtListsReadInTheSettingsUnits()
        Dim lst As New List(Of String)
        GarmentSymbols("StraightKnee")
        For Each bCm As Boolean In {False, True}
            tsRun(sGarmentDir, Sub()
                                   Dim F = ElraDor.My.MyProject.Forms
                                   If bCm Then
                                       F.frmWelcome.btnSettings.PerformClick()
                                       tsClick(F.frmSettings.optUnits1)
                                       F.frmSettings.btnSave.PerformClick()
                                       F.frmSettings.btnDone.PerformClick()
                                   End If
                                   F.frmWelcome.btnSkirts.PerformClick()
                                   Application.DoEvents()
                                   Dim items = F.frmSkirts.cmbFHemDepth.Properties.Items
                                   lst.Add(items(0) & " to " & items(items.Count - 1))
                               End Sub, tsStart.Evaluation, True)
        Next
        Assert.Equal({"1 to 25", "2.5 to 61.5"}, lst)
    End Sub

    ' The Designer as the home screen's garment button sButton opens it in the Designer interface.
    Private Shared Function GarmentDesigner(sButton As String) As ElraDor.frmDesigner
        ElraDor.modDefaultStructures.udtDefault.InterfaceStyle = ElraDor.modEnumerators.InterfaceType.Designer
        ElraDor.modStructures.udtGlobal.InterfaceStyle = 0
        CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
        Application.DoEvents()
        Return ElraDor.My.MyProject.Forms.frmDesigner
    End Function

    ' The Designer's dress: Sundress, a single-breasted closure, the Gored skirt and the Maxi
    ' length are recorded as they are picked and redraw the sketch (the Sundress's straight vee
    ' back, the gores' princess lines, the long skirt), and Draft drafts them.
    <Fact>
    Public Sub GarmentDesignerDressRecordsAndDraftsItsPicks()
        Dim lst As New List(Of String), r As GarmentShot = Nothing
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim d As ElraDor.frmDesigner = GarmentDesigner("btnDresses")
                               For Each sPick As String In {"Style:Sundress", "Front Closure:Single Breasted", "Dress Skirt Style:Gored", "Skirt Length:Maxi"}
                                   Dim s() As String = sPick.Split(":"c)
                                   For i As Integer = 1 To 30
                                       If d.galleryStyle.Gallery.Groups.Count > 0 AndAlso d.galleryStyle.Gallery.Groups(0).Caption = s(0) Then Exit For
                                       d.btnNext.PerformClick()
                                       Application.DoEvents()
                                   Next
                                   d.galleryStyle.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().First(Function(x) x.Caption = s(1)).PerformClick()
                                   lst.Add(String.Join(",", GarmentShoot().Front))
                               Next
                               Dim u = ElraDor.modStructures.udtStyle, t = ElraDor.modStructures.udtStyleText
                               lst.Add(u.UStyle & " " & t.UStyle & ", " & u.UClosure & " " & u.LClosure & " " & t.UClosure & ", " & u.LStyle & " " & t.LStyle & ", " & u.SkirtLenOption & " " & t.SkirtLenOption)
                               d.btnDraft.PerformClick()
                               Application.DoEvents()
                               r = GarmentShoot()
                           End Sub, tsStart.Evaluation, True)
        Assert.Contains("SundressBackVNeck", lst(0))
        Assert.Contains("PrincessShort", lst(2))
        Assert.Contains("StraightLong", lst(3))
        Assert.Equal("2 Sundress, 3 3 Single Breasted, 5 Gored, 4 Maxi", lst(4))
        For Each sLine As String In {"Style: Sundress ", "Front Closure: Single Breasted ", "Skirt Style: Gored ", "Skirt Length: Maxi "}
            Assert.Contains(sLine, r.Summary)
        Next
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' A top with the straight hem (the Classic's) keeps the closures its choices give: none front
    ' and back for the Classic, the surplice wrap for the Surplice neckline; none is forced to a
    ' zipper.
    <Fact>
    Public Sub GarmentTopsStraightHemKeepsItsClosures()
        Dim lst As New List(Of String), r As GarmentShot = Nothing
        GarmentTops(Sub(f)
                        Dim u = Function() ElraDor.modStructures.udtStyle.HemShape & " " & ElraDor.modStructures.udtStyle.UClosure & " " & ElraDor.modStructures.udtStyle.BClosure
                        lst.Add(u())
                        GarmentStyle(f, "Surplice", "lstFNeckStyles")
                        lst.Add(u())
                        r = GarmentShoot()
                    End Sub)
        Assert.Equal({"1 0 0", "1 12 0"}, lst)
        Assert.Contains("Front Closure: Surplice ", r.Summary)
    End Sub

    ' The Fitting Top's back hem runs straight across the back: no hem line runs from the back's
    ' unset hem point.
    <Fact>
    Public Sub GarmentFitTopHasNoStrayHemLine()
        Dim lstStray As New List(Of String)
        GarmentSymbols("FittingTop", "FittingTopBack")
        tsRun(sGarmentDir, Sub()
                               CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find("btnFitGarments", True)(0), Button).PerformClick()
                               Application.DoEvents()
                               GarmentStyle(Application.OpenForms("frmSlopers"), "Fitting Top")
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyUBack AndAlso GarmentIsHem(cad, k))
                                   Dim x0, y0, x1, y1 As Double
                                   cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                                   If Math.Abs(y0 - y1) > 0.01 OrElse Math.Abs(x0 - x1) < 1 Then lstStray.Add(x0 & "," & y0 & " " & x1 & "," & y1)
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstStray)
    End Sub

    ' The tops form's sleeve tab, sSleeve picked in its sleeve list.
    Private Shared Sub GarmentSleeve(f As Form, sSleeve As String)
        CType(f, ElraDor.frmBlouses).tabAll.SelectedTabPageIndex = 2
        Application.DoEvents()
        GarmentStyle(f, sSleeve, "lstSleeveStyles")
    End Sub

    ' The width of a level line, 0 for any other.
    Private Shared Function GarmentWidth(cad As CADEngine.NET.CADControl, h As Long) As Double
        Dim x0, y0, x1, y1 As Double
        cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
        Return If(Math.Abs(y0 - y1) < 0.001, Math.Abs(x1 - x0), 0)
    End Function

    ' A Fit/Flare sleeve with its straight hem: the lower sleeve (layer 120) meets the upper one
    ' (119) at an elbow seam as wide as the upper sleeve's; only a gathered hem widens it.
    <Fact>
    Public Sub GarmentTopsStraightHemSleeveKeepsItsElbow()
        Dim dElbow() As Double = Nothing, iHem As Integer
        GarmentTops(Sub(f)
                        GarmentSleeve(f, "Fit/Flare")
                        iHem = ElraDor.modStructures.udtStyle.SleeveHemShape
                        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                        dElbow = {ElraDor.modLayerConstants.lySleeve, ElraDor.modLayerConstants.lyUSleeve}.Select(Function(l) GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = l AndAlso cad.GetKind(h) = ElraDor.modConstants.objLines).Select(Function(h) GarmentWidth(cad, h)).Where(Function(w) w > 2).Min()).ToArray()
                    End Sub)
        Assert.Equal(1, iHem)
        Assert.Equal(dElbow(0), dElbow(1), 3)
    End Sub

    ' A set-in sleeve on an extended shoulder (a shoulder length above 3/8 gives armhole type 2):
    ' drafting the sleeve keeps the armhole type the shoulder gave it.
    <Fact>
    Public Sub GarmentTopsExtendedShoulderKeepsItsArmhole()
        Dim iArmhole As Integer
        GarmentTops(Sub(f)
                        GarmentSleeve(f, "Set In")
                        GarmentCombo(f, "cmbShoulderLength")
                        iArmhole = ElraDor.modStructures.udtStyle.ArmholeType
                    End Sub)
        Assert.Equal(2, iArmhole)
    End Sub

    ' A set-in sleeve drafted with centimetres chosen in Settings puts its cap notch (a quarter
    ' long marking) where the same sleeve in inches has it: the drawing is in inches either way.
    <Fact>
    Public Sub GarmentTopsSleeveCapNotchSameInCentimetres()
        Dim lst As New List(Of List(Of Double)), lstUnits As New List(Of Integer)
        GarmentSymbols("Classic")
        For Each bCm As Boolean In {False, True}
            tsRun(sGarmentDir, Sub()
                                   Dim F = ElraDor.My.MyProject.Forms
                                   If bCm Then
                                       F.frmWelcome.btnSettings.PerformClick()
                                       tsClick(F.frmSettings.optUnits1)
                                       F.frmSettings.btnSave.PerformClick()
                                       F.frmSettings.btnDone.PerformClick()
                                   End If
                                   GarmentChart(36, 28, 38)
                                   Dim f1 As Form = GarmentOpen(Of ElraDor.frmBlouses)("btnBlouses", "Classic")
                                   GarmentSleeve(f1, "Set In")
                                   lstUnits.Add(ElraDor.modStructures.udtGlobal.iUnits)
                                   Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                                   Dim lstX As New List(Of Double)
                                   For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetKind(k) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, k, ElraDor.modAAConvert.colMarking))
                                       Dim x0, y0, x1, y1 As Double
                                       cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                                       If Math.Abs(x0 - x1) < 0.001 AndAlso Math.Abs(Math.Abs(y0 - y1) - 0.25) < 0.001 Then lstX.Add(x0)
                                   Next
                                   lst.Add(lstX)
                               End Sub, tsStart.Evaluation, True)
        Next
        Assert.Equal({0, 1}, lstUnits)
        Assert.Equal(lst(0).Count, lst(1).Count)
        ' Inches round each side's ease first, centimetres only the result: 0.005 apart at most.
        For i As Integer = 0 To lst(0).Count - 1
            Assert.True(Math.Abs(lst(0)(i) - lst(1)(i)) < 0.005, "Marking at x " & lst(0)(i) & " in inches is at x " & lst(1)(i) & " in centimetres.")
        Next
    End Sub

    ' The entities of cad, in order.
    Private Shared Function GarmentHandles(cad As CADEngine.NET.CADControl) As List(Of Long)
        Dim lst As New List(Of Long), h As Long, ok As Boolean = cad.First(h)
        While ok
            lst.Add(h)
            ok = cad.Next(h)
        End While
        Return lst
    End Function

    Private Shared Function GarmentInColour(cad As CADEngine.NET.CADControl, h As Long, c As Color) As Boolean
        Dim r, g, b As Long
        cad.GetColorRGB(h, r, g, b)
        Return r = c.R AndAlso g = c.G AndAlso b = c.B
    End Function

    ' A line in the hem's colour.
    Private Shared Function GarmentIsHem(cad As CADEngine.NET.CADControl, h As Long) As Boolean
        Return cad.GetKind(h) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, h, ElraDor.modAAConvert.colHemline)
    End Function

    ' The layers of CAD1 that hold an entity that pick takes, in order.
    Private Shared Function GarmentLayers(pick As Func(Of CADEngine.NET.CADControl, Long, Boolean)) As String
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        Return String.Join(",", GarmentHandles(cad).Where(Function(h) pick(cad, h)).Select(Function(h) cad.GetLayer(h)).Distinct().OrderBy(Function(l) l))
    End Function

    ' A jumpsuit drafted after a top in the same session: its bodice's side hem is worked out
    ' from the jumpsuit's own lengths, not the top's, so no line runs above the front's neck
    ' point (and its seam allowance).
    <Fact>
    Public Sub GarmentJumpsuitAfterTopStaysBelowTheNeck()
        Dim lstHigh As New List(Of String)
        GarmentSymbols("Classic", "FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               For Each sButton As String In {"btnBlouses", "btnJumpsuits"}
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   GarmentStyle(Application.OpenForms(ElraDor.modGlobals.gsFormFlag), "Classic")
                               Next
                               lstHigh = GarmentAboveTheNeck()
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstHigh)
    End Sub

    ' The entities of CAD1 that reach more than 1 above the front's neck point.
    Private Shared Function GarmentAboveTheNeck() As List(Of String)
        Dim lstHigh As New List(Of String)
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        For Each h As Long In GarmentHandles(cad)
            Dim x0, y0, x1, y1 As Double
            If cad.GetEntityExtents(h, x0, y0, x1, y1) AndAlso y1 > ElraDor.modGlobals.gdpFNeckPt.Y + 1 Then lstHigh.Add(cad.GetLayer(h) & ": " & x0 & "," & y0 & " " & x1 & "," & y1)
        Next
        Return lstHigh
    End Function

    ' Each shipped wild style in the catalog's order, opened in one session as the catalog page's
    ' click opens it (GetStyleName, then Open): no error, the layers that hold a hem line, front
    ' and back for every garment whose form draws its hem (the dresses' bodices end at the waist
    ' seam, the palazzo's legs and the bath wrap have none), and after "/" those that hold an arc
    ' (the fitting top's sleeve cap on 119 among them); no line of the jumpsuit reaches
    ' above its neck (the classic jumpsuit's side dart turns over, and its mitred seam allowance
    ' corner stays near the piece). Each skirt, dress skirt (its tab) and pant leg piece is closed
    ' at its waist, and each length the form shows, chosen again, drafts the same pattern: the
    ' style was drafted at the length its row gives. The pants and skirts lists show each style.
    <Fact>
    Public Sub GarmentWildStylesDraftWhole()
        Dim lst As New List(Of String), lstHigh As New List(Of String), lstWaist As New List(Of String), lstLength As New List(Of String), lstList As New List(Of String)
        GarmentSymbols("Classic", "FittingTop", "FittingTopBack", "FrontCrotch", "BackCrotch", "StraightKnee", "SpaWrap")
        tsRun(sGarmentDir, Sub()
                               Dim F = ElraDor.My.MyProject.Forms
                               For Each sRow As String In tsRows(sGarmentDir, "JALTELIX7Styles.sdf", "SELECT StyleName, GarmentType FROM StyleOptions ORDER BY GarmentType, StyleName")
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   F.frmWelcome.btnWildStyles.PerformClick()
                                   Application.DoEvents()
                                   F.frmWildStyles.GetStyleName(sRow.Split("|"c)(0), CInt(sRow.Split("|"c)(1)))
                                   F.frmWildStyles.btnOpen.PerformClick()
                                   Application.DoEvents()
                                   lst.Add(sRow.Split("|"c)(0) & ": " & GarmentLayers(AddressOf GarmentIsHem) & " / " & GarmentLayers(Function(cad, h) cad.GetKind(h) = ElraDor.modConstants.objArcs))
                                   If sRow.EndsWith("|5") Then lstHigh.AddRange(GarmentAboveTheNeck())
                                   Dim frmOpen As Form = Application.OpenForms(ElraDor.modGlobals.gsFormFlag), bLeft As Boolean
                                   Dim tab As DevExpress.XtraTab.XtraTabControl = GarmentControl(Of DevExpress.XtraTab.XtraTabControl)(frmOpen, "tabAll")
                                   If sRow.EndsWith("|3") Then tab.SelectedTabPageIndex = 5 : Application.DoEvents()
                                   If sRow.EndsWith("|6") OrElse sRow.EndsWith("|8") Then lstList.Add(GarmentControl(Of DevExpress.XtraEditors.ImageListBoxControl)(frmOpen, "lstMainStyles").Text)
                                   Dim colLower() As Color = {ElraDor.modLayerConstants.colLFront, ElraDor.modLayerConstants.colLSFront, ElraDor.modLayerConstants.colLBack, ElraDor.modLayerConstants.colLSBack}
                                   For i As Integer = 0 To 3
                                       lstWaist.AddRange(GarmentOpenEnds({ElraDor.modLayerConstants.lyLFront, ElraDor.modLayerConstants.lyLSFront, ElraDor.modLayerConstants.lyLBack, ElraDor.modLayerConstants.lyLSBack}(i), colLower(i), bLeft, True).Select(Function(s) sRow & " " & s))
                                   Next
                                   For Each c As DevExpress.XtraEditors.CheckEdit In {"optSkirtLength", "optPantLength", "optSheathLength", "optSlvLength"}.SelectMany(Function(s) Enumerable.Range(1, 6).SelectMany(Function(i) frmOpen.Controls.Find(s & i, True))).OfType(Of DevExpress.XtraEditors.CheckEdit)().Where(Function(x) x.Checked).ToList()
                                       tab.SelectedTabPage = tab.TabPages.First(Function(p) p.Contains(c))
                                       Application.DoEvents()
                                       Dim dPoints As Double = GarmentShoot().Points
                                       tsClick(c)
                                       If GarmentShoot().Points <> dPoints Then lstLength.Add(sRow & " " & c.Text)
                                   Next
                                   tab.SelectedTabPageIndex = 0
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstWaist)
        Assert.Empty(lstLength)
        Assert.Equal({"Basic Fitting Pants: 108,112 / 108,112", "Basic Fitting Top: 100,104,119 / 100,104,119", "Classic Shirt: 100,104 / 100,104", "Raglan Tee: 100,104 / 100,104",
                      "Classic Sheath:  / 100,104", "Summer Sundress:  / 100,104", "Classic Jumpsuit: 108,112 / 100,104,108,112", "Classic Trousers: 108,112 / 108,112",
                      "Palazzo Pants:  / 108,112", "Classic Skirt: 108,112 / 108,112", "Six Gore Skirt: 109,112,113 / 129,139", "Bath Wrap:  / 100"}, lst)
        Assert.Empty(lstHigh)
        Assert.Equal({"Classic", "Palazzo", "Classic", "Gored"}, lstList)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Designer's Gored skirt with "6 Gores" picked in its Number of Gores gallery drafts its
    ' front, side front, back and side back gores, each with its hem, as the Classic form's 6 Gores
    ' code does.
    <Fact>
    Public Sub GarmentDesignerSixGoreSkirtDraftsItsGores()
        Dim sHem As String = "", sGroup As String = ""
        GarmentSymbols("Classic", "SkirtSymbols")
        tsRun(sGarmentDir, Sub()
                               Dim d As ElraDor.frmDesigner = GarmentDesigner("btnSkirts")
                               Dim Pick = Sub(sCaption As String) d.galleryStyle.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().First(Function(x) x.Caption = sCaption).PerformClick()
                               Pick("Gored")
                               For i As Integer = 1 To 20
                                   sGroup = d.galleryStyle.Gallery.Groups(0).Caption
                                   If sGroup = "Number of Gores" Then Exit For
                                   d.btnNext.PerformClick()
                                   Application.DoEvents()
                               Next
                               Pick("6 Gores")
                               d.btnDraft.PerformClick()
                               Application.DoEvents()
                               sHem = GarmentLayers(AddressOf GarmentIsHem)
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal("Number of Gores", sGroup)
        Assert.Equal("108,109,112,113", sHem)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Designer's pants with "Cuffs" picked in the hemline step and "Slash" in the integrated
    ' pocket step: both picks reach the style the pants form drafts (its hemline, shown on its
    ' button, and the pocket the form keeps while a style is loaded).
    <Fact>
    Public Sub GarmentDesignerPantsCuffsAndPocketReachTheStyle()
        Dim sStyle As String = ""
        GarmentSymbols("FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               Dim d As ElraDor.frmDesigner = GarmentDesigner("btnPants")
                               For i As Integer = 1 To 20
                                   d.galleryStyle.Gallery.Groups(0).Items.Cast(Of DevExpress.XtraBars.Ribbon.GalleryItem)().FirstOrDefault(Function(x) x.Caption = "Cuffs" OrElse x.Caption = "Slash")?.PerformClick()
                                   If Not d.btnNext.Enabled Then Exit For
                                   d.btnNext.PerformClick()
                                   Application.DoEvents()
                               Next
                               d.btnDraft.PerformClick()
                               Application.DoEvents()
                               sStyle = ElraDor.modGlobals.gsFormFlag & " " & ElraDor.modStructures.udtStyle.PantsHemline & " " & ElraDor.modStructures.udtStyleText.PantsHemline & " " & ElraDor.modStructures.udtStyle.LPocket & " " & ElraDor.My.MyProject.Forms.frmPants.optHem5.Checked
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal("frmPants 5 Cuffs 8 True", sStyle)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' Opens the garment form of type T from the home screen's button sButton and chooses the style
    ' sStyle in its style list.
    Private Shared Function GarmentOpen(Of T As Form)(sButton As String, sStyle As String) As T
        CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
        Application.DoEvents()
        Dim f As T = Application.OpenForms.OfType(Of T)().First()
        GarmentStyle(f, sStyle)
        Return f
    End Function

    ' The dress's Empire skirt and Drop Waist bodice take the hem points their lengths set: each
    ' hem line of the Empire skirt page has a length, and no line of the Drop Waist style page
    ' runs to the drawing's origin (an unset hem point).
    <Fact>
    Public Sub GarmentDressEmpireAndDropDraftWhole()
        Dim lstHem As New List(Of Double), sOrigin As String = Nothing
        Dim AtOrigin As Func(Of CADEngine.NET.CADControl, Long, Boolean) =
            Function(cad, h)
                Dim x, y As Double
                For i As Integer = 0 To 2
                    If cad.GetKind(h) <> ElraDor.modConstants.objText AndAlso cad.GetPoint(h, i, x, y) AndAlso Math.Abs(x) < 0.001 AndAlso Math.Abs(y) < 0.001 Then Return True
                Next
                Return False
            End Function
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               tsClick(f.optBodLength3)
                               f.tabAll.SelectedTabPageIndex = 5
                               Application.DoEvents()
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               For Each h As Long In GarmentHandles(cad).Where(Function(k) GarmentIsHem(cad, k))
                                   Dim dLen As Double
                                   cad.EntityLength(h, dLen)
                                   lstHem.Add(dLen)
                               Next
                               tsClick(f.optBodLength4)
                               f.tabAll.SelectedTabPageIndex = 0
                               Application.DoEvents()
                               sOrigin = GarmentLayers(AtOrigin)
                           End Sub, tsStart.Evaluation, True)
        Assert.NotEmpty(lstHem)
        Assert.All(lstHem, Sub(d) Assert.True(d > 1, "A hem line " & d & " long."))
        Assert.Equal("", sOrigin)
    End Sub

    ' The dress's raised waistline, chosen for the Midriff Waist bodice, is kept when the bodice
    ' is then made Empire Waist, whose list holds it too.
    <Fact>
    Public Sub GarmentDressRaisedWaistKeepsItsValue()
        Dim sRaise As String = Nothing, dRaise As Double
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               tsClick(f.optBodLength2)
                               sRaise = GarmentCombo(f, "cmbRaiseWaistline")
                               tsClick(f.optBodLength3)
                               dRaise = ElraDor.modStructures.udtSetting.RaiseWaist
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(CDbl(sRaise), dRaise)
    End Sub

    ' The Empire Waist dress's summary names the back waist style picked, not the front's.
    <Fact>
    Public Sub GarmentDressSummaryNamesItsBackWaistStyle()
        Dim sSummary As String = ""
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               tsClick(f.optBodLength3)
                               Assert.True(f.optBWaistStyle2.Enabled, "Pointed Up is not offered.")
                               tsClick(f.optBWaistStyle2)
                               sSummary = GarmentPage("Summary.htm")
                           End Sub, tsStart.Evaluation, True)
        Assert.Contains("Front Waist Style: Straight Back Waist Style: Pointed Up ", sSummary)
    End Sub

    ' The dress's Cowl neckline with a blousing, at Waist Length (the dress's cowl front) and at
    ' Midriff Waist with the style picked again (the peplum cowl front): the two halves, drawn
    ' either side of centre front, each take the blousing once, so their lowest points are level.
    <Fact>
    Public Sub GarmentDressCowlFrontHalvesEndLevel()
        Dim lstGap As New List(Of Double), sBlousing As String = Nothing
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               For Each bMidriff As Boolean In {False, True}
                                   If bMidriff Then tsClick(f.optBodLength2) : GarmentStyle(f, "Classic")
                                   GarmentStyle(f, "Cowl", "lstFNeckStyles")
                                   sBlousing = GarmentCombo(f, "cmbBlousing")
                                   Dim lstLeft As New List(Of Double), lstRight As New List(Of Double)
                                   For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyUFront AndAlso cad.GetKind(k) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, k, ElraDor.modLayerConstants.colUFront))
                                       For i As Integer = 0 To 1
                                           Dim x, y As Double
                                           cad.GetPoint(h, i, x, y)
                                           If x < -0.001 Then lstLeft.Add(y)
                                           If x > 0.001 Then lstRight.Add(y)
                                       Next
                                   Next
                                   lstGap.Add(lstLeft.Min() - lstRight.Min())
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.NotEqual("0", sBlousing)
        Assert.Equal({0.0, 0.0}, lstGap.Select(Function(d) Math.Round(d, 3)))
    End Sub

    ' The yoked Sundress at Drop Waist (its sheath back): the back side waist is placed from the
    ' chart's back waist (gdBackWaist), not from a waist never read.
    <Fact>
    Public Sub GarmentDressYokedSundressBackTakesItsWaist()
        Dim dBackWaist, dFront, dBack As Double
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Sundress")
                               f.chkFYoke.Checked = True
                               Application.DoEvents()
                               tsClick(f.optBodLength4)
                               Application.DoEvents()
                               dBackWaist = ElraDor.modGlobals.gdBackWaist
                               ElraDor.modDartCalculations.GetWaist(dFront, dBack)
                           End Sub, tsStart.Evaluation, True)
        Assert.True(dBack > 1, "The chart's back waist is " & dBack)
        Assert.Equal(dBack, dBackWaist, 3)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Raglan dress at Waist Length with a blousing of 2: the back's side seam ends level with
    ' the front's side waist and is as long as the front's, so the two sew together.
    <Fact>
    Public Sub GarmentDressRaglanBlousedSideSeamsMatch()
        Dim dFrontY, dBackY, dFrontSeam, dBackSeam As Double
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Raglan")
                               tsClick(f.optBodLength1)
                               f.cmbBlousing.SelectedIndex = f.cmbBlousing.Properties.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList().IndexOf("2")
                               Application.DoEvents()
                               Dim B As ElraDor.modStructures.Point2d = ElraDor.modGlobals.gdpBSideWaist, A As ElraDor.modStructures.Point2d = ElraDor.modGlobals.gdpBArmDepth
                               dFrontY = ElraDor.modGlobals.gdpFSideWaist.Y : dBackY = B.Y
                               dFrontSeam = ElraDor.modGlobals.gdFSideseamLength
                               dBackSeam = Math.Sqrt((A.X - B.X) ^ 2 + (A.Y - B.Y) ^ 2)
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(-2, dFrontY, 3)
        Assert.Equal(dFrontY, dBackY, 3)
        Assert.Equal(dFrontSeam, dBackSeam, 3)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Drop Waist dress's flared 10 gore skirt with a flare depth of 3: the centre side and side
    ' gores, front and back, are closed at the waist, each gore edge running down from the piece's
    ' own waist.
    <Fact>
    Public Sub GarmentDressDropFlaredTenGoresAreClosed()
        Dim lstOpen As New List(Of String)
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               tsClick(f.optBodLength4)
                               f.lstSkirtStyles.SelectedIndex = f.lstSkirtStyles.Items.IndexOf("Gored")
                               tsClick(f.lstSkirtStyles)
                               tsClick(f.optGores2)
                               tsClick(f.optHemSweep2)
                               f.cmbFlareDepth.SelectedIndex = f.cmbFlareDepth.Properties.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList().IndexOf("3")
                               f.tabAll.SelectedTabPageIndex = 5
                               Application.DoEvents()
                               Dim colPiece() As Color = {ElraDor.modLayerConstants.colLSFront, ElraDor.modLayerConstants.colLSSFront, ElraDor.modLayerConstants.colLSBack, ElraDor.modLayerConstants.colLSSBack}
                               Dim bLeft As Boolean
                               For i As Integer = 0 To 3
                                   lstOpen.AddRange(GarmentOpenEnds({ElraDor.modLayerConstants.lyLSFront, ElraDor.modLayerConstants.lyLSSFront, ElraDor.modLayerConstants.lyLSBack, ElraDor.modLayerConstants.lyLSSBack}(i), colPiece(i), bLeft, True))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstOpen)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Drop Waist dress's gored skirt with a cut-on train: the side back's train hem runs from
    ' the foot of the side's train drop (a vertical line half the train long) to the centre panel
    ' as an arc on the hem's circle, not as a straight chord.
    <Fact>
    Public Sub GarmentDressDropGoredTrainHemIsCurved()
        Dim lstChord As New List(Of String), iFeet As Integer
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmDresses = GarmentOpen(Of ElraDor.frmDresses)("btnDresses", "Classic")
                               tsClick(f.optBodLength4)
                               f.lstSkirtStyles.SelectedIndex = f.lstSkirtStyles.Items.IndexOf("Gored")
                               tsClick(f.lstSkirtStyles)
                               tsClick(f.optTrain1)
                               f.tabAll.SelectedTabPageIndex = 5
                               Application.DoEvents()
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               Dim dDrop As Double = ElraDor.modStructures.udtSetting.TrainLength / 2
                               Dim lstLines As List(Of Long) = GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyLSBack AndAlso cad.GetKind(k) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, k, ElraDor.modLayerConstants.colLSBack)).ToList()
                               For Each h As Long In lstLines
                                   Dim x0, y0, x1, y1 As Double
                                   cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                                   If Math.Abs(x0 - x1) > 0.0001 OrElse Math.Abs(Math.Abs(y0 - y1) - dDrop) > 0.0001 Then Continue For
                                   iFeet += 1
                                   Dim dFootX As Double = x0, dFootY As Double = Math.Min(y0, y1)
                                   For Each k As Long In lstLines
                                       Dim a0, b0, a1, b1 As Double
                                       cad.GetPoint(k, 0, a0, b0) : cad.GetPoint(k, 1, a1, b1)
                                       If Math.Abs(a0 - a1) < 0.0001 Then Continue For
                                       For Each p In {New PointF(a0, b0), New PointF(a1, b1)}
                                           If Math.Abs(p.X - dFootX) < 0.001 AndAlso Math.Abs(p.Y - dFootY) < 0.001 Then lstChord.Add(a0 & "," & b0 & " - " & a1 & "," & b1)
                                       Next
                                   Next
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.True(iFeet > 0, "No train drop on the side back.")
        Assert.Empty(lstChord)
    End Sub

    ' The front's rightmost point on layer 100, of its lines in the front's colour (bPiece) or of
    ' all its lines and arcs.
    Private Shared Function GarmentFrontRight(bPiece As Boolean) As Double
        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
        Dim dRight As Double = Double.MinValue
        For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyUFront AndAlso (cad.GetKind(k) = ElraDor.modConstants.objLines OrElse cad.GetKind(k) = ElraDor.modConstants.objArcs))
            Dim x0, y0, x1, y1 As Double
            If (Not bPiece OrElse GarmentInColour(cad, h, ElraDor.modLayerConstants.colUFront)) AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dRight = Math.Max(dRight, x1)
        Next
        Return dRight
    End Function

    ' The tops' front closures (on a Scoop neck): Front Zipper sets no extension past centre
    ' front, so the cut line keeps to the seam allowance there; Single Breasted the button
    ' overlap, half the button and a quarter lap for a button under 3/4.
    <Fact>
    Public Sub GarmentTopsFrontZipperAndSingleBreastedExtensions()
        Dim dZipper, dSingle, dButton, dSeam As Double
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses)
                        GarmentStyle(f, "Scoop", "lstFNeckStyles")
                        tsClick(frm.optClosure2)
                        dZipper = GarmentFrontRight(False)
                        tsClick(frm.optClosure3)
                        dSingle = GarmentFrontRight(True)
                        dButton = ElraDor.modStructures.udtSetting.ButtonWidth
                        dSeam = ElraDor.modStructures.udtSetting.SeamAll
                    End Sub)
        Assert.Equal(dSeam, dZipper, 3)
        Assert.True(dButton < 0.75)
        Assert.Equal(dButton / 2 + 0.25, dSingle, 3)
    End Sub

    ' A straight line across a piece in the piece's colour, front (108) or back (112).
    Private Shared Function GarmentIsLevel(cad As CADEngine.NET.CADControl, h As Long) As Boolean
        Return cad.GetKind(h) = ElraDor.modConstants.objLines AndAlso (GarmentInColour(cad, h, ElraDor.modLayerConstants.colLFront) OrElse GarmentInColour(cad, h, ElraDor.modLayerConstants.colLBack)) AndAlso
            GarmentWidth(cad, h) > 1
    End Function

    ' The Flared skirt with the Casing waist draws its casing, front and back: its top edge is
    ' the pieces' one straight line across in their own colour (the hem is an arc).
    <Fact>
    Public Sub GarmentSkirtFlaredDrawsItsCasing()
        Dim sCasing As String = Nothing
        GarmentSymbols("StraightKnee")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmSkirts = GarmentOpen(Of ElraDor.frmSkirts)("btnSkirts", "Classic")
                               tsClick(f.optHemSweep2)
                               tsClick(f.optWaist1)
                               sCasing = GarmentLayers(AddressOf GarmentIsLevel)
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal("108,112", sCasing)
    End Sub

    ' The Skirts form's overlay with a fit default that drops the centre front waist: the skirt
    ' drafted again draws the same overlay, its waist not widened by the earlier draft.
    <Fact>
    Public Sub GarmentSkirtSloperRedrawKeepsItsWaist()
        Dim lst As New List(Of Double)
        GarmentSymbols("StraightKnee")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmSkirts = GarmentOpen(Of ElraDor.frmSkirts)("btnSkirts", "Classic")
                               ElraDor.modDefaultStructures.udtShell.CfDrop = 1
                               If Not ElraDor.modStructures.udtGlobal.ShowSloper Then f.tbSloper.PerformClick() : Application.DoEvents()
                               For i As Integer = 1 To 2
                                   GarmentStyle(f, "Classic")
                                   lst.Add(GarmentShoot().Points)
                               Next
                               Assert.True(ElraDor.modStructures.udtGlobal.ShowSloper)
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(lst(0), lst(1), 6)
    End Sub

    ' A No Waistline jumpsuit's bodice ends at the waist where its legs begin: it draws no sheath
    ' skirt, so the only hem lines are the legs' hems, all at one height.
    <Fact>
    Public Sub GarmentJumpsuitNoWaistlineBodiceHasNoSkirt()
        Dim lstHem As New List(Of Double)
        GarmentSymbols("Classic", "FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmJumpsuits = GarmentOpen(Of ElraDor.frmJumpsuits)("btnJumpsuits", "Classic")
                               tsClick(f.optBodLength0)
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               For Each h As Long In GarmentHandles(cad).Where(Function(k) GarmentIsHem(cad, k))
                                   Dim x, y As Double
                                   cad.GetPoint(h, 0, x, y)
                                   lstHem.Add(Math.Round(y, 3))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Single(lstHem.Distinct())
    End Sub

    ' The Stretch Yoke skirt with the side box pleat: front and back are closed, their sides drawn
    ' from the lowered waist down to the pleat.
    <Fact>
    Public Sub GarmentSkirtStretchYokeBoxPleatIsWhole()
        Dim lstOpen As New List(Of String)
        GarmentSymbols("StraightKnee")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmSkirts = GarmentOpen(Of ElraDor.frmSkirts)("btnSkirts", "Classic")
                               ' The shipped styles hold no Stretch Yoke row: the style is set as its row sets it.
                               ElraDor.modStructures.udtStyleText.LStyle = "Stretch Yoke"
                               tsClick(f.chkSFPleat)
                               Assert.True(ElraDor.modStructures.udtStyle.SsBoxPleat)
                               Assert.Equal("Stretch Yoke", ElraDor.modStructures.udtStyleText.LStyle)
                               Dim bLeft As Boolean
                               lstOpen.AddRange(GarmentOpenEnds(ElraDor.modLayerConstants.lyLFront, ElraDor.modLayerConstants.colLFront, bLeft))
                               lstOpen.AddRange(GarmentOpenEnds(ElraDor.modLayerConstants.lyLBack, ElraDor.modLayerConstants.colLBack, bLeft))
                           End Sub, tsStart.Evaluation, True)
        Assert.Empty(lstOpen)
    End Sub

    ' The pants' waist fits: Fitted takes the fitted waist, Semi-Fitted one halfway to the hip and
    ' Unfitted the hip, so the front's waist (the casing's top edge) widens from one to the next.
    <Fact>
    Public Sub GarmentPantsWaistFitsWidenToTheHip()
        Dim lstWaist As New List(Of Double)
        GarmentSymbols("FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmPants = GarmentOpen(Of ElraDor.frmPants)("btnPants", "Classic")
                               For Each c As Control In {f.optWaistFit1, f.optWaistFit2, f.optWaistFit3}
                                   tsClick(c)
                                   Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                                   Dim lstLevel As New List(Of Double())
                                   For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyLFront AndAlso GarmentIsLevel(cad, k))
                                       Dim x0, y0 As Double
                                       cad.GetPoint(h, 0, x0, y0)
                                       lstLevel.Add({y0, GarmentWidth(cad, h)})
                                   Next
                                   lstWaist.Add(lstLevel.OrderBy(Function(a) a(0)).Last()(1))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.True(lstWaist(0) < lstWaist(1) AndAlso lstWaist(1) < lstWaist(2), String.Join(" ", lstWaist))
    End Sub

    ' The collars the collar dispatcher had no case for (Dress Shirt, Wing Tip,
    ' Pleated, Bow Tie, Square), each picked in the tops form's collar list, draw a closed collar
    ' piece.
    <Fact>
    Public Sub GarmentTopsEachCollarDrawsItsPiece()
        Dim lst As New List(Of String)
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses)
                        tsClick(frm.optClosure3)
                        frm.tabAll.SelectedTabPageIndex = 3
                        Application.DoEvents()
                        For Each sCollar As String In {"Dress Shirt", "Wing Tip", "Pleated", "Bow Tie", "Square"}
                            GarmentStyle(f, sCollar, "lstCollarStyles")
                            Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD, bLeft As Boolean
                            ' The ends on the centre back (x 0) meet its fold line.
                            lst.Add(sCollar & " " & ElraDor.modStructures.udtStyle.CollarStyle & " " & (GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = ElraDor.modLayerConstants.lyUCollar).Count() > 10) & String.Join(" ", GarmentOpenEnds(116, ElraDor.modLayerConstants.colUCollar, bLeft).Where(Function(e) Not e.Contains("{X=0,"))))
                        Next
                    End Sub)
        Assert.Equal({"Dress Shirt 50 True", "Wing Tip 41 True", "Pleated 40 True", "Bow Tie 42 True", "Square 43 True"}, lst)
    End Sub

    ' The tops' Sailor Inset collar on a Straight Vee neck: the inset piece's cut edges run square
    ' to its fold, the right edge upright as the left one is.
    <Fact>
    Public Sub GarmentTopsSailorInsetIsSquare()
        Dim lst As New List(Of String)
        GarmentTops(Sub(f)
                        GarmentStyle(f, "Straight Vee", "lstFNeckStyles")
                        CType(f, ElraDor.frmBlouses).tabAll.SelectedTabPageIndex = 3
                        Application.DoEvents()
                        GarmentStyle(f, "Sailor Inset", "lstCollarStyles")
                        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                        For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyLCollar AndAlso cad.GetKind(k) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, k, ElraDor.modLayerConstants.colLCollar))
                            Dim x0, y0, x1, y1 As Double
                            cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                            If Math.Abs(x0 - x1) > 0.001 AndAlso Math.Abs(y0 - y1) > 0.001 Then lst.Add(x0 & "," & y0 & " " & x1 & "," & y1)
                        Next
                    End Sub)
        Assert.Empty(lst)
    End Sub

    ' Tops Classic with the Vee Front neckline, drafted on the collar tab, draws its front facing
    ' down to the front's hem; a back hem extension chosen then leaves the front facing as it was.
    <Fact>
    Public Sub GarmentTopsFrontFacingKeepsToTheFrontHem()
        Dim lst As New List(Of Double)
        GarmentTops(Sub(f)
                        Dim frm As ElraDor.frmBlouses = CType(f, ElraDor.frmBlouses), cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                        GarmentStyle(f, "Vee Front", "lstFNeckStyles")
                        For Each bExtension As Boolean In {False, True}
                            If bExtension Then GarmentCombo(f, "cmbCbExtension") : frm.tabAll.SelectedTabPageIndex = 0 : Application.DoEvents()
                            frm.tabAll.SelectedTabPageIndex = 3
                            Application.DoEvents()
                            ' The facing's lowest point.
                            lst.Add(GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = ElraDor.modLayerConstants.lyFacingFront).Min(Function(h)
                                                                                                     Dim x0, y0, x1, y1 As Double
                                                                                                     cad.GetEntityExtents(h, x0, y0, x1, y1)
                                                                                                     Return y0
                                                                                                 End Function))
                        Next
                        Assert.True(ElraDor.modStructures.udtSetting.CbExtension > 0)
                    End Sub)
        Assert.Equal(lst(0), lst(1), 3)
    End Sub

    ' Tops Classic has no darts: a larger chest ease raises its back shoulder point as far as
    ' the front's, where the back's armhole and shoulder seam end.
    <Fact>
    Public Sub GarmentTopsNoDartBackShoulderRisesWithTheFront()
        Dim lst As New List(Of Double)
        GarmentTops(Sub(f)
                        Dim cmb As ComboBox = GarmentControl(Of ComboBox)(f, "cmbChestEase")
                        For Each i As Integer In {0, cmb.Items.Count - 1}
                            cmb.SelectedIndex = i
                            Application.DoEvents()
                            lst.Add(ElraDor.modGlobals.gdpFShldPt.Y - ElraDor.modGlobals.gdpBShldPt.Y)
                        Next
                        Assert.Equal(0, ElraDor.modStructures.udtStyle.FDarts)
                    End Sub)
        Assert.Equal(lst(0), lst(1), 3)
    End Sub

    ' The tops' Button Placket draws its placket: the fold one overlap (half the button
    ' and a quarter lap for a button under 3/4) past centre front, the cut edge three overlaps
    ' past, and the front closed at its centre-front hem corner.
    <Fact>
    Public Sub GarmentTopsButtonPlacketDrawsItsPlacket()
        Dim dEdge, dOverlap As Double, lstOpen As New List(Of String)
        GarmentTops(Sub(f)
                        tsClick(CType(f, ElraDor.frmBlouses).optClosure5)
                        dEdge = GarmentFrontRight(True)
                        dOverlap = ElraDor.modStructures.udtSetting.ButtonWidth / 2 + 0.25
                        Dim bLeft As Boolean
                        lstOpen = GarmentOpenEnds(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront, bLeft)
                    End Sub)
        Assert.Equal(3 * dOverlap, dEdge, 3)
        Assert.Empty(lstOpen)
    End Sub

    ' The tops' front darts draw closed fronts: the French dart its two legs across the
    ' split side seam, the Neckline and Center Front darts an armhole closed where the dart left it.
    <Fact>
    Public Sub GarmentTopsFrontDartsDraftClosed()
        Dim lstOpen As New List(Of String)
        GarmentTops(Sub(f)
                        For Each sDart As String In {"optFDarts2", "optFDarts6", "optFDarts7"}
                            tsClick(GarmentControl(Of Control)(f, sDart))
                            Dim bLeft As Boolean
                            lstOpen.AddRange(GarmentOpenEnds(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront, bLeft).Select(Function(s) sDart & " " & s))
                        Next
                    End Sub)
        Assert.Empty(lstOpen)
    End Sub

    ' The Vee Front neckline sets its wrap closure; another neckline chosen after it
    ' resets the closure (to Single Breasted, as the form shows), so the Scoop front is drawn
    ' closed, with no wrap front round it.
    <Fact>
    Public Sub GarmentTopsNecklineChangeResetsItsClosure()
        Dim lst As New List(Of String), lstOpen As New List(Of String)
        GarmentTops(Sub(f)
                        For Each sNeck As String In {"Vee Front", "Scoop"}
                            GarmentStyle(f, sNeck, "lstFNeckStyles")
                            lst.Add(sNeck & " " & ElraDor.modStructures.udtStyle.UClosure & " " & ElraDor.modStructures.udtStyleText.UClosure)
                        Next
                        Dim bLeft As Boolean
                        lstOpen = GarmentOpenEnds(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront, bLeft)
                    End Sub)
        Assert.Equal({"Vee Front 10 Vee Front", "Scoop 3 Single Breasted"}, lst)
        Assert.Empty(lstOpen)
    End Sub

    ' The Diagonal Keyhole neckline, listed behind the licence check (the program not in release
    ' mode), picked in the front neckline list: it takes its code, 43, and the front is drafted
    ' closed, its neckline drawn as the keyhole's two arcs where the Classic's has one.
    <Fact>
    Public Sub GarmentTopsDiagonalKeyholeDraftsClosed()
        Dim iNeck As Integer, lstArcs As New List(Of Integer), lstOpen As New List(Of String)
        GarmentTops(Sub(f)
                        Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD, bLeft As Boolean
                        ElraDor.modGlobals.gbReleaseMode = False
                        For Each sPick As String() In {({"Classic", "lstMainStyles"}), ({"Diagonal Keyhole", "lstFNeckStyles"})}
                            GarmentStyle(f, sPick(0), sPick(1))
                            lstArcs.Add(GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = ElraDor.modLayerConstants.lyUFront AndAlso cad.GetKind(h) = ElraDor.modConstants.objArcs AndAlso GarmentInColour(cad, h, ElraDor.modLayerConstants.colUFront)).Count())
                        Next
                        iNeck = ElraDor.modStructures.udtStyle.FNeckline
                        lstOpen = GarmentOpenEnds(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront, bLeft)
                    End Sub)
        Assert.Equal(43, iNeck)
        Assert.Equal(lstArcs(0) + 1, lstArcs(1))
        Assert.Empty(lstOpen)
    End Sub

    ' The Diagonal Keyhole neckline (listed behind the licence check) sets the Diagonal closure;
    ' Scoop chosen after it resets the closure, as the form shows, so the front is drawn with the
    ' Single Breasted overlap, not the diagonal one.
    <Fact>
    Public Sub GarmentTopsDiagonalClosureResetByNextNeckline()
        Dim lst As New List(Of String), dRight, dButton As Double
        GarmentTops(Sub(f)
                        ElraDor.modGlobals.gbReleaseMode = False
                        GarmentStyle(f, "Classic")
                        For Each sNeck As String In {"Diagonal Keyhole", "Scoop"}
                            GarmentStyle(f, sNeck, "lstFNeckStyles")
                            lst.Add(sNeck & " " & ElraDor.modStructures.udtStyle.UClosure & " " & ElraDor.modStructures.udtStyleText.UClosure)
                        Next
                        dRight = GarmentFrontRight(True)
                        dButton = ElraDor.modStructures.udtSetting.ButtonWidth
                    End Sub)
        Assert.Equal({"Diagonal Keyhole 11 Diagonal", "Scoop 3 Single Breasted"}, lst)
        Assert.Equal(dButton / 2 + 0.25, dRight, 3)
    End Sub

    ' The Halter jumpsuit, its plain front (no side dart) drafted after the Classic one: the side
    ' seam length that the back is drafted from is the Halter front's own, not the Classic's.
    <Fact>
    Public Sub GarmentJumpsuitHalterBackTakesItsFrontSideSeam()
        Dim lstSeam As New List(Of Double), iDarts As Integer, dSeam As Double
        GarmentSymbols("Classic", "FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               GarmentOpen(Of ElraDor.frmJumpsuits)("btnJumpsuits", "Halter")
                               iDarts = ElraDor.modStructures.udtStyle.FDarts
                               dSeam = ElraDor.modGlobals.gdFSideseamLength
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               For Each h As Long In GarmentHandles(cad).Where(Function(k) cad.GetLayer(k) = ElraDor.modLayerConstants.lyUFront AndAlso cad.GetKind(k) = ElraDor.modConstants.objLines AndAlso GarmentInColour(cad, k, ElraDor.modLayerConstants.colUFront))
                                   Dim x0, y0, x1, y1 As Double
                                   cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                                   If Math.Abs(Math.Min(y0, y1)) < 0.001 AndAlso Math.Max(y0, y1) > 1 Then lstSeam.Add(Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2))
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(0, iDarts)
        Assert.Single(lstSeam)
        Assert.Equal(lstSeam(0), dSeam, 3)
        Assert.False(IO.File.Exists(sGarmentError), "GeneralError logged an error.")
    End Sub

    ' The Strapped jumpsuit takes the front armhole level of the jumpsuit's fit defaults: its
    ' front strap point on the armhole rises with the armhole, as far as the level.
    <Fact>
    Public Sub GarmentJumpsuitStrappedFrontStrapFollowsItsArmhole()
        Dim lst As New List(Of Double)
        GarmentSymbols("Classic", "FrontCrotch", "BackCrotch")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmJumpsuits = GarmentOpen(Of ElraDor.frmJumpsuits)("btnJumpsuits", "Classic")
                               For Each d As Double In {0, 1}
                                   ElraDor.modDefaultStructures.udtDefault.FChestLevel = d
                                   GarmentStyle(f, "Strapped")
                                   lst.Add(ElraDor.modGlobals.gdpFArmscyeInt.Y)
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(lst(0) + 1, lst(1), 3)
    End Sub

    ' The Flounced skirt with a gathered flounce of 5 tiers: the back sketch places the gathered
    ' five-tier piece, as the front sketch does.
    <Fact>
    Public Sub GarmentSkirtFlouncedBackSketchTakesItsFlounce()
        Dim r As GarmentShot = Nothing
        GarmentSymbols("StraightKnee", "FiveTierGatheredKnee", "FiveTierKnee")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmSkirts = GarmentOpen(Of ElraDor.frmSkirts)("btnSkirts", "Classic")
                               ' The shipped styles hold no Flounced row: the style is set as its row sets it.
                               ElraDor.modStructures.udtStyleText.LStyle = "Flounced"
                               tsClick(f.optFlounce2)
                               tsClick(f.optTiers3)
                               r = GarmentShoot()
                           End Sub, tsStart.Evaluation, True)
        Assert.Contains("FiveTierGatheredKnee", r.Front)
        Assert.Equal(r.Front, r.Back)
    End Sub

    ' The dress and the top with the Inset panel on the side (the ruched side style): the
    ' dimensions page gives the front armhole as long as its two arcs, the front's from the
    ' shoulder down to the armhole point and the side panel's from there to the underarm notch.
    <Fact>
    Public Sub GarmentRuchedSideRecordsItsFrontArmhole()
        Dim lstArcs As New List(Of String), lstPage As New List(Of String)
        GarmentSymbols("Classic")
        tsRun(sGarmentDir, Sub()
                               For Each sButton As String In {"btnDresses", "btnBlouses"}
                                   ElraDor.modStartUp.ShowForm("frmWelcome")
                                   CType(ElraDor.My.MyProject.Forms.frmWelcome.Controls.Find(sButton, True)(0), Button).PerformClick()
                                   Application.DoEvents()
                                   Dim f As Form = Application.OpenForms(ElraDor.modGlobals.gsFormFlag)
                                   GarmentStyle(f, "Classic")
                                   tsClick(GarmentControl(Of Control)(f, "optPanel2"))
                                   tsClick(GarmentControl(Of Control)(f, "optInset2"))
                                   Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                                   ' An arc's first point, last point and length.
                                   Dim Arc = Function(h As Long)
                                                 Dim a(4) As Double
                                                 cad.GetPoint(h, 0, a(0), a(1)) : cad.GetPoint(h, 2, a(2), a(3)) : cad.EntityLength(h, a(4))
                                                 Return a
                                             End Function
                                   Dim Arcs = Function(iLayer As Integer, c As Color) GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = ElraDor.modConstants.objArcs AndAlso GarmentInColour(cad, h, c)).Select(Arc).ToList()
                                   ' The panel's front arc is its right one; the front's arc ends at its height, coming down.
                                   Dim aPanel() As Double = Arcs(ElraDor.modLayerConstants.lyUSFront, ElraDor.modLayerConstants.colUSFront).OrderBy(Function(a) a(0)).Last()
                                   Dim aFront() As Double = Arcs(ElraDor.modLayerConstants.lyUFront, ElraDor.modLayerConstants.colUFront).First(Function(a) Math.Abs(a(3) - aPanel(1)) < 0.001 AndAlso a(1) > a(3))
                                   lstArcs.Add(f.Name & " " & Math.Round(aFront(4) + aPanel(4), 1))
                                   lstPage.Add(f.Name & " " & Text.RegularExpressions.Regex.Match(GarmentPage("Dimensions.htm"), "Front Armhole Length: (\S+)").Groups(1).Value)
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(lstArcs, lstPage)
    End Sub

    ' The 10 gore skirt's side front gore with no placket: its side above the waist is a cut line
    ' alone, with no placket markings laid along it.
    <Fact>
    Public Sub GarmentSkirtTenGoreSideFrontHasNoPlacketMarks()
        Dim lstOnCut As New List(Of String), iClosure As Integer
        GarmentSymbols("StraightKnee")
        tsRun(sGarmentDir, Sub()
                               Dim f As ElraDor.frmSkirts = GarmentOpen(Of ElraDor.frmSkirts)("btnSkirts", "Gored")
                               tsClick(f.optGores2)
                               iClosure = ElraDor.modStructures.udtStyle.LClosure
                               Dim cad As CADEngine.NET.CADControl = ElraDor.modGlobals.gActiveCAD
                               Dim Ends = Function(h As Long)
                                              Dim x0, y0, x1, y1 As Double
                                              cad.GetPoint(h, 0, x0, y0) : cad.GetPoint(h, 1, x1, y1)
                                              Return {New PointF(x0, y0), New PointF(x1, y1)}
                                          End Function
                               Dim Apart = Function(p As PointF, q As PointF) Math.Sqrt((p.X - q.X) ^ 2 + (p.Y - q.Y) ^ 2)
                               Dim lstGore As List(Of Long) = GarmentHandles(cad).Where(Function(h) cad.GetLayer(h) = ElraDor.modLayerConstants.lyLSSFront AndAlso cad.GetKind(h) = ElraDor.modConstants.objLines).ToList()
                               For Each m As PointF() In lstGore.Where(Function(h) GarmentInColour(cad, h, ElraDor.modAAConvert.colMarking)).Select(Ends)
                                   For Each c As PointF() In lstGore.Where(Function(h) GarmentInColour(cad, h, ElraDor.modLayerConstants.colLSSFront)).Select(Ends)
                                       If m.All(Function(p) Apart(p, c(0)) + Apart(p, c(1)) - Apart(c(0), c(1)) < 0.001) Then lstOnCut.Add(m(0).ToString() & " " & m(1).ToString())
                                   Next
                               Next
                           End Sub, tsStart.Evaluation, True)
        Assert.Equal(0, iClosure)
        Assert.Empty(lstOnCut)
    End Sub

End Class
