LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	AsymmetricalKnee	0
ENDBLOCK
BLOCK	AsymmetricalLong	0
ENDBLOCK
BLOCK	BackEmpire	0
ENDBLOCK
BLOCK	BeltLoops	0
ENDBLOCK
BLOCK	BoxPleat	0
ENDBLOCK
BLOCK	BoxPleatExtKnee	0
ENDBLOCK
BLOCK	BoxPleatExtLong	0
ENDBLOCK
BLOCK	BoxPleatExtShort	0
ENDBLOCK
BLOCK	CabanaKnee	0
ENDBLOCK
BLOCK	CabanaLong	0
ENDBLOCK
BLOCK	Chevron3FittedKnee	0
ENDBLOCK
BLOCK	Chevron3FittedLong	0
ENDBLOCK
BLOCK	Chevron3InFittedLong	0
ENDBLOCK
BLOCK	Chevron3SemiFittedKnee	0
ENDBLOCK
BLOCK	Chevron3SemiFittedLong	0
ENDBLOCK
BLOCK	Chevron3UnFittedKnee	0
ENDBLOCK
BLOCK	Chevron4FittedKnee	0
ENDBLOCK
BLOCK	Chevron4FittedLong	0
ENDBLOCK
BLOCK	Chevron4SemiFittedKnee	0
ENDBLOCK
BLOCK	Chevron4SemiFittedLong	0
ENDBLOCK
BLOCK	Chevron4UnFittedKnee	0
ENDBLOCK
BLOCK	Chevron4UnFittedLong	0
ENDBLOCK
BLOCK	Chevron5FittedKnee	0
ENDBLOCK
BLOCK	Chevron5FittedLong	0
ENDBLOCK
BLOCK	Chevron5SemiFittedKnee	0
ENDBLOCK
BLOCK	Chevron5SemiFittedLong	0
ENDBLOCK
BLOCK	Chevron5UnFittedKnee	0
ENDBLOCK
BLOCK	Chevron5UnFittedLong	0
ENDBLOCK
BLOCK	ChevronBackZipKnee	0
ENDBLOCK
BLOCK	ChevronBackZipLong	0
ENDBLOCK
BLOCK	CircleSideZipper	0
ENDBLOCK
BLOCK	CircleSideZipperKnee	0
ENDBLOCK
BLOCK	CircleSkirtKnee	0
ENDBLOCK
BLOCK	CircleSkirtLong	0
ENDBLOCK
BLOCK	ContouredKnee	0
ENDBLOCK
BLOCK	ContouredLong	0
ENDBLOCK
BLOCK	CurvedDropKnee	0
ENDBLOCK
BLOCK	CurvedDropLong	0
ENDBLOCK
BLOCK	CurvedHipKnee	0
ENDBLOCK
BLOCK	CurvedHipLong	0
ENDBLOCK
BLOCK	CurvedKnee	0
ENDBLOCK
BLOCK	CurvedLong	0
ENDBLOCK
BLOCK	CurvedWaistband	0
ENDBLOCK
BLOCK	DiagonalDropKnee	0
ENDBLOCK
BLOCK	DiagonalDropLong	0
ENDBLOCK
BLOCK	DiagonalHipKnee	0
ENDBLOCK
BLOCK	DiagonalHipLong	0
ENDBLOCK
BLOCK	DiagonalWrapKnee	0
ENDBLOCK
BLOCK	DiagonalWrapLong	0
ENDBLOCK
BLOCK	DrawstringWaist	0
ENDBLOCK
BLOCK	DropFlaredPrinPanelKnee	0
ENDBLOCK
BLOCK	DropFlaredPrinPanelLong	0
ENDBLOCK
BLOCK	DropFlaredPrincessKnee	0
ENDBLOCK
BLOCK	DropFlaredPrincessLong	0
ENDBLOCK
BLOCK	DropGatheredDownKnee	0
ENDBLOCK
BLOCK	DropGatheredDownLong	0
ENDBLOCK
BLOCK	DropGatheredKnee	0
ENDBLOCK
BLOCK	DropGatheredLong	0
ENDBLOCK
BLOCK	DropGatheredUpKnee	0
ENDBLOCK
BLOCK	DropGatheredUpLong	0
ENDBLOCK
BLOCK	DropOvalTrain	0
ENDBLOCK
BLOCK	DropPleatedKnee	0
ENDBLOCK
BLOCK	DropPleatedLong	0
ENDBLOCK
BLOCK	DropPointedTrain	0
ENDBLOCK
BLOCK	DropStraightTrain	0
ENDBLOCK
BLOCK	DropTrainGathers	0
ENDBLOCK
BLOCK	DropTrainGodet	0
ENDBLOCK
BLOCK	DropTrainPleats	0
ENDBLOCK
BLOCK	ElasticGathers	0
ENDBLOCK
BLOCK	ElasticWaist	0
ENDBLOCK
BLOCK	EmpireBoxPleat	0
ENDBLOCK
BLOCK	EmpireEightPanel	0
ENDBLOCK
BLOCK	EmpireFittedWaistline	0
ENDBLOCK
BLOCK	EmpireGatheredKnee	0
ENDBLOCK
BLOCK	EmpireGatheredLong	0
ENDBLOCK
BLOCK	EmpireScallopExtension	0
ENDBLOCK
BLOCK	EmpireSemiFittedWaistline	0
ENDBLOCK
BLOCK	EmpireShirring	0
ENDBLOCK
BLOCK	EmpireShirringBack	0
ENDBLOCK
BLOCK	EmpireSkirtDart	0
ENDBLOCK
BLOCK	EmpireSkirtPrincessPanel	0
ENDBLOCK
BLOCK	EmpireTrainGathers	0
ENDBLOCK
BLOCK	EmpireTrainGodet	0
ENDBLOCK
BLOCK	EmpireTrainPleats	0
ENDBLOCK
BLOCK	EmpireUnfittedWaistline	0
ENDBLOCK
BLOCK	EmpireWrapExtension	0
ENDBLOCK
BLOCK	FOpenPeasant	0
ENDBLOCK
BLOCK	FOpenScoop	0
ENDBLOCK
BLOCK	FOpenStrapless	0
ENDBLOCK
BLOCK	FOpenSunSqNeck	0
ENDBLOCK
BLOCK	FacingWaist	0
ENDBLOCK
BLOCK	FittedEmpireOvalTrain	0
ENDBLOCK
BLOCK	FittedEmpirePointedTrain	0
ENDBLOCK
BLOCK	FittedEmpireStraightTrain	0
ENDBLOCK
BLOCK	FittedLowerSide	0
ENDBLOCK
BLOCK	FittedOvalTrain	0
ENDBLOCK
BLOCK	FittedPointedTrain	0
ENDBLOCK
BLOCK	FittedStraightTrain	0
ENDBLOCK
BLOCK	FittedWaistline	0
ENDBLOCK
BLOCK	FiveTierFlounceKnee	0
ENDBLOCK
BLOCK	FiveTierFlounceLong	0
ENDBLOCK
BLOCK	FiveTierGatheredKnee	0
ENDBLOCK
BLOCK	FiveTierGatheredLong	0
ENDBLOCK
BLOCK	FiveTierHandkerchiefKnee	0
ENDBLOCK
BLOCK	FiveTierHandkerchiefLong	0
ENDBLOCK
BLOCK	FiveTierKnee	0
ENDBLOCK
BLOCK	FiveTierLong	0
ENDBLOCK
BLOCK	FiveTierPetalKnee	0
ENDBLOCK
BLOCK	FiveTierPetalLong	0
ENDBLOCK
BLOCK	FiveTierPleatedKnee	0
ENDBLOCK
BLOCK	FiveTierPleatedLong	0
ENDBLOCK
BLOCK	FiveTieredKnee	0
ENDBLOCK
BLOCK	FiveTieredLong	0
ENDBLOCK
BLOCK	FlaredGatheredKnee	0
ENDBLOCK
BLOCK	FlaredGatheredLong	0
ENDBLOCK
BLOCK	FlaredGatheredSideZipper	0
ENDBLOCK
BLOCK	FlaredKnee	0
ENDBLOCK
BLOCK	FlaredKneeHem	0
ENDBLOCK
BLOCK	FlaredLong	0
ENDBLOCK
BLOCK	FlaredPetalHipKnee	0
ENDBLOCK
BLOCK	FlaredPetalHipLong	0
ENDBLOCK
BLOCK	FlaredPetalKnee	0
ENDBLOCK
BLOCK	FlaredPetalLong	0
ENDBLOCK
BLOCK	FlaredPleatedKnee	0
ENDBLOCK
BLOCK	FlaredPleatedLong	0
ENDBLOCK
BLOCK	FlaredPrincessKnee	0
ENDBLOCK
BLOCK	FlaredPrincessLong	0
ENDBLOCK
BLOCK	FlaredPrincessPanelKnee	0
ENDBLOCK
BLOCK	FlaredPrincessPanelLong	0
ENDBLOCK
BLOCK	FlaredYokePetalKnee	0
ENDBLOCK
BLOCK	FlaredYokePetalLong	0
ENDBLOCK
BLOCK	FourTierFlounceKnee	0
ENDBLOCK
BLOCK	FourTierFlounceLong	0
ENDBLOCK
BLOCK	FourTierGatheredKnee	0
ENDBLOCK
BLOCK	FourTierGatheredLong	0
ENDBLOCK
BLOCK	FourTierHandkerchiefKnee	0
ENDBLOCK
BLOCK	FourTierHandkerchiefLong	0
ENDBLOCK
BLOCK	FourTierPetalKnee	0
ENDBLOCK
BLOCK	FourTierPetalLong	0
ENDBLOCK
BLOCK	FourTierPleatedKnee	0
ENDBLOCK
BLOCK	FourTierPleatedLong	0
ENDBLOCK
BLOCK	FourTieredKnee	0
ENDBLOCK
BLOCK	FourTieredLong	0
ENDBLOCK
BLOCK	GatheredSideZipper	0
ENDBLOCK
BLOCK	HandkerchiefKnee	0
ENDBLOCK
BLOCK	HandkerchiefLong	0
ENDBLOCK
BLOCK	HighWaistButton	0
ENDBLOCK
BLOCK	HighWaistGored	0
ENDBLOCK
BLOCK	HighWaistNoDarts	0
ENDBLOCK
BLOCK	HighWaistNoDartsZipper	0
ENDBLOCK
BLOCK	HighWaistSidePanel	0
ENDBLOCK
BLOCK	HipHuggerBoxPleat	0
ENDBLOCK
BLOCK	HipWrapButtonWaistband	0
ENDBLOCK
BLOCK	HipWrapExtension	0
ENDBLOCK
BLOCK	HipZipperButton	0
ENDBLOCK
BLOCK	InsetPleatsKnee	0
ENDBLOCK
BLOCK	InsetPleatsLong	0
ENDBLOCK
BLOCK	JewelBoxPleat	0
ENDBLOCK
BLOCK	KickPleatKnee	0
ENDBLOCK
BLOCK	KickPleatLong	0
ENDBLOCK
BLOCK	KickPleatShort	0
ENDBLOCK
BLOCK	OpenStrappedScoop	0
ENDBLOCK
BLOCK	PanelStraightKnee	0
ENDBLOCK
BLOCK	PanelStraightLong	0
ENDBLOCK
BLOCK	PeplumWaistbandBoxPleat	0
ENDBLOCK
BLOCK	PrincessKnee	0
ENDBLOCK
BLOCK	PrincessLong	0
ENDBLOCK
BLOCK	PrincessPanelKnee	0
ENDBLOCK
BLOCK	PrincessPanelLong	0
ENDBLOCK
BLOCK	PrincessPanelShort	0
ENDBLOCK
BLOCK	PrincessShort	0
ENDBLOCK
BLOCK	PuzzleSkirtFittedBackKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtFittedBackLong	0
ENDBLOCK
BLOCK	PuzzleSkirtFittedKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtFittedLong	0
ENDBLOCK
BLOCK	PuzzleSkirtSemiFittedBackKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtSemiFittedKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtUnfittedBackKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtUnfittedBackLong	0
ENDBLOCK
BLOCK	PuzzleSkirtUnfittedKnee	0
ENDBLOCK
BLOCK	PuzzleSkirtUnfittedLong	0
ENDBLOCK
BLOCK	PuzzleSkirtsemiFittedBackLong	0
ENDBLOCK
BLOCK	PuzzleSkirtsemiFittedLong	0
ENDBLOCK
BLOCK	RibbingWaist	0
ENDBLOCK
BLOCK	RoundedKnee	0
ENDBLOCK
BLOCK	RoundedLong	0
ENDBLOCK
BLOCK	RuchedKnee	0
ENDBLOCK
BLOCK	RuchedLong	0
ENDBLOCK
BLOCK	RuchedShort	0
ENDBLOCK
BLOCK	SarongBackKnee	0
ENDBLOCK
BLOCK	SarongBackLong	0
ENDBLOCK
BLOCK	SarongKnee	0
ENDBLOCK
BLOCK	SarongLong	0
ENDBLOCK
BLOCK	ScallopedDropKnee	0
ENDBLOCK
BLOCK	ScallopedDropLong	0
ENDBLOCK
BLOCK	ScallopedHipKnee	0
ENDBLOCK
BLOCK	ScallopedHipLong	0
ENDBLOCK
BLOCK	ScallopedKnee	0
ENDBLOCK
BLOCK	ScallopedLong	0
ENDBLOCK
BLOCK	ScarfHemBackKnee	0
ENDBLOCK
BLOCK	ScarfHemBackLong	0
ENDBLOCK
BLOCK	ScarfHemKnee	0
ENDBLOCK
BLOCK	ScarfHemLong	0
ENDBLOCK
BLOCK	ScarfHemSemiFittedBackKnee	0
ENDBLOCK
BLOCK	ScarfHemSemiFittedBackLong	0
ENDBLOCK
BLOCK	ScarfHemSemiFittedKnee	0
ENDBLOCK
BLOCK	ScarfHemSemiFittedLong	0
ENDBLOCK
BLOCK	ScarfHemUnfittedBackKnee	0
ENDBLOCK
BLOCK	ScarfHemUnfittedBackLong	0
ENDBLOCK
BLOCK	ScarfHemUnfittedKnee	0
ENDBLOCK
BLOCK	ScarfHemUnfittedLong	0
ENDBLOCK
BLOCK	SemiFittedDrawstringGathers	0
ENDBLOCK
BLOCK	SemiFittedEmpireOvalTrain	0
ENDBLOCK
BLOCK	SemiFittedEmpirePointedTrain	0
ENDBLOCK
BLOCK	SemiFittedEmpireStraightTrain	0
ENDBLOCK
BLOCK	SemiFittedGathers	0
ENDBLOCK
BLOCK	SemiFittedLowerSide	0
ENDBLOCK
BLOCK	SemiFittedOvalTrail	0
ENDBLOCK
BLOCK	SemiFittedPointedTrain	0
ENDBLOCK
BLOCK	SemiFittedStraightTrain	0
ENDBLOCK
BLOCK	SemiFittedWaistline	0
ENDBLOCK
BLOCK	ShirredBackKnee	0
ENDBLOCK
BLOCK	ShirredBackLong	0
ENDBLOCK
BLOCK	ShirredBackShort	0
ENDBLOCK
BLOCK	ShirredKnee	0
ENDBLOCK
BLOCK	ShirredLong	0
ENDBLOCK
BLOCK	ShirredShort	0
ENDBLOCK
BLOCK	ShirtTailPleatExtShort	0
ENDBLOCK
BLOCK	ShortBackZipper	0
ENDBLOCK
BLOCK	SideButton	0
ENDBLOCK
BLOCK	SideDrapeBack	0
ENDBLOCK
BLOCK	SideDrapeBackLong	0
ENDBLOCK
BLOCK	SideDrapeFront	0
ENDBLOCK
BLOCK	SideDrapeFrontLong	0
ENDBLOCK
BLOCK	SideGusset	0
ENDBLOCK
BLOCK	SidePleatKnee	0
ENDBLOCK
BLOCK	SidePleatLong	0
ENDBLOCK
BLOCK	SidePleatPanelKnee	0
ENDBLOCK
BLOCK	SidePleatPanelLong	0
ENDBLOCK
BLOCK	SidePleatPanelShort	0
ENDBLOCK
BLOCK	SidePleatPrincessKnee	0
ENDBLOCK
BLOCK	SidePleatPrincessLong	0
ENDBLOCK
BLOCK	SidePleatPrincessShort	0
ENDBLOCK
BLOCK	SidePleatShort	0
ENDBLOCK
BLOCK	SidePleatsKnee	0
ENDBLOCK
BLOCK	SidePleatsLong	0
ENDBLOCK
BLOCK	SideZipper	0
ENDBLOCK
BLOCK	SideZipperButton	0
ENDBLOCK
BLOCK	SkirtDiagonalKnee	0
ENDBLOCK
BLOCK	SkirtDiagonalLong	0
ENDBLOCK
BLOCK	SkirtEmpireRuching	0
ENDBLOCK
BLOCK	SkirtZipExtension	0
ENDBLOCK
BLOCK	SkirtZipExtensionKnee	0
ENDBLOCK
BLOCK	SkirtZipExtensionLong	0
ENDBLOCK
BLOCK	SlashWaistBackKnee	0
ENDBLOCK
BLOCK	SlashWaistBackLong	0
ENDBLOCK
BLOCK	SlashWaistKnee	0
ENDBLOCK
BLOCK	SlashWaistLong	0
ENDBLOCK
BLOCK	SngButton	0
ENDBLOCK
BLOCK	SngExtension	0
ENDBLOCK
BLOCK	SngLongExtension	0
ENDBLOCK
BLOCK	SngSheathExtension	0
ENDBLOCK
BLOCK	StraightGatheredKnee	0
ENDBLOCK
BLOCK	StraightGatheredLong	0
ENDBLOCK
BLOCK	StraightKnee	0
ENDBLOCK
BLOCK	StraightLong	0
ENDBLOCK
BLOCK	StraightPetalHipKnee	0
ENDBLOCK
BLOCK	StraightPetalHipLong	0
ENDBLOCK
BLOCK	StraightPetalKnee	0
ENDBLOCK
BLOCK	StraightPetalLong	0
ENDBLOCK
BLOCK	StraightShortHem	0
ENDBLOCK
BLOCK	StraightYokePetalKnee	0
ENDBLOCK
BLOCK	StraightYokePetalLong	0
ENDBLOCK
BLOCK	StraplessStraightFrontSeam	0
ENDBLOCK
BLOCK	StraplessVFrontSeam	0
ENDBLOCK
BLOCK	StretchYoke	0
ENDBLOCK
BLOCK	TaperedKnee	0
ENDBLOCK
BLOCK	TaperedLong	0
ENDBLOCK
BLOCK	TaperedPetalHipKnee	0
ENDBLOCK
BLOCK	TaperedPetalHipLong	0
ENDBLOCK
BLOCK	TaperedPetalKnee	0
ENDBLOCK
BLOCK	TaperedPetalLong	0
ENDBLOCK
BLOCK	TaperedYokePetalKnee	0
ENDBLOCK
BLOCK	TaperedYokePetalLong	0
ENDBLOCK
BLOCK	ThreeTierFlounceKnee	0
ENDBLOCK
BLOCK	ThreeTierFlounceLong	0
ENDBLOCK
BLOCK	ThreeTierGatheredKnee	0
ENDBLOCK
BLOCK	ThreeTierGatheredLong	0
ENDBLOCK
BLOCK	ThreeTierHandkerchiefKnee	0
ENDBLOCK
BLOCK	ThreeTierHandkerchiefLong	0
ENDBLOCK
BLOCK	ThreeTierPetalKnee	0
ENDBLOCK
BLOCK	ThreeTierPetalLong	0
ENDBLOCK
BLOCK	ThreeTierPleatedKnee	0
ENDBLOCK
BLOCK	ThreeTierPleatedLong	0
ENDBLOCK
BLOCK	ThreeTieredKnee	0
ENDBLOCK
BLOCK	ThreeTieredLong	0
ENDBLOCK
BLOCK	TrainGodetLong	0
ENDBLOCK
BLOCK	TrainPleats	0
ENDBLOCK
BLOCK	TrainWaistGathers	0
ENDBLOCK
BLOCK	UnfittedDrawstringGathers	0
ENDBLOCK
BLOCK	UnfittedEmpireOvalTrain	0
ENDBLOCK
BLOCK	UnfittedEmpirePointedTrain	0
ENDBLOCK
BLOCK	UnfittedEmpireStraightTrain	0
ENDBLOCK
BLOCK	UnfittedGathers	0
ENDBLOCK
BLOCK	UnfittedLowerSide	0
ENDBLOCK
BLOCK	UnfittedOvalTrain	0
ENDBLOCK
BLOCK	UnfittedPointedTrain	0
ENDBLOCK
BLOCK	UnfittedStraightTrain	0
ENDBLOCK
BLOCK	UnfittedWaistline	0
ENDBLOCK
BLOCK	UpperWaistDart1L	0
ENDBLOCK
BLOCK	UpperWaistDart1R	0
ENDBLOCK
BLOCK	Waistband	0
ENDBLOCK
BLOCK	WrapButtonWaistband	0
ENDBLOCK
BLOCK	WrapExtKnee	0
ENDBLOCK
BLOCK	WrapExtLong	0
ENDBLOCK
BLOCK	WrapExtShort	0
ENDBLOCK
BLOCK	WrapExtension	0
ENDBLOCK
BLOCK	WrapExtensionKnee	0
ENDBLOCK
BLOCK	WrapExtensionLong	0
ENDBLOCK
BLOCK	YokePleatWaist	0
ENDBLOCK
BLOCK	YokedWaist	0
ENDBLOCK
BLOCK	YokedWaistFlyFront	0
ENDBLOCK
BLOCK	ZipAnkle	0
ENDBLOCK
BLOCK	ZipBermuda	0
ENDBLOCK
BLOCK	ZipCapri	0
ENDBLOCK
BLOCK	ZipHipKnee	0
ENDBLOCK
BLOCK	ZipHipLong	0
ENDBLOCK
BLOCK	ZipKnee	0
ENDBLOCK
BLOCK	ZipLong	0
ENDBLOCK
BLOCK	ZipShort	0
ENDBLOCK
BLOCK	ZipShorts	0
ENDBLOCK
BLOCK	ZipperButton	0
ENDBLOCK
BLOCK	ZipperWaist	0
ENDBLOCK
