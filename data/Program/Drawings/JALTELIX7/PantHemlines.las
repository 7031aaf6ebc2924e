LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	BandBermuda	0
ENDBLOCK
BLOCK	BandKnee	0
ENDBLOCK
BLOCK	BandShorts	0
ENDBLOCK
BLOCK	BermudaHem	0
ENDBLOCK
BLOCK	BootCutHemAnkle	0
ENDBLOCK
BLOCK	BootCutHemCapri	0
ENDBLOCK
BLOCK	CuffsBermuda	0
ENDBLOCK
BLOCK	CuffsCapri	0
ENDBLOCK
BLOCK	CuffsKnee	0
ENDBLOCK
BLOCK	CuffsShorts	0
ENDBLOCK
BLOCK	CulottesGodetsAnkle	0
ENDBLOCK
BLOCK	CulottesGodetsBermuda	0
ENDBLOCK
BLOCK	CulottesGodetsCapri	0
ENDBLOCK
BLOCK	CulottesGodetsKnee	0
ENDBLOCK
BLOCK	CulottesGodetsShorts	0
ENDBLOCK
BLOCK	CulottesRuffleAnkle	0
ENDBLOCK
BLOCK	CulottesRuffleBermuda	0
ENDBLOCK
BLOCK	CulottesRuffleCapri	0
ENDBLOCK
BLOCK	CulottesRuffleKnee	0
ENDBLOCK
BLOCK	CulottesRuffleShorts	0
ENDBLOCK
BLOCK	FlaredHemAnkle	0
ENDBLOCK
BLOCK	FlaredHemCapri	0
ENDBLOCK
BLOCK	FlounceBermuda	0
ENDBLOCK
BLOCK	FlounceCapri	0
ENDBLOCK
BLOCK	FlounceKnee	0
ENDBLOCK
BLOCK	FlounceShorts	0
ENDBLOCK
BLOCK	GodetBermuda	0
ENDBLOCK
BLOCK	GodetCapri	0
ENDBLOCK
BLOCK	GodetKnee	0
ENDBLOCK
BLOCK	GodetShorts	0
ENDBLOCK
BLOCK	HandkerchiefBermuda	0
ENDBLOCK
BLOCK	HandkerchiefKnee	0
ENDBLOCK
BLOCK	HandkerchiefShorts	0
ENDBLOCK
BLOCK	HandkerchiefStraightCapri	0
ENDBLOCK
BLOCK	KneeHem	0
ENDBLOCK
BLOCK	RibbingBermuda	0
ENDBLOCK
BLOCK	RibbingCapri	0
ENDBLOCK
BLOCK	RibbingKnee	0
ENDBLOCK
BLOCK	RibbingShorts	0
ENDBLOCK
BLOCK	RufflesBermuda	0
ENDBLOCK
BLOCK	RufflesKnee	0
ENDBLOCK
BLOCK	RufflesShorts	0
ENDBLOCK
BLOCK	ShortsHem	0
ENDBLOCK
BLOCK	SlimBandAnkle	0
ENDBLOCK
BLOCK	SlimBandAnkleL	0
ENDBLOCK
BLOCK	SlimBandAnkleR	0
ENDBLOCK
BLOCK	SlimBandCapri	0
ENDBLOCK
BLOCK	SlimConvertibleBackHem	0
ENDBLOCK
BLOCK	SlimConvertibleHem	0
ENDBLOCK
BLOCK	SlimCuffsAnkle	0
ENDBLOCK
BLOCK	SlimFlounce	0
ENDBLOCK
BLOCK	SlimFlounceAnkleL	0
ENDBLOCK
BLOCK	SlimFlounceAnkleR	0
ENDBLOCK
BLOCK	SlimFlounceCapri	0
ENDBLOCK
BLOCK	SlimGodet	0
ENDBLOCK
BLOCK	SlimGodetAnkle	0
ENDBLOCK
BLOCK	SlimGodetCapri	0
ENDBLOCK
BLOCK	SlimGodetsAnkleL	0
ENDBLOCK
BLOCK	SlimGodetsAnkleR	0
ENDBLOCK
BLOCK	SlimHandkerchiefAnkle	0
ENDBLOCK
BLOCK	SlimHandkerchiefAnkleL	0
ENDBLOCK
BLOCK	SlimHandkerchiefAnkleR	0
ENDBLOCK
BLOCK	SlimHandkerchiefCapri	0
ENDBLOCK
BLOCK	SlimHemAnkle	0
ENDBLOCK
BLOCK	SlimHemCapri	0
ENDBLOCK
BLOCK	SlimRibbingAnkle	0
ENDBLOCK
BLOCK	SlimRibbingAnkleL	0
ENDBLOCK
BLOCK	SlimRibbingAnkleR	0
ENDBLOCK
BLOCK	SlimRibbingCapri	0
ENDBLOCK
BLOCK	SlimRuffleAnkleL	0
ENDBLOCK
BLOCK	SlimRuffleAnkleR	0
ENDBLOCK
BLOCK	SlimRuffles	0
ENDBLOCK
BLOCK	SlimRufflesCapri	0
ENDBLOCK
BLOCK	SlimStirrups	0
ENDBLOCK
BLOCK	StraightBandAnkle	0
ENDBLOCK
BLOCK	StraightBandAnkleL	0
ENDBLOCK
BLOCK	StraightBandAnkleR	0
ENDBLOCK
BLOCK	StraightBandCapri	0
ENDBLOCK
BLOCK	StraightConvertibleBackHem	0
ENDBLOCK
BLOCK	StraightConvertibleHem	0
ENDBLOCK
BLOCK	StraightCuffsAnkle	0
ENDBLOCK
BLOCK	StraightFlounce	0
ENDBLOCK
BLOCK	StraightFlounceAnkleL	0
ENDBLOCK
BLOCK	StraightFlounceAnkleR	0
ENDBLOCK
BLOCK	StraightFlounceCapri	0
ENDBLOCK
BLOCK	StraightGodetAnkle	0
ENDBLOCK
BLOCK	StraightGodetCapri	0
ENDBLOCK
BLOCK	StraightGodetsAnkleL	0
ENDBLOCK
BLOCK	StraightGodetsAnkleR	0
ENDBLOCK
BLOCK	StraightHandkerchief	0
ENDBLOCK
BLOCK	StraightHandkerchiefAnkle	0
ENDBLOCK
BLOCK	StraightHandkerchiefAnkleL	0
ENDBLOCK
BLOCK	StraightHandkerchiefAnkleR	0
ENDBLOCK
BLOCK	StraightHandkerchiefCapri	0
ENDBLOCK
BLOCK	StraightHemAnkle	0
ENDBLOCK
BLOCK	StraightHemCapri	0
ENDBLOCK
BLOCK	StraightRibbing	0
ENDBLOCK
BLOCK	StraightRibbingAnkle	0
ENDBLOCK
BLOCK	StraightRibbingAnkleL	0
ENDBLOCK
BLOCK	StraightRibbingAnkleR	0
ENDBLOCK
BLOCK	StraightRibbingCapri	0
ENDBLOCK
BLOCK	StraightRuffleAnkleL	0
ENDBLOCK
BLOCK	StraightRuffleAnkleR	0
ENDBLOCK
BLOCK	StraightRuffles	0
ENDBLOCK
BLOCK	StraightRufflesCapri	0
ENDBLOCK
BLOCK	SweatPantsBandAnkle	0
ENDBLOCK
BLOCK	SweatPantsBandBermuda	0
ENDBLOCK
BLOCK	SweatPantsBandCapri	0
ENDBLOCK
BLOCK	SweatPantsBandKnee	0
ENDBLOCK
BLOCK	SweatPantsBandShorts	0
ENDBLOCK
BLOCK	SweatPantsRibbingAnkle	0
ENDBLOCK
BLOCK	SweatPantsRibbingBermuda	0
ENDBLOCK
BLOCK	SweatPantsRibbingCapri	0
ENDBLOCK
BLOCK	SweatPantsRibbingKnee	0
ENDBLOCK
BLOCK	SweatPantsRibbingShorts	0
ENDBLOCK
BLOCK	TaperedBandAnkle	0
ENDBLOCK
BLOCK	TaperedBandAnkleL	0
ENDBLOCK
BLOCK	TaperedBandAnkleR	0
ENDBLOCK
BLOCK	TaperedBandCapri	0
ENDBLOCK
BLOCK	TaperedConvertibleBackHem	0
ENDBLOCK
BLOCK	TaperedConvertibleHem	0
ENDBLOCK
BLOCK	TaperedCuffsAnkle	0
ENDBLOCK
BLOCK	TaperedFlounce	0
ENDBLOCK
BLOCK	TaperedFlounceAnkleL	0
ENDBLOCK
BLOCK	TaperedFlounceAnkleR	0
ENDBLOCK
BLOCK	TaperedFlounceCapri	0
ENDBLOCK
BLOCK	TaperedGodetAnkle	0
ENDBLOCK
BLOCK	TaperedGodetCapri	0
ENDBLOCK
BLOCK	TaperedGodetsAnkleL	0
ENDBLOCK
BLOCK	TaperedGodetsAnkleR	0
ENDBLOCK
BLOCK	TaperedHandkerchiefAnkle	0
ENDBLOCK
BLOCK	TaperedHandkerchiefAnkleL	0
ENDBLOCK
BLOCK	TaperedHandkerchiefAnkleR	0
ENDBLOCK
BLOCK	TaperedHandkerchiefCapri	0
ENDBLOCK
BLOCK	TaperedHemAnkle	0
ENDBLOCK
BLOCK	TaperedHemCapri	0
ENDBLOCK
BLOCK	TaperedRibbingAnkle	0
ENDBLOCK
BLOCK	TaperedRibbingAnkleL	0
ENDBLOCK
BLOCK	TaperedRibbingAnkleR	0
ENDBLOCK
BLOCK	TaperedRibbingCapri	0
ENDBLOCK
BLOCK	TaperedRuffleAnkleL	0
ENDBLOCK
BLOCK	TaperedRuffleAnkleR	0
ENDBLOCK
BLOCK	TaperedRuffles	0
ENDBLOCK
BLOCK	TaperedRufflesCapri	0
ENDBLOCK
BLOCK	TaperedStirrups	0
ENDBLOCK
