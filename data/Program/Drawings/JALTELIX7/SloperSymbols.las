LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	FittedPantsBack	0
ENDBLOCK
BLOCK	FittedPantsFront	0
ENDBLOCK
BLOCK	FittedSkirtBack	0
ENDBLOCK
BLOCK	FittedSkirtFront	0
ENDBLOCK
BLOCK	FittingTop	0
ENDBLOCK
BLOCK	FittingTopBack	0
ENDBLOCK
BLOCK	SideDart	0
ENDBLOCK
BLOCK	UnfittedPantsBack	0
ENDBLOCK
BLOCK	UnfittedPantsFront	0
ENDBLOCK
BLOCK	UnfittedSkirt	0
ENDBLOCK
