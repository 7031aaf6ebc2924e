Partial Class frmJumpsuits
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmJumpsuits))
        Dim SlideFadeTransition2 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Me.grpSlvUnderarm.SuspendLayout()
        Me.XtraScrollableControl14.SuspendLayout()
        CType(Me.chkSleeveGusset.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optUnderarmSeam1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSlvSettings, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSlvSettings.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.cmbSleevePleatWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveFlare.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveElbow.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveElbowDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveHemWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveHemCir.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveCuffWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveCuffLength.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSleeveLength.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCollar.SuspendLayout()
        CType(Me.GroupControl30, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl30.SuspendLayout()
        CType(Me.lstCollarStyles, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl14, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl14.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.optCollarLine2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollarLine3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCollarLine1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCollarStyle, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCollarStyle.SuspendLayout()
        Me.XtraScrollableControl31.SuspendLayout()
        CType(Me.cmbCollarBandHeight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarBandWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCollarBand.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarSpread.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCollarPoints.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCollarRoll, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCollarRoll.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.optRollType4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRollType3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRollType2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRollType1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCollarShawlNotch, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCollarShawlNotch.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.cmbNotchDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optShawlNotchType3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optShawlNotchType2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNotchWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optShawlNotchType1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPocket.SuspendLayout()
        CType(Me.GroupControl18, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl18.SuspendLayout()
        Me.XtraScrollableControl61.SuspendLayout()
        CType(Me.cmbPktWidth1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktHeight5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktWidth6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPocket5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl33, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl33.SuspendLayout()
        Me.XtraScrollableControl32.SuspendLayout()
        CType(Me.optLPocket9.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket10.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket0.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLPocketHeight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktBag.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPktOpen.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLPocket4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPants.SuspendLayout()
        CType(Me.chkWildCut.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.optPStyle11.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle10.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle9.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        Me.XtraScrollableControl60.SuspendLayout()
        CType(Me.chkPantGusset.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCrotchCut3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCrotchCut2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCrotchCut1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl39, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl39.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optHem0.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHem1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cmbPointDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.cmbCuffWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGodetWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGodetHeight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRuffleGathers.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlounceWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        Me.XtraScrollableControl59.SuspendLayout()
        CType(Me.optPantLength5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPantLength1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLegCut1, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegCut1.SuspendLayout()
        Me.grpLegCut.SuspendLayout()
        CType(Me.optLegCut5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLegCut1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl40, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl40.SuspendLayout()
        Me.XtraScrollableControl39.SuspendLayout()
        CType(Me.optGodetStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGodetStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl49.SuspendLayout()
        CType(Me.cmbPantHemMove.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFlare.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKneeDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbKneeWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHemCir.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLength.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBCrotchExt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFCrotchExt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipShape.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        CType(Me.GroupControl8, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.seBNeckLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBNeckUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFNeckUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        Me.XtraScrollableControl48.SuspendLayout()
        CType(Me.seBArmLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmLeftRight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seBArmUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seFArmUpDown.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl13, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl13.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cmbStretch.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl47, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl47.SuspendLayout()
        Me.XtraScrollableControl46.SuspendLayout()
        CType(Me.cmbYokeGathers.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBYokeDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFYokeDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl44, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl44.SuspendLayout()
        Me.XtraScrollableControl43.SuspendLayout()
        CType(Me.cmbCrotchEase.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHipEase.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWaistEase.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbChestEase.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl43, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl43.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.cmbHem.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFacings.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSeams.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl45, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl45.SuspendLayout()
        Me.XtraScrollableControl44.SuspendLayout()
        CType(Me.cmbSideHipPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideWaistPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSideArmPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl46, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl46.SuspendLayout()
        Me.XtraScrollableControl45.SuspendLayout()
        CType(Me.cmbZipperType.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBlousing.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderLength.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbShoulderHeight.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbButton.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbArmhole.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRaiseWaistline.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl42, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl42.SuspendLayout()
        Me.XtraScrollableControl41.SuspendLayout()
        CType(Me.cmbNeckPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNeckWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBNeckDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFNeckDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabExtras.SuspendLayout()
        CType(Me.optClosure6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure17.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBodLength4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBClosure2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShoulderPlacket.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFront, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle8.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBClosure4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optClosure15.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optStyle12.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBClosure3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCfExtension.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCbExtension.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicBack, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStylePicFront, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPleats, ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPleats.SuspendLayout()
        Me.XtraScrollableControl55.SuspendLayout()
        CType(Me.chkFKickPleat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBKickPleat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSFPleat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCbBoxPleat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCfBoxPleat.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl41, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl41.SuspendLayout()
        Me.XtraScrollableControl40.SuspendLayout()
        CType(Me.optHemShape6.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape7.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape5.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape4.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemShape1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPStyle12.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPlacket1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl26, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl26.SuspendLayout()
        Me.XtraScrollableControl68.SuspendLayout()
        CType(Me.optBWaistStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBWaistStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPeakDepth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFDarts3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNotchPoint.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNotchAngle.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLapelWidth.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLapelAngle.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl25, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        Me.XtraScrollableControl67.SuspendLayout()
        CType(Me.optFWaistStyle3.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistStyle2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optFWaistStyle1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTools, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHemCasing10.Properties, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40.31311!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 59.68689!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabPatterns, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl62, 0, 0)
        Me.TableLayoutPanel1.Dock = DockStyle.Fill
        Me.TableLayoutPanel1.Location = New Point(0, 66)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New Size(2044, 815)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabPatterns
        '
        Me.tabPatterns.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.Appearance.Options.UseFont = True
        Me.tabPatterns.AppearancePage.Header.Font = New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.tabPatterns.AppearancePage.Header.Options.UseFont = True
        Me.tabPatterns.Dock = DockStyle.Fill
        Me.tabPatterns.Location = New Point(3, 23)
        Me.tabPatterns.Name = "tabPatterns"
        Me.tabPatterns.SelectedTabPage = Me.tabPatt
        Me.tabPatterns.Size = New Size(817, 789)
        Me.tabPatterns.TabIndex = 19
        Me.tabPatterns.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPatt, Me.tabSummary, Me.tabDefaults, Me.tabDimensions})
        Me.tabPatterns.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabPatterns.Transition.TransitionType = SlideFadeTransition1
        '
        'tabPatt
        '
        Me.tabPatt.Controls.Add(Me.TableLayoutPanel2)
        Me.tabPatt.ImageOptions.Image = CType(resources.GetObject("tabPatt.ImageOptions.Image"), Image)
        Me.tabPatt.Name = "tabPatt"
        Me.tabPatt.Size = New Size(815, 743)
        Me.tabPatt.Text = "Patterns"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PanelControl3, 0, 1)
        Me.TableLayoutPanel2.Dock = DockStyle.Fill
        Me.TableLayoutPanel2.Location = New Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 61.07692!))
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 38.92308!))
        Me.TableLayoutPanel2.Size = New Size(815, 743)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'PanelControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.PanelControl1, 2)
        Me.PanelControl1.Controls.Add(Me.CAD1)
        Me.PanelControl1.Dock = DockStyle.Fill
        Me.PanelControl1.Location = New Point(3, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New Size(809, 447)
        Me.PanelControl1.TabIndex = 1
        '
        'CAD1
        '
        Me.CAD1.BackColor = Color.White
        Me.CAD1.Dock = DockStyle.Fill
        Me.CAD1.Location = New Point(2, 2)
        Me.CAD1.Margin = New Padding(4, 4, 4, 4)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New Size(805, 443)
        Me.CAD1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CAD3)
        Me.PanelControl2.Dock = DockStyle.Fill
        Me.PanelControl2.Location = New Point(410, 456)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New Size(402, 284)
        Me.PanelControl2.TabIndex = 2
        '
        'CAD3
        '
        Me.CAD3.BackColor = Color.White
        Me.CAD3.Dock = DockStyle.Fill
        Me.CAD3.Location = New Point(2, 2)
        Me.CAD3.Margin = New Padding(4, 4, 4, 4)
        Me.CAD3.Name = "CAD3"
        Me.CAD3.Size = New Size(398, 280)
        Me.CAD3.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD2)
        Me.PanelControl3.Dock = DockStyle.Fill
        Me.PanelControl3.Location = New Point(3, 456)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New Size(401, 284)
        Me.PanelControl3.TabIndex = 3
        '
        'CAD2
        '
        Me.CAD2.BackColor = Color.White
        Me.CAD2.Dock = DockStyle.Fill
        Me.CAD2.Location = New Point(2, 2)
        Me.CAD2.Margin = New Padding(4, 4, 4, 4)
        Me.CAD2.Name = "CAD2"
        Me.CAD2.Size = New Size(397, 280)
        Me.CAD2.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.GroupControl51)
        Me.tabSummary.Controls.Add(Me.webPrint)
        Me.tabSummary.ImageOptions.Image = CType(resources.GetObject("tabSummary.ImageOptions.Image"), Image)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New Size(815, 743)
        Me.tabSummary.Text = "Style Summary"
        '
        'GroupControl51
        '
        Me.GroupControl51.Appearance.BackColor = Color.White
        Me.GroupControl51.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.Appearance.Options.UseBackColor = True
        Me.GroupControl51.Appearance.Options.UseFont = True
        Me.GroupControl51.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl51.AppearanceCaption.Options.UseFont = True
        Me.GroupControl51.Controls.Add(Me.webSummary)
        Me.GroupControl51.Dock = DockStyle.Fill
        Me.GroupControl51.Location = New Point(0, 0)
        Me.GroupControl51.Name = "GroupControl51"
        Me.GroupControl51.Size = New Size(815, 743)
        Me.GroupControl51.TabIndex = 117
        '
        'webSummary
        '
        Me.webSummary.Dock = DockStyle.Fill
        Me.webSummary.IsWebBrowserContextMenuEnabled = False
        Me.webSummary.Location = New Point(2, 29)
        Me.webSummary.MinimumSize = New Size(23, 20)
        Me.webSummary.Name = "webSummary"
        Me.webSummary.Size = New Size(811, 712)
        Me.webSummary.TabIndex = 1
        '
        'webPrint
        '
        Me.webPrint.Location = New Point(1053, 61)
        Me.webPrint.MinimumSize = New Size(23, 20)
        Me.webPrint.Name = "webPrint"
        Me.webPrint.Size = New Size(83, 48)
        Me.webPrint.TabIndex = 116
        Me.webPrint.Visible = False
        '
        'tabDefaults
        '
        Me.tabDefaults.Controls.Add(Me.GroupControl6)
        Me.tabDefaults.ImageOptions.Image = CType(resources.GetObject("tabDefaults.ImageOptions.Image"), Image)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Size = New Size(815, 743)
        Me.tabDefaults.Text = "Defaults"
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.webFitDefaults)
        Me.GroupControl6.Dock = DockStyle.Fill
        Me.GroupControl6.Location = New Point(0, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New Size(815, 743)
        Me.GroupControl6.TabIndex = 10
        '
        'webFitDefaults
        '
        Me.webFitDefaults.Dock = DockStyle.Fill
        Me.webFitDefaults.IsWebBrowserContextMenuEnabled = False
        Me.webFitDefaults.Location = New Point(2, 29)
        Me.webFitDefaults.MinimumSize = New Size(23, 20)
        Me.webFitDefaults.Name = "webFitDefaults"
        Me.webFitDefaults.Size = New Size(811, 712)
        Me.webFitDefaults.TabIndex = 3
        '
        'tabDimensions
        '
        Me.tabDimensions.Controls.Add(Me.GroupControl15)
        Me.tabDimensions.ImageOptions.Image = CType(resources.GetObject("tabDimensions.ImageOptions.Image"), Image)
        Me.tabDimensions.Name = "tabDimensions"
        Me.tabDimensions.Size = New Size(815, 743)
        Me.tabDimensions.Text = "Dimensions"
        '
        'GroupControl15
        '
        Me.GroupControl15.Appearance.BackColor = Color.White
        Me.GroupControl15.Appearance.Options.UseBackColor = True
        Me.GroupControl15.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.webDimensions)
        Me.GroupControl15.Dock = DockStyle.Fill
        Me.GroupControl15.Location = New Point(0, 0)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New Size(815, 743)
        Me.GroupControl15.TabIndex = 10
        '
        'webDimensions
        '
        Me.webDimensions.Dock = DockStyle.Fill
        Me.webDimensions.IsWebBrowserContextMenuEnabled = False
        Me.webDimensions.Location = New Point(2, 29)
        Me.webDimensions.MinimumSize = New Size(23, 20)
        Me.webDimensions.Name = "webDimensions"
        Me.webDimensions.Size = New Size(811, 712)
        Me.webDimensions.TabIndex = 3
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.tabAll)
        Me.XtraScrollableControl1.Dock = DockStyle.Fill
        Me.XtraScrollableControl1.Location = New Point(826, 23)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New Size(1215, 789)
        Me.XtraScrollableControl1.TabIndex = 1
        '
        'tabAll
        '
        Me.tabAll.AppearancePage.Header.Font = New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.tabAll.AppearancePage.Header.Options.UseFont = True
        Me.tabAll.Dock = DockStyle.Fill
        Me.tabAll.Location = New Point(0, 0)
        Me.tabAll.Name = "tabAll"
        Me.tabAll.SelectedTabPage = Me.tabStyle
        Me.tabAll.Size = New Size(1215, 789)
        Me.tabAll.TabIndex = 20
        Me.tabAll.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabStyle, Me.tabDarts, Me.tabSleeve, Me.tabCollar, Me.tabPocket, Me.tabPants, Me.tabSettings, Me.tabExtras})
        Me.tabAll.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.tabAll.Transition.TransitionType = SlideFadeTransition2
        '
        'tabStyle
        '
        Me.tabStyle.AutoScroll = True
        Me.tabStyle.Controls.Add(Me.grpBNecks)
        Me.tabStyle.Controls.Add(Me.GroupControl27)
        Me.tabStyle.Controls.Add(Me.GroupControl24)
        Me.tabStyle.Controls.Add(Me.GroupControl21)
        Me.tabStyle.Controls.Add(Me.GroupControl4)
        Me.tabStyle.Controls.Add(Me.GroupControl7)
        Me.tabStyle.Controls.Add(Me.GroupControl5)
        Me.tabStyle.Controls.Add(Me.GroupControl20)
        Me.tabStyle.Controls.Add(Me.grpUClosure)
        Me.tabStyle.Controls.Add(Me.GroupControl9)
        Me.tabStyle.Controls.Add(Me.GroupControl23)
        Me.tabStyle.ImageOptions.Image = CType(resources.GetObject("tabStyle.ImageOptions.Image"), Image)
        Me.tabStyle.Name = "tabStyle"
        Me.tabStyle.Size = New Size(1213, 741)
        Me.tabStyle.Text = "Style"
        '
        'grpBNecks
        '
        Me.grpBNecks.Appearance.Font = New Font("Verdana", 8.25!)
        Me.grpBNecks.Appearance.Options.UseFont = True
        Me.grpBNecks.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grpBNecks.AppearanceCaption.Options.UseFont = True
        Me.grpBNecks.Controls.Add(Me.lstBNeckStyles)
        Me.grpBNecks.Location = New Point(333, 12)
        Me.grpBNecks.Name = "grpBNecks"
        Me.grpBNecks.Size = New Size(160, 506)
        Me.grpBNecks.TabIndex = 369
        Me.grpBNecks.Text = "Back Neck"
        '
        'lstBNeckStyles
        '
        Me.lstBNeckStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstBNeckStyles.Appearance.Options.UseFont = True
        Me.lstBNeckStyles.Dock = DockStyle.Fill
        Me.lstBNeckStyles.ImageList = Me.imgStyles
        Me.lstBNeckStyles.Location = New Point(2, 29)
        Me.lstBNeckStyles.Name = "lstBNeckStyles"
        Me.lstBNeckStyles.Size = New Size(156, 475)
        Me.lstBNeckStyles.TabIndex = 361
        '
        'imgStyles
        '
        Me.imgStyles.ImageStream = CType(resources.GetObject("imgStyles.ImageStream"), ImageListStreamer)
        Me.imgStyles.TransparentColor = Color.Transparent
        Me.imgStyles.Images.SetKeyName(0, "b1.png")
        Me.imgStyles.Images.SetKeyName(1, "b2.png")
        Me.imgStyles.Images.SetKeyName(2, "b3.png")
        Me.imgStyles.Images.SetKeyName(3, "b4.png")
        Me.imgStyles.Images.SetKeyName(4, "b5.png")
        Me.imgStyles.Images.SetKeyName(5, "b6.png")
        Me.imgStyles.Images.SetKeyName(6, "b7.png")
        Me.imgStyles.Images.SetKeyName(7, "b8.png")
        Me.imgStyles.Images.SetKeyName(8, "b9.png")
        Me.imgStyles.Images.SetKeyName(9, "b10.png")
        '
        'GroupControl27
        '
        Me.GroupControl27.Appearance.Font = New Font("Verdana", 8.25!)
        Me.GroupControl27.Appearance.Options.UseFont = True
        Me.GroupControl27.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl27.AppearanceCaption.Options.UseFont = True
        Me.GroupControl27.Controls.Add(Me.lstFNeckStyles)
        Me.GroupControl27.Location = New Point(163, 11)
        Me.GroupControl27.Name = "GroupControl27"
        Me.GroupControl27.Size = New Size(160, 507)
        Me.GroupControl27.TabIndex = 365
        Me.GroupControl27.Text = "Front Neck"
        '
        'lstFNeckStyles
        '
        Me.lstFNeckStyles.Appearance.BackColor = Color.White
        Me.lstFNeckStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstFNeckStyles.Appearance.Options.UseBackColor = True
        Me.lstFNeckStyles.Appearance.Options.UseFont = True
        Me.lstFNeckStyles.AppearanceHighlight.BackColor = Color.Transparent
        Me.lstFNeckStyles.AppearanceHighlight.Font = New Font("Verdana", 8.25!)
        Me.lstFNeckStyles.AppearanceHighlight.Options.UseBackColor = True
        Me.lstFNeckStyles.AppearanceHighlight.Options.UseFont = True
        Me.lstFNeckStyles.AppearanceSelected.BackColor = Color.Transparent
        Me.lstFNeckStyles.AppearanceSelected.Font = New Font("Verdana", 8.25!)
        Me.lstFNeckStyles.AppearanceSelected.Options.UseBackColor = True
        Me.lstFNeckStyles.AppearanceSelected.Options.UseFont = True
        Me.lstFNeckStyles.Dock = DockStyle.Fill
        Me.lstFNeckStyles.ImageList = Me.imgStyles
        Me.lstFNeckStyles.Location = New Point(2, 29)
        Me.lstFNeckStyles.Name = "lstFNeckStyles"
        Me.lstFNeckStyles.Size = New Size(156, 476)
        Me.lstFNeckStyles.TabIndex = 361
        '
        'GroupControl24
        '
        Me.GroupControl24.Appearance.Font = New Font("Verdana", 8.25!)
        Me.GroupControl24.Appearance.Options.UseFont = True
        Me.GroupControl24.AppearanceCaption.Font = New Font("Verdana", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl24.AppearanceCaption.Options.UseFont = True
        Me.GroupControl24.Controls.Add(Me.lstMainStyles)
        Me.GroupControl24.Location = New Point(12, 11)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New Size(145, 507)
        Me.GroupControl24.TabIndex = 364
        Me.GroupControl24.Text = "Style"
        '
        'lstMainStyles
        '
        Me.lstMainStyles.Appearance.BackColor = Color.White
        Me.lstMainStyles.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.lstMainStyles.Appearance.Options.UseBackColor = True
        Me.lstMainStyles.Appearance.Options.UseFont = True
        Me.lstMainStyles.AppearanceHighlight.BackColor = Color.Transparent
        Me.lstMainStyles.AppearanceHighlight.Font = New Font("Verdana", 8.25!)
        Me.lstMainStyles.AppearanceHighlight.Options.UseBackColor = True
        Me.lstMainStyles.AppearanceHighlight.Options.UseFont = True
        Me.lstMainStyles.AppearanceSelected.BackColor = Color.Transparent
        Me.lstMainStyles.AppearanceSelected.Font = New Font("Verdana", 8.25!)
        Me.lstMainStyles.AppearanceSelected.Options.UseBackColor = True
        Me.lstMainStyles.AppearanceSelected.Options.UseFont = True
        Me.lstMainStyles.Dock = DockStyle.Fill
        Me.lstMainStyles.ImageList = Me.imgStyles
        Me.lstMainStyles.Location = New Point(2, 29)
        Me.lstMainStyles.Name = "lstMainStyles"
        Me.lstMainStyles.Size = New Size(141, 476)
        Me.lstMainStyles.TabIndex = 361
        '
        'GroupControl21
        '
        Me.GroupControl21.Appearance.BackColor = Color.White
        Me.GroupControl21.Appearance.Options.UseBackColor = True
        Me.GroupControl21.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl21.AppearanceCaption.Options.UseFont = True
        Me.GroupControl21.Controls.Add(Me.XtraScrollableControl5)
        Me.GroupControl21.Location = New Point(923, 145)
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Size = New Size(124, 108)
        Me.GroupControl21.TabIndex = 69
        Me.GroupControl21.Text = "Panel Style"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optPanel1)
        Me.XtraScrollableControl5.Controls.Add(Me.optPanel2)
        Me.XtraScrollableControl5.Controls.Add(Me.optPanel0)
        Me.XtraScrollableControl5.Dock = DockStyle.Fill
        Me.XtraScrollableControl5.Location = New Point(2, 29)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New Size(120, 77)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optPanel1
        '
        Me.optPanel1.Location = New Point(10, 28)
        Me.optPanel1.Name = "optPanel1"
        Me.optPanel1.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optPanel1.Properties.Appearance.Options.UseFont = True
        Me.optPanel1.Properties.Caption = "Crossed"
        Me.optPanel1.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPanel1.Properties.RadioGroupIndex = 1
        Me.optPanel1.Size = New Size(90, 22)
        Me.optPanel1.TabIndex = 19
        Me.optPanel1.TabStop = False
        Me.optPanel1.Tag = "1"
        '
        'optPanel2
        '
        Me.optPanel2.Location = New Point(10, 53)
        Me.optPanel2.Name = "optPanel2"
        Me.optPanel2.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optPanel2.Properties.Appearance.Options.UseFont = True
        Me.optPanel2.Properties.Caption = "Inset"
        Me.optPanel2.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPanel2.Properties.RadioGroupIndex = 1
        Me.optPanel2.Size = New Size(90, 22)
        Me.optPanel2.TabIndex = 20
        Me.optPanel2.TabStop = False
        Me.optPanel2.Tag = "2"
        '
        'optPanel0
        '
        Me.optPanel0.EditValue = True
        Me.optPanel0.Location = New Point(10, 3)
        Me.optPanel0.Name = "optPanel0"
        Me.optPanel0.Properties.Appearance.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.optPanel0.Properties.Appearance.Options.UseFont = True
        Me.optPanel0.Properties.Caption = "None"
        Me.optPanel0.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optPanel0.Properties.RadioGroupIndex = 1
        Me.optPanel0.Size = New Size(90, 22)
        Me.optPanel0.TabIndex = 21
        Me.optPanel0.Tag = "0"
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.AppearanceCaption.Font = New Font("Verdana", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.XtraScrollableControl33)
        Me.GroupControl4.Location = New Point(503, 189)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New Size(135, 99)
        Me.GroupControl4.TabIndex = 70
        Me.GroupControl4.Text = "Back Closure"
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = Color.White
    End Sub
End Class
