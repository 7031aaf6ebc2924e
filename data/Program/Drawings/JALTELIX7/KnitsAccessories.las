LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	ArmbandCase	0
ENDBLOCK
BLOCK	BarrelReticule	0
ENDBLOCK
BLOCK	BathMitt	0
ENDBLOCK
BLOCK	BottleCarrier	0
ENDBLOCK
BLOCK	BowTieBag	0
ENDBLOCK
BLOCK	ChapelMitts	0
ENDBLOCK
BLOCK	ClamShellPurse	0
ENDBLOCK
BLOCK	EyeMask	0
ENDBLOCK
BLOCK	GadgetCase	0
ENDBLOCK
BLOCK	GarmentBag	0
ENDBLOCK
BLOCK	GatheredClutch	0
ENDBLOCK
BLOCK	LaundryBag	0
ENDBLOCK
BLOCK	LockerCaddy	0
ENDBLOCK
BLOCK	MuffReticule	0
ENDBLOCK
BLOCK	NeckPillow	0
ENDBLOCK
BLOCK	NeckRoll	0
ENDBLOCK
BLOCK	RoundHood	0
ENDBLOCK
BLOCK	RuffleTie	0
ENDBLOCK
BLOCK	SpaWrap	0
ENDBLOCK
BLOCK	StraightCuff	0
ENDBLOCK
BLOCK	SunHat	0
ENDBLOCK
BLOCK	ThumbedMitts	0
ENDBLOCK
BLOCK	TieredScallopsClutch	0
ENDBLOCK
BLOCK	Turban	0
ENDBLOCK
BLOCK	WinterHat	0
ENDBLOCK
