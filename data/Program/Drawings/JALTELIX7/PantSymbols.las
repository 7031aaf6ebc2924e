LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	BackCrotch	0
ENDBLOCK
BLOCK	Bermuda	0
ENDBLOCK
BLOCK	BikePants	0
ENDBLOCK
BLOCK	BootCutAnkle	0
ENDBLOCK
BLOCK	BootCutCapri	0
ENDBLOCK
BLOCK	BootyShortsBack	0
ENDBLOCK
BLOCK	Briefs	0
ENDBLOCK
BLOCK	ChevronBootCut	0
ENDBLOCK
BLOCK	ChevronFlared	0
ENDBLOCK
BLOCK	ChevronSlim	0
ENDBLOCK
BLOCK	ClassicJeansYoke	0
ENDBLOCK
BLOCK	Contoured	0
ENDBLOCK
BLOCK	ContouredBack	0
ENDBLOCK
BLOCK	Culottes	0
ENDBLOCK
BLOCK	CulottesBermuda	0
ENDBLOCK
BLOCK	CulottesCapri	0
ENDBLOCK
BLOCK	CulottesKnee	0
ENDBLOCK
BLOCK	CulottesShorts	0
ENDBLOCK
BLOCK	DojoWaist	0
ENDBLOCK
BLOCK	DrawstringWaist	0
ENDBLOCK
BLOCK	ElasticWaist	0
ENDBLOCK
BLOCK	EmpirePrincess	0
ENDBLOCK
BLOCK	EmpireRuching	0
ENDBLOCK
BLOCK	EmpireSidePanel	0
ENDBLOCK
BLOCK	FacingWaist	0
ENDBLOCK
BLOCK	FittedLowerSide	0
ENDBLOCK
BLOCK	FlaredAnkle	0
ENDBLOCK
BLOCK	FlaredCapri	0
ENDBLOCK
BLOCK	FlyFront	0
ENDBLOCK
BLOCK	FrontCrotch	0
ENDBLOCK
BLOCK	HighWaistGored	0
ENDBLOCK
BLOCK	HighWaistNoDarts	0
ENDBLOCK
BLOCK	HighWaistNoDartsZipper	0
ENDBLOCK
BLOCK	HighWaistSidePanel	0
ENDBLOCK
BLOCK	Knee	0
ENDBLOCK
BLOCK	Leggings	0
ENDBLOCK
BLOCK	LeggingsBermuda	0
ENDBLOCK
BLOCK	LeggingsCapri	0
ENDBLOCK
BLOCK	LeggingsKnee	0
ENDBLOCK
BLOCK	LeggingsShorts	0
ENDBLOCK
BLOCK	LeotardBackCrotch	0
ENDBLOCK
BLOCK	Palazzo	0
ENDBLOCK
BLOCK	PanelHipCurve	0
ENDBLOCK
BLOCK	PanelPant	0
ENDBLOCK
BLOCK	PanelPantBermuda	0
ENDBLOCK
BLOCK	PanelPantBootCut	0
ENDBLOCK
BLOCK	PanelPantBootCutCapri	0
ENDBLOCK
BLOCK	PanelPantCapri	0
ENDBLOCK
BLOCK	PanelPantFlared	0
ENDBLOCK
BLOCK	PanelPantFlaredCapri	0
ENDBLOCK
BLOCK	PanelPantKnee	0
ENDBLOCK
BLOCK	PanelPantShorts	0
ENDBLOCK
BLOCK	PanelPantSlim	0
ENDBLOCK
BLOCK	PanelPantSlimCapri	0
ENDBLOCK
BLOCK	PantCrotch	0
ENDBLOCK
BLOCK	PegTop	0
ENDBLOCK
BLOCK	PegTopBermuda	0
ENDBLOCK
BLOCK	PegTopCapri	0
ENDBLOCK
BLOCK	PegTopKnee	0
ENDBLOCK
BLOCK	PegTopShorts	0
ENDBLOCK
BLOCK	PrincessWaist	0
ENDBLOCK
BLOCK	Puzzle	0
ENDBLOCK
BLOCK	PuzzleCapri	0
ENDBLOCK
BLOCK	RibbingWaist	0
ENDBLOCK
BLOCK	Ruching	0
ENDBLOCK
BLOCK	RuchingBermuda	0
ENDBLOCK
BLOCK	RuchingBootCut	0
ENDBLOCK
BLOCK	RuchingCapri	0
ENDBLOCK
BLOCK	RuchingCapriBootCut	0
ENDBLOCK
BLOCK	RuchingCapriFlared	0
ENDBLOCK
BLOCK	RuchingCapriSlimCut	0
ENDBLOCK
BLOCK	RuchingFlared	0
ENDBLOCK
BLOCK	RuchingKnee	0
ENDBLOCK
BLOCK	RuchingShorts	0
ENDBLOCK
BLOCK	RuchingSlim	0
ENDBLOCK
BLOCK	RuchingWaist	0
ENDBLOCK
BLOCK	SemiFittedDrawstringGathers	0
ENDBLOCK
BLOCK	SemiFittedGathers	0
ENDBLOCK
BLOCK	SemiFittedLowerSide	0
ENDBLOCK
BLOCK	SemiFittedPanelHipCurve	0
ENDBLOCK
BLOCK	Shorts	0
ENDBLOCK
BLOCK	SideGusset	0
ENDBLOCK
BLOCK	SideZipper	0
ENDBLOCK
BLOCK	SideZipperButton	0
ENDBLOCK
BLOCK	SkortCurvedAnkle	0
ENDBLOCK
BLOCK	SkortCurvedBermuda	0
ENDBLOCK
BLOCK	SkortCurvedCapri	0
ENDBLOCK
BLOCK	SkortCurvedKnee	0
ENDBLOCK
BLOCK	SkortCurvedShorts	0
ENDBLOCK
BLOCK	SkortDiagonalAnkle	0
ENDBLOCK
BLOCK	SkortDiagonalBermuda	0
ENDBLOCK
BLOCK	SkortDiagonalCapri	0
ENDBLOCK
BLOCK	SkortDiagonalKnee	0
ENDBLOCK
BLOCK	SkortDiagonalShorts	0
ENDBLOCK
BLOCK	SkortPetalAnkle	0
ENDBLOCK
BLOCK	SkortPetalBermuda	0
ENDBLOCK
BLOCK	SkortPetalCapri	0
ENDBLOCK
BLOCK	SkortPetalKnee	0
ENDBLOCK
BLOCK	SkortPetalShorts	0
ENDBLOCK
BLOCK	SkortRoundedAnkle	0
ENDBLOCK
BLOCK	SkortRoundedBermuda	0
ENDBLOCK
BLOCK	SkortRoundedCapri	0
ENDBLOCK
BLOCK	SkortRoundedKnee	0
ENDBLOCK
BLOCK	SkortRoundedShorts	0
ENDBLOCK
BLOCK	SkortScallopedAnkle	0
ENDBLOCK
BLOCK	SkortScallopedBermuda	0
ENDBLOCK
BLOCK	SkortScallopedCapri	0
ENDBLOCK
BLOCK	SkortScallopedKnee	0
ENDBLOCK
BLOCK	SkortScallopedShorts	0
ENDBLOCK
BLOCK	SkortStraightAnkle	0
ENDBLOCK
BLOCK	SkortStraightBermuda	0
ENDBLOCK
BLOCK	SkortStraightCapri	0
ENDBLOCK
BLOCK	SkortStraightKnee	0
ENDBLOCK
BLOCK	SkortStraightShorts	0
ENDBLOCK
BLOCK	SlimAnkle	0
ENDBLOCK
BLOCK	SlimCapri	0
ENDBLOCK
BLOCK	SsPlacket	0
ENDBLOCK
BLOCK	SsPlacketBermuda	0
ENDBLOCK
BLOCK	SsPlacketCapri	0
ENDBLOCK
BLOCK	SsPlacketFitted	0
ENDBLOCK
BLOCK	SsPlacketKnee	0
ENDBLOCK
BLOCK	SsPlacketShorts	0
ENDBLOCK
BLOCK	StraightAnkle	0
ENDBLOCK
BLOCK	StraightCapri	0
ENDBLOCK
BLOCK	StretchYoke	0
ENDBLOCK
BLOCK	TapPants	0
ENDBLOCK
BLOCK	TapPantsDrawstring	0
ENDBLOCK
BLOCK	TapPantsElastic	0
ENDBLOCK
BLOCK	TaperedAnkle	0
ENDBLOCK
BLOCK	TaperedCapri	0
ENDBLOCK
BLOCK	Tiered	0
ENDBLOCK
BLOCK	TieredCapri	0
ENDBLOCK
BLOCK	TrouserBootCut	0
ENDBLOCK
BLOCK	TrouserFlared	0
ENDBLOCK
BLOCK	TrouserSlim	0
ENDBLOCK
BLOCK	Trousers	0
ENDBLOCK
BLOCK	TrousersBermuda	0
ENDBLOCK
BLOCK	TrousersCapri	0
ENDBLOCK
BLOCK	TrousersKnee	0
ENDBLOCK
BLOCK	TrousersShorts	0
ENDBLOCK
BLOCK	UnfittedDrawstringGathers	0
ENDBLOCK
BLOCK	UnfittedGathers	0
ENDBLOCK
BLOCK	UnfittedLowerSide	0
ENDBLOCK
BLOCK	UnfittedPanelHipCurve	0
ENDBLOCK
BLOCK	Waistband	0
ENDBLOCK
BLOCK	WrapShorts	0
ENDBLOCK
BLOCK	YokedWaist	0
ENDBLOCK
BLOCK	ZipperButton	0
ENDBLOCK
