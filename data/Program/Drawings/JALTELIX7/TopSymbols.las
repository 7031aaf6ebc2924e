LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	ArmCasualCurvedGathers	0
ENDBLOCK
BLOCK	ArmCasualCurvedYoke	0
ENDBLOCK
BLOCK	ArmCasualStraightGathers	0
ENDBLOCK
BLOCK	ArmCasualVeeGathers	0
ENDBLOCK
BLOCK	ArmSleevelessCurvedGathers	0
ENDBLOCK
BLOCK	ArmSleevelessVeeGathers	0
ENDBLOCK
BLOCK	ArmStraightGathers	0
ENDBLOCK
BLOCK	ArmscyeCasualCurvedYoke	0
ENDBLOCK
BLOCK	ArmscyeCasualStraightYoke	0
ENDBLOCK
BLOCK	ArmscyeCasualVeeYoke	0
ENDBLOCK
BLOCK	ArmscyeCurvedGathers	0
ENDBLOCK
BLOCK	ArmscyeCurvedYoke	0
ENDBLOCK
BLOCK	ArmscyeSleevelessCurvedYoke	0
ENDBLOCK
BLOCK	ArmscyeSleevelessStraightYoke	0
ENDBLOCK
BLOCK	ArmscyeSleevelessVeeYoke	0
ENDBLOCK
BLOCK	ArmscyeStraightGathers	0
ENDBLOCK
BLOCK	ArmscyeStraightYoke	0
ENDBLOCK
BLOCK	ArmscyeVeeGathers	0
ENDBLOCK
BLOCK	ArmscyeVeeYoke	0
ENDBLOCK
BLOCK	BOverlapEmpire	0
ENDBLOCK
BLOCK	BOverlapPeplumWaistband	0
ENDBLOCK
BLOCK	BOverlapShirtTailExtKnee	0
ENDBLOCK
BLOCK	BOverlapShirtTailExtLong	0
ENDBLOCK
BLOCK	BOverlapShirtTailExtShort	0
ENDBLOCK
BLOCK	BOverlapSideVHemExtKnee	0
ENDBLOCK
BLOCK	BOverlapSideVHemExtLong	0
ENDBLOCK
BLOCK	BOverlapSideVHemExtShort	0
ENDBLOCK
BLOCK	BOverlapVFrontHemExtKnee	0
ENDBLOCK
BLOCK	BOverlapVFrontHemExtLong	0
ENDBLOCK
BLOCK	BOverlapVFrontHemExtShort	0
ENDBLOCK
BLOCK	BackEmpire	0
ENDBLOCK
BLOCK	BackGusset	0
ENDBLOCK
BLOCK	BackTieTop	0
ENDBLOCK
BLOCK	Bandeau	0
ENDBLOCK
BLOCK	BandeauFlounce	0
ENDBLOCK
BLOCK	BandeauPrincess	0
ENDBLOCK
BLOCK	BandeauRuffle	0
ENDBLOCK
BLOCK	Blouson	0
ENDBLOCK
BLOCK	BoxPleat	0
ENDBLOCK
BLOCK	BoxPleatExtKnee	0
ENDBLOCK
BLOCK	BoxPleatExtLong	0
ENDBLOCK
BLOCK	BoxPleatExtShort	0
ENDBLOCK
BLOCK	BpBandeau	0
ENDBLOCK
BLOCK	BpEmpire	0
ENDBLOCK
BLOCK	BpPeplumWaistband	0
ENDBLOCK
BLOCK	Casual	0
ENDBLOCK
BLOCK	CasualShoulderCurvedYoke	0
ENDBLOCK
BLOCK	CasualShoulderVeeYoke	0
ENDBLOCK
BLOCK	CasualTieFrontYoke	0
ENDBLOCK
BLOCK	Chemise	0
ENDBLOCK
BLOCK	ChemiseBack	0
ENDBLOCK
BLOCK	ChestCurvedGathers	0
ENDBLOCK
BLOCK	ChestStraightGathers	0
ENDBLOCK
BLOCK	ChestVeeGathers	0
ENDBLOCK
BLOCK	ChestYokeCurved	0
ENDBLOCK
BLOCK	ChestYokeStraight	0
ENDBLOCK
BLOCK	ChestYokeVee	0
ENDBLOCK
BLOCK	CircleSkirtKnee	0
ENDBLOCK
BLOCK	CircleSkirtLong	0
ENDBLOCK
BLOCK	CircleSkirtShort	0
ENDBLOCK
BLOCK	Classic	0
ENDBLOCK
BLOCK	ClassicLowerArm	0
ENDBLOCK
BLOCK	ClassicUpperArm	0
ENDBLOCK
BLOCK	CrewBackGusset	0
ENDBLOCK
BLOCK	CrissCrossArmL	0
ENDBLOCK
BLOCK	CrissCrossArmR	0
ENDBLOCK
BLOCK	CrissCrossCollarFittedL	0
ENDBLOCK
BLOCK	CrissCrossCollarFittedR	0
ENDBLOCK
BLOCK	CrissCrossCollarUnfittedL	0
ENDBLOCK
BLOCK	CrissCrossCollarUnfittedR	0
ENDBLOCK
BLOCK	CrissCrossDarts	0
ENDBLOCK
BLOCK	CrissCrossFitted	0
ENDBLOCK
BLOCK	CrissCrossFittedBack	0
ENDBLOCK
BLOCK	CrissCrossFlounceBackFitted	0
ENDBLOCK
BLOCK	CrissCrossFlounceBackUnfitted	0
ENDBLOCK
BLOCK	CrissCrossFlounceFitted	0
ENDBLOCK
BLOCK	CrissCrossFlounceUnfitted	0
ENDBLOCK
BLOCK	CrissCrossNoDarts	0
ENDBLOCK
BLOCK	CrissCrossRuffleBackFitted	0
ENDBLOCK
BLOCK	CrissCrossRuffleBackUnfitted	0
ENDBLOCK
BLOCK	CrissCrossRuffleFitted	0
ENDBLOCK
BLOCK	CrissCrossRuffleUnfitted	0
ENDBLOCK
BLOCK	CrissCrossSemiFitted	0
ENDBLOCK
BLOCK	CrissCrossSemiFittedBack	0
ENDBLOCK
BLOCK	CrissCrossSideDart	0
ENDBLOCK
BLOCK	CrissCrossUnfitted	0
ENDBLOCK
BLOCK	CrissCrossUnfittedBack	0
ENDBLOCK
BLOCK	CrissCrossUnfittedFlared	0
ENDBLOCK
BLOCK	CrissCrossUnfittedFlaredBack	0
ENDBLOCK
BLOCK	CrossedPanel	0
ENDBLOCK
BLOCK	CrossoverTop	0
ENDBLOCK
BLOCK	CrossoverTopBack	0
ENDBLOCK
BLOCK	DblBandeau	0
ENDBLOCK
BLOCK	DblCrotchExtension	0
ENDBLOCK
BLOCK	DblEmpire	0
ENDBLOCK
BLOCK	DblPeplumWaistband	0
ENDBLOCK
BLOCK	DblRaglanCurvedVeeNeck	0
ENDBLOCK
BLOCK	DblRaglanVNeck	0
ENDBLOCK
BLOCK	DblTieTop	0
ENDBLOCK
BLOCK	DecoDarts	0
ENDBLOCK
BLOCK	DecoFitted	0
ENDBLOCK
BLOCK	DecoSemiFitted	0
ENDBLOCK
BLOCK	DecoUnfitted	0
ENDBLOCK
BLOCK	DecoUnfittedFlared	0
ENDBLOCK
BLOCK	DiaEmpire	0
ENDBLOCK
BLOCK	Dolman	0
ENDBLOCK
BLOCK	DropPointedDown	0
ENDBLOCK
BLOCK	DropPointedUp	0
ENDBLOCK
BLOCK	Empire	0
ENDBLOCK
BLOCK	EmpireBlouson	0
ENDBLOCK
BLOCK	EmpireBoxPleat	0
ENDBLOCK
BLOCK	EmpireFittedUpperSide	0
ENDBLOCK
BLOCK	EmpireFittedWaistline	0
ENDBLOCK
BLOCK	EmpireLowerSide	0
ENDBLOCK
BLOCK	EmpirePantCrotch	0
ENDBLOCK
BLOCK	EmpirePointedDown	0
ENDBLOCK
BLOCK	EmpirePointedUp	0
ENDBLOCK
BLOCK	EmpirePrincess	0
ENDBLOCK
BLOCK	EmpirePrincessPanel	0
ENDBLOCK
BLOCK	EmpireSemiFittedPointedDown	0
ENDBLOCK
BLOCK	EmpireSemiFittedPointedUp	0
ENDBLOCK
BLOCK	EmpireSemiFittedUpperSide	0
ENDBLOCK
BLOCK	EmpireSemiFittedWaistline	0
ENDBLOCK
BLOCK	EmpireUnfittedPointedDown	0
ENDBLOCK
BLOCK	EmpireUnfittedPointedUp	0
ENDBLOCK
BLOCK	EmpireUnfittedUpperSide	0
ENDBLOCK
BLOCK	EmpireUnfittedWaistline	0
ENDBLOCK
BLOCK	FOpenBJewel	0
ENDBLOCK
BLOCK	FOpenBandeau	0
ENDBLOCK
BLOCK	FOpenEmpire	0
ENDBLOCK
BLOCK	FOpenJewel	0
ENDBLOCK
BLOCK	FOpenPeasant	0
ENDBLOCK
BLOCK	FOpenPeplumWaistband	0
ENDBLOCK
BLOCK	FOpenScoop	0
ENDBLOCK
BLOCK	FOpenStrapless	0
ENDBLOCK
BLOCK	FOpenSunCurvedYoke	0
ENDBLOCK
BLOCK	FOpenSunSqNeck	0
ENDBLOCK
BLOCK	FOpenSunStraightYoke	0
ENDBLOCK
BLOCK	FOpenSunVNeck	0
ENDBLOCK
BLOCK	FittedLowerSide	0
ENDBLOCK
BLOCK	FittedUpperSide	0
ENDBLOCK
BLOCK	FittedWaistline	0
ENDBLOCK
BLOCK	FlaredKneeHem	0
ENDBLOCK
BLOCK	FlaredLongHem	0
ENDBLOCK
BLOCK	FlaredShortHem	0
ENDBLOCK
BLOCK	FrontRuchingKnee	0
ENDBLOCK
BLOCK	FrontRuchingLong	0
ENDBLOCK
BLOCK	FrontRuchingShort	0
ENDBLOCK
BLOCK	GraduatedBackKnee	0
ENDBLOCK
BLOCK	GraduatedBackLong	0
ENDBLOCK
BLOCK	GraduatedBackShort	0
ENDBLOCK
BLOCK	GraduatedKnee	0
ENDBLOCK
BLOCK	GraduatedLong	0
ENDBLOCK
BLOCK	GraduatedShort	0
ENDBLOCK
BLOCK	Halter	0
ENDBLOCK
BLOCK	HandkerchiefKnee	0
ENDBLOCK
BLOCK	HandkerchiefLong	0
ENDBLOCK
BLOCK	HandkerchiefShort	0
ENDBLOCK
BLOCK	HidEmpire	0
ENDBLOCK
BLOCK	HidPeplumWaistband	0
ENDBLOCK
BLOCK	HidTieTop	0
ENDBLOCK
BLOCK	HighLowBackKnee	0
ENDBLOCK
BLOCK	HighLowBackLong	0
ENDBLOCK
BLOCK	HighLowBackShort	0
ENDBLOCK
BLOCK	HighLowPleatExt	0
ENDBLOCK
BLOCK	HighLowPleatExtKnee	0
ENDBLOCK
BLOCK	HighLowPleatExtLong	0
ENDBLOCK
BLOCK	HighLowSngExtKnee	0
ENDBLOCK
BLOCK	HighLowSngExtLong	0
ENDBLOCK
BLOCK	HighLowSngExtShort	0
ENDBLOCK
BLOCK	HighLowZipExtKnee	0
ENDBLOCK
BLOCK	HighLowZipExtLong	0
ENDBLOCK
BLOCK	HighLowZipExtShort	0
ENDBLOCK
BLOCK	HipHuggerBoxPleat	0
ENDBLOCK
BLOCK	Infinity	0
ENDBLOCK
BLOCK	InfinityBack	0
ENDBLOCK
BLOCK	InsetPanelEmpireRuching	0
ENDBLOCK
BLOCK	InsetPanelFront	0
ENDBLOCK
BLOCK	JewelBoxPleat	0
ENDBLOCK
BLOCK	Jumper	0
ENDBLOCK
BLOCK	KickPleatKnee	0
ENDBLOCK
BLOCK	KickPleatLong	0
ENDBLOCK
BLOCK	KickPleatShort	0
ENDBLOCK
BLOCK	Kimono	0
ENDBLOCK
BLOCK	KimonoFittedUpperSide	0
ENDBLOCK
BLOCK	KimonoSemiFittedUpperSide	0
ENDBLOCK
BLOCK	KimonoUnFittedUpperSide	0
ENDBLOCK
BLOCK	KnifePleatsKnee	0
ENDBLOCK
BLOCK	KnifePleatsLong	0
ENDBLOCK
BLOCK	KnifePleatsPeplum	0
ENDBLOCK
BLOCK	MidriffCummerbund	0
ENDBLOCK
BLOCK	MidriffGathers	0
ENDBLOCK
BLOCK	MidriffPleats	0
ENDBLOCK
BLOCK	MockWrapFitted	0
ENDBLOCK
BLOCK	MockWrapUnfitted	0
ENDBLOCK
BLOCK	NeckYokeBackGathers	0
ENDBLOCK
BLOCK	NeckYokeGathers	0
ENDBLOCK
BLOCK	NecklineYoke	0
ENDBLOCK
BLOCK	NecklineYokeBack	0
ENDBLOCK
BLOCK	OffShoulderCollar	0
ENDBLOCK
BLOCK	OffShoulderFacingSleeve	0
ENDBLOCK
BLOCK	OffShoulderRibbing	0
ENDBLOCK
BLOCK	OneShoulder	0
ENDBLOCK
BLOCK	OneShoulderBack	0
ENDBLOCK
BLOCK	OpenEmpire	0
ENDBLOCK
BLOCK	OpenStrappedScoop	0
ENDBLOCK
BLOCK	PantCrotch	0
ENDBLOCK
BLOCK	PeplumWaistband	0
ENDBLOCK
BLOCK	PeplumWaistbandBoxPleat	0
ENDBLOCK
BLOCK	PetalDblKnee	0
ENDBLOCK
BLOCK	PetalDblLong	0
ENDBLOCK
BLOCK	PetalDblShort	0
ENDBLOCK
BLOCK	PetalHidKnee	0
ENDBLOCK
BLOCK	PetalHidLong	0
ENDBLOCK
BLOCK	PetalHidShort	0
ENDBLOCK
BLOCK	PetalSngKnee	0
ENDBLOCK
BLOCK	PetalSngLong	0
ENDBLOCK
BLOCK	PetalSngShort	0
ENDBLOCK
BLOCK	PetalZipKnee	0
ENDBLOCK
BLOCK	PetalZipLong	0
ENDBLOCK
BLOCK	PetalZipShort	0
ENDBLOCK
BLOCK	PrincessKnee	0
ENDBLOCK
BLOCK	PrincessLong	0
ENDBLOCK
BLOCK	PrincessPanel	0
ENDBLOCK
BLOCK	PrincessPanelKnee	0
ENDBLOCK
BLOCK	PrincessPanelLong	0
ENDBLOCK
BLOCK	PrincessPanelShort	0
ENDBLOCK
BLOCK	PrincessShort	0
ENDBLOCK
BLOCK	PuzzleFittedKnee	0
ENDBLOCK
BLOCK	PuzzleFittedLong	0
ENDBLOCK
BLOCK	PuzzleFittedShort	0
ENDBLOCK
BLOCK	PuzzleSemiFittedKnee	0
ENDBLOCK
BLOCK	PuzzleSemiFittedLong	0
ENDBLOCK
BLOCK	PuzzleSemiFittedShort	0
ENDBLOCK
BLOCK	PuzzleUnfittedKnee	0
ENDBLOCK
BLOCK	PuzzleUnfittedLong	0
ENDBLOCK
BLOCK	PuzzleUnfittedShort	0
ENDBLOCK
BLOCK	RaglanBFlatCollar	0
ENDBLOCK
BLOCK	RaglanBJewelNeck	0
ENDBLOCK
BLOCK	RaglanBKnottedNeck	0
ENDBLOCK
BLOCK	RaglanBLacedNeck	0
ENDBLOCK
BLOCK	RaglanBRuffle	0
ENDBLOCK
BLOCK	RaglanBSailor	0
ENDBLOCK
BLOCK	RaglanBScalloped	0
ENDBLOCK
BLOCK	RaglanBTunicNeck	0
ENDBLOCK
BLOCK	RaglanBWideDiamondNeck	0
ENDBLOCK
BLOCK	RaglanBWideVeeNeck	0
ENDBLOCK
BLOCK	RaglanBackCollar	0
ENDBLOCK
BLOCK	RaglanBellNeck	0
ENDBLOCK
BLOCK	RaglanConvertible	0
ENDBLOCK
BLOCK	RaglanConvertibleVNeck	0
ENDBLOCK
BLOCK	RaglanCowlCollar	0
ENDBLOCK
BLOCK	RaglanCrewNeck	0
ENDBLOCK
BLOCK	RaglanCrossover	0
ENDBLOCK
BLOCK	RaglanCurvedVeeNeck	0
ENDBLOCK
BLOCK	RaglanDoublePointedNeck	0
ENDBLOCK
BLOCK	RaglanDressShirt	0
ENDBLOCK
BLOCK	RaglanFlat	0
ENDBLOCK
BLOCK	RaglanFlounce	0
ENDBLOCK
BLOCK	RaglanHenleyBJewel	0
ENDBLOCK
BLOCK	RaglanHenleyJewel	0
ENDBLOCK
BLOCK	RaglanHenleyScoop	0
ENDBLOCK
BLOCK	RaglanHenleyVNeck	0
ENDBLOCK
BLOCK	RaglanItalianCollar	0
ENDBLOCK
BLOCK	RaglanJewelFlounce	0
ENDBLOCK
BLOCK	RaglanJewelNeck	0
ENDBLOCK
BLOCK	RaglanJeweledVee	0
ENDBLOCK
BLOCK	RaglanLapelNeck	0
ENDBLOCK
BLOCK	RaglanMandarin	0
ENDBLOCK
BLOCK	RaglanMandarinJeweledVee	0
ENDBLOCK
BLOCK	RaglanMandarinVNeck	0
ENDBLOCK
BLOCK	RaglanNehruVNeck	0
ENDBLOCK
BLOCK	RaglanPetalNeck	0
ENDBLOCK
BLOCK	RaglanPlungeNeck	0
ENDBLOCK
BLOCK	RaglanPointedNeck	0
ENDBLOCK
BLOCK	RaglanRibbing	0
ENDBLOCK
BLOCK	RaglanRuffleCollar	0
ENDBLOCK
BLOCK	RaglanSailor	0
ENDBLOCK
BLOCK	RaglanScallopedCollar	0
ENDBLOCK
BLOCK	RaglanScallopedNeck	0
ENDBLOCK
BLOCK	RaglanScoopNeck	0
ENDBLOCK
BLOCK	RaglanShirt	0
ENDBLOCK
BLOCK	RaglanShirtJeweledVee	0
ENDBLOCK
BLOCK	RaglanSquareCollar	0
ENDBLOCK
BLOCK	RaglanSquareJeweledVee	0
ENDBLOCK
BLOCK	RaglanSquareNeck	0
ENDBLOCK
BLOCK	RaglanSquareNeckCollar	0
ENDBLOCK
BLOCK	RaglanStandFall	0
ENDBLOCK
BLOCK	RaglanStandFallVNeck	0
ENDBLOCK
BLOCK	RaglanStarNeck	0
ENDBLOCK
BLOCK	RaglanSweetheartNeck	0
ENDBLOCK
BLOCK	RaglanTabCollar	0
ENDBLOCK
BLOCK	RaglanVNeck	0
ENDBLOCK
BLOCK	RaglanVNeckCollar	0
ENDBLOCK
BLOCK	RaglanVeeClover	0
ENDBLOCK
BLOCK	RaglanVeeFrontNeck	0
ENDBLOCK
BLOCK	RaglanVeeNotched	0
ENDBLOCK
BLOCK	RaglanVeeStar	0
ENDBLOCK
BLOCK	RaglanVeeWing	0
ENDBLOCK
BLOCK	RaglanWingTip	0
ENDBLOCK
BLOCK	RaglanWingTipVNeck	0
ENDBLOCK
BLOCK	RaglanWrappedTieCollar	0
ENDBLOCK
BLOCK	RibbingInset	0
ENDBLOCK
BLOCK	RuchedInsetPanel	0
ENDBLOCK
BLOCK	ScarfHemBackKnee	0
ENDBLOCK
BLOCK	ScarfHemBackLong	0
ENDBLOCK
BLOCK	ScarfHemBackShort	0
ENDBLOCK
BLOCK	ScarfHemKnee	0
ENDBLOCK
BLOCK	ScarfHemLong	0
ENDBLOCK
BLOCK	ScarfHemShort	0
ENDBLOCK
BLOCK	SemiFittedEmpireUpperSide	0
ENDBLOCK
BLOCK	SemiFittedUpperSide	0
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
BLOCK	ShirtTailBackKnee	0
ENDBLOCK
BLOCK	ShirtTailBackLong	0
ENDBLOCK
BLOCK	ShirtTailBackShort	0
ENDBLOCK
BLOCK	ShirtTailPleatExtKnee	0
ENDBLOCK
BLOCK	ShirtTailPleatExtLong	0
ENDBLOCK
BLOCK	ShirtTailPleatExtShort	0
ENDBLOCK
BLOCK	ShoulderCasualCurvedGathers	0
ENDBLOCK
BLOCK	ShoulderCasualVeeGathers	0
ENDBLOCK
BLOCK	ShoulderCurvedGathers	0
ENDBLOCK
BLOCK	ShoulderCurvedYoke	0
ENDBLOCK
BLOCK	ShoulderCutOut	0
ENDBLOCK
BLOCK	ShoulderCutOutBack	0
ENDBLOCK
BLOCK	ShoulderDrapeBackElbow	0
ENDBLOCK
BLOCK	ShoulderDrapeBackFlounce	0
ENDBLOCK
BLOCK	ShoulderDrapeBackLong	0
ENDBLOCK
BLOCK	ShoulderDrapeBackMed	0
ENDBLOCK
BLOCK	ShoulderDrapeBackRuffle	0
ENDBLOCK
BLOCK	ShoulderDrapeBackShort	0
ENDBLOCK
BLOCK	ShoulderDrapeElbow	0
ENDBLOCK
BLOCK	ShoulderDrapeFlounce	0
ENDBLOCK
BLOCK	ShoulderDrapeLong	0
ENDBLOCK
BLOCK	ShoulderDrapeMed	0
ENDBLOCK
BLOCK	ShoulderDrapeRuffle	0
ENDBLOCK
BLOCK	ShoulderDrapeShort	0
ENDBLOCK
BLOCK	ShoulderSleevelessCurvedGathers	0
ENDBLOCK
BLOCK	ShoulderSleevelessCurvedYoke	0
ENDBLOCK
BLOCK	ShoulderSleevelessVeeGathers	0
ENDBLOCK
BLOCK	ShoulderSleevelessVeeYoke	0
ENDBLOCK
BLOCK	ShoulderVeeYoke	0
ENDBLOCK
BLOCK	ShoulderveeGathers	0
ENDBLOCK
BLOCK	SidePlacketHighLowKnee	0
ENDBLOCK
BLOCK	SidePlacketHighLowLong	0
ENDBLOCK
BLOCK	SidePlacketHighLowShort	0
ENDBLOCK
BLOCK	SidePlacketSideVHemKnee	0
ENDBLOCK
BLOCK	SidePlacketSideVHemLong	0
ENDBLOCK
BLOCK	SidePlacketSideVHemShort	0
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
BLOCK	SideRuchingEmpire	0
ENDBLOCK
BLOCK	SideRuchingKnee	0
ENDBLOCK
BLOCK	SideRuchingLong	0
ENDBLOCK
BLOCK	SideRuchingShort	0
ENDBLOCK
BLOCK	SideRuchingWaist	0
ENDBLOCK
BLOCK	SideVHem	0
ENDBLOCK
BLOCK	SideVHemKnee	0
ENDBLOCK
BLOCK	SideVHemLong	0
ENDBLOCK
BLOCK	SideVHemPrincess	0
ENDBLOCK
BLOCK	SideVHemPrincessKnee	0
ENDBLOCK
BLOCK	SideVHemPrincessLong	0
ENDBLOCK
BLOCK	Sleeveless	0
ENDBLOCK
BLOCK	SleevelessTieFrontYoke	0
ENDBLOCK
BLOCK	SngBandeau	0
ENDBLOCK
BLOCK	SngEmpire	0
ENDBLOCK
BLOCK	SngPeplumWaistband	0
ENDBLOCK
BLOCK	SngRaglanCurvedVeeNeck	0
ENDBLOCK
BLOCK	SngRaglanVNeck	0
ENDBLOCK
BLOCK	SngShirtTailExtKnee	0
ENDBLOCK
BLOCK	SngShirtTailExtLong	0
ENDBLOCK
BLOCK	SngShirtTailExtShort	0
ENDBLOCK
BLOCK	SngTieTop	0
ENDBLOCK
BLOCK	SngVFrontHemExtKnee	0
ENDBLOCK
BLOCK	SngVFrontHemExtLong	0
ENDBLOCK
BLOCK	SngVFrontHemExtShort	0
ENDBLOCK
BLOCK	SplitPeplum	0
ENDBLOCK
BLOCK	SplitPeplumBack	0
ENDBLOCK
BLOCK	SportsTop	0
ENDBLOCK
BLOCK	SsPlacketKnee	0
ENDBLOCK
BLOCK	SsPlacketLong	0
ENDBLOCK
BLOCK	SsPlacketLowerSide	0
ENDBLOCK
BLOCK	SsPlacketUpperSide	0
ENDBLOCK
BLOCK	StraightArm	0
ENDBLOCK
BLOCK	StraightGatheredKnee	0
ENDBLOCK
BLOCK	StraightGatheredLong	0
ENDBLOCK
BLOCK	StraightGatheredShort	0
ENDBLOCK
BLOCK	StraightKnee	0
ENDBLOCK
BLOCK	StraightKneeHem	0
ENDBLOCK
BLOCK	StraightLong	0
ENDBLOCK
BLOCK	StraightLongHem	0
ENDBLOCK
BLOCK	StraightRibbingAnkle	0
ENDBLOCK
BLOCK	StraightRibbingBermuda	0
ENDBLOCK
BLOCK	StraightRibbingCapri	0
ENDBLOCK
BLOCK	StraightRibbingKnee	0
ENDBLOCK
BLOCK	StraightRibbingLong	0
ENDBLOCK
BLOCK	StraightRibbingShort	0
ENDBLOCK
BLOCK	StraightRibbingShorts	0
ENDBLOCK
BLOCK	StraightShortHem	0
ENDBLOCK
BLOCK	StraplessStraightFrontSeam	0
ENDBLOCK
BLOCK	StraplessVFrontSeam	0
ENDBLOCK
BLOCK	SundressBackCurvedYoke	0
ENDBLOCK
BLOCK	SundressBackStraight	0
ENDBLOCK
BLOCK	SundressBackStraightYoke	0
ENDBLOCK
BLOCK	SundressBackVNeck	0
ENDBLOCK
BLOCK	SundressCurvedGathers	0
ENDBLOCK
BLOCK	SundressDblCurvedYoke	0
ENDBLOCK
BLOCK	SundressDblStraight	0
ENDBLOCK
BLOCK	SundressDblStraightYoke	0
ENDBLOCK
BLOCK	SundressDblVNeck	0
ENDBLOCK
BLOCK	SundressFOpenStraight	0
ENDBLOCK
BLOCK	SundressFOpenVNeck	0
ENDBLOCK
BLOCK	SundressSngCurvedYoke	0
ENDBLOCK
BLOCK	SundressSngStraight	0
ENDBLOCK
BLOCK	SundressSngStraightYoke	0
ENDBLOCK
BLOCK	SundressSngVNeck	0
ENDBLOCK
BLOCK	SundressStraightGathers	0
ENDBLOCK
BLOCK	SundressZipCurvedYoke	0
ENDBLOCK
BLOCK	SundressZipStraight	0
ENDBLOCK
BLOCK	SundressZipStraightYoke	0
ENDBLOCK
BLOCK	SundressZipVNeck	0
ENDBLOCK
BLOCK	SurpliceEmpire	0
ENDBLOCK
BLOCK	SurpliceExtension	0
ENDBLOCK
BLOCK	SurpliceNeck	0
ENDBLOCK
BLOCK	TankBack	0
ENDBLOCK
BLOCK	TaperedKneeHem	0
ENDBLOCK
BLOCK	TaperedLongHem	0
ENDBLOCK
BLOCK	TaperedShortHem	0
ENDBLOCK
BLOCK	TieFrontGathers	0
ENDBLOCK
BLOCK	TieFrontYoke	0
ENDBLOCK
BLOCK	TieStrapsLong	0
ENDBLOCK
BLOCK	TieStrapsShort	0
ENDBLOCK
BLOCK	TriangleDrape	0
ENDBLOCK
BLOCK	TuxCurvedYoke	0
ENDBLOCK
BLOCK	TuxStraightYoke	0
ENDBLOCK
BLOCK	TuxVeeYoke	0
ENDBLOCK
BLOCK	TwistTop	0
ENDBLOCK
BLOCK	UnfittedLowerSide	0
ENDBLOCK
BLOCK	UnfittedUpperSide	0
ENDBLOCK
BLOCK	UnfittedWaistline	0
ENDBLOCK
BLOCK	VFrontHem	0
ENDBLOCK
BLOCK	VFrontHemKnee	0
ENDBLOCK
BLOCK	VFrontHemLong	0
ENDBLOCK
BLOCK	VFrontPrincessExtShort	0
ENDBLOCK
BLOCK	VHemPleatExt	0
ENDBLOCK
BLOCK	VHemPleatExtKnee	0
ENDBLOCK
BLOCK	VHemPleatExtLong	0
ENDBLOCK
BLOCK	WideStraps	0
ENDBLOCK
BLOCK	WrapConvertible	0
ENDBLOCK
BLOCK	WrapDressBackBelt	0
ENDBLOCK
BLOCK	WrapDressFlared	0
ENDBLOCK
BLOCK	WrapDressFlaredKnee	0
ENDBLOCK
BLOCK	WrapDressFlaredLong	0
ENDBLOCK
BLOCK	WrapDressKnee	0
ENDBLOCK
BLOCK	WrapDressLong	0
ENDBLOCK
BLOCK	WrapDressNeck	0
ENDBLOCK
BLOCK	WrapDressStraight	0
ENDBLOCK
BLOCK	WrapMandarin	0
ENDBLOCK
BLOCK	WrapNehru	0
ENDBLOCK
BLOCK	WrapShirt	0
ENDBLOCK
BLOCK	YokePleatChestCurved	0
ENDBLOCK
BLOCK	YokePleatChestStraight	0
ENDBLOCK
BLOCK	YokePleatCurved	0
ENDBLOCK
BLOCK	YokePleatDolmanCurvedShort	0
ENDBLOCK
BLOCK	YokePleatDolmanShort	0
ENDBLOCK
BLOCK	YokePleatTuxedoWaist	0
ENDBLOCK
BLOCK	YokePleatWaist	0
ENDBLOCK
BLOCK	ZipBandeau	0
ENDBLOCK
BLOCK	ZipEmpire	0
ENDBLOCK
BLOCK	ZipPeplumWaistband	0
ENDBLOCK
BLOCK	ZipShirtTailExtKnee	0
ENDBLOCK
BLOCK	ZipShirtTailExtLong	0
ENDBLOCK
BLOCK	ZipShirtTailExtShort	0
ENDBLOCK
BLOCK	ZipTieTop	0
ENDBLOCK
BLOCK	ZipVFrontHemExtKnee	0
ENDBLOCK
BLOCK	ZipVFrontHemExtLong	0
ENDBLOCK
BLOCK	ZipVFrontHemExtShort	0
ENDBLOCK
