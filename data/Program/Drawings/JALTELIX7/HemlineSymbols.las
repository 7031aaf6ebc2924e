LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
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
BLOCK	BandKnee	0
ENDBLOCK
BLOCK	BandLong	0
ENDBLOCK
BLOCK	BandShort	0
ENDBLOCK
BLOCK	BpSideVHemExtKnee	0
ENDBLOCK
BLOCK	BpSideVHemExtLong	0
ENDBLOCK
BLOCK	BpSideVHemExtShort	0
ENDBLOCK
BLOCK	BpVFrontHemExtKnee	0
ENDBLOCK
BLOCK	BpVFrontHemExtLong	0
ENDBLOCK
BLOCK	BpVFrontHemExtShort	0
ENDBLOCK
BLOCK	BpVSideHemExtKnee	0
ENDBLOCK
BLOCK	BpVSideHemExtLong	0
ENDBLOCK
BLOCK	BpVSideHemExtShort	0
ENDBLOCK
BLOCK	DblSideVHemExtKnee	0
ENDBLOCK
BLOCK	DblSideVHemExtLong	0
ENDBLOCK
BLOCK	DblSideVHemExtShort	0
ENDBLOCK
BLOCK	DblVFrontHemExtKnee	0
ENDBLOCK
BLOCK	DblVFrontHemExtLong	0
ENDBLOCK
BLOCK	DblVFrontHemExtShort	0
ENDBLOCK
BLOCK	DblVSideHemExtKnee	0
ENDBLOCK
BLOCK	DblVSideHemExtLong	0
ENDBLOCK
BLOCK	DblVSideHemExtShort	0
ENDBLOCK
BLOCK	FlaredFlounceKnee	0
ENDBLOCK
BLOCK	FlaredFlounceLong	0
ENDBLOCK
BLOCK	FlaredFlounceShort	0
ENDBLOCK
BLOCK	FlaredGatheredRuffleKnee	0
ENDBLOCK
BLOCK	FlaredGatheredRuffleLong	0
ENDBLOCK
BLOCK	FlaredGatheredRuffleShort	0
ENDBLOCK
BLOCK	FlaredHandKnee	0
ENDBLOCK
BLOCK	FlaredHandLong	0
ENDBLOCK
BLOCK	FlaredHandShort	0
ENDBLOCK
BLOCK	FlaredKneeHem	0
ENDBLOCK
BLOCK	FlaredLongHem	0
ENDBLOCK
BLOCK	FlaredRibbingKnee	0
ENDBLOCK
BLOCK	FlaredRibbingLong	0
ENDBLOCK
BLOCK	FlaredRibbingShort	0
ENDBLOCK
BLOCK	FlaredRuffleKnee	0
ENDBLOCK
BLOCK	FlaredRuffleLong	0
ENDBLOCK
BLOCK	FlaredRuffleShort	0
ENDBLOCK
BLOCK	FlaredShortHem	0
ENDBLOCK
BLOCK	GodetFlaredFittedShort	0
ENDBLOCK
BLOCK	GodetFlaredKnee	0
ENDBLOCK
BLOCK	GodetFlaredLong	0
ENDBLOCK
BLOCK	GodetFlaredSemiFittedShort	0
ENDBLOCK
BLOCK	GodetFlaredUnFittedShort	0
ENDBLOCK
BLOCK	GodetStraightFittedShort	0
ENDBLOCK
BLOCK	GodetStraightKnee	0
ENDBLOCK
BLOCK	GodetStraightLong	0
ENDBLOCK
BLOCK	GodetStraightSemiFittedShort	0
ENDBLOCK
BLOCK	GodetStraightUnFittedShort	0
ENDBLOCK
BLOCK	GodetTaperedFittedShort	0
ENDBLOCK
BLOCK	GodetTaperedKnee	0
ENDBLOCK
BLOCK	GodetTaperedLong	0
ENDBLOCK
BLOCK	GodetTaperedSemiFittedShort	0
ENDBLOCK
BLOCK	GodetTaperedUnFittedShort	0
ENDBLOCK
BLOCK	HidVFrontHemExtKnee	0
ENDBLOCK
BLOCK	HidVFrontHemExtLong	0
ENDBLOCK
BLOCK	HidVFrontHemExtShort	0
ENDBLOCK
BLOCK	HighLowBackKnee	0
ENDBLOCK
BLOCK	HighLowBackLong	0
ENDBLOCK
BLOCK	HighLowBackShort	0
ENDBLOCK
BLOCK	HighLowKnee	0
ENDBLOCK
BLOCK	HighLowLong	0
ENDBLOCK
BLOCK	HighLowPleatExt	0
ENDBLOCK
BLOCK	HighLowPleatExtKnee	0
ENDBLOCK
BLOCK	HighLowPleatExtLong	0
ENDBLOCK
BLOCK	HighLowShort	0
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
BLOCK	ShirtTailFrontKnee	0
ENDBLOCK
BLOCK	ShirtTailFrontLong	0
ENDBLOCK
BLOCK	ShirtTailFrontShort	0
ENDBLOCK
BLOCK	ShirtTailPleatExtKnee	0
ENDBLOCK
BLOCK	ShirtTailPleatExtLong	0
ENDBLOCK
BLOCK	ShirtTailPleatExtShort	0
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
BLOCK	SkirtBandFlaredKnee	0
ENDBLOCK
BLOCK	SkirtBandFlaredLong	0
ENDBLOCK
BLOCK	SkirtBandFlaredShort	0
ENDBLOCK
BLOCK	SkirtBandKnee	0
ENDBLOCK
BLOCK	SkirtBandLong	0
ENDBLOCK
BLOCK	SkirtBandShort	0
ENDBLOCK
BLOCK	SkirtBandTaperedKnee	0
ENDBLOCK
BLOCK	SkirtBandTaperedLong	0
ENDBLOCK
BLOCK	SkirtBandTaperedShort	0
ENDBLOCK
BLOCK	SngShirtTailExtKnee	0
ENDBLOCK
BLOCK	SngShirtTailExtLong	0
ENDBLOCK
BLOCK	SngShirtTailExtShort	0
ENDBLOCK
BLOCK	SngVFrontHemExtKnee	0
ENDBLOCK
BLOCK	SngVFrontHemExtLong	0
ENDBLOCK
BLOCK	SngVFrontHemExtShort	0
ENDBLOCK
BLOCK	StraightFlounceKnee	0
ENDBLOCK
BLOCK	StraightFlounceLong	0
ENDBLOCK
BLOCK	StraightFlounceShort	0
ENDBLOCK
BLOCK	StraightGatheredRuffleKnee	0
ENDBLOCK
BLOCK	StraightGatheredRuffleLong	0
ENDBLOCK
BLOCK	StraightGatheredRuffleShort	0
ENDBLOCK
BLOCK	StraightHandKnee	0
ENDBLOCK
BLOCK	StraightHandLong	0
ENDBLOCK
BLOCK	StraightHandShort	0
ENDBLOCK
BLOCK	StraightKnee	0
ENDBLOCK
BLOCK	StraightKneeHem	0
ENDBLOCK
BLOCK	StraightLong	0
ENDBLOCK
BLOCK	StraightLongHem	0
ENDBLOCK
BLOCK	StraightRibbingKnee	0
ENDBLOCK
BLOCK	StraightRibbingLong	0
ENDBLOCK
BLOCK	StraightRibbingShort	0
ENDBLOCK
BLOCK	StraightRuffleKnee	0
ENDBLOCK
BLOCK	StraightRuffleLong	0
ENDBLOCK
BLOCK	StraightRuffleShort	0
ENDBLOCK
BLOCK	StraightShortHem	0
ENDBLOCK
BLOCK	TaperedFlounceKnee	0
ENDBLOCK
BLOCK	TaperedFlounceLong	0
ENDBLOCK
BLOCK	TaperedFlounceShort	0
ENDBLOCK
BLOCK	TaperedHandKnee	0
ENDBLOCK
BLOCK	TaperedHandLong	0
ENDBLOCK
BLOCK	TaperedHandShort	0
ENDBLOCK
BLOCK	TaperedKneeHem	0
ENDBLOCK
BLOCK	TaperedLongHem	0
ENDBLOCK
BLOCK	TaperedRibbingKnee	0
ENDBLOCK
BLOCK	TaperedRibbingLong	0
ENDBLOCK
BLOCK	TaperedRibbingShort	0
ENDBLOCK
BLOCK	TaperedRuffleKnee	0
ENDBLOCK
BLOCK	TaperedRuffleLong	0
ENDBLOCK
BLOCK	TaperedRuffleShort	0
ENDBLOCK
BLOCK	TaperedShortHem	0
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
BLOCK	VSideHem	0
ENDBLOCK
BLOCK	VSideHemKnee	0
ENDBLOCK
BLOCK	VSideHemLong	0
ENDBLOCK
BLOCK	VSideHemPrincess	0
ENDBLOCK
BLOCK	VSideHemPrincessKnee	0
ENDBLOCK
BLOCK	VSideHemPrincessLong	0
ENDBLOCK
BLOCK	ZipShirtTailExtKnee	0
ENDBLOCK
BLOCK	ZipShirtTailExtLong	0
ENDBLOCK
BLOCK	ZipShirtTailExtShort	0
ENDBLOCK
BLOCK	ZipVFrontHemExtKnee	0
ENDBLOCK
BLOCK	ZipVFrontHemExtLong	0
ENDBLOCK
BLOCK	ZipVFrontHemExtShort	0
ENDBLOCK
