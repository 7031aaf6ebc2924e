LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	ArmscyeDart	0
ENDBLOCK
BLOCK	ArmscyeDartR	0
ENDBLOCK
BLOCK	ArmscyePrincess	0
ENDBLOCK
BLOCK	ArmscyePrincessWrap	0
ENDBLOCK
BLOCK	ArmscyePrincessWrapExt	0
ENDBLOCK
BLOCK	BNecklinePrincess	0
ENDBLOCK
BLOCK	CasualArmscyePrincess	0
ENDBLOCK
BLOCK	CasualArmscyePrincessWrap	0
ENDBLOCK
BLOCK	CasualPrincessPanel	0
ENDBLOCK
BLOCK	CenterDart	0
ENDBLOCK
BLOCK	EmpireBodiceDart	0
ENDBLOCK
BLOCK	EmpirePrincess	0
ENDBLOCK
BLOCK	EmpirePrincessPanel	0
ENDBLOCK
BLOCK	EmpireSkirtDart	0
ENDBLOCK
BLOCK	EmpireSkirtPrincessPanel	0
ENDBLOCK
BLOCK	EmpireUpperWaistPleats1	0
ENDBLOCK
BLOCK	FlaredKnee	0
ENDBLOCK
BLOCK	FlaredLong	0
ENDBLOCK
BLOCK	FlaredPrincessKnee	0
ENDBLOCK
BLOCK	FlaredPrincessLong	0
ENDBLOCK
BLOCK	FlaredPrincessPanelKnee	0
ENDBLOCK
BLOCK	FlaredPrincessPanelLong	0
ENDBLOCK
BLOCK	FrenchDart	0
ENDBLOCK
BLOCK	FrenchDartStFlaredKnee	0
ENDBLOCK
BLOCK	FrenchDartStFlaredLong	0
ENDBLOCK
BLOCK	FrenchDartStFlaredShort	0
ENDBLOCK
BLOCK	FrenchDartStraight	0
ENDBLOCK
BLOCK	JumperArmscyePrincess	0
ENDBLOCK
BLOCK	JumperPrincessPanel	0
ENDBLOCK
BLOCK	NecklineDart	0
ENDBLOCK
BLOCK	NecklinePrincess	0
ENDBLOCK
BLOCK	OffShoulderScoopArmscye	0
ENDBLOCK
BLOCK	OffShoulderScoopShoulder	0
ENDBLOCK
BLOCK	OffShoulderVArmscye	0
ENDBLOCK
BLOCK	OffShoulderVShoulder	0
ENDBLOCK
BLOCK	PleatedNeck	0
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
BLOCK	PrincessShirtTailBackKnee	0
ENDBLOCK
BLOCK	PrincessShirtTailBackLong	0
ENDBLOCK
BLOCK	PrincessShirtTailBackShort	0
ENDBLOCK
BLOCK	PrincessShirtTailFrontKnee	0
ENDBLOCK
BLOCK	PrincessShirtTailFrontLong	0
ENDBLOCK
BLOCK	PrincessShirtTailFrontShort	0
ENDBLOCK
BLOCK	PrincessShort	0
ENDBLOCK
BLOCK	ScarfWrapArmscyePrincessKnee	0
ENDBLOCK
BLOCK	ScarfWrapArmscyePrincessLong	0
ENDBLOCK
BLOCK	ScarfWrapArmscyePrincessShort	0
ENDBLOCK
BLOCK	ScarfWrapNeckPrincessKnee	0
ENDBLOCK
BLOCK	ScarfWrapNeckPrincessLong	0
ENDBLOCK
BLOCK	ScarfWrapNeckPrincessShort	0
ENDBLOCK
BLOCK	ScarfWrapPrincessKnee	0
ENDBLOCK
BLOCK	ScarfWrapPrincessLong	0
ENDBLOCK
BLOCK	ScarfWrapPrincessShort	0
ENDBLOCK
BLOCK	ScarfWrapShoulderPrincessKnee	0
ENDBLOCK
BLOCK	ScarfWrapShoulderPrincessLong	0
ENDBLOCK
BLOCK	ScarfWrapShoulderPrincessShort	0
ENDBLOCK
BLOCK	ShirredNeck	0
ENDBLOCK
BLOCK	ShoulderDart	0
ENDBLOCK
BLOCK	ShoulderDartR	0
ENDBLOCK
BLOCK	ShoulderPrincess	0
ENDBLOCK
BLOCK	SideDart	0
ENDBLOCK
BLOCK	SideDartL	0
ENDBLOCK
BLOCK	SideDartR	0
ENDBLOCK
BLOCK	SideDartShort	0
ENDBLOCK
BLOCK	SideDartUnfittedFlaredL	0
ENDBLOCK
BLOCK	SideDartUnfittedFlaredR	0
ENDBLOCK
BLOCK	SideDartUnfittedStraightL	0
ENDBLOCK
BLOCK	SideDartUnfittedStraightR	0
ENDBLOCK
BLOCK	SleevelessArmscyeDart	0
ENDBLOCK
BLOCK	SleevelessArmscyePrincess	0
ENDBLOCK
BLOCK	SleevelessArmscyePrincessWrap	0
ENDBLOCK
BLOCK	SleevelessPrincessPanel	0
ENDBLOCK
BLOCK	SunSqNeckPrincess	0
ENDBLOCK
BLOCK	SunSqShoulderPrincess	0
ENDBLOCK
BLOCK	SunVNeckPrincess	0
ENDBLOCK
BLOCK	UpperDart1ShortL	0
ENDBLOCK
BLOCK	UpperDart1ShortR	0
ENDBLOCK
BLOCK	UpperDart2ShortL	0
ENDBLOCK
BLOCK	UpperDart2ShortR	0
ENDBLOCK
BLOCK	UpperDart3ShortL	0
ENDBLOCK
BLOCK	UpperDart3ShortR	0
ENDBLOCK
BLOCK	UpperDart4ShortL	0
ENDBLOCK
BLOCK	UpperDart4ShortR	0
ENDBLOCK
BLOCK	UpperDartWrap1	0
ENDBLOCK
BLOCK	UpperDartWrap2	0
ENDBLOCK
BLOCK	UpperDartWrap3	0
ENDBLOCK
BLOCK	UpperDartWrap4	0
ENDBLOCK
BLOCK	UpperPleat1ShortL	0
ENDBLOCK
BLOCK	UpperPleat1ShortR	0
ENDBLOCK
BLOCK	UpperPleat2ShortL	0
ENDBLOCK
BLOCK	UpperPleat2ShortR	0
ENDBLOCK
BLOCK	UpperPleat3ShortL	0
ENDBLOCK
BLOCK	UpperPleat3ShortR	0
ENDBLOCK
BLOCK	UpperPleat4ShortL	0
ENDBLOCK
BLOCK	UpperPleat4ShortR	0
ENDBLOCK
BLOCK	UpperPleatWrap1	0
ENDBLOCK
BLOCK	UpperPleatWrap2	0
ENDBLOCK
BLOCK	UpperPleatWrap3	0
ENDBLOCK
BLOCK	UpperPleatWrap4	0
ENDBLOCK
BLOCK	UpperWaistDart1L	0
ENDBLOCK
BLOCK	UpperWaistDart1R	0
ENDBLOCK
BLOCK	UpperWaistDart2L	0
ENDBLOCK
BLOCK	UpperWaistDart2R	0
ENDBLOCK
BLOCK	UpperWaistDart3L	0
ENDBLOCK
BLOCK	UpperWaistDart3R	0
ENDBLOCK
BLOCK	UpperWaistDart4L	0
ENDBLOCK
BLOCK	UpperWaistDart4R	0
ENDBLOCK
BLOCK	UpperWaistPleat1L	0
ENDBLOCK
BLOCK	UpperWaistPleat1R	0
ENDBLOCK
BLOCK	UpperWaistPleat2L	0
ENDBLOCK
BLOCK	UpperWaistPleat2R	0
ENDBLOCK
BLOCK	UpperWaistPleat3L	0
ENDBLOCK
BLOCK	UpperWaistPleat3R	0
ENDBLOCK
BLOCK	UpperWaistPleat4L	0
ENDBLOCK
BLOCK	UpperWaistPleat4R	0
ENDBLOCK
BLOCK	WaistDart1L	0
ENDBLOCK
BLOCK	WaistDart1LControl	0
ENDBLOCK
BLOCK	WaistDart1LFront Hip	0
ENDBLOCK
BLOCK	WaistDart1LInseam	0
ENDBLOCK
BLOCK	WaistDart1LJeans	0
ENDBLOCK
BLOCK	WaistDart1LNo Pocket	0
ENDBLOCK
BLOCK	WaistDart1LPointed	0
ENDBLOCK
BLOCK	WaistDart1LScoop	0
ENDBLOCK
BLOCK	WaistDart1LSlash	0
ENDBLOCK
BLOCK	WaistDart1LTrouser	0
ENDBLOCK
BLOCK	WaistDart1LWelt	0
ENDBLOCK
BLOCK	WaistDart1LWestern	0
ENDBLOCK
BLOCK	WaistDart1LZip Pouch	0
ENDBLOCK
BLOCK	WaistDart1R	0
ENDBLOCK
BLOCK	WaistDart1RControl	0
ENDBLOCK
BLOCK	WaistDart1RFront Hip	0
ENDBLOCK
BLOCK	WaistDart1RInseam	0
ENDBLOCK
BLOCK	WaistDart1RJeans	0
ENDBLOCK
BLOCK	WaistDart1RNo Pocket	0
ENDBLOCK
BLOCK	WaistDart1RPointed	0
ENDBLOCK
BLOCK	WaistDart1RScoop	0
ENDBLOCK
BLOCK	WaistDart1RSlash	0
ENDBLOCK
BLOCK	WaistDart1RTrouser	0
ENDBLOCK
BLOCK	WaistDart1RWelt	0
ENDBLOCK
BLOCK	WaistDart1RWestern	0
ENDBLOCK
BLOCK	WaistDart1RZip Pouch	0
ENDBLOCK
BLOCK	WaistDart2L	0
ENDBLOCK
BLOCK	WaistDart2LControl	0
ENDBLOCK
BLOCK	WaistDart2LFront Hip	0
ENDBLOCK
BLOCK	WaistDart2LInseam	0
ENDBLOCK
BLOCK	WaistDart2LJeans	0
ENDBLOCK
BLOCK	WaistDart2LNo Pocket	0
ENDBLOCK
BLOCK	WaistDart2LPointed	0
ENDBLOCK
BLOCK	WaistDart2LScoop	0
ENDBLOCK
BLOCK	WaistDart2LSlash	0
ENDBLOCK
BLOCK	WaistDart2LTrouser	0
ENDBLOCK
BLOCK	WaistDart2LWelt	0
ENDBLOCK
BLOCK	WaistDart2LWestern	0
ENDBLOCK
BLOCK	WaistDart2LZip Pouch	0
ENDBLOCK
BLOCK	WaistDart2R	0
ENDBLOCK
BLOCK	WaistDart2RControl	0
ENDBLOCK
BLOCK	WaistDart2RFront Hip	0
ENDBLOCK
BLOCK	WaistDart2RInseam	0
ENDBLOCK
BLOCK	WaistDart2RJeans	0
ENDBLOCK
BLOCK	WaistDart2RNo Pocket	0
ENDBLOCK
BLOCK	WaistDart2RPointed	0
ENDBLOCK
BLOCK	WaistDart2RScoop	0
ENDBLOCK
BLOCK	WaistDart2RSlash	0
ENDBLOCK
BLOCK	WaistDart2RTrouser	0
ENDBLOCK
BLOCK	WaistDart2RWelt	0
ENDBLOCK
BLOCK	WaistDart2RWestern	0
ENDBLOCK
BLOCK	WaistDart2RZip Pouch	0
ENDBLOCK
BLOCK	WaistDart3L	0
ENDBLOCK
BLOCK	WaistDart3LControl	0
ENDBLOCK
BLOCK	WaistDart3LFront Hip	0
ENDBLOCK
BLOCK	WaistDart3LInseam	0
ENDBLOCK
BLOCK	WaistDart3LJeans	0
ENDBLOCK
BLOCK	WaistDart3LNo Pocket	0
ENDBLOCK
BLOCK	WaistDart3LPointed	0
ENDBLOCK
BLOCK	WaistDart3LScoop	0
ENDBLOCK
BLOCK	WaistDart3LSlash	0
ENDBLOCK
BLOCK	WaistDart3LTrouser	0
ENDBLOCK
BLOCK	WaistDart3LWelt	0
ENDBLOCK
BLOCK	WaistDart3LWestern	0
ENDBLOCK
BLOCK	WaistDart3LZip Pouch	0
ENDBLOCK
BLOCK	WaistDart3R	0
ENDBLOCK
BLOCK	WaistDart3RControl	0
ENDBLOCK
BLOCK	WaistDart3RFront Hip	0
ENDBLOCK
BLOCK	WaistDart3RInseam	0
ENDBLOCK
BLOCK	WaistDart3RJeans	0
ENDBLOCK
BLOCK	WaistDart3RNo Pocket	0
ENDBLOCK
BLOCK	WaistDart3RPointed	0
ENDBLOCK
BLOCK	WaistDart3RScoop	0
ENDBLOCK
BLOCK	WaistDart3RSlash	0
ENDBLOCK
BLOCK	WaistDart3RTrouser	0
ENDBLOCK
BLOCK	WaistDart3RWelt	0
ENDBLOCK
BLOCK	WaistDart3RWestern	0
ENDBLOCK
BLOCK	WaistDart3RZip Pouch	0
ENDBLOCK
BLOCK	WaistDart4L	0
ENDBLOCK
BLOCK	WaistDart4LControl	0
ENDBLOCK
BLOCK	WaistDart4LFront Hip	0
ENDBLOCK
BLOCK	WaistDart4LInseam	0
ENDBLOCK
BLOCK	WaistDart4LJeans	0
ENDBLOCK
BLOCK	WaistDart4LNo Pocket	0
ENDBLOCK
BLOCK	WaistDart4LPointed	0
ENDBLOCK
BLOCK	WaistDart4LScoop	0
ENDBLOCK
BLOCK	WaistDart4LSlash	0
ENDBLOCK
BLOCK	WaistDart4LTrouser	0
ENDBLOCK
BLOCK	WaistDart4LWelt	0
ENDBLOCK
BLOCK	WaistDart4LWestern	0
ENDBLOCK
BLOCK	WaistDart4LZip Pouch	0
ENDBLOCK
BLOCK	WaistDart4R	0
ENDBLOCK
BLOCK	WaistDart4RControl	0
ENDBLOCK
BLOCK	WaistDart4RFront Hip	0
ENDBLOCK
BLOCK	WaistDart4RInseam	0
ENDBLOCK
BLOCK	WaistDart4RJeans	0
ENDBLOCK
BLOCK	WaistDart4RNo Pocket	0
ENDBLOCK
BLOCK	WaistDart4RPointed	0
ENDBLOCK
BLOCK	WaistDart4RScoop	0
ENDBLOCK
BLOCK	WaistDart4RSlash	0
ENDBLOCK
BLOCK	WaistDart4RTrouser	0
ENDBLOCK
BLOCK	WaistDart4RWelt	0
ENDBLOCK
BLOCK	WaistDart4RWestern	0
ENDBLOCK
BLOCK	WaistDart4RZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat1L	0
ENDBLOCK
BLOCK	WaistPleat1LControl	0
ENDBLOCK
BLOCK	WaistPleat1LFront Hip	0
ENDBLOCK
BLOCK	WaistPleat1LInseam	0
ENDBLOCK
BLOCK	WaistPleat1LJeans	0
ENDBLOCK
BLOCK	WaistPleat1LNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat1LPointed	0
ENDBLOCK
BLOCK	WaistPleat1LScoop	0
ENDBLOCK
BLOCK	WaistPleat1LSlash	0
ENDBLOCK
BLOCK	WaistPleat1LTrouser	0
ENDBLOCK
BLOCK	WaistPleat1LWelt	0
ENDBLOCK
BLOCK	WaistPleat1LWestern	0
ENDBLOCK
BLOCK	WaistPleat1LZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat1R	0
ENDBLOCK
BLOCK	WaistPleat1RControl	0
ENDBLOCK
BLOCK	WaistPleat1RFront Hip	0
ENDBLOCK
BLOCK	WaistPleat1RInseam	0
ENDBLOCK
BLOCK	WaistPleat1RJeans	0
ENDBLOCK
BLOCK	WaistPleat1RNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat1RPointed	0
ENDBLOCK
BLOCK	WaistPleat1RScoop	0
ENDBLOCK
BLOCK	WaistPleat1RSlash	0
ENDBLOCK
BLOCK	WaistPleat1RTrouser	0
ENDBLOCK
BLOCK	WaistPleat1RWelt	0
ENDBLOCK
BLOCK	WaistPleat1RWestern	0
ENDBLOCK
BLOCK	WaistPleat1RZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat2L	0
ENDBLOCK
BLOCK	WaistPleat2LControl	0
ENDBLOCK
BLOCK	WaistPleat2LFront Hip	0
ENDBLOCK
BLOCK	WaistPleat2LInseam	0
ENDBLOCK
BLOCK	WaistPleat2LJeans	0
ENDBLOCK
BLOCK	WaistPleat2LNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat2LPointed	0
ENDBLOCK
BLOCK	WaistPleat2LScoop	0
ENDBLOCK
BLOCK	WaistPleat2LSlash	0
ENDBLOCK
BLOCK	WaistPleat2LTrouser	0
ENDBLOCK
BLOCK	WaistPleat2LWelt	0
ENDBLOCK
BLOCK	WaistPleat2LWestern	0
ENDBLOCK
BLOCK	WaistPleat2LZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat2R	0
ENDBLOCK
BLOCK	WaistPleat2RControl	0
ENDBLOCK
BLOCK	WaistPleat2RFront Hip	0
ENDBLOCK
BLOCK	WaistPleat2RInseam	0
ENDBLOCK
BLOCK	WaistPleat2RJeans	0
ENDBLOCK
BLOCK	WaistPleat2RNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat2RPointed	0
ENDBLOCK
BLOCK	WaistPleat2RScoop	0
ENDBLOCK
BLOCK	WaistPleat2RSlash	0
ENDBLOCK
BLOCK	WaistPleat2RTrouser	0
ENDBLOCK
BLOCK	WaistPleat2RWelt	0
ENDBLOCK
BLOCK	WaistPleat2RWestern	0
ENDBLOCK
BLOCK	WaistPleat2RZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat3L	0
ENDBLOCK
BLOCK	WaistPleat3LControl	0
ENDBLOCK
BLOCK	WaistPleat3LFront Hip	0
ENDBLOCK
BLOCK	WaistPleat3LInseam	0
ENDBLOCK
BLOCK	WaistPleat3LJeans	0
ENDBLOCK
BLOCK	WaistPleat3LNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat3LPointed	0
ENDBLOCK
BLOCK	WaistPleat3LScoop	0
ENDBLOCK
BLOCK	WaistPleat3LSlash	0
ENDBLOCK
BLOCK	WaistPleat3LTrouser	0
ENDBLOCK
BLOCK	WaistPleat3LWelt	0
ENDBLOCK
BLOCK	WaistPleat3LWestern	0
ENDBLOCK
BLOCK	WaistPleat3LZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat3R	0
ENDBLOCK
BLOCK	WaistPleat3RControl	0
ENDBLOCK
BLOCK	WaistPleat3RFront Hip	0
ENDBLOCK
BLOCK	WaistPleat3RInseam	0
ENDBLOCK
BLOCK	WaistPleat3RJeans	0
ENDBLOCK
BLOCK	WaistPleat3RNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat3RPointed	0
ENDBLOCK
BLOCK	WaistPleat3RScoop	0
ENDBLOCK
BLOCK	WaistPleat3RSlash	0
ENDBLOCK
BLOCK	WaistPleat3RTrouser	0
ENDBLOCK
BLOCK	WaistPleat3RWelt	0
ENDBLOCK
BLOCK	WaistPleat3RWestern	0
ENDBLOCK
BLOCK	WaistPleat3RZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat4L	0
ENDBLOCK
BLOCK	WaistPleat4LControl	0
ENDBLOCK
BLOCK	WaistPleat4LFront Hip	0
ENDBLOCK
BLOCK	WaistPleat4LInseam	0
ENDBLOCK
BLOCK	WaistPleat4LJeans	0
ENDBLOCK
BLOCK	WaistPleat4LNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat4LPointed	0
ENDBLOCK
BLOCK	WaistPleat4LScoop	0
ENDBLOCK
BLOCK	WaistPleat4LSlash	0
ENDBLOCK
BLOCK	WaistPleat4LTrouser	0
ENDBLOCK
BLOCK	WaistPleat4LWelt	0
ENDBLOCK
BLOCK	WaistPleat4LWestern	0
ENDBLOCK
BLOCK	WaistPleat4LZip Pouch	0
ENDBLOCK
BLOCK	WaistPleat4R	0
ENDBLOCK
BLOCK	WaistPleat4RControl	0
ENDBLOCK
BLOCK	WaistPleat4RFront Hip	0
ENDBLOCK
BLOCK	WaistPleat4RInseam	0
ENDBLOCK
BLOCK	WaistPleat4RJeans	0
ENDBLOCK
BLOCK	WaistPleat4RNo Pocket	0
ENDBLOCK
BLOCK	WaistPleat4RPointed	0
ENDBLOCK
BLOCK	WaistPleat4RScoop	0
ENDBLOCK
BLOCK	WaistPleat4RSlash	0
ENDBLOCK
BLOCK	WaistPleat4RTrouser	0
ENDBLOCK
BLOCK	WaistPleat4RWelt	0
ENDBLOCK
BLOCK	WaistPleat4RWestern	0
ENDBLOCK
BLOCK	WaistPleat4RZip Pouch	0
ENDBLOCK
BLOCK	YokeShoulderPrincess	0
ENDBLOCK
