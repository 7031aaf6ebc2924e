LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	BLapel	0
ENDBLOCK
BLOCK	BNotchedScoop	0
ENDBLOCK
BLOCK	BNotchedSquare	0
ENDBLOCK
BLOCK	BNotchedVee	0
ENDBLOCK
BLOCK	BOverlapBLapel	0
ENDBLOCK
BLOCK	BOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	BOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	BOverlapBNotchedVee	0
ENDBLOCK
BLOCK	BOverlapBShawl	0
ENDBLOCK
BLOCK	BOverlapLapel	0
ENDBLOCK
BLOCK	BOverlapNotchedScoop	0
ENDBLOCK
BLOCK	BOverlapNotchedSquare	0
ENDBLOCK
BLOCK	BOverlapNotchedVee	0
ENDBLOCK
BLOCK	BOverlapShawl	0
ENDBLOCK
BLOCK	BShawl	0
ENDBLOCK
BLOCK	BackBLapel	0
ENDBLOCK
BLOCK	BackBNotched	0
ENDBLOCK
BLOCK	BackBNotchedScoop	0
ENDBLOCK
BLOCK	BackBNotchedSquare	0
ENDBLOCK
BLOCK	BackBNotchedVee	0
ENDBLOCK
BLOCK	BackBRevere	0
ENDBLOCK
BLOCK	BackBShawl	0
ENDBLOCK
BLOCK	BackBVeeNotched	0
ENDBLOCK
BLOCK	BackForJeweledForLapel	0
ENDBLOCK
BLOCK	BackForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	BackForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	BackForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	BackForJeweledForShawl	0
ENDBLOCK
BLOCK	BackForJeweledNotched	0
ENDBLOCK
BLOCK	BackForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRevere	0
ENDBLOCK
BLOCK	BackForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	BackForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	BackForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledShawl	0
ENDBLOCK
BLOCK	BackForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	BackForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	BackForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee Notched	0
ENDBLOCK
BLOCK	BackForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeNotch	0
ENDBLOCK
BLOCK	BackForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWingShawl	0
ENDBLOCK
BLOCK	BackForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	BackForLapel	0
ENDBLOCK
BLOCK	BackForNotchedScoop	0
ENDBLOCK
BLOCK	BackForNotchedSquare	0
ENDBLOCK
BLOCK	BackForNotchedVee	0
ENDBLOCK
BLOCK	BackForShawl	0
ENDBLOCK
BLOCK	BackLapel	0
ENDBLOCK
BLOCK	BackNotched	0
ENDBLOCK
BLOCK	BackNotchedJeweledVee	0
ENDBLOCK
BLOCK	BackNotchedScoop	0
ENDBLOCK
BLOCK	BackNotchedSquare	0
ENDBLOCK
BLOCK	BackNotchedVNeck	0
ENDBLOCK
BLOCK	BackNotchedVee	0
ENDBLOCK
BLOCK	BackRevere	0
ENDBLOCK
BLOCK	BackRevereJeweledVee	0
ENDBLOCK
BLOCK	BackRevereVNeck	0
ENDBLOCK
BLOCK	BackRoundNotchShawl	0
ENDBLOCK
BLOCK	BackRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackScallopedShawl	0
ENDBLOCK
BLOCK	BackScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	BackScallopedShawlVNeck	0
ENDBLOCK
BLOCK	BackShawl	0
ENDBLOCK
BLOCK	BackShawlJeweledVee	0
ENDBLOCK
BLOCK	BackShawlVNeck	0
ENDBLOCK
BLOCK	BackSquareNotchShawl	0
ENDBLOCK
BLOCK	BackSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackVNotchShawl	0
ENDBLOCK
BLOCK	BackVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BackVNotchShawlVNeck	0
ENDBLOCK
BLOCK	BackVee Notched	0
ENDBLOCK
BLOCK	BackVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	BackVee NotchedVNeck	0
ENDBLOCK
BLOCK	BackVeeNotch	0
ENDBLOCK
BLOCK	BackVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	BackVeeNotchVNeck	0
ENDBLOCK
BLOCK	BackWingShawl	0
ENDBLOCK
BLOCK	BackWingShawlJeweledVee	0
ENDBLOCK
BLOCK	BackWingShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledForLapel	0
ENDBLOCK
BLOCK	BpForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	BpForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	BpForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	BpForJeweledForShawl	0
ENDBLOCK
BLOCK	BpForJeweledNotched	0
ENDBLOCK
BLOCK	BpForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRevere	0
ENDBLOCK
BLOCK	BpForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	BpForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	BpForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledShawl	0
ENDBLOCK
BLOCK	BpForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	BpForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	BpForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee Notched	0
ENDBLOCK
BLOCK	BpForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeNotch	0
ENDBLOCK
BLOCK	BpForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWingShawl	0
ENDBLOCK
BLOCK	BpForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	BpForLapel	0
ENDBLOCK
BLOCK	BpForNotchedScoop	0
ENDBLOCK
BLOCK	BpForNotchedSquare	0
ENDBLOCK
BLOCK	BpForNotchedVee	0
ENDBLOCK
BLOCK	BpForShawl	0
ENDBLOCK
BLOCK	BpNotched	0
ENDBLOCK
BLOCK	BpNotchedJeweledVee	0
ENDBLOCK
BLOCK	BpNotchedVNeck	0
ENDBLOCK
BLOCK	BpRevere	0
ENDBLOCK
BLOCK	BpRevereJeweledVee	0
ENDBLOCK
BLOCK	BpRevereVNeck	0
ENDBLOCK
BLOCK	BpRoundNotchShawl	0
ENDBLOCK
BLOCK	BpRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpScallopedShawl	0
ENDBLOCK
BLOCK	BpScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	BpScallopedShawlVNeck	0
ENDBLOCK
BLOCK	BpShawl	0
ENDBLOCK
BLOCK	BpShawlJeweledVee	0
ENDBLOCK
BLOCK	BpShawlVNeck	0
ENDBLOCK
BLOCK	BpSquareNotchShawl	0
ENDBLOCK
BLOCK	BpSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpVNotchShawl	0
ENDBLOCK
BLOCK	BpVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	BpVNotchShawlVNeck	0
ENDBLOCK
BLOCK	BpVee Notched	0
ENDBLOCK
BLOCK	BpVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	BpVee NotchedVNeck	0
ENDBLOCK
BLOCK	BpVeeNotch	0
ENDBLOCK
BLOCK	BpVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	BpVeeNotchVNeck	0
ENDBLOCK
BLOCK	BpWingShawl	0
ENDBLOCK
BLOCK	BpWingShawlJeweledVee	0
ENDBLOCK
BLOCK	BpWingShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledForLapel	0
ENDBLOCK
BLOCK	DblForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	DblForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	DblForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	DblForJeweledForShawl	0
ENDBLOCK
BLOCK	DblForJeweledNotched	0
ENDBLOCK
BLOCK	DblForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRevere	0
ENDBLOCK
BLOCK	DblForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	DblForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	DblForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledShawl	0
ENDBLOCK
BLOCK	DblForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	DblForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	DblForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee Notched	0
ENDBLOCK
BLOCK	DblForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeNotch	0
ENDBLOCK
BLOCK	DblForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWingShawl	0
ENDBLOCK
BLOCK	DblForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	DblForLapel	0
ENDBLOCK
BLOCK	DblForNotchedScoop	0
ENDBLOCK
BLOCK	DblForNotchedSquare	0
ENDBLOCK
BLOCK	DblForNotchedVee	0
ENDBLOCK
BLOCK	DblForShawl	0
ENDBLOCK
BLOCK	DblNotched	0
ENDBLOCK
BLOCK	DblNotchedJeweledVee	0
ENDBLOCK
BLOCK	DblNotchedVNeck	0
ENDBLOCK
BLOCK	DblRevere	0
ENDBLOCK
BLOCK	DblRevereJeweledVee	0
ENDBLOCK
BLOCK	DblRevereVNeck	0
ENDBLOCK
BLOCK	DblRoundNotchShawl	0
ENDBLOCK
BLOCK	DblRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblScallopedShawl	0
ENDBLOCK
BLOCK	DblScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	DblScallopedShawlVNeck	0
ENDBLOCK
BLOCK	DblShawl	0
ENDBLOCK
BLOCK	DblShawlJeweledVee	0
ENDBLOCK
BLOCK	DblShawlVNeck	0
ENDBLOCK
BLOCK	DblSquareNotchShawl	0
ENDBLOCK
BLOCK	DblSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblVNotchShawl	0
ENDBLOCK
BLOCK	DblVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DblVNotchShawlVNeck	0
ENDBLOCK
BLOCK	DblVee Notched	0
ENDBLOCK
BLOCK	DblVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	DblVee NotchedVNeck	0
ENDBLOCK
BLOCK	DblVeeNotch	0
ENDBLOCK
BLOCK	DblVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	DblVeeNotchVNeck	0
ENDBLOCK
BLOCK	DblWingShawl	0
ENDBLOCK
BLOCK	DblWingShawlJeweledVee	0
ENDBLOCK
BLOCK	DblWingShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledForLapel	0
ENDBLOCK
BLOCK	DiaForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	DiaForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	DiaForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	DiaForJeweledForShawl	0
ENDBLOCK
BLOCK	DiaForJeweledNotched	0
ENDBLOCK
BLOCK	DiaForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRevere	0
ENDBLOCK
BLOCK	DiaForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	DiaForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledShawl	0
ENDBLOCK
BLOCK	DiaForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	DiaForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee Notched	0
ENDBLOCK
BLOCK	DiaForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNotch	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWingShawl	0
ENDBLOCK
BLOCK	DiaForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	DiaForLapel	0
ENDBLOCK
BLOCK	DiaForNotchedScoop	0
ENDBLOCK
BLOCK	DiaForNotchedSquare	0
ENDBLOCK
BLOCK	DiaForNotchedVee	0
ENDBLOCK
BLOCK	DiaForShawl	0
ENDBLOCK
BLOCK	DiaNotched	0
ENDBLOCK
BLOCK	DiaNotchedJeweledVee	0
ENDBLOCK
BLOCK	DiaNotchedVNeck	0
ENDBLOCK
BLOCK	DiaRevere	0
ENDBLOCK
BLOCK	DiaRevereJeweledVee	0
ENDBLOCK
BLOCK	DiaRevereVNeck	0
ENDBLOCK
BLOCK	DiaRoundNotchShawl	0
ENDBLOCK
BLOCK	DiaRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaScallopedShawl	0
ENDBLOCK
BLOCK	DiaScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaScallopedShawlVNeck	0
ENDBLOCK
BLOCK	DiaShawl	0
ENDBLOCK
BLOCK	DiaShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaShawlVNeck	0
ENDBLOCK
BLOCK	DiaSquareNotchShawl	0
ENDBLOCK
BLOCK	DiaSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaVNotchShawl	0
ENDBLOCK
BLOCK	DiaVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaVNotchShawlVNeck	0
ENDBLOCK
BLOCK	DiaVee Notched	0
ENDBLOCK
BLOCK	DiaVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	DiaVee NotchedVNeck	0
ENDBLOCK
BLOCK	DiaVeeNotch	0
ENDBLOCK
BLOCK	DiaVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeNotchVNeck	0
ENDBLOCK
BLOCK	DiaWingShawl	0
ENDBLOCK
BLOCK	DiaWingShawlJeweledVee	0
ENDBLOCK
BLOCK	DiaWingShawlVNeck	0
ENDBLOCK
BLOCK	FOpenLapel	0
ENDBLOCK
BLOCK	FOpenNotched Scoop	0
ENDBLOCK
BLOCK	FOpenNotched Square	0
ENDBLOCK
BLOCK	FOpenNotched Vee	0
ENDBLOCK
BLOCK	FOpenShawl	0
ENDBLOCK
BLOCK	ForJeweledForLapel	0
ENDBLOCK
BLOCK	ForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	ForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	ForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	ForJeweledForShawl	0
ENDBLOCK
BLOCK	ForJeweledNotched	0
ENDBLOCK
BLOCK	ForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	ForJeweledRevere	0
ENDBLOCK
BLOCK	ForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	ForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	ForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	ForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	ForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	ForJeweledShawl	0
ENDBLOCK
BLOCK	ForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	ForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	ForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	ForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	ForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee Notched	0
ENDBLOCK
BLOCK	ForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeNotch	0
ENDBLOCK
BLOCK	ForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	ForJeweledWingShawl	0
ENDBLOCK
BLOCK	ForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	ForLapel	0
ENDBLOCK
BLOCK	ForNotchedScoop	0
ENDBLOCK
BLOCK	ForNotchedSquare	0
ENDBLOCK
BLOCK	ForNotchedVee	0
ENDBLOCK
BLOCK	ForShawl	0
ENDBLOCK
BLOCK	HidForJeweledForLapel	0
ENDBLOCK
BLOCK	HidForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	HidForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	HidForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	HidForJeweledForShawl	0
ENDBLOCK
BLOCK	HidForJeweledNotched	0
ENDBLOCK
BLOCK	HidForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRevere	0
ENDBLOCK
BLOCK	HidForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	HidForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	HidForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledShawl	0
ENDBLOCK
BLOCK	HidForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	HidForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	HidForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee Notched	0
ENDBLOCK
BLOCK	HidForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeNotch	0
ENDBLOCK
BLOCK	HidForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWingShawl	0
ENDBLOCK
BLOCK	HidForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	HidForLapel	0
ENDBLOCK
BLOCK	HidForNotchedScoop	0
ENDBLOCK
BLOCK	HidForNotchedSquare	0
ENDBLOCK
BLOCK	HidForNotchedVee	0
ENDBLOCK
BLOCK	HidForShawl	0
ENDBLOCK
BLOCK	HidNotched	0
ENDBLOCK
BLOCK	HidNotchedJeweledVee	0
ENDBLOCK
BLOCK	HidNotchedVNeck	0
ENDBLOCK
BLOCK	HidRevere	0
ENDBLOCK
BLOCK	HidRevereJeweledVee	0
ENDBLOCK
BLOCK	HidRevereVNeck	0
ENDBLOCK
BLOCK	HidRoundNotchShawl	0
ENDBLOCK
BLOCK	HidRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidScallopedShawl	0
ENDBLOCK
BLOCK	HidScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	HidScallopedShawlVNeck	0
ENDBLOCK
BLOCK	HidShawl	0
ENDBLOCK
BLOCK	HidShawlJeweledVee	0
ENDBLOCK
BLOCK	HidShawlVNeck	0
ENDBLOCK
BLOCK	HidSquareNotchShawl	0
ENDBLOCK
BLOCK	HidSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidVNotchShawl	0
ENDBLOCK
BLOCK	HidVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	HidVNotchShawlVNeck	0
ENDBLOCK
BLOCK	HidVee Notched	0
ENDBLOCK
BLOCK	HidVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	HidVee NotchedVNeck	0
ENDBLOCK
BLOCK	HidVeeNotch	0
ENDBLOCK
BLOCK	HidVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	HidVeeNotchVNeck	0
ENDBLOCK
BLOCK	HidWingShawl	0
ENDBLOCK
BLOCK	HidWingShawlJeweledVee	0
ENDBLOCK
BLOCK	HidWingShawlVNeck	0
ENDBLOCK
BLOCK	Lapel	0
ENDBLOCK
BLOCK	Notched	0
ENDBLOCK
BLOCK	NotchedJeweledVee	0
ENDBLOCK
BLOCK	NotchedScoop	0
ENDBLOCK
BLOCK	NotchedSquare	0
ENDBLOCK
BLOCK	NotchedVNeck	0
ENDBLOCK
BLOCK	NotchedVee	0
ENDBLOCK
BLOCK	OpenBLapel	0
ENDBLOCK
BLOCK	OpenBNotchedScoop	0
ENDBLOCK
BLOCK	OpenBNotchedSquare	0
ENDBLOCK
BLOCK	OpenBNotchedVee	0
ENDBLOCK
BLOCK	OpenBShawl	0
ENDBLOCK
BLOCK	OpenLapel	0
ENDBLOCK
BLOCK	OpenNeckNotched	0
ENDBLOCK
BLOCK	OpenNeckRevere	0
ENDBLOCK
BLOCK	OpenNeckShawl	0
ENDBLOCK
BLOCK	OpenNeckVeeNotched	0
ENDBLOCK
BLOCK	OpenNotchedScoop	0
ENDBLOCK
BLOCK	OpenNotchedSquare	0
ENDBLOCK
BLOCK	OpenNotchedVee	0
ENDBLOCK
BLOCK	OpenShawl	0
ENDBLOCK
BLOCK	Revere	0
ENDBLOCK
BLOCK	RevereJeweledVee	0
ENDBLOCK
BLOCK	RevereVNeck	0
ENDBLOCK
BLOCK	RoundNotchShawl	0
ENDBLOCK
BLOCK	RoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	RoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	ScallopedShawl	0
ENDBLOCK
BLOCK	ScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	ScallopedShawlVNeck	0
ENDBLOCK
BLOCK	Shawl	0
ENDBLOCK
BLOCK	ShawlJeweledVee	0
ENDBLOCK
BLOCK	ShawlVNeck	0
ENDBLOCK
BLOCK	SngBLapel	0
ENDBLOCK
BLOCK	SngBNotchedScoop	0
ENDBLOCK
BLOCK	SngBNotchedSquare	0
ENDBLOCK
BLOCK	SngBNotchedVee	0
ENDBLOCK
BLOCK	SngBShawl	0
ENDBLOCK
BLOCK	SngForJeweledForLapel	0
ENDBLOCK
BLOCK	SngForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	SngForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	SngForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	SngForJeweledForShawl	0
ENDBLOCK
BLOCK	SngForJeweledNotched	0
ENDBLOCK
BLOCK	SngForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRevere	0
ENDBLOCK
BLOCK	SngForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	SngForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	SngForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledShawl	0
ENDBLOCK
BLOCK	SngForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	SngForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	SngForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee Notched	0
ENDBLOCK
BLOCK	SngForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeNotch	0
ENDBLOCK
BLOCK	SngForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWingShawl	0
ENDBLOCK
BLOCK	SngForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	SngForLapel	0
ENDBLOCK
BLOCK	SngForNotchedScoop	0
ENDBLOCK
BLOCK	SngForNotchedSquare	0
ENDBLOCK
BLOCK	SngForNotchedVee	0
ENDBLOCK
BLOCK	SngForShawl	0
ENDBLOCK
BLOCK	SngLapel	0
ENDBLOCK
BLOCK	SngNotched	0
ENDBLOCK
BLOCK	SngNotchedJeweledVee	0
ENDBLOCK
BLOCK	SngNotchedScoop	0
ENDBLOCK
BLOCK	SngNotchedSquare	0
ENDBLOCK
BLOCK	SngNotchedVNeck	0
ENDBLOCK
BLOCK	SngNotchedVee	0
ENDBLOCK
BLOCK	SngRevere	0
ENDBLOCK
BLOCK	SngRevereJeweledVee	0
ENDBLOCK
BLOCK	SngRevereVNeck	0
ENDBLOCK
BLOCK	SngRoundNotchShawl	0
ENDBLOCK
BLOCK	SngRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngScallopedShawl	0
ENDBLOCK
BLOCK	SngScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	SngScallopedShawlVNeck	0
ENDBLOCK
BLOCK	SngShawl	0
ENDBLOCK
BLOCK	SngShawlJeweledVee	0
ENDBLOCK
BLOCK	SngShawlVNeck	0
ENDBLOCK
BLOCK	SngSquareNotchShawl	0
ENDBLOCK
BLOCK	SngSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngVNotchShawl	0
ENDBLOCK
BLOCK	SngVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SngVNotchShawlVNeck	0
ENDBLOCK
BLOCK	SngVee Notched	0
ENDBLOCK
BLOCK	SngVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	SngVee NotchedVNeck	0
ENDBLOCK
BLOCK	SngVeeNotch	0
ENDBLOCK
BLOCK	SngVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	SngVeeNotchVNeck	0
ENDBLOCK
BLOCK	SngWingShawl	0
ENDBLOCK
BLOCK	SngWingShawlJeweledVee	0
ENDBLOCK
BLOCK	SngWingShawlVNeck	0
ENDBLOCK
BLOCK	SquareNotchShawl	0
ENDBLOCK
BLOCK	SquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledForLapel	0
ENDBLOCK
BLOCK	SurpliceForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	SurpliceForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	SurpliceForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledForShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledNotched	0
ENDBLOCK
BLOCK	SurpliceForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRevere	0
ENDBLOCK
BLOCK	SurpliceForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Notched	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNotch	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingShawl	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceForLapel	0
ENDBLOCK
BLOCK	SurpliceForNotchedScoop	0
ENDBLOCK
BLOCK	SurpliceForNotchedSquare	0
ENDBLOCK
BLOCK	SurpliceForNotchedVee	0
ENDBLOCK
BLOCK	SurpliceForShawl	0
ENDBLOCK
BLOCK	SurpliceNotched	0
ENDBLOCK
BLOCK	SurpliceNotchedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceNotchedVNeck	0
ENDBLOCK
BLOCK	SurpliceRevere	0
ENDBLOCK
BLOCK	SurpliceRevereJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRevereVNeck	0
ENDBLOCK
BLOCK	SurpliceRoundNotchShawl	0
ENDBLOCK
BLOCK	SurpliceRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceScallopedShawl	0
ENDBLOCK
BLOCK	SurpliceScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceScallopedShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceShawl	0
ENDBLOCK
BLOCK	SurpliceShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceSquareNotchShawl	0
ENDBLOCK
BLOCK	SurpliceSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceVNotchShawl	0
ENDBLOCK
BLOCK	SurpliceVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVNotchShawlVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Notched	0
ENDBLOCK
BLOCK	SurpliceVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee NotchedVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeNotch	0
ENDBLOCK
BLOCK	SurpliceVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeNotchVNeck	0
ENDBLOCK
BLOCK	SurpliceWingShawl	0
ENDBLOCK
BLOCK	SurpliceWingShawlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWingShawlVNeck	0
ENDBLOCK
BLOCK	VNotchShawl	0
ENDBLOCK
BLOCK	VNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	VNotchShawlVNeck	0
ENDBLOCK
BLOCK	Vee Notched	0
ENDBLOCK
BLOCK	Vee NotchedJeweledVee	0
ENDBLOCK
BLOCK	Vee NotchedVNeck	0
ENDBLOCK
BLOCK	VeeNotch	0
ENDBLOCK
BLOCK	VeeNotchJeweledVee	0
ENDBLOCK
BLOCK	VeeNotchVNeck	0
ENDBLOCK
BLOCK	WingShawl	0
ENDBLOCK
BLOCK	WingShawlJeweledVee	0
ENDBLOCK
BLOCK	WingShawlVNeck	0
ENDBLOCK
BLOCK	ZipBLapel	0
ENDBLOCK
BLOCK	ZipBNotchedScoop	0
ENDBLOCK
BLOCK	ZipBNotchedSquare	0
ENDBLOCK
BLOCK	ZipBNotchedVee	0
ENDBLOCK
BLOCK	ZipBShawl	0
ENDBLOCK
BLOCK	ZipForJeweledForLapel	0
ENDBLOCK
BLOCK	ZipForJeweledForNotchedScoop	0
ENDBLOCK
BLOCK	ZipForJeweledForNotchedSquare	0
ENDBLOCK
BLOCK	ZipForJeweledForNotchedVee	0
ENDBLOCK
BLOCK	ZipForJeweledForShawl	0
ENDBLOCK
BLOCK	ZipForJeweledNotched	0
ENDBLOCK
BLOCK	ZipForJeweledNotchedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledNotchedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRevere	0
ENDBLOCK
BLOCK	ZipForJeweledRevereJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRevereVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRoundNotchShawl	0
ENDBLOCK
BLOCK	ZipForJeweledRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedShawl	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedShawlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledShawl	0
ENDBLOCK
BLOCK	ZipForJeweledShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledShawlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNotchShawl	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVNotchShawl	0
ENDBLOCK
BLOCK	ZipForJeweledVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee Notched	0
ENDBLOCK
BLOCK	ZipForJeweledVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee NotchedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNotch	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNotchVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWingShawl	0
ENDBLOCK
BLOCK	ZipForJeweledWingShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWingShawlVNeck	0
ENDBLOCK
BLOCK	ZipForLapel	0
ENDBLOCK
BLOCK	ZipForNotchedScoop	0
ENDBLOCK
BLOCK	ZipForNotchedSquare	0
ENDBLOCK
BLOCK	ZipForNotchedVee	0
ENDBLOCK
BLOCK	ZipForShawl	0
ENDBLOCK
BLOCK	ZipLapel	0
ENDBLOCK
BLOCK	ZipNotched	0
ENDBLOCK
BLOCK	ZipNotchedJeweledVee	0
ENDBLOCK
BLOCK	ZipNotchedScoop	0
ENDBLOCK
BLOCK	ZipNotchedSquare	0
ENDBLOCK
BLOCK	ZipNotchedVNeck	0
ENDBLOCK
BLOCK	ZipNotchedVee	0
ENDBLOCK
BLOCK	ZipRevere	0
ENDBLOCK
BLOCK	ZipRevereJeweledVee	0
ENDBLOCK
BLOCK	ZipRevereVNeck	0
ENDBLOCK
BLOCK	ZipRoundNotchShawl	0
ENDBLOCK
BLOCK	ZipRoundNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipRoundNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipScallopedShawl	0
ENDBLOCK
BLOCK	ZipScallopedShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipScallopedShawlVNeck	0
ENDBLOCK
BLOCK	ZipShawl	0
ENDBLOCK
BLOCK	ZipShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipShawlVNeck	0
ENDBLOCK
BLOCK	ZipSquareNotchShawl	0
ENDBLOCK
BLOCK	ZipSquareNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipSquareNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipVNotchShawl	0
ENDBLOCK
BLOCK	ZipVNotchShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipVNotchShawlVNeck	0
ENDBLOCK
BLOCK	ZipVee Notched	0
ENDBLOCK
BLOCK	ZipVee NotchedJeweledVee	0
ENDBLOCK
BLOCK	ZipVee NotchedVNeck	0
ENDBLOCK
BLOCK	ZipVeeNotch	0
ENDBLOCK
BLOCK	ZipVeeNotchJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeNotchVNeck	0
ENDBLOCK
BLOCK	ZipWingShawl	0
ENDBLOCK
BLOCK	ZipWingShawlJeweledVee	0
ENDBLOCK
BLOCK	ZipWingShawlVNeck	0
ENDBLOCK
