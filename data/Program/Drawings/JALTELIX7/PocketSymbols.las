LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	FlaredInseamPocket	0
ENDBLOCK
BLOCK	FrontHip	0
ENDBLOCK
BLOCK	InseamPocket	0
ENDBLOCK
BLOCK	JeansPocket	0
ENDBLOCK
BLOCK	JmpFrontHip	0
ENDBLOCK
BLOCK	JmpSemiFittedFrontHip	0
ENDBLOCK
BLOCK	JmpUnfittedFrontHip	0
ENDBLOCK
BLOCK	LAccordion	0
ENDBLOCK
BLOCK	LBanded	0
ENDBLOCK
BLOCK	LBaseball	0
ENDBLOCK
BLOCK	LBellows	0
ENDBLOCK
BLOCK	LBox	0
ENDBLOCK
BLOCK	LCargo	0
ENDBLOCK
BLOCK	LChevron	0
ENDBLOCK
BLOCK	LDiamond	0
ENDBLOCK
BLOCK	LGusset	0
ENDBLOCK
BLOCK	LHoodie	0
ENDBLOCK
BLOCK	LJeansPatch	0
ENDBLOCK
BLOCK	LPatch	0
ENDBLOCK
BLOCK	LPleated	0
ENDBLOCK
BLOCK	LPointed	0
ENDBLOCK
BLOCK	LPouch	0
ENDBLOCK
BLOCK	LRound	0
ENDBLOCK
BLOCK	LScalloped	0
ENDBLOCK
BLOCK	LSlant	0
ENDBLOCK
BLOCK	LTab	0
ENDBLOCK
BLOCK	LTucked	0
ENDBLOCK
BLOCK	LTulip	0
ENDBLOCK
BLOCK	LWelt	0
ENDBLOCK
BLOCK	LZipPatch	0
ENDBLOCK
BLOCK	LZipPouch	0
ENDBLOCK
BLOCK	PanelInseamPocket	0
ENDBLOCK
BLOCK	PanelPantInseamPocket	0
ENDBLOCK
BLOCK	ScoopPocket	0
ENDBLOCK
BLOCK	SemiFittedFrontHip	0
ENDBLOCK
BLOCK	SemiFittedInseamPocket	0
ENDBLOCK
BLOCK	SemiFittedJeansPocket	0
ENDBLOCK
BLOCK	SemiFittedScoopPocket	0
ENDBLOCK
BLOCK	SemiFittedTrouserPocket	0
ENDBLOCK
BLOCK	SemiFittedWesternPocket	0
ENDBLOCK
BLOCK	SkortCurvedJeans	0
ENDBLOCK
BLOCK	SkortCurvedScoop	0
ENDBLOCK
BLOCK	SkortCurvedWestern	0
ENDBLOCK
BLOCK	SkortDiagonalJeans	0
ENDBLOCK
BLOCK	SkortDiagonalScoop	0
ENDBLOCK
BLOCK	SkortDiagonalWestern	0
ENDBLOCK
BLOCK	SkortFrontHip	0
ENDBLOCK
BLOCK	SkortPetalJeans	0
ENDBLOCK
BLOCK	SkortPetalScoop	0
ENDBLOCK
BLOCK	SkortPetalWestern	0
ENDBLOCK
BLOCK	SkortRoundedJeans	0
ENDBLOCK
BLOCK	SkortRoundedScoop	0
ENDBLOCK
BLOCK	SkortRoundedWestern	0
ENDBLOCK
BLOCK	SkortScallopedJeans	0
ENDBLOCK
BLOCK	SkortScallopedScoop	0
ENDBLOCK
BLOCK	SkortScallopedWestern	0
ENDBLOCK
BLOCK	SkortStraightJeans	0
ENDBLOCK
BLOCK	SkortStraightScoop	0
ENDBLOCK
BLOCK	SkortStraightWestern	0
ENDBLOCK
BLOCK	SkortWelt	0
ENDBLOCK
BLOCK	SkortZipPouch	0
ENDBLOCK
BLOCK	SlashPocket	0
ENDBLOCK
BLOCK	TrouserPocket	0
ENDBLOCK
BLOCK	UAccordion	0
ENDBLOCK
BLOCK	UBanded	0
ENDBLOCK
BLOCK	UBaseball	0
ENDBLOCK
BLOCK	UBellows	0
ENDBLOCK
BLOCK	UBox	0
ENDBLOCK
BLOCK	UCargo	0
ENDBLOCK
BLOCK	UChevron	0
ENDBLOCK
BLOCK	UDiamond	0
ENDBLOCK
BLOCK	UGusset	0
ENDBLOCK
BLOCK	UHoodie	0
ENDBLOCK
BLOCK	UJeansPatch	0
ENDBLOCK
BLOCK	UPatch	0
ENDBLOCK
BLOCK	UPleated	0
ENDBLOCK
BLOCK	UPointed	0
ENDBLOCK
BLOCK	UPouch	0
ENDBLOCK
BLOCK	URound	0
ENDBLOCK
BLOCK	UScalloped	0
ENDBLOCK
BLOCK	USlant	0
ENDBLOCK
BLOCK	UTab	0
ENDBLOCK
BLOCK	UTriangle	0
ENDBLOCK
BLOCK	UTucked	0
ENDBLOCK
BLOCK	UTuckedFlap	0
ENDBLOCK
BLOCK	UTulip	0
ENDBLOCK
BLOCK	UWelt	0
ENDBLOCK
BLOCK	UZipPatch	0
ENDBLOCK
BLOCK	UnfittedFlaredInseamPocket	0
ENDBLOCK
BLOCK	UnfittedFrontHip	0
ENDBLOCK
BLOCK	UnfittedInseamPocket	0
ENDBLOCK
BLOCK	UnfittedJeansPocket	0
ENDBLOCK
BLOCK	UnfittedScoopPocket	0
ENDBLOCK
BLOCK	UnfittedTrouserPocket	0
ENDBLOCK
BLOCK	UnfittedWesternPocket	0
ENDBLOCK
BLOCK	WesternPocket	0
ENDBLOCK
BLOCK	ZipPouchForBolero	0
ENDBLOCK
BLOCK	ZipPouchForWrapShirt	0
ENDBLOCK
