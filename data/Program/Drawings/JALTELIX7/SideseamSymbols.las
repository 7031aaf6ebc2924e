LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	FittedLowerSide	0
ENDBLOCK
BLOCK	FittedUpperSide	0
ENDBLOCK
BLOCK	FlaredKnee	0
ENDBLOCK
BLOCK	FlaredLong	0
ENDBLOCK
BLOCK	FlaredLowerSide	0
ENDBLOCK
BLOCK	KimonoFittedUpperSide	0
ENDBLOCK
BLOCK	KimonoSemiFittedUpperSide	0
ENDBLOCK
BLOCK	KimonoUnFittedUpperSide	0
ENDBLOCK
BLOCK	KimonoUnfittedUpperSide	0
ENDBLOCK
BLOCK	SemiFittedFlaredLowerSide	0
ENDBLOCK
BLOCK	SemiFittedLowerSide	0
ENDBLOCK
BLOCK	SemiFittedUpperSide	0
ENDBLOCK
BLOCK	StraightKnee	0
ENDBLOCK
BLOCK	StraightLong	0
ENDBLOCK
BLOCK	TaperedKnee	0
ENDBLOCK
BLOCK	TaperedLong	0
ENDBLOCK
BLOCK	TaperedLowerSide	0
ENDBLOCK
BLOCK	UnfittedFlaredLowerSide	0
ENDBLOCK
BLOCK	UnfittedFlaredUpperSide	0
ENDBLOCK
BLOCK	UnfittedLowerSide	0
ENDBLOCK
BLOCK	UnfittedTaperedLowerSide	0
ENDBLOCK
BLOCK	UnfittedUpperSide	0
ENDBLOCK
