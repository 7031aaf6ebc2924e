' Tests of the upgrade wizard's jobs. Each test works in a program folder of its own (a copy of the
' built program folder's databases), makes the old program's folder with an old-layout charts
' database, runs the wizard's own code from frmUpgrade's buttons and checks what landed.
Public Class UpgradeTests

    ' The columns of each table of an old (v5/v6) charts database: every column that one of the
    ' wizard's loaders reads.
    Private Shared ReadOnly OldTables As String() = {
        "Charts|FirstName LastName Units Chest Cb BWidth Neck Waist Hip CrotchLength Height Weight Cf FWidth FSlope BSlope BraSize Bicep Age BustRadius BustDepth BustPt BraBustPt BraBustCir BustMound BustCurve DateEntered ChartActive Photo1 Photo2 Photo3 Notes GeneralNotes CustomNotes Note1 Note2 Note3 Note4 Note5 Note6 Note7 Note8 Note9 Note10 NoteText1 NoteText2 NoteText3 NoteText4 NoteText5 NoteText6 NoteText7 NoteText8 NoteText9 NoteText10",
        "Clients|LastName FirstName Company Address1 Address2 City State Zip Country Email Title Phone Fax URL DateEntered ChartActive Notes Photo",
        "StyleOptions|StyleName GarmentType DateEntered WildStyle Active UStyle LStyle ULength LWaist FNeckline BNeckline UClosure LClosure NumFWaistDarts NumBWaistDarts NumFTorsoDarts NumBTorsoDarts FWaistPleats BWaistPleats FrontDarts BackDarts SFBoxPleat CfBoxPleat CbBoxPleat FWaistShape BWaistShape CrotchCut SkortPanel CollarStyle CollarStyleline CollarShawlType CollarNotchType CollarRollType SleeveStyle SleeveCuff SleevePlacket SleeveHemShape SleeveGodetStyle SleevePleat SleeveSeam SleeveRaglanStyle NumTiers NumGores SkirtWrapShape SkirtFlounce SleeveLengthOption SkirtLengthOption SheathLengthOption PantLengthOption PeplumStyle BeltFront BeltBack ArmholeType Styleline CbBackStyle InsetPleats NumPleats MidriffStyle BeltLoops KimonoStyle LPocket HemlineSweep HemlineTreatment FKickPleat BKickPleat FrontHemShape GodetStyle LegCut WildCut PantsHemline FrontView BackView Notes Description FYoke BYoke YokeStyle YokeSeam CollarBand WaistFit InsetPanel Ruching UYoke LYoke LDarts DartStyle SideseamShape Lining LeotardLegStyle Casing PantyStyle NursingStyle BraCupCut NumCupSeams LowerBraBand Mastectomy BraClosure BraCupShape UCupStyle BraBackStyle StrapStyle LeotardStyle CrotchPanel SideView Silhouette BClosure LapelStyle LapelShape SleeveDetachable Pocket1 Pocket2 Pocket3 Pocket4 Pocket5 Pocket6 Pocket7 Pocket8 TrainStyle TrainWaist TrainHemline LacingAdj DolmanSleeveStyle GloveStyle CorsetTabs PanelStyle KneePleat PantGusset SleeveGusset ShoulderPlacket LappedShoulder Footies SnapCrotch CasingStyle FDartShape BDartShape ShortDesc LayoutSaved",
        "StyleSettings|StyleName GarmentType BustCupAdj FNeckDepth BNeckDepth NeckWidth NeckPoint FinLength SktFinLength PantsFinLength SheathFinLength ShoulderHeight ShoulderLength ShoulderPoint FYokeDepth BYokeDepth ButtonWidth CollarSpread CollarPoint CollarWidth NotchDepth NotchAngle NotchWidth PeakDepth LapelWidth LapelAngle NotchPoint ArmDepth TummyAdj SleeveGathers SleeveHemCir SleeveLength SleeveCapHeight SleeveHemWidth SleeveElbowDepth SleeveElbowCir SleeveFlare SleeveCuffWidth SleeveCuffLength SleevePleatWidth SleeveCapEase CapDiff CfExtension CbExtension FDartPosition BDartPosition BTorsoDartPosition LFDartLength LBDartLength UFDartLength UBDartLength BShoulderDartLength FShoulderDart BustPtVert BustPtHorz DartOverride SideArmPoint SideWaistPoint SideHipPoint SsMove CfDrop CbDrop SsDrop PantCuffWidth PantHemCir KneeCir KneeDepth PantPanelWidth PantFlare SkirtYokeDepth SkirtGathers HemFlare Waistband PleatWidth KickPleatHeight HipShape LowWaist HipDepth FlareDepth StrapWidth GodetHeight RuffleWidth RuffleGathers FrontHemDepth BackHemDepth RaiseWaist Blousing ChestEase WaistEase HipEase CrotchEase SeamAll HemWidth FacingWidth CfWaistDepth CbWaistDepth BraHeight CrotchWidth StretchType YokeGathers CollarBandWidth FCrotchExt BCrotchExt FCrotchHeight BCrotchHeight FCrotchWidth BCrotchWidth LPocketHeight LPocketWidth UPocketHeight UPocketWidth UFlapHeight UFlapWidth PktOpen PktDepth PktBag FChestLevel FChestWidth BChestLevel BChestWidth FNeckHeight FNeckWidth BNeckHeight BNeckWidth FTorsoDartPosition FootLength ShirtFinLength CollarBandHeight BellyAdj LYokeDepth BTorsoDartPos ShoulderDartPos PantyStretch BraStretch0 BraStretch1 BraStretch2 BraStretch3 BraStretch4 BraCfWidth BraCfHeight BraCbHeight BraBand BraUnderarmHeight FStrapOffset BStrapOffset NeckSplit PantHemMove ShortsInseamLength GodetWidth TrainLength DartWidth CfLength",
        "StyleSettings2|StyleName GarmentType FChestLevel FChestWidth BChestLevel BChestWidth FNeckHeight FNeckWidth BNeckHeight BNeckWidth FCrotchExt BCrotchExt FCrotchHeight BCrotchHeight FCrotchWidth BCrotchWidth LPocketHeight LPocketWidth UPocketHeight UPocketWidth UFlapHeight UFlapWidth PktOpen PktDepth PktBag PktHeight1 PktWidth1 PktHeight2 PktWidth2 PktHeight3 PktWidth3 PktHeight4 PktWidth4 PktHeight5 PktWidth5 PktHeight6 PktWidth6 PktHeight7 PktWidth7 PktHeight8 PktWidth8 BraStretchType0 BraStretchType1 BraStretchType2 BraStretchType3 BraStretchType4 BraHeight BraCfWidth BraCfHeight BraCbHeight BraBand BraUnderarmHeight FStrapOffset BStrapOffset FStrapLength BStrapLength ADepth AHeight ADiameter ALength AWidth ACircum AOpenWidth AOpenHeight",
        "StyleText|StyleName GarmentType UStyle LStyle FNeckline BNeckline UClosure LClosure FrontDarts BackDarts LWaistline LPocket UPocket LFlap UFlap Collar CollarRollType CollarStyleline CollarNotchType CollarShawl ULength SkirtLength SheathLength PantLength FWaistStyle BWaistStyle FrontHemShape HemlineTreatment HemlineSweep GodetStyle InsetPleats PantLegCut SleeveStyle SleeveCuff SleeveLength SleeveGodetStyle SleevePlacket SleeveSeam SleevePleat SleeveHemShape SleeveRaglanStyle NumTiers NumGores SkirtWrapShape SkirtFlounce CrotchCut PantsHemline PeplumStyle MidriffStyle KimonoStyle WaistFit Stretch YokeStyle YokeSeam InsetPanel LDarts DartStyle FDartShape BDartShape WaistDart UYoke LYoke CbBackStyle Lining LeotardLegStyle Silhouette PantyStyle BraCupCut NumCupSeams LowerBraBand BraClosure BraCupShape UCupStyle BraBackStyle LeotardStyle BClosure Pocket1 Pocket2 Pocket3 Pocket4 Pocket5 Pocket6 Pocket7 Pocket8 LapelStyle LapelShape TrainStyle TrainWaist TrainHemline PanelStyle Styleline CorsetTabs StrapStyle PantyStretch BraStretch0 BraStretch1 BraStretch2 BraStretch3 BraStretch4",
        "Defaults|FirstName LastName GarmentType Seams Facing Hem ChestEase WaistEase HipEase CrotchEase ZeroEase SideArmPoint SideWaistPoint SideHipPoint ArmHoleDepth TummyAdj ShoulderLength ShoulderHeight ShoulderPoint SleeveHemWidth SleeveElbowDepth SleeveElbowCir SleeveFlare SleeveCuffWidth SleeveCuffLength SleeveCapHeight SleeveGathers SleeveHemCir FrontNeckDepth BackNeckDepth NeckPoint NeckWidth CollarWidth FLDart BLDart FUDart BUDart BShoulderDart DartOverride ShldBust BustApex FTorsoDarts BTorsoDarts FDarts FDartPosition BDartPosition BTorsoDartPosition UpperBackDart FinLength HemFlare HipDepth FlareDepth CfExtension CbExtension FChestLevel FChestWidth BChestLevel BChestWidth FNeckHeight FNeckWidth BNeckHeight BNeckWidth SSMove CfDrop CbDrop SsDrop FCrotchExt BCrotchExt FCrotchBreak BCrotchBreak BCrotchCurve FCrotchCurve WildCut WaistbandWidth LowWaist HipShape KneeDepth KneeWidth PantFlare InseamLength PantHemCir PantCrotchCut WaistFit PktOpen PktDepth PktBag FCrotchHeight BCrotchHeight FCrotchWidth BCrotchWidth SleeveShortLen SleeveShortHem SleeveElbowLen SleeveElbowHem SleeveThreeQtrLen SleeveThreeQtrHem SleeveWristLen SleeveWristHem SleeveLengthOption SheathShortLen SheathMiniLen SheathKneeLen SheathMidiLen SheathMaxiLen SheathFloorLen SheathLengthOption SkirtMiniLen SkirtKneeLen SkirtMidiLen SkirtMaxiLen SkirtFloorLen SkirtLengthOption PantsAnkle PantsAnkleHem PantsBermuda PantsBermudaHem PantsCapri PantsCapriHem PantsKnee PantsKneeHem PantsShorts PantsShortsHem PantLengthOption Notes FWaistDarts BWaistDarts SheathFinLength FTorsoDartPosition BellyAdj DartWidth CrotchWidth BraCupShape BraHeight BraCfWidth BraCfHeight BraCbHeight BraBand BraUnderarmHeight FStrapOffset BStrapOffset",
        "FitDefaults|FirstName LastName GarmentType ChestEase WaistEase HipEase CrotchEase SideArmPoint SideWaistPoint SideHipPoint ArmHoleDepth TummyAdj ShoulderHeight ShoulderPoint FNeckDepth BNeckDepth NeckPoint NeckWidth NeckSplit FLDart BLDart FUDart BUDart BShoulderDart DartOverride ShldBust BustApex FTorsoDarts BTorsoDarts FWaistDarts BWaistDarts FDartPosition BDartPosition BTorsoDartPosition UpperBackDart FChestLevel FChestWidth BChestLevel BChestWidth SSMove PantHemMove CfDrop CbDrop SsDrop FCrotchExt BCrotchExt WildCut HipDepth LowWaist HipShape FCrotchHeight BCrotchHeight FCrotchWidth BCrotchWidth FinLength SleeveLength SleeveHemCir KneeDepth KneeWidth PantLength PantHemCir Notes",
        "Layouts|LayoutName StyleName GarmentType Length Width TopSelvage BottomSelvage iSpreadType sSpreadType Swatch Fabric"}

    ' A blank 1x1 PNG, the picture files of the old folder.
    Private Shared ReadOnly Png As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAADUlEQVR42mNkYPhfDwAChwGA60e6kgAAAABJRU5ErkJggg==")

    ''' <summary>
    ''' Texts of the dialogs AnswerDialogs has answered, in the order shown; a message box adds only
    ''' the word MsgBox. NewSystem clears the list, so each test's assertions see only that test's
    ''' messages.
    ''' </summary>
    Private Shared ReadOnly lstShown As New List(Of String)
    ''' <summary>
    ''' The one action waiting for the next frmBrowse or frmHelp to open. RunModalAction takes it
    ''' and sets this back to Nothing, so a test sets it just before the click that opens the form.
    ''' </summary>
    Private Shared oOnModal As Action(Of Form)

#Region " The program's thread "
    ' The wizard's forms are default instances, so every test drives them from one thread.
    Private Shared oUi As System.Threading.Thread
    ''' <summary>
    ''' Queue of test bodies for the single UI thread; GetConsumingEnumerable blocks on it, so the
    ''' thread waits for the next body between tests instead of ending.
    ''' </summary>
    Private Shared ReadOnly oWork As New System.Collections.Concurrent.BlockingCollection(Of Action)

    ''' <summary>
    ''' Runs a test body on the shared UI thread and blocks the calling test thread until the body
    ''' ends. The SyncLock lets only the first caller create the thread, even when tests start at
    ''' once; every later call just queues. An exception from the body is rethrown here with its own
    ''' stack trace, and a body that runs past one minute fails the test with a TimeoutException.
    ''' </summary>
    Private Shared Sub OnUi(ByVal a As Action)
        SyncLock oWork
            If oUi Is Nothing Then
                ' The thread's loop runs the queued bodies one after another, so two test bodies
                ' never overlap on it.
                oUi = New System.Threading.Thread(Sub()
                                                      For Each w As Action In oWork.GetConsumingEnumerable()
                                                          w()
                                                      Next
                                                  End Sub)
                ' A background thread does not keep the test process alive once the tests end; STA
                ' is the apartment Windows Forms needs for its forms and dialogs.
                oUi.IsBackground = True
                oUi.SetApartmentState(System.Threading.ApartmentState.STA)
                oUi.Start()
            End If
        End SyncLock
        ' Both are captured by the queued body: exFail carries its exception back to this thread,
        ' and oDone tells this thread the body has finished.
        Dim exFail As Exception = Nothing
        Dim oDone As New System.Threading.ManualResetEventSlim()
        oWork.Add(Sub()
                      ' The timers are made inside the queued body so they belong to the UI
                      ' thread. Windows Forms timers tick only while that thread pumps messages,
                      ' in a modal form's loop or in Application.DoEvents, which is what lets them
                      ' answer a dialog while the wizard's click handler is still waiting on it.
                      Dim tDialogs As New Timer With {.Interval = 50}
                      Dim tModal As New Timer With {.Interval = 50}
                      AddHandler tDialogs.Tick, AddressOf AnswerDialogs
                      AddHandler tModal.Tick, AddressOf RunModalAction
                      Try
                          tDialogs.Start()
                          tModal.Start()
                          a()
                      Catch ex As Exception
                          exFail = ex
                      Finally
                          ' Disposing stops both timers, so no tick from this test fires while the
                          ' next queued body runs.
                          tDialogs.Dispose()
                          tModal.Dispose()
                          ' Set in Finally so the waiting test thread wakes on success and on
                          ' failure alike.
                          oDone.Set()
                      End Try
                  End Sub)
        If Not oDone.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The wizard did not come back.")
        If exFail IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFail).Throw()
    End Sub

    ' Answers every message the wizard shows: Yes where it asks, else OK; and keeps its text.
    Private Shared Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' The forms are copied to an array first because clicking a button or closing a form
        ' removes it from Application.OpenForms while the loop is still going.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim dlg As PMUpgradeWizard70.frmDialog = TryCast(f, PMUpgradeWizard70.frmDialog)
            If dlg IsNot Nothing AndAlso dlg.Visible Then
                lstShown.Add(dlg.lblInfo.Text)
                ' The text is stored before the click, since the click may close and dispose the
                ' dialog.
                If dlg.btn2.Visible Then dlg.btn2.PerformClick() Else dlg.btn0.PerformClick()
            ElseIf f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                lstShown.Add("MsgBox")
                f.Close()
            End If
        Next
    End Sub

    ' Hands the open frmBrowse or frmHelp to the test's action, once, from that form's own loop
    ' once it has loaded and waits for the user.
    Private Shared iSeen As Integer
    ''' <summary>
    ''' Runs on each 50 ms tick. With no action waiting, it resets the count so a later action
    ''' starts again from zero.
    ''' </summary>
    Private Shared Sub RunModalAction(ByVal sender As Object, ByVal e As EventArgs)
        If oOnModal Is Nothing Then
            iSeen = 0
            Exit Sub
        End If
        ' While a message box is open it waits, so AnswerDialogs closes that first and the action
        ' meets the browse or help form on its own.
        If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm") Then Exit Sub
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Visible AndAlso f.Enabled AndAlso (TypeOf f Is PMUpgradeWizard70.frmBrowse OrElse TypeOf f Is PMUpgradeWizard70.frmHelp) Then
                ' A visible, enabled browse or help form must be found on three ticks in all,
                ' about 150 ms at the 50 ms interval, before the action runs, giving a fresh form
                ' that long to finish loading.
                iSeen += 1
                If iSeen < 3 Then Exit Sub
                iSeen = 0
                ' The action is copied and the field cleared before it runs, so it fires once
                ' although the timer keeps ticking. BeginInvoke posts it to the form's message
                ' queue, so it runs after this tick returns, from the form's own loop and not
                ' inside the timer handler.
                Dim a As Action(Of Form) = oOnModal
                oOnModal = Nothing
                f.BeginInvoke(Sub() a(f))
                Exit Sub
            End If
        Next
    End Sub
#End Region

#Region " Folders and databases "
    ' A new folder whose path holds no digit: the wizard takes the old version from the digits of
    ' the old folder's path.
    Private Shared Function Fresh(ByVal sName As String) As String
        ' Each hexadecimal digit of a new GUID, 0 to 15, is added to the character code of g,
        ' giving letters g to v: 0 becomes g, a (10) becomes q, f (15) becomes v. The 32 letters
        ' keep each folder name unique without a digit.
        Dim sLetters As String = New String(Guid.NewGuid().ToString("N").Select(Function(c) ChrW(AscW("g"c) + Convert.ToInt32(c.ToString(), 16))).ToArray())
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "upgradetests", sName & sLetters)
        IO.Directory.CreateDirectory(sDir)
        Return sDir
    End Function

    ' The program folder with the databases the build made: the tests' own copy of it beside
    ' them, or else the built one above them.
    Private Shared Function ShippedProgram() As String
        ' Walks up from the test binaries' folder. At each level it tries the folder itself, then
        ' Program, then bin\Program, and returns the first that holds
        ' Databases\JALTELIX7Charts.sdf. Past the root, Parent is Nothing and the loop ends in the
        ' exception below.
        Dim d As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While d IsNot Nothing
            For Each s As String In {"", "Program", IO.Path.Combine("bin", "Program")}
                If IO.File.Exists(IO.Path.Combine(d.FullName, s, "Databases", "JALTELIX7Charts.sdf")) Then Return IO.Path.Combine(d.FullName, s)
            Next
            d = d.Parent
        End While
        Throw New InvalidOperationException("No program folder with Databases above " & AppDomain.CurrentDomain.BaseDirectory)
    End Function

    ' A program folder of the test's own for the edition, and the wizard's state as its start
    ' leaves it. Returns the folder to make the old program's folder in.
    Private Shared Function NewSystem(ByVal sProgram As String, ByVal iFlag As Integer) As String
        ' sRoot gets a fresh all-letter name; the old folder a test makes inside it carries the
        ' version digit.
        Dim sRoot As String = Fresh("run")
        Dim sSys As String = IO.Path.Combine(sRoot, "Program")
        IO.Directory.CreateDirectory(IO.Path.Combine(sSys, "Databases"))
        ' Only the files directly inside Databases are copied; this GetFiles call does not descend
        ' into subfolders.
        For Each s As String In IO.Directory.GetFiles(IO.Path.Combine(ShippedProgram(), "Databases"))
            IO.File.Copy(s, IO.Path.Combine(sSys, "Databases", IO.Path.GetFileName(s)))
        Next
        ' The build ships a JALTELIX7 charts database. Other editions get a copy of it under their
        ' own code, such as PMB7Charts.sdf for PMB7, which CheckCommon reads after the upgrade.
        If sProgram <> "JALTELIX7" Then IO.File.Copy(IO.Path.Combine(sSys, "Databases", "JALTELIX7Charts.sdf"), IO.Path.Combine(sSys, "Databases", sProgram & "Charts.sdf"))
        ' BackUp and Contents\HTML are made here because the wizard writes into them: the v6 test
        ' finds the old database under BackUp\Databases, and the help test reads
        ' Contents\HTML\Help.htm.
        IO.Directory.CreateDirectory(IO.Path.Combine(sSys, "BackUp"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sSys, "Contents", "HTML"))
        ' The wizard's paths and edition live in shared fields that outlive each test, so all of
        ' them are set again here. Program, ProgramFlag, ProgramTitle and SkinName are set as the
        ' program's start sets them, and iVersionFrom goes back to 0.
        PMUpgradeWizard70.modGlobals.gsSystemPath = sSys
        PMUpgradeWizard70.modGlobals.gsPMPath = ""
        PMUpgradeWizard70.modGlobals.gsChartsFrom = ""
        PMUpgradeWizard70.modGlobals.gsChartsTo = ""
        PMUpgradeWizard70.modStructures.udtGlobal.Program = sProgram
        PMUpgradeWizard70.modStructures.udtGlobal.ProgramFlag = iFlag
        PMUpgradeWizard70.modStructures.udtGlobal.ProgramTitle = "PatternMaster"
        PMUpgradeWizard70.modStructures.udtGlobal.SkinName = "Metropolis"
        PMUpgradeWizard70.modStructures.udtGlobal.iVersionFrom = 0
        ' Assigning Nothing to a My.Forms default instance disposes the form, so Wizard's next
        ' access makes a new frmUpgrade that loads with the values just set.
        PMUpgradeWizard70.My.MyProject.Forms.frmUpgrade = Nothing
        lstShown.Clear()
        ' The root, not Program, is returned, so each test's old folder sits beside the new
        ' program folder.
        Return sRoot
    End Function

    Private Shared Sub Run(ByVal cn As System.Data.SqlServerCe.SqlCeConnection, ByVal sSQL As String, ParamArray oValues() As Object)
        Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSQL, cn)
            For i As Integer = 0 To oValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, oValues(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' One row: column names and values in turn.
    Private Shared Sub Insert(ByVal cn As System.Data.SqlServerCe.SqlCeConnection, ByVal sTable As String, ParamArray oPairs() As Object)
        Dim sNames As New List(Of String)
        Dim oValues As New List(Of Object)
        ' oPairs holds name, value, name, value; an odd count makes oPairs(i + 1) go past the end.
        ' Insert(cn, "Clients", "FirstName", "Bea", "City", "Bath") gives the names FirstName and
        ' City and the values Bea and Bath.
        For i As Integer = 0 To oPairs.Length - 1 Step 2
            sNames.Add(CStr(oPairs(i)))
            oValues.Add(oPairs(i + 1))
        Next
        ' The placeholders follow the names' positions: the example above gives INSERT INTO
        ' Clients (FirstName, City) VALUES (@p0, @p1), which Run binds in the same order. Table
        ' and column names are pasted into the text; only the values are parameters.
        Run(cn, "INSERT INTO " & sTable & " (" & String.Join(", ", sNames) & ") VALUES (" & String.Join(", ", sNames.Select(Function(s, i) "@p" & i)) & ")", oValues.ToArray())
    End Sub

    ' The old charts database with two or more rows in each table; the second row of each leaves
    ' out an optional value. iType is the old garment type of the first style.
    Private Shared Sub MakeOldDb(ByVal sFile As String, ByVal iType As Integer)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sFile))
        IO.File.WriteAllBytes(sFile, New Byte() {})
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & sFile)
            cn.Open()
            For Each sTable As String In OldTables
                ' Each OldTables entry is the table name, a bar, then its column names separated
                ' by spaces. For example, "Layouts|LayoutName StyleName ..." becomes CREATE TABLE
                ' Layouts (LayoutName, StyleName, ...), with the columns listed without types.
                Dim a() As String = sTable.Split("|"c)
                Run(cn, "CREATE TABLE " & a(0) & " (" & String.Join(", ", a(1).Split(" "c)) & ")")
            Next
            ' Ann's chart fills the optional values. Its Photo1 names ANN.PNG, which MakeOldFolder
            ' writes under Charts\Photos and which CheckCommon expects as bytes in Image1Data;
            ' Bea's row below leaves all of these out.
            Insert(cn, "Charts", "FirstName", "Ann", "LastName", "Baker", "Units", 0, "Chest", 36.5, "Waist", 28.25, "Hip", 38, "Bicep", 11.5, "BraSize", "B", "Age", "12", "DateEntered", "01/02/2020", "ChartActive", 1, "CustomNotes", 0, "Photo1", "ANN.PNG", "Notes", "Fits well", "Note1", "Sleeve")
            Insert(cn, "Charts", "FirstName", "Bea", "LastName", "Clark", "Units", 1, "Chest", 40, "Waist", 32, "Hip", 42, "BraSize", "C", "Age", "30", "ChartActive", 0, "CustomNotes", 0)
            Insert(cn, "Clients", "FirstName", "Ann", "LastName", "Baker", "City", "Dover", "Email", "ann@example.com", "Phone", "555", "ChartActive", 1)
            Insert(cn, "Clients", "FirstName", "Bea", "LastName", "Clark", "City", "Bath", "ChartActive", 0)
            ' Only the first style takes iType; the second stays type 8 in every run. Its
            ' FrontView names KNITTOP.PNG under Summaries\Photos, which CheckCommon looks for in
            ' PM7Photos.sdf.
            Insert(cn, "StyleOptions", "StyleName", "Knit Top", "GarmentType", iType, "DateEntered", "03/04/2021", "WildStyle", 0, "Active", 1, "UStyle", 3, "LStyle", 1, "FrontView", "KNITTOP.PNG", "Description", "A knit top")
            Insert(cn, "StyleOptions", "StyleName", "Flared Skirt", "GarmentType", 8, "WildStyle", 0, "Active", 1, "UStyle", 1, "LStyle", 5)
            Insert(cn, "StyleSettings", "StyleName", "Knit Top", "GarmentType", iType, "FNeckDepth", 3.5, "NeckSplit", 0.5, "SeamAll", 0.625, "FrontHemDepth", 2, "BackHemDepth", 3, "PantHemMove", 0, "ShortsInseamLength", 0)
            Insert(cn, "StyleSettings", "StyleName", "Flared Skirt", "GarmentType", 8, "SeamAll", 0.5, "HemWidth", 1.25)
            Insert(cn, "StyleSettings2", "StyleName", "Knit Top", "GarmentType", iType, "FChestLevel", 7.5, "PktHeight1", 2)
            Insert(cn, "StyleSettings2", "StyleName", "Flared Skirt", "GarmentType", 8, "LPocketHeight", 6.5)
            Insert(cn, "StyleText", "StyleName", "Knit Top", "GarmentType", iType, "UStyle", "Tee", "LStyle", "None", "FNeckline", "Scoop")
            Insert(cn, "StyleText", "StyleName", "Flared Skirt", "GarmentType", 8, "UStyle", "None", "LStyle", "Flared")
            Insert(cn, "Defaults", "FirstName", "Ann", "LastName", "Baker", "GarmentType", iType, "Seams", 0.625, "Hem", 1.5, "ChestEase", 2, "ZeroEase", 0, "WildCut", 0, "Notes", "Design notes")
            ' This second Defaults row for Ann, with the last name Temp, must not be carried over:
            ' CheckCommon expects no Defaults row named Temp.
            Insert(cn, "Defaults", "FirstName", "Ann", "LastName", "Temp", "GarmentType", iType, "Seams", 9)
            Insert(cn, "Defaults", "FirstName", "Bea", "LastName", "Clark", "GarmentType", 8, "Seams", 0.5, "ChestEase", 3)
            Insert(cn, "FitDefaults", "FirstName", "Ann", "LastName", "Baker", "GarmentType", iType, "ChestEase", 2, "NeckSplit", 0.25, "PantHemMove", 0, "WildCut", 0, "FinLength", 20)
            Insert(cn, "FitDefaults", "FirstName", "Bea", "LastName", "Clark", "GarmentType", 8, "ChestEase", 3, "PantHemMove", 0, "WildCut", 0)
            ' Swatch names SW.PNG under Layouts\Images, which the v6 test expects as SwatchImage
            ' bytes; Skirt Layout leaves out Length and Swatch.
            Insert(cn, "Layouts", "LayoutName", "Top Layout", "StyleName", "Knit Top", "GarmentType", iType, "Length", 60, "Width", 45, "Swatch", "SW.PNG", "Fabric", "Jersey", "iSpreadType", 1, "sSpreadType", "Fold")
            Insert(cn, "Layouts", "LayoutName", "Skirt Layout", "StyleName", "Flared Skirt", "GarmentType", 8, "Width", 58, "Fabric", "Linen")
        End Using
    End Sub

    ' The old program folder: its charts database, the pictures it names and its pattern files.
    Private Shared Sub MakeOldFolder(ByVal sOld As String, ByVal sChartsFile As String, ByVal iType As Integer)
        ' The picture names here must match the names that the rows' Photo1, FrontView and Swatch
        ' columns give.
        MakeOldDb(IO.Path.Combine(sOld, "Databases", sChartsFile), iType)
        For Each s As String In {"Summaries/Photos/KNITTOP.PNG", "Charts/Photos/ANN.PNG", "Layouts/Images/SW.PNG", "Summaries/Images/Knit Top_Front.png"}
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.Combine(sOld, s)))
            IO.File.WriteAllBytes(IO.Path.Combine(sOld, s), Png)
        Next
        ' A summary and a pattern file, which CheckCommon expects copied into Summaries under the
        ' new type's folder and into Patterns\Tops of the new program.
        IO.File.WriteAllText(IO.Path.Combine(sOld, "Summaries", "Knit Top.pdf"), "summary")
        IO.Directory.CreateDirectory(IO.Path.Combine(sOld, "Patterns", "Tops"))
        IO.File.WriteAllText(IO.Path.Combine(sOld, "Patterns", "Tops", "Knit Top.las"), "pattern")
    End Sub

    ''' <summary>
    ''' Opens its own connection for each query, so each check reads the file as it stands at that
    ''' moment. ExecuteScalar returns the first column of the first row.
    ''' </summary>
    Private Shared Function Scalar(ByVal sFile As String, ByVal sSQL As String, ParamArray oValues() As Object) As Object
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & sFile)
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSQL, cn)
                For i As Integer = 0 To oValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, oValues(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Function Count(ByVal sFile As String, ByVal sTable As String, ByVal sWhere As String, ParamArray oValues() As Object) As Integer
        Return CInt(Scalar(sFile, "SELECT COUNT(*) FROM " & sTable & " WHERE " & sWhere, oValues))
    End Function
#End Region

#Region " Steps "
    Private Shared Function Wizard() As PMUpgradeWizard70.frmUpgrade
        ' The default instance is made on the first access after NewSystem cleared it. DoEvents
        ' lets the shown form finish its start and lets any pending timer ticks run.
        Dim f As PMUpgradeWizard70.frmUpgrade = PMUpgradeWizard70.My.MyProject.Forms.frmUpgrade
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Browse to the old folder and OK it, as the user does.
    Private Shared Sub Browse(ByVal sOld As String)
        ' The action is set before the click because the click opens frmBrowse, and the action
        ' must already be waiting when it does. RunModalAction then runs it from inside that
        ' form's loop.
        oOnModal = Sub(b)
                       PMUpgradeWizard70.modGlobals.gsPMPath = sOld
                       CType(b, PMUpgradeWizard70.frmBrowse).btnOK.PerformClick()
                   End Sub
        Wizard().btnBrowse.PerformClick()
    End Sub

    ' Upgrade pressed, and the answers given; no error message may come.
    Private Shared Sub Upgrade()
        Dim f As PMUpgradeWizard70.frmUpgrade = Wizard()
        Xunit.Assert.True(f.btnUpgrade.Enabled)
        f.btnUpgrade.PerformClick()
        ' The checks cover both a shown error and an error.txt left in gsSystemPath; the
        ' completion text shows that the run went to its end.
        Xunit.Assert.DoesNotContain(lstShown, Function(s) s.Contains("generated an error"))
        Xunit.Assert.False(IO.File.Exists(IO.Path.Combine(PMUpgradeWizard70.modGlobals.gsSystemPath, "error.txt")), "error.txt was written")
        Xunit.Assert.Contains(lstShown, Function(s) s.Contains("has been completed"))
    End Sub

    ' What every upgrade brings over: charts, clients, styles, defaults, pictures and files.
    Private Shared Sub CheckCommon(ByVal sSys As String, ByVal sProgram As String, ByVal iType As Integer, ByVal sFolder As String)
        ' The upgraded charts database is named after the edition code, the one NewSystem made for
        ' it.
        Dim sCharts As String = IO.Path.Combine(sSys, "Databases", sProgram & "Charts.sdf")
        Xunit.Assert.Equal(36.5, CDbl(Scalar(sCharts, "SELECT Chest FROM Charts WHERE FirstName = @p0 AND LastName = @p1", "Ann", "Baker")))
        Xunit.Assert.Equal("Fits well", CStr(Scalar(sCharts, "SELECT Notes FROM Charts WHERE FirstName = @p0", "Ann")))
        Xunit.Assert.Equal(40.0, CDbl(Scalar(sCharts, "SELECT Chest FROM Charts WHERE FirstName = @p0 AND LastName = @p1", "Bea", "Clark")))
        ' Ann's Photo1 names ANN.PNG, so her row must now hold that picture as bytes.
        Xunit.Assert.IsType(Of Byte())(Scalar(sCharts, "SELECT Image1Data FROM Charts WHERE FirstName = @p0", "Ann"))
        Xunit.Assert.Equal("Dover", CStr(Scalar(sCharts, "SELECT City FROM Clients WHERE FirstName = @p0 AND LastName = @p1", "Ann", "Baker")))
        Xunit.Assert.Equal(1, Count(sCharts, "Clients", "FirstName = @p0 AND LastName = @p1", "Bea", "Clark"))
        ' Styles are looked up by their new garment type, so these checks also show that the old
        ' type was mapped to iType.
        Xunit.Assert.Equal(3, CInt(Scalar(sCharts, "SELECT UStyle FROM StyleOptions WHERE StyleName = @p0 AND GarmentType = @p1", "Knit Top", iType)))
        Xunit.Assert.Equal(1, Count(sCharts, "StyleOptions", "StyleName = @p0", "Flared Skirt"))
        Xunit.Assert.Equal(0.625, CDbl(Scalar(sCharts, "SELECT SeamAll FROM StyleSettings WHERE StyleName = @p0 AND GarmentType = @p1", "Knit Top", iType)))
        Xunit.Assert.Equal(2, CInt(Scalar(sCharts, "SELECT FrontHemDepth FROM StyleSettings WHERE StyleName = @p0", "Knit Top")))
        Xunit.Assert.Equal(1, Count(sCharts, "StyleSettings", "StyleName = @p0", "Flared Skirt"))
        Xunit.Assert.Equal("Tee", CStr(Scalar(sCharts, "SELECT UStyle FROM StyleText WHERE StyleName = @p0 AND GarmentType = @p1", "Knit Top", iType)))
        Xunit.Assert.Equal(0.625, CDbl(Scalar(sCharts, "SELECT Seams FROM Defaults WHERE FirstName = @p0 AND LastName = @p1 AND GarmentType = @p2", "Ann", "Baker", iType)))
        Xunit.Assert.Equal(0, Count(sCharts, "Defaults", "LastName = @p0", "Temp"))
        Xunit.Assert.Equal(2.0, CDbl(Scalar(sCharts, "SELECT ChestEase FROM FitDefaults WHERE FirstName = @p0 AND LastName = @p1 AND GarmentType = @p2", "Ann", "Baker", iType)))
        Xunit.Assert.Equal(1, Count(sCharts, "FitDefaults", "FirstName = @p0 AND LastName = @p1", "Bea", "Clark"))
        ' The Knit Top front-view picture goes into StylePhotos of PM7Photos.sdf, keyed by style
        ' name and new type.
        Xunit.Assert.IsType(Of Byte())(Scalar(IO.Path.Combine(sSys, "Databases", "PM7Photos.sdf"), "SELECT Image1Data FROM StylePhotos WHERE StyleName = @p0 AND GarmentType = @p1", "Knit Top", iType))
        ' Summaries files land in the folder of the new garment type, while pattern files keep
        ' their old subfolder, Tops.
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "Summaries", sFolder, "Knit Top.pdf")))
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "Summaries", sFolder, "Images", "Knit Top_Front.png")))
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "Patterns", "Tops", "Knit Top.las")))
        Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "Charts", "Photos", "ANN.PNG")))
        ' The second row of each table leaves columns empty: its new row keeps them empty and takes
        ' none of the first row's values.
        Xunit.Assert.Equal(1, Count(sCharts, "Charts", "FirstName = @p0 AND COALESCE(Notes, '') = '' AND COALESCE(Photo1, '') = '' AND Image1Data IS NULL AND COALESCE(Bicep, 0) = 0", "Bea"))
        Xunit.Assert.Equal(1, Count(sCharts, "Clients", "FirstName = @p0 AND COALESCE(Email, '') = '' AND COALESCE(Phone, '') = ''", "Bea"))
        Xunit.Assert.Equal(1, Count(sCharts, "StyleOptions", "StyleName = @p0 AND COALESCE(FrontView, '') = '' AND COALESCE(Description, '') = ''", "Flared Skirt"))
        ' Flared Skirt names no front view, so it must get no StylePhotos row.
        Xunit.Assert.Equal(0, Count(IO.Path.Combine(sSys, "Databases", "PM7Photos.sdf"), "StylePhotos", "StyleName = @p0", "Flared Skirt"))
        Xunit.Assert.Equal(1, Count(sCharts, "StyleSettings", "StyleName = @p0 AND COALESCE(FNeckDepth, 0) = 0", "Flared Skirt"))
        ' The v5 upgrade of PMB loads no StyleSettings2.
        Xunit.Assert.Equal(If(sProgram = "PMB7", 0, 1), Count(sCharts, "StyleSettings2", "StyleName = @p0 AND COALESCE(FChestLevel, 0) = 0", "Flared Skirt"))
        Xunit.Assert.Equal(1, Count(sCharts, "StyleText", "StyleName = @p0 AND COALESCE(FNeckline, '') = ''", "Flared Skirt"))
        Xunit.Assert.Equal(1, Count(sCharts, "Defaults", "FirstName = @p0 AND COALESCE(Hem, 0) = 0 AND COALESCE(Notes, '') = ''", "Bea"))
        Xunit.Assert.Equal(1, Count(sCharts, "FitDefaults", "FirstName = @p0 AND COALESCE(NeckSplit, 0) = 0", "Bea"))
    End Sub
#End Region

    ' The old folders that the start looks for are Windows drive paths (C:\DorriNor6, then
    ' C:\DorriNor5), which no folder here answers; the wizard then shows no folder and leaves the
    ' choice to Browse, and Upgrade says that no file was found.
    <Xunit.Fact>
    Public Sub StartShowsTheWizardForTheEdition()
        OnUi(Sub()
                 NewSystem("JALTELIX7", 5)
                 Dim f As PMUpgradeWizard70.frmUpgrade = Wizard()
                 Xunit.Assert.True(f.Visible)
                 Xunit.Assert.Equal("", f.txtFolder.Text)
                 Xunit.Assert.True(f.btnUpgrade.Enabled)
                 f.btnUpgrade.PerformClick()
                 Xunit.Assert.Contains(lstShown, Function(s) s.Contains("A valid import file could not be found"))
                 ' The failed upgrade must leave the form enabled for another try.
                 Xunit.Assert.True(f.Enabled)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub BrowseChecksTheChartsFile()
        OnUi(Sub()
                 Dim sRoot As String = NewSystem("JALTELIX7", 5)
                 ' Both folder names end in 5; for JALTELIX7 such a folder must hold
                 ' Databases\JALTELIXCharts.sdf.
                 Dim sEmpty As String = IO.Path.Combine(sRoot, "Empty Knits5")
                 IO.Directory.CreateDirectory(sEmpty)
                 Dim sOld As String = IO.Path.Combine(sRoot, "Old Knits5")
                 MakeOldFolder(sOld, "JALTELIXCharts.sdf", 4)
                 Dim f As PMUpgradeWizard70.frmUpgrade = Wizard()
                 Dim iRoots As Integer = 0

                 ' A folder without the charts file: OK says so and Upgrade goes off.
                 oOnModal = Sub(b)
                                Dim fb As PMUpgradeWizard70.frmBrowse = CType(b, PMUpgradeWizard70.frmBrowse)
                                ' Read while the browse form is open, since the form is gone once
                                ' the click returns.
                                iRoots = fb.TreeView.Nodes.Count
                                PMUpgradeWizard70.modGlobals.gsPMPath = sEmpty
                                ' OK on the empty folder is refused with a message naming the
                                ' missing file, so Cancel is what closes the browse form here.
                                fb.btnOK.PerformClick()
                                fb.btnCancel.PerformClick()
                            End Sub
                 f.btnBrowse.PerformClick()
                 Xunit.Assert.Equal(3, iRoots)
                 ' The file name can only appear through a frmDialog text, since a message box
                 ' adds just the word MsgBox.
                 Xunit.Assert.Contains(lstShown, Function(s) s.Contains("JALTELIXCharts.sdf"))
                 Xunit.Assert.False(f.btnUpgrade.Enabled)

                 ' The folder that holds it: the wizard takes it.
                 Browse(sOld)
                 Xunit.Assert.Equal(sOld, f.txtFolder.Text)
                 Xunit.Assert.True(f.btnUpgrade.Enabled)
                 ' gsChartsFrom holds a connection string to the old charts file, joined with
                 ' backslashes.
                 Xunit.Assert.Equal("Data Source=" & sOld & "\Databases\JALTELIXCharts.sdf", PMUpgradeWizard70.modGlobals.gsChartsFrom)
             End Sub)
    End Sub

    ' A v5 folder under the 32-bit program files folder is taken as v5, though "(x86)" holds a
    ' 6; and a later Browse cancelled after a click on another folder leaves Upgrade on the folder
    ' shown.
    <Xunit.Fact>
    Public Sub UpgradeFromProgramFilesX86AfterACancelledBrowse()
        OnUi(Sub()
                 Dim sRoot As String = NewSystem("JALTELIX7", 5)
                 Dim sOld As String = IO.Path.Combine(sRoot, "Program Files (x86)", "DorriNor5")
                 MakeOldFolder(sOld, "JALTELIXCharts.sdf", 4)
                 Dim f As PMUpgradeWizard70.frmUpgrade = Wizard()
                 oOnModal = Sub(b)
                                Dim fb As PMUpgradeWizard70.frmBrowse = CType(b, PMUpgradeWizard70.frmBrowse)
                                PMUpgradeWizard70.modGlobals.gsPMPath = sOld
                                fb.btnOK.PerformClick()
                                ' A valid OK may already have closed and disposed the browse form;
                                ' Cancel runs only if the form is still there.
                                If Not fb.IsDisposed Then fb.btnCancel.PerformClick()
                            End Sub
                 f.btnBrowse.PerformClick()
                 Xunit.Assert.Equal(sOld, f.txtFolder.Text)

                 ' The second browse moves gsPMPath to sRoot, which has no Databases folder, and
                 ' then cancels; Upgrade can succeed only if the wizard still uses sOld.
                 oOnModal = Sub(b)
                                PMUpgradeWizard70.modGlobals.gsPMPath = sRoot
                                CType(b, PMUpgradeWizard70.frmBrowse).btnCancel.PerformClick()
                            End Sub
                 f.btnBrowse.PerformClick()
                 Upgrade()
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub HelpWritesAndShowsItsPage()
        OnUi(Sub()
                 NewSystem("JALTELIX7", 5)
                 Dim bShown As Boolean = False
                 ' The action only records which form opened and cancels it.
                 oOnModal = Sub(h)
                                bShown = TypeOf h Is PMUpgradeWizard70.frmHelp
                                CType(h, PMUpgradeWizard70.frmHelp).btnCancel.PerformClick()
                            End Sub
                 Wizard().btnHelp.PerformClick()
                 Xunit.Assert.True(bShown)
                 ' The page is written under the Contents\HTML folder that NewSystem made in the
                 ' test's own system folder.
                 Dim sPage As String = IO.Path.Combine(PMUpgradeWizard70.modGlobals.gsSystemPath, "Contents", "HTML", "Help.htm")
                 Xunit.Assert.Contains("PatternMaster Upgrade Wizard Help", IO.File.ReadAllText(sPage))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub UpgradeFromVersionSix()
        OnUi(Sub()
                 ' A version 6 folder for JALTELIX7 holds JALTELIX6Charts.sdf; its style type 2
                 ' stays 2 in v7 and is filed under Tops.
                 Dim sOld As String = IO.Path.Combine(NewSystem("JALTELIX7", 5), "DorriNor6")
                 MakeOldFolder(sOld, "JALTELIX6Charts.sdf", 2)
                 Browse(sOld)
                 Upgrade()
                 Dim sSys As String = PMUpgradeWizard70.modGlobals.gsSystemPath
                 Dim sCharts As String = IO.Path.Combine(sSys, "Databases", "JALTELIX7Charts.sdf")
                 CheckCommon(sSys, "JALTELIX7", 2, "Tops")
                 ' The old charts database is kept as a copy under BackUp\Databases of the new
                 ' system.
                 Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "BackUp", "Databases", "JALTELIX6Charts.sdf")))
                 ' The checks from here on cover what only this v6 run brings over: NeckSplit,
                 ' StyleSettings2 for both styles, and the layouts with their swatch picture.
                 Xunit.Assert.Equal(0.5, CDbl(Scalar(sCharts, "SELECT NeckSplit FROM StyleSettings WHERE StyleName = @p0", "Knit Top")))
                 Xunit.Assert.Equal(7.5, CDbl(Scalar(sCharts, "SELECT FChestLevel FROM StyleSettings2 WHERE StyleName = @p0 AND GarmentType = 2", "Knit Top")))
                 Xunit.Assert.Equal(6.5, CDbl(Scalar(sCharts, "SELECT LPocketHeight FROM StyleSettings2 WHERE StyleName = @p0", "Flared Skirt")))
                 Xunit.Assert.Equal(45.0, CDbl(Scalar(sCharts, "SELECT Width FROM Layouts WHERE LayoutName = @p0", "Top Layout")))
                 Xunit.Assert.IsType(Of Byte())(Scalar(sCharts, "SELECT SwatchImage FROM Layouts WHERE LayoutName = @p0", "Top Layout"))
                 Xunit.Assert.Equal(1, Count(sCharts, "Layouts", "LayoutName = @p0 AND COALESCE(Length, 0) = 0 AND COALESCE(Swatch, '') = '' AND SwatchImage IS NULL", "Skirt Layout"))
                 Xunit.Assert.True(IO.File.Exists(IO.Path.Combine(sSys, "Layouts", "Images", "SW.PNG")))
             End Sub)
    End Sub

    ' One v5 edition each: its code and flag, its old folder and charts file, the old garment type
    ' of the first style, the type it becomes in v7 and that type's Summaries folder.
    <Xunit.Theory>
    <Xunit.InlineData("PMB7", 1, "PMBoutique5", "PMBCharts.sdf", 2, 2, "Blouses")>
    <Xunit.InlineData("PMC7", 2, "PMChildsPlay5", "PMCCharts.sdf", 7, 8, "Skirts")>
    <Xunit.InlineData("PMT7", 3, "PMTailorMade5", "PMTCharts.sdf", 3, 4, "Jackets")>
    <Xunit.InlineData("PMV7", 4, "PMCurves5", "PMVCharts.sdf", 2, 10, "Foundation")>
    <Xunit.InlineData("JALTELIX7", 5, "DorriNor5", "JALTELIXCharts.sdf", 4, 5, "Jumpsuits")>
    Public Sub UpgradeFromVersionFive(ByVal sProgram As String, ByVal iFlag As Integer, ByVal sFolder As String, ByVal sFile As String, ByVal iOldType As Integer, ByVal iNewType As Integer, ByVal sTypeFolder As String)
        OnUi(Sub()
                 ' Each case builds that edition's own system and old folder. For example, PMC7
                 ' uses PMChildsPlay5 with PMCCharts.sdf, where the Knit Top of old type 7 must
                 ' come out as type 8 with its summary under Skirts.
                 Dim sOld As String = IO.Path.Combine(NewSystem(sProgram, iFlag), sFolder)
                 MakeOldFolder(sOld, sFile, iOldType)
                 Browse(sOld)
                 Upgrade()
                 CheckCommon(PMUpgradeWizard70.modGlobals.gsSystemPath, sProgram, iNewType, sTypeFolder)
             End Sub)
    End Sub

    ' Every style row with a negative yoke style and seam is saved with 1 for each, not only the
    ' last row.
    <Xunit.Theory>
    <Xunit.InlineData("PMB7", 1, "PMBoutique5", "PMBCharts.sdf")>
    <Xunit.InlineData("JALTELIX7", 5, "DorriNor6", "JALTELIX6Charts.sdf")>
    Public Sub UpgradeSetsANegativeYokeOnEachStyle(ByVal sProgram As String, ByVal iFlag As Integer, ByVal sFolder As String, ByVal sFile As String)
        OnUi(Sub()
                 Dim sOld As String = IO.Path.Combine(NewSystem(sProgram, iFlag), sFolder)
                 MakeOldFolder(sOld, sFile, 2)
                 Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & IO.Path.Combine(sOld, "Databases", sFile))
                     cn.Open()
                     ' Knit Top is the first of the two StyleOptions rows, so the negative values
                     ' sit on a row that is not the last.
                     Run(cn, "UPDATE StyleOptions SET YokeStyle = -1, YokeSeam = -1 WHERE StyleName = @p0", "Knit Top")
                 End Using
                 Browse(sOld)
                 Upgrade()
                 Dim sCharts As String = IO.Path.Combine(PMUpgradeWizard70.modGlobals.gsSystemPath, "Databases", sProgram & "Charts.sdf")
                 Xunit.Assert.Equal(1, Count(sCharts, "StyleOptions", "StyleName = @p0 AND YokeStyle = 1 AND YokeSeam = 1", "Knit Top"))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ProgramStartsAndStays()
        ' This test starts the built program as a process of its own, so it does not go through
        ' OnUi.
        Dim sSys As String = IO.Path.Combine(Fresh("start"), "Program")
        Dim sShipped As String = ShippedProgram()
        ' Every file of the shipped folder, subfolders included, is copied, keeping its path
        ' relative to that folder.
        For Each s As String In IO.Directory.GetFiles(sShipped, "*", IO.SearchOption.AllDirectories)
            Dim sTo As String = IO.Path.Combine(sSys, s.Substring(sShipped.Length).TrimStart(IO.Path.DirectorySeparatorChar))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sTo))
            IO.File.Copy(s, sTo)
        Next
        ' The program is started through mono with the copied folder as its working directory; the
        ' path is quoted in case it holds spaces.
        Dim psi As New ProcessStartInfo("mono", """" & IO.Path.Combine(sSys, "PMUpgradeWizard70.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = sSys}
        Using p As Process = Process.Start(psi)
            ' The test passes only if the process is still running after eight seconds; it is then
            ' killed so it does not outlive the test.
            Dim bExited As Boolean = p.WaitForExit(8000)
            If Not bExited Then p.Kill()
            Xunit.Assert.False(bExited, "The wizard ended at start")
        End Using
        Xunit.Assert.False(IO.File.Exists(IO.Path.Combine(sSys, "error.txt")), "error.txt was written")
    End Sub

End Class
