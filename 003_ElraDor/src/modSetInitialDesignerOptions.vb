''' <summary>
''' Resets the shared style records to starting choices for tops, pants and skirts, then applies
''' overrides picked by the display text of the chosen style. The records are udtStyle for enum
''' values, udtStyleText for display strings, udtSetting for measurements and udtCount for option
''' flags. SetInitialTopsOptions writes a full baseline and then calls SetUpperStyles, so each
''' style's overrides land on fresh defaults. Calling SetUpperStyles alone keeps any earlier value
''' the style does not touch. SetInitialPantsOptions and SetInitialSkirtOptions follow the same
''' baseline-then-override pattern, keyed on udtStyleText.LStyle, and SetGarmentArmType sets
''' armhole, sleeve and shoulder values from udtStyleText.UStyle. Styles are matched by exact
''' string, so an unlisted or differently spelled style keeps only the baseline.
''' </summary>
Module modSetInitialDesignerOptions
	''' <summary>
	''' Reads giGarmentType and udtStyleText.UStyle, so both must be set before this call. It writes
	''' nearly every upper and lower enum and its text twin, then hands off to SetUpperStyles for
	''' the style-specific changes.
	''' </summary>
	Friend Sub SetInitialTopsOptions()
		' Neck depths, neck width and shoulder length are reset from udtDefault on every call because
		' SetUpperStyles and SetGarmentArmType change them for some styles. Without the reset, one
		' style's values would carry into the next.
		udtSetting.FNeckDepth = udtDefault.FNeckDepth
		udtSetting.BNeckDepth = udtDefault.BNeckDepth
		udtSetting.ShoulderLength = udtDefault.ShoulderLength
		udtSetting.NeckWidth = udtDefault.NeckWidth
		' Dresses start at waist length and every other garment type starts with no waist.
		' SetUpperStyles later switches shirts in three styles to waist length.
		If giGarmentType = enumGarment.eDress Then
			udtStyle.ULength = enumUpperLength.eWaist
			udtStyleText.ULength = "Waist Length"
		Else
			udtStyle.ULength = enumUpperLength.eNoWaist
			udtStyleText.ULength = "No Waist"
		End If
		udtStyle.FNeckline = enumNeckline.eJewel
		udtStyle.BNeckline = enumNeckline.eJewel
		udtStyle.FDarts = enumNumFTorsoDarts.eNone
		udtStyle.BDarts = enumNumBTorsoDarts.eNone
		udtStyle.FWaistStyle = enumFWaistStyle.eStraight
		udtStyle.BWaistStyle = enumBWaistStyle.eStraight
		udtStyle.UYoke = enumUYoke.eNone
		udtStyle.LYoke = enumLYoke.eNone
		udtStyle.YokeSeam = enumYokeSeam.eArmhole
		udtStyle.YokeStyle = enumYokeStyle.eStraight
		udtStyle.FYoke = False
		udtStyle.BYoke = False
		udtStyle.CollarStyleLine = enumCollarBodice.eStraight
		udtStyle.CollarStyle = enumCollarStyle.eNone
		udtStyle.CollarRollType = enumCollarRollType.eRoll
		udtStyle.ShawlType = enumShawlStyle.eStandard
		udtStyle.NotchShape = enumNotchShape.eStraight
		udtStyle.LapelStyle = enumLapelStyle.eTraditional
		udtStyle.LapelShape = enumLapelShape.eStraight
		udtStyle.Lining = enumLining.eFacingsOnly
		udtStyle.CollarBand = False
		udtStyle.SleeveStyle = enumSleeveStyle.eNone
		udtStyle.SleeveCuff = enumSleeveCuff.eNone
		udtStyle.SleevePlacket = enumSleevePlacket.eNone
		udtStyle.SleeveHemShape = enumSleeveHemShape.eStraight
		udtStyle.SleeveGodetStyle = enumGodetStyleSleeve.eTriangleSleeve
		udtStyle.SleevePleat = enumSlvEaseInDir.eVertical
		udtStyle.SleeveSeam = enumSleeveSeam.eStraightTapered
		udtStyle.RaglanStyle = enumRaglanStyle.eRaglanOnePiece
		udtStyle.ArmholeType = enumArmholeSeam.eShoulder
		udtStyle.SleeveLenOption = enumSleeveLenOption.eWrist
		udtStyle.PeplumStyle = enumPeplumStyle.eStraight
		udtStyle.KimonoStyle = enumKimonoStyle.eRounded
		udtStyle.FDartShape = enumDartShape.eStraight
		udtStyle.BDartShape = enumDartShape.eStraight
		udtStyle.SkirtWrapShape = enumSkirtWrapShape.eStraight
		udtStyle.MidriffStyle = enumMidriffStyle.eStraight
		udtStyle.CbBackStyle = enumCbBackStyle.eStraight
		udtStyle.Styleline = enumStyleline.ePrintline
		udtStyle.InsetPleats = enumInsetPleats.eSidePanel
		udtStyle.NumGores = enumNumGores.eGores6
		udtStyle.NumTiers = enumNumTiers.eTiers3
		udtStyle.SkirtFlounce = enumSkirtFlounce.eCircular
		udtStyle.StrapStyle = enumStrapStyle.eNoStrap
		udtStyle.CasingStyle = enumCasingStyle.eCasingFacings
		udtStyle.LPocket = enumLPocket.eNone
		udtStyle.WaistFit = enumWaistFit.eFitted
		udtStyle.HemlineSweep = enumHemlineSweep.eStraight
		udtStyle.HemlineTreatment = enumHemlineTreatment.eNone
		udtStyle.HemShape = enumHemShape.eStraight
		udtStyle.GodetStyle = enumGodetStyleMain.eTriangleMain
		udtStyle.FWaistPleats = False
		udtStyle.BWaistPleats = False
		udtStyle.BeltedFront = False
		udtStyle.BeltedBack = False
		udtStyle.CFBoxPleat = False
		udtStyle.CbBoxPleat = False
		udtStyle.SsBoxPleat = False
		udtStyle.FKickPleat = False
		udtStyle.BKickPleat = False
		udtStyle.BeltLoops = False
		udtStyle.SkortPanel = False
		udtStyle.TrainStyle = enumTrainStyle.eNoTrain
		udtStyle.TrainHemline = enumHemlineStyle.eStraight
		udtStyle.TrainWaist = enumWaistStyle.eFitted
		udtStyle.SleeveDetachable = False
		udtStyle.SleeveGusset = False
		udtStyle.PantGusset = False
		udtStyle.KneePleat = False
		udtStyle.ShoulderPlacket = False

		' Display strings paired with the enum values above. Where a field has both an enum and a
		' text value, they must be changed together, because other code may read either one.
		udtStyleText.FNeckline = "Jewel"
		udtStyleText.BNeckline = "Jewel"
		udtStyleText.FDarts = "No Darts"
		udtStyleText.BDarts = "No Darts"
		udtStyleText.FDartShape = "Straight"
		udtStyleText.BDartShape = "Straight"
		udtStyleText.CollarStyle = "No Collar"
		udtStyleText.CollarRollType = "Roll"
		udtStyleText.CollarStyleLine = "Straight"
		udtStyleText.ShawlType = "Standard"
		udtStyleText.NotchShape = "Straight"
		udtStyleText.LapelStyle = "Traditional"
		udtStyleText.LapelShape = "Straight"
		udtStyleText.Lining = "Facings Only"
		udtStyleText.SleeveStyle = "No Sleeve"
		udtStyleText.SleeveLenOption = "Wrist"
		udtStyleText.SleeveCuff = "No Cuff"
		udtStyleText.SleeveGodetStyle = "Triangle"
		udtStyleText.SleevePlacket = "No Placket"
		udtStyleText.SleeveHemShape = "Straight"
		udtStyleText.SleeveSeam = "Tapered"
		udtStyleText.SleevePleat = "Vertical"
		udtStyleText.RaglanStyle = "One Piece"
		udtStyleText.LPocket = "No Pocket"
		' LStyle is set to "Classic" here. That string matches no case in SetInitialPantsOptions
		' or SetInitialSkirtOptions, so a later call to either keeps its own baseline unchanged.
		udtStyleText.LStyle = "Classic"
		udtStyleText.MidriffStyle = "Straight"
		udtStyleText.GodetStyle = "Triangle"
		udtStyleText.HemShape = "Straight"
		udtStyleText.BHemShape = "Straight"
		udtStyleText.WaistFit = "Fitted"
		udtStyleText.FWaistStyle = "Straight"
		udtStyleText.BWaistStyle = "Straight"
		udtStyleText.HemlineSweep = "Straight"
		udtStyleText.HemlineTreatment = "None"
		udtStyleText.PeplumStyle = "Straight"
		udtStyleText.KimonoStyle = "Rounded"
		udtStyleText.CbBackStyle = "Straight"
		udtStyleText.UYoke = "No Yoke"
		udtStyleText.LYoke = "Straight"
		udtStyleText.YokeSeam = "Armhole"
		udtStyleText.YokeStyle = "Straight"
		udtStyleText.TrainStyle = "No Train"
		udtStyleText.TrainWaist = "Fitted"
		udtStyleText.TrainHemline = "Straight"
		udtStyleText.SkirtWrapShape = "Straight"
		udtStyleText.InsetPleats = "Side Panel"
		udtStyleText.NumGores = "6 Gores"
		udtStyleText.NumTiers = "3 Tiers"
		udtStyleText.SkirtFlounce = "Circular"
		' Called last so the style overrides replace the baseline values written above.
		SetUpperStyles()
	End Sub
	''' <summary>
	''' Applies per-style changes to the current records without resetting them first, apart from
	''' gbFlareCf, udtCount.TrainStyle and RaiseWaist. For a clean result, call it through
	''' SetInitialTopsOptions.
	''' </summary>
	Friend Sub SetUpperStyles()
		gbFlareCf = False
		' Trains are offered for every garment type except shirts. SetInitialSkirtOptions can turn
		' the flag off again for some lower styles.
		Select Case giGarmentType
			Case enumGarment.eShirt
				udtCount.TrainStyle = False
			Case Else
				udtCount.TrainStyle = True
		End Select
		' RaiseWaist is 2 for every style except Peplum and Tail Coat, which set it to 0 below.
		udtSetting.RaiseWaist = 2
		Select Case udtStyleText.UStyle
			' These four styles clear both the dart choice (FDarts/BDarts) and the dart counts
			' (NumFTorsoDarts/NumBTorsoDarts), and they remove the front and back closures. No
			' other case here touches the dart counts.
			Case "Puzzle", "Deco", "Ballerina", "Mock Wrap"
				udtStyle.FDarts = enumNumFTorsoDarts.eNone
				udtStyleText.FDarts = "No Darts"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
				udtStyle.NumFTorsoDarts = enumNumFTorsoDarts.eNone
				udtStyle.NumBTorsoDarts = enumNumBTorsoDarts.eNone
				udtStyle.UClosure = enumUClosure.eUClosureNone
				udtStyleText.UClosure = "No Closure"
				udtStyle.BClosure = enumBClosure.eBClosureNone
				udtStyleText.BClosure = "No Closure"
			Case "Dolman"
				udtStyle.SleeveStyle = enumSleeveStyle.eDolmanSleeve
				udtStyleText.SleeveStyle = "Dolman"
				udtStyle.FDarts = enumNumFTorsoDarts.eNone
				udtStyleText.FDarts = "No Darts"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			Case "Raglan"
				udtStyle.SleeveStyle = enumSleeveStyle.eRaglanSleeve
				udtStyleText.SleeveStyle = "Raglan"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			Case "Kimono"
				udtStyle.SleeveStyle = enumSleeveStyle.eKimonoSleeve
				udtStyleText.SleeveStyle = "Kimono"
				udtStyle.FDarts = enumNumFTorsoDarts.eNone
				udtStyleText.FDarts = "No Darts"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			Case "Peplum", "Tail Coat"
				udtSetting.RaiseWaist = 0
			Case "Jumper", "Sleeveless"
				udtStyle.SleeveStyle = enumSleeveStyle.eFacing
				udtStyleText.SleeveStyle = "Facing"
				udtStyle.FDarts = enumNumFTorsoDarts.eNone
				udtStyleText.FDarts = "No Darts"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			' Twist gets a single centre-front vee dart with a straight vee neckline. It raises
			' FNeckDepth to 6 and sets NeckWidth to 1, replacing the udtDefault values that
			' SetInitialTopsOptions restored.
			Case "Twist"
				udtStyle.FDarts = enumNumFTorsoDarts.eOneCenterFrontVeeDart
				udtStyleText.FDarts = "Center Front"
				udtStyle.FNeckline = enumNeckline.eStraightVee
				udtStyleText.FNeckline = "Straight Vee"
				udtStyle.BNeckline = enumNeckline.eJewel
				udtStyleText.BNeckline = "Jewel"
				udtStyle.UClosure = enumUClosure.eUClosureNone
				udtStyleText.UClosure = "No Closure"
				udtSetting.FNeckDepth = 6
				udtSetting.NeckWidth = 1
			Case "Sundress"
				udtStyle.FNeckline = enumNeckline.eStraightVee
				udtStyleText.FNeckline = "Straight Vee"
				udtStyle.BNeckline = enumNeckline.eStraight
				udtStyleText.BNeckline = "Straight"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			' Scoop necklines front and back, with both neck depths set to 5.
			Case "Strapped", "Ballet"
				udtStyle.FNeckline = enumNeckline.eScoop
				udtStyleText.FNeckline = "Scoop"
				udtStyle.BNeckline = enumNeckline.eScoop
				udtStyleText.BNeckline = "Scoop"
				udtSetting.FNeckDepth = 5
				udtSetting.BNeckDepth = 5
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			Case "Halter"
				udtStyle.BDarts = enumNumBTorsoDarts.eNone
				udtStyleText.BDarts = "No Darts"
			Case "Scarf Wrap"
				udtStyle.UClosure = enumUClosure.eUClosureNone
				udtStyleText.UClosure = "No Closure"
				udtStyle.BClosure = enumBClosure.eBClosureNone
				udtStyleText.BClosure = "No Closure"
		End Select
		' For shirts only, these three styles become waist length, replacing the "No Waist"
		' baseline. A Deco shirt therefore gets both the dart and closure clearing above and this
		' length change.
		If giGarmentType = enumGarment.eShirt Then
			Select Case udtStyleText.UStyle
				Case "Criss Cross", "Deco", "Infinity"
					udtStyle.ULength = enumUpperLength.eWaist
					udtStyleText.ULength = "Waist Length"
			End Select
		End If
		' Runs after the style switch, so jackets copy the final torso dart counts into the waist
		' dart counts. For example, a Puzzle jacket ends with eNone for both front and back.
		If giGarmentType = enumGarment.eJacket Then
			udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
			udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
		End If
	End Sub
	''' <summary>
	''' Sets the pants baseline (casing waist, back zipper, slim cut, pant length, fitted, slack-cut
	''' crotch), then overrides it from udtStyleText.LStyle. It does not reset upper-garment fields
	''' or udtCount.
	''' </summary>
	Friend Sub SetInitialPantsOptions()
		udtStyle.LWaist = enumLWaist.eFabricCasing
		udtStyleText.LWaistline = "Casing"
		udtStyle.LClosure = enumLClosure.eLClosureBackZip
		udtStyleText.LClosure = "Back Zipper"
		udtStyle.PantLegStyle = enumPantLegStyle.eSlimCut
		udtStyleText.PantLegStyle = "Slim Cut"
		udtStyle.PantLenOption = enumPantLenOption.ePants
		udtStyleText.PantLenOption = "Pant"
		udtStyle.PantsHemline = enumPantsHemline.eHemlineNone
		udtStyleText.PantsHemline = "None"
		udtStyle.WaistFit = enumWaistFit.eFitted
		udtStyleText.WaistFit = "Fitted"
		udtStyle.CrotchCut = enumCrotchCut.eSlackCut
		udtStyleText.CrotchCut = "Slack Cut"
		udtStyle.SkortPanel = False
		udtStyle.SkirtWrapShape = enumSkirtWrapShape.eStraight
		udtStyleText.SkirtWrapShape = "Straight"

		' Example: "Jeans" keeps the slim cut and pant length but switches to a waistband with a
		' front zipper. It also sets no front waist darts and one back waist dart.
		Select Case udtStyleText.LStyle
			Case "Jeans"
				udtStyle.NumFWaistDarts = enumNumFWaistDarts.eNone
				udtStyle.NumBWaistDarts = enumNumBWaistDarts.eOneWaistDart
				udtStyle.LWaist = enumLWaist.eWaistband
				udtStyleText.LWaistline = "Waistband"
				udtStyle.LClosure = enumLClosure.eLClosureFrontZip
				udtStyleText.LClosure = "Front Zipper"
			' These styles drop the closure, go unfitted and use a straight leg. The casing waist
			' from the baseline stays.
			Case "Sweat Pants", "Side Panel", "Side Placket", "Dojo Pants"
				udtStyle.LClosure = enumLClosure.eLClosureNone
				udtStyleText.LClosure = "No Closure"
				udtStyle.WaistFit = enumWaistFit.eUnfitted
				udtStyleText.WaistFit = "Unfitted"
				udtStyle.PantLegStyle = enumPantLegStyle.eStraightLeg
				udtStyleText.PantLegStyle = "Straight"
			Case "Pegged"
				udtStyle.LWaist = enumLWaist.eWaistband
				udtStyleText.LWaistline = "Waistband"
				udtStyle.LClosure = enumLClosure.eLClosureBackZip
				udtStyleText.LClosure = "Back Zipper"
			Case "Leggings"
				udtStyle.LClosure = enumLClosure.eLClosureNone
				udtStyleText.LClosure = "No Closure"
				udtStyle.WaistFit = enumWaistFit.eUnfitted
				udtStyleText.WaistFit = "Unfitted"
			Case "No Sideseam"
				udtStyle.PantLegStyle = enumPantLegStyle.eTaperedLeg
				udtStyleText.PantLegStyle = "Tapered"
			' These styles show "Full Elastic" as the waist text while the enum stays
			' eFabricCasing, so the display and the value are set separately here.
			Case "Stretch Yoke", "Tap Shorts", "Running Shorts", "Booty Shorts"
				udtStyle.LClosure = enumLClosure.eLClosureNone
				udtStyleText.LClosure = "No Closure"
				udtStyle.LWaist = enumLWaist.eFabricCasing
				udtStyleText.LWaistline = "Full Elastic"
				udtStyle.WaistFit = enumWaistFit.eUnfitted
				udtStyleText.WaistFit = "Unfitted"
		End Select
	End Sub
	''' <summary>
	''' Sets the skirt baseline (casing waist, back zipper, straight yoke and hem, knee length, no
	''' train). For a few styles it also withdraws the train option.
	''' </summary>
	Friend Sub SetInitialSkirtOptions()
		udtStyle.LWaist = enumLWaist.eFabricCasing
		udtStyleText.LWaistline = "Casing"
		udtStyle.LClosure = enumLClosure.eLClosureBackZip
		udtStyleText.LClosure = "Back Zipper"
		udtStyle.HemlineSweep = enumHemlineSweep.eStraight
		udtStyleText.HemlineSweep = "Straight"
		udtStyle.LYoke = enumLYoke.eStraight
		udtStyleText.LYoke = "Straight"
		udtStyle.SkirtLenOption = enumSkirtLenOption.eKnee
		udtStyleText.SkirtLenOption = "Knee"
		udtStyle.HemShape = enumHemShape.eStraight
		udtStyleText.HemShape = "Straight"
		udtStyle.HemlineTreatment = enumHemlineTreatment.eNone
		udtStyleText.HemlineTreatment = "None"
		udtStyle.SkirtWrapShape = enumSkirtWrapShape.eStraight
		udtStyleText.SkirtWrapShape = "Straight"
		udtStyle.TrainStyle = enumTrainStyle.eNoTrain
		udtStyleText.TrainStyle = "No Train"

		' udtCount.TrainStyle is only ever cleared here, never set True. For other styles it keeps
		' whatever SetUpperStyles last assigned from the garment type.
		Select Case udtStyleText.LStyle
			Case "Slash Waist", "Sarong", "Shirred", "Stretch Yoke"
				udtCount.TrainStyle = False
		End Select
	End Sub
	''' <summary>
	''' Chooses the armhole seam type from the upper style and adjusts sleeve style and shoulder
	''' length to match. Styles not listed leave all three values as they were.
	''' </summary>
	Friend Sub SetGarmentArmType()
		Try
			Select Case udtStyleText.UStyle
				' These styles restore the default shoulder length, undoing a value a previous
				' style may have left in udtSetting.
				Case "Classic", "Scarf Wrap", "One Shoulder", "Peplum", "Twist", "Criss Cross", "Side Placket"
					udtStyle.ArmholeType = enumArmholeSeam.eShoulder
					udtSetting.ShoulderLength = udtDefault.ShoulderLength
				' Tee Shirt uses the primary armhole seam and sets ShoulderLength to 1.
				Case "Tee Shirt"
					udtStyle.ArmholeType = enumArmholeSeam.ePrimarySeam
					udtSetting.ShoulderLength = 1
				' Sleeveless and Tank both use a faced armhole with ShoulderLength -1. Only
				' Sleeveless also changes the sleeve style to Facing.
				Case "Sleeveless"
					udtStyle.ArmholeType = enumArmholeSeam.eFacing
					udtStyle.SleeveStyle = enumSleeveStyle.eFacing
					udtStyleText.SleeveStyle = "Facing"
					udtSetting.ShoulderLength = -1
				Case "Tank"
					udtStyle.ArmholeType = enumArmholeSeam.eFacing
					udtSetting.ShoulderLength = -1
				Case "Dolman"
					udtStyle.ArmholeType = enumArmholeSeam.eDolman
					udtStyle.SleeveStyle = enumSleeveStyle.eDolmanSleeve
					udtStyleText.SleeveStyle = "Dolman"
				' Raglan and Warm Up both get a one-piece raglan sleeve. The enum and its text are
				' set together.
				Case "Raglan", "Warm Up"
					udtStyle.ArmholeType = enumArmholeSeam.eRaglan
					udtStyle.SleeveStyle = enumSleeveStyle.eRaglanSleeve
					udtStyle.RaglanStyle = enumRaglanStyle.eRaglanOnePiece
					udtStyleText.SleeveStyle = "Raglan"
					udtStyleText.RaglanStyle = "One Piece"
				Case "Kimono"
					udtStyle.ArmholeType = enumArmholeSeam.eKimono
					udtStyle.SleeveStyle = enumSleeveStyle.eKimonoSleeve
					udtStyleText.SleeveStyle = "Kimono"
				' These styles get no armhole seam. Sleeve style and shoulder length are left
				' unchanged.
				Case "Ballet", "Sundress", "Halter", "Bandeau"
					udtStyle.ArmholeType = enumArmholeSeam.eNoSeam
			End Select
		Catch ex As Exception
			' On any exception, the method's own name is passed with the exception to
			' GeneralError. Values assigned before the failure are kept.
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try
	End Sub
End Module
