LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	Ankle	0
ENDBLOCK
BLOCK	Asian	0
ENDBLOCK
BLOCK	AsianEmpire	0
ENDBLOCK
BLOCK	AsianJumpsuit	0
ENDBLOCK
BLOCK	AsianKnee	0
ENDBLOCK
BLOCK	AsianLong	0
ENDBLOCK
BLOCK	AsianShort	0
ENDBLOCK
BLOCK	AsianWaist	0
ENDBLOCK
BLOCK	BAsian	0
ENDBLOCK
BLOCK	BBand	0
ENDBLOCK
BLOCK	BBell	0
ENDBLOCK
BLOCK	BBertha	0
ENDBLOCK
BLOCK	BBoat	0
ENDBLOCK
BLOCK	BBuiltUp	0
ENDBLOCK
BLOCK	BCapelet	0
ENDBLOCK
BLOCK	BCardigan	0
ENDBLOCK
BLOCK	BCowl	0
ENDBLOCK
BLOCK	BCrew	0
ENDBLOCK
BLOCK	BCurvedShelley	0
ENDBLOCK
BLOCK	BCurvedVee	0
ENDBLOCK
BLOCK	BDarted	0
ENDBLOCK
BLOCK	BDiagonal	0
ENDBLOCK
BLOCK	BDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BDiamond	0
ENDBLOCK
BLOCK	BDoublePointed	0
ENDBLOCK
BLOCK	BDraped	0
ENDBLOCK
BLOCK	BFittedHood	0
ENDBLOCK
BLOCK	BFlat	0
ENDBLOCK
BLOCK	BFlounce	0
ENDBLOCK
BLOCK	BFunnel	0
ENDBLOCK
BLOCK	BGathered	0
ENDBLOCK
BLOCK	BHeart	0
ENDBLOCK
BLOCK	BHorseshoe	0
ENDBLOCK
BLOCK	BInvertedTriangle	0
ENDBLOCK
BLOCK	BJewel	0
ENDBLOCK
BLOCK	BJeweledVee	0
ENDBLOCK
BLOCK	BKeyhole	0
ENDBLOCK
BLOCK	BLapel	0
ENDBLOCK
BLOCK	BLooseHood	0
ENDBLOCK
BLOCK	BNotchedScoop	0
ENDBLOCK
BLOCK	BNotchedSquare	0
ENDBLOCK
BLOCK	BNotchedVee	0
ENDBLOCK
BLOCK	BOpenSquare	0
ENDBLOCK
BLOCK	BOval	0
ENDBLOCK
BLOCK	BOverlap	0
ENDBLOCK
BLOCK	BOverlapAnkle	0
ENDBLOCK
BLOCK	BOverlapAsian	0
ENDBLOCK
BLOCK	BOverlapBAsian	0
ENDBLOCK
BLOCK	BOverlapBBand	0
ENDBLOCK
BLOCK	BOverlapBBell	0
ENDBLOCK
BLOCK	BOverlapBBertha	0
ENDBLOCK
BLOCK	BOverlapBBoat	0
ENDBLOCK
BLOCK	BOverlapBBuiltUp	0
ENDBLOCK
BLOCK	BOverlapBCapelet	0
ENDBLOCK
BLOCK	BOverlapBCardigan	0
ENDBLOCK
BLOCK	BOverlapBCowl	0
ENDBLOCK
BLOCK	BOverlapBCrew	0
ENDBLOCK
BLOCK	BOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	BOverlapBCurvedVee	0
ENDBLOCK
BLOCK	BOverlapBDarted	0
ENDBLOCK
BLOCK	BOverlapBDiagonal	0
ENDBLOCK
BLOCK	BOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BOverlapBDiamond	0
ENDBLOCK
BLOCK	BOverlapBDoublePointed	0
ENDBLOCK
BLOCK	BOverlapBDraped	0
ENDBLOCK
BLOCK	BOverlapBFittedHood	0
ENDBLOCK
BLOCK	BOverlapBFlat	0
ENDBLOCK
BLOCK	BOverlapBFlounce	0
ENDBLOCK
BLOCK	BOverlapBFunnel	0
ENDBLOCK
BLOCK	BOverlapBGathered	0
ENDBLOCK
BLOCK	BOverlapBHeart	0
ENDBLOCK
BLOCK	BOverlapBHorseshoe	0
ENDBLOCK
BLOCK	BOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	BOverlapBJewel	0
ENDBLOCK
BLOCK	BOverlapBJeweledVee	0
ENDBLOCK
BLOCK	BOverlapBKeyhole	0
ENDBLOCK
BLOCK	BOverlapBLapel	0
ENDBLOCK
BLOCK	BOverlapBLooseHood	0
ENDBLOCK
BLOCK	BOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	BOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	BOverlapBNotchedVee	0
ENDBLOCK
BLOCK	BOverlapBOpenSquare	0
ENDBLOCK
BLOCK	BOverlapBOval	0
ENDBLOCK
BLOCK	BOverlapBPetal	0
ENDBLOCK
BLOCK	BOverlapBPleated	0
ENDBLOCK
BLOCK	BOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	BOverlapBPlunge	0
ENDBLOCK
BLOCK	BOverlapBPointed	0
ENDBLOCK
BLOCK	BOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	BOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	BOverlapBRibbing	0
ENDBLOCK
BLOCK	BOverlapBRound	0
ENDBLOCK
BLOCK	BOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	BOverlapBRuffle	0
ENDBLOCK
BLOCK	BOverlapBSabrina	0
ENDBLOCK
BLOCK	BOverlapBSailor	0
ENDBLOCK
BLOCK	BOverlapBSally	0
ENDBLOCK
BLOCK	BOverlapBScalloped	0
ENDBLOCK
BLOCK	BOverlapBScoop	0
ENDBLOCK
BLOCK	BOverlapBShawl	0
ENDBLOCK
BLOCK	BOverlapBShelley	0
ENDBLOCK
BLOCK	BOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	BOverlapBShirred	0
ENDBLOCK
BLOCK	BOverlapBSportHood	0
ENDBLOCK
BLOCK	BOverlapBSquare	0
ENDBLOCK
BLOCK	BOverlapBStand	0
ENDBLOCK
BLOCK	BOverlapBStar	0
ENDBLOCK
BLOCK	BOverlapBStepped	0
ENDBLOCK
BLOCK	BOverlapBStraight	0
ENDBLOCK
BLOCK	BOverlapBStraightVee	0
ENDBLOCK
BLOCK	BOverlapBSurplice	0
ENDBLOCK
BLOCK	BOverlapBSweetheart	0
ENDBLOCK
BLOCK	BOverlapBTaj	0
ENDBLOCK
BLOCK	BOverlapBTeardrop	0
ENDBLOCK
BLOCK	BOverlapBTriangle	0
ENDBLOCK
BLOCK	BOverlapBTunic	0
ENDBLOCK
BLOCK	BOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	BOverlapBVeeBoat	0
ENDBLOCK
BLOCK	BOverlapBVeeFront	0
ENDBLOCK
BLOCK	BOverlapBVictorian	0
ENDBLOCK
BLOCK	BOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	BOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	BOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	BOverlapBackRibbing	0
ENDBLOCK
BLOCK	BOverlapBand	0
ENDBLOCK
BLOCK	BOverlapBell	0
ENDBLOCK
BLOCK	BOverlapBermuda	0
ENDBLOCK
BLOCK	BOverlapBoat	0
ENDBLOCK
BLOCK	BOverlapBuiltUp	0
ENDBLOCK
BLOCK	BOverlapCapri	0
ENDBLOCK
BLOCK	BOverlapCardigan	0
ENDBLOCK
BLOCK	BOverlapCollar	0
ENDBLOCK
BLOCK	BOverlapCowl	0
ENDBLOCK
BLOCK	BOverlapCrew	0
ENDBLOCK
BLOCK	BOverlapCurvedShelley	0
ENDBLOCK
BLOCK	BOverlapCurvedVee	0
ENDBLOCK
BLOCK	BOverlapDiagonal	0
ENDBLOCK
BLOCK	BOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BOverlapDiamond	0
ENDBLOCK
BLOCK	BOverlapDoublePointed	0
ENDBLOCK
BLOCK	BOverlapDraped	0
ENDBLOCK
BLOCK	BOverlapEmpire	0
ENDBLOCK
BLOCK	BOverlapFunnel	0
ENDBLOCK
BLOCK	BOverlapGathered	0
ENDBLOCK
BLOCK	BOverlapHeart	0
ENDBLOCK
BLOCK	BOverlapHipDepth	0
ENDBLOCK
BLOCK	BOverlapHorseshoe	0
ENDBLOCK
BLOCK	BOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	BOverlapJewel	0
ENDBLOCK
BLOCK	BOverlapJeweledVee	0
ENDBLOCK
BLOCK	BOverlapJumpsuit	0
ENDBLOCK
BLOCK	BOverlapKeyhole	0
ENDBLOCK
BLOCK	BOverlapKnee	0
ENDBLOCK
BLOCK	BOverlapLapel	0
ENDBLOCK
BLOCK	BOverlapLong	0
ENDBLOCK
BLOCK	BOverlapNotchedScoop	0
ENDBLOCK
BLOCK	BOverlapNotchedSquare	0
ENDBLOCK
BLOCK	BOverlapNotchedVee	0
ENDBLOCK
BLOCK	BOverlapOpenSquare	0
ENDBLOCK
BLOCK	BOverlapOval	0
ENDBLOCK
BLOCK	BOverlapPetal	0
ENDBLOCK
BLOCK	BOverlapPleated	0
ENDBLOCK
BLOCK	BOverlapPleatedCowl	0
ENDBLOCK
BLOCK	BOverlapPlunge	0
ENDBLOCK
BLOCK	BOverlapPointed	0
ENDBLOCK
BLOCK	BOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	BOverlapPointedUpVee	0
ENDBLOCK
BLOCK	BOverlapRacingBack	0
ENDBLOCK
BLOCK	BOverlapRound	0
ENDBLOCK
BLOCK	BOverlapRoundedSquare	0
ENDBLOCK
BLOCK	BOverlapSabrina	0
ENDBLOCK
BLOCK	BOverlapSally	0
ENDBLOCK
BLOCK	BOverlapScalloped	0
ENDBLOCK
BLOCK	BOverlapScallopedNeck	0
ENDBLOCK
BLOCK	BOverlapScoop	0
ENDBLOCK
BLOCK	BOverlapShawl	0
ENDBLOCK
BLOCK	BOverlapShelley	0
ENDBLOCK
BLOCK	BOverlapShirred	0
ENDBLOCK
BLOCK	BOverlapShort	0
ENDBLOCK
BLOCK	BOverlapShorts	0
ENDBLOCK
BLOCK	BOverlapSideDrape	0
ENDBLOCK
BLOCK	BOverlapSquare	0
ENDBLOCK
BLOCK	BOverlapStar	0
ENDBLOCK
BLOCK	BOverlapStepped	0
ENDBLOCK
BLOCK	BOverlapStraight	0
ENDBLOCK
BLOCK	BOverlapStraightVee	0
ENDBLOCK
BLOCK	BOverlapSurplice	0
ENDBLOCK
BLOCK	BOverlapSweetheart	0
ENDBLOCK
BLOCK	BOverlapTaj	0
ENDBLOCK
BLOCK	BOverlapTeardrop	0
ENDBLOCK
BLOCK	BOverlapTriangle	0
ENDBLOCK
BLOCK	BOverlapTunic	0
ENDBLOCK
BLOCK	BOverlapVNeck	0
ENDBLOCK
BLOCK	BOverlapVeeBoat	0
ENDBLOCK
BLOCK	BOverlapVeeFront	0
ENDBLOCK
BLOCK	BOverlapVictorian	0
ENDBLOCK
BLOCK	BPetal	0
ENDBLOCK
BLOCK	BPleated	0
ENDBLOCK
BLOCK	BPleatedCowl	0
ENDBLOCK
BLOCK	BPlunge	0
ENDBLOCK
BLOCK	BPointed	0
ENDBLOCK
BLOCK	BPointedSweetheart	0
ENDBLOCK
BLOCK	BPointedUpVee	0
ENDBLOCK
BLOCK	BRibbing	0
ENDBLOCK
BLOCK	BRound	0
ENDBLOCK
BLOCK	BRoundedSquare	0
ENDBLOCK
BLOCK	BRuffle	0
ENDBLOCK
BLOCK	BSabrina	0
ENDBLOCK
BLOCK	BSailor	0
ENDBLOCK
BLOCK	BSally	0
ENDBLOCK
BLOCK	BScalloped	0
ENDBLOCK
BLOCK	BScoop	0
ENDBLOCK
BLOCK	BShawl	0
ENDBLOCK
BLOCK	BShelley	0
ENDBLOCK
BLOCK	BShelleyNeck	0
ENDBLOCK
BLOCK	BShirred	0
ENDBLOCK
BLOCK	BSportHood	0
ENDBLOCK
BLOCK	BSquare	0
ENDBLOCK
BLOCK	BStand	0
ENDBLOCK
BLOCK	BStar	0
ENDBLOCK
BLOCK	BStepped	0
ENDBLOCK
BLOCK	BStraight	0
ENDBLOCK
BLOCK	BStraightVee	0
ENDBLOCK
BLOCK	BSurplice	0
ENDBLOCK
BLOCK	BSweetheart	0
ENDBLOCK
BLOCK	BTaj	0
ENDBLOCK
BLOCK	BTeardrop	0
ENDBLOCK
BLOCK	BTriangle	0
ENDBLOCK
BLOCK	BTunic	0
ENDBLOCK
BLOCK	BTurtleNeck	0
ENDBLOCK
BLOCK	BVeeBoat	0
ENDBLOCK
BLOCK	BVeeFront	0
ENDBLOCK
BLOCK	BVictorian	0
ENDBLOCK
BLOCK	Back	0
ENDBLOCK
BLOCK	BackAnkle	0
ENDBLOCK
BLOCK	BackAsian	0
ENDBLOCK
BLOCK	BackBAsian	0
ENDBLOCK
BLOCK	BackBBand	0
ENDBLOCK
BLOCK	BackBBell	0
ENDBLOCK
BLOCK	BackBBertha	0
ENDBLOCK
BLOCK	BackBBoat	0
ENDBLOCK
BLOCK	BackBBuiltUp	0
ENDBLOCK
BLOCK	BackBCapelet	0
ENDBLOCK
BLOCK	BackBCardigan	0
ENDBLOCK
BLOCK	BackBCowl	0
ENDBLOCK
BLOCK	BackBCrew	0
ENDBLOCK
BLOCK	BackBCurvedShelley	0
ENDBLOCK
BLOCK	BackBCurvedVee	0
ENDBLOCK
BLOCK	BackBDarted	0
ENDBLOCK
BLOCK	BackBDiagonal	0
ENDBLOCK
BLOCK	BackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BackBDiamond	0
ENDBLOCK
BLOCK	BackBDoublePointed	0
ENDBLOCK
BLOCK	BackBDraped	0
ENDBLOCK
BLOCK	BackBFittedHood	0
ENDBLOCK
BLOCK	BackBFlat	0
ENDBLOCK
BLOCK	BackBFlounce	0
ENDBLOCK
BLOCK	BackBFunnel	0
ENDBLOCK
BLOCK	BackBGathered	0
ENDBLOCK
BLOCK	BackBHeart	0
ENDBLOCK
BLOCK	BackBHorseshoe	0
ENDBLOCK
BLOCK	BackBInvertedTriangle	0
ENDBLOCK
BLOCK	BackBJewel	0
ENDBLOCK
BLOCK	BackBJeweledVee	0
ENDBLOCK
BLOCK	BackBKeyhole	0
ENDBLOCK
BLOCK	BackBLapel	0
ENDBLOCK
BLOCK	BackBLooseHood	0
ENDBLOCK
BLOCK	BackBNotchedScoop	0
ENDBLOCK
BLOCK	BackBNotchedSquare	0
ENDBLOCK
BLOCK	BackBNotchedVee	0
ENDBLOCK
BLOCK	BackBOpenSquare	0
ENDBLOCK
BLOCK	BackBOval	0
ENDBLOCK
BLOCK	BackBPetal	0
ENDBLOCK
BLOCK	BackBPleated	0
ENDBLOCK
BLOCK	BackBPleatedCowl	0
ENDBLOCK
BLOCK	BackBPlunge	0
ENDBLOCK
BLOCK	BackBPointed	0
ENDBLOCK
BLOCK	BackBPointedSweetheart	0
ENDBLOCK
BLOCK	BackBPointedUpVee	0
ENDBLOCK
BLOCK	BackBRibbing	0
ENDBLOCK
BLOCK	BackBRound	0
ENDBLOCK
BLOCK	BackBRoundedSquare	0
ENDBLOCK
BLOCK	BackBRuffle	0
ENDBLOCK
BLOCK	BackBSabrina	0
ENDBLOCK
BLOCK	BackBSailor	0
ENDBLOCK
BLOCK	BackBSally	0
ENDBLOCK
BLOCK	BackBScalloped	0
ENDBLOCK
BLOCK	BackBScoop	0
ENDBLOCK
BLOCK	BackBShawl	0
ENDBLOCK
BLOCK	BackBShelley	0
ENDBLOCK
BLOCK	BackBShelleyNeck	0
ENDBLOCK
BLOCK	BackBShirred	0
ENDBLOCK
BLOCK	BackBSportHood	0
ENDBLOCK
BLOCK	BackBSquare	0
ENDBLOCK
BLOCK	BackBStand	0
ENDBLOCK
BLOCK	BackBStar	0
ENDBLOCK
BLOCK	BackBStepped	0
ENDBLOCK
BLOCK	BackBStraight	0
ENDBLOCK
BLOCK	BackBStraightVee	0
ENDBLOCK
BLOCK	BackBSurplice	0
ENDBLOCK
BLOCK	BackBSweetheart	0
ENDBLOCK
BLOCK	BackBTaj	0
ENDBLOCK
BLOCK	BackBTeardrop	0
ENDBLOCK
BLOCK	BackBTriangle	0
ENDBLOCK
BLOCK	BackBTunic	0
ENDBLOCK
BLOCK	BackBTurtleNeck	0
ENDBLOCK
BLOCK	BackBVeeBoat	0
ENDBLOCK
BLOCK	BackBVeeFront	0
ENDBLOCK
BLOCK	BackBVictorian	0
ENDBLOCK
BLOCK	BackBackHenleyJewel	0
ENDBLOCK
BLOCK	BackBackHenleyScoop	0
ENDBLOCK
BLOCK	BackBackHenleyVee	0
ENDBLOCK
BLOCK	BackBackRibbing	0
ENDBLOCK
BLOCK	BackBand	0
ENDBLOCK
BLOCK	BackBell	0
ENDBLOCK
BLOCK	BackBermuda	0
ENDBLOCK
BLOCK	BackBoat	0
ENDBLOCK
BLOCK	BackBuiltUp	0
ENDBLOCK
BLOCK	BackCapri	0
ENDBLOCK
BLOCK	BackCardigan	0
ENDBLOCK
BLOCK	BackConvertible	0
ENDBLOCK
BLOCK	BackCowl	0
ENDBLOCK
BLOCK	BackCowlCollar	0
ENDBLOCK
BLOCK	BackCrew	0
ENDBLOCK
BLOCK	BackCurvedShelley	0
ENDBLOCK
BLOCK	BackCurvedVee	0
ENDBLOCK
BLOCK	BackDarted	0
ENDBLOCK
BLOCK	BackDiagonal	0
ENDBLOCK
BLOCK	BackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BackDiamond	0
ENDBLOCK
BLOCK	BackDoublePointed	0
ENDBLOCK
BLOCK	BackDraped	0
ENDBLOCK
BLOCK	BackEmpire	0
ENDBLOCK
BLOCK	BackEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BackFittedHood	0
ENDBLOCK
BLOCK	BackFlat	0
ENDBLOCK
BLOCK	BackFlounce	0
ENDBLOCK
BLOCK	BackForJeweled	0
ENDBLOCK
BLOCK	BackFunnel	0
ENDBLOCK
BLOCK	BackGathered	0
ENDBLOCK
BLOCK	BackGusset	0
ENDBLOCK
BLOCK	BackHalter	0
ENDBLOCK
BLOCK	BackHalterCollar	0
ENDBLOCK
BLOCK	BackHeart	0
ENDBLOCK
BLOCK	BackHenleyJewel	0
ENDBLOCK
BLOCK	BackHenleyScoop	0
ENDBLOCK
BLOCK	BackHenleyVee	0
ENDBLOCK
BLOCK	BackHipDepth	0
ENDBLOCK
BLOCK	BackHood	0
ENDBLOCK
BLOCK	BackHorseshoe	0
ENDBLOCK
BLOCK	BackInvertedTriangle	0
ENDBLOCK
BLOCK	BackItalianCollar	0
ENDBLOCK
BLOCK	BackJewel	0
ENDBLOCK
BLOCK	BackJeweledVee	0
ENDBLOCK
BLOCK	BackJumpsuit	0
ENDBLOCK
BLOCK	BackKeyhole	0
ENDBLOCK
BLOCK	BackKnee	0
ENDBLOCK
BLOCK	BackKnitBand	0
ENDBLOCK
BLOCK	BackLapel	0
ENDBLOCK
BLOCK	BackLong	0
ENDBLOCK
BLOCK	BackMandarin	0
ENDBLOCK
BLOCK	BackMockFlat	0
ENDBLOCK
BLOCK	BackMockTurtleneck	0
ENDBLOCK
BLOCK	BackNehru	0
ENDBLOCK
BLOCK	BackNotchedScoop	0
ENDBLOCK
BLOCK	BackNotchedSquare	0
ENDBLOCK
BLOCK	BackNotchedVee	0
ENDBLOCK
BLOCK	BackOpenSquare	0
ENDBLOCK
BLOCK	BackOval	0
ENDBLOCK
BLOCK	BackPetal	0
ENDBLOCK
BLOCK	BackPeterPan	0
ENDBLOCK
BLOCK	BackPleated	0
ENDBLOCK
BLOCK	BackPleatedCowl	0
ENDBLOCK
BLOCK	BackPlunge	0
ENDBLOCK
BLOCK	BackPointed	0
ENDBLOCK
BLOCK	BackPointedSweetheart	0
ENDBLOCK
BLOCK	BackPointedUpVee	0
ENDBLOCK
BLOCK	BackRacingBack	0
ENDBLOCK
BLOCK	BackRibbing	0
ENDBLOCK
BLOCK	BackRound	0
ENDBLOCK
BLOCK	BackRoundNotchShawl	0
ENDBLOCK
BLOCK	BackRoundedSquare	0
ENDBLOCK
BLOCK	BackRuffle	0
ENDBLOCK
BLOCK	BackSabrina	0
ENDBLOCK
BLOCK	BackSailor	0
ENDBLOCK
BLOCK	BackSally	0
ENDBLOCK
BLOCK	BackScalloped	0
ENDBLOCK
BLOCK	BackScallopedCollar	0
ENDBLOCK
BLOCK	BackScallopedNeck	0
ENDBLOCK
BLOCK	BackScallopedShawl	0
ENDBLOCK
BLOCK	BackScoop	0
ENDBLOCK
BLOCK	BackScoopCollar	0
ENDBLOCK
BLOCK	BackScoopRibbing	0
ENDBLOCK
BLOCK	BackShawl	0
ENDBLOCK
BLOCK	BackShelley	0
ENDBLOCK
BLOCK	BackShirred	0
ENDBLOCK
BLOCK	BackShort	0
ENDBLOCK
BLOCK	BackShorts	0
ENDBLOCK
BLOCK	BackSideDrape	0
ENDBLOCK
BLOCK	BackSport	0
ENDBLOCK
BLOCK	BackSportHood	0
ENDBLOCK
BLOCK	BackSquare	0
ENDBLOCK
BLOCK	BackSquareCollar	0
ENDBLOCK
BLOCK	BackSquareNeckCollar	0
ENDBLOCK
BLOCK	BackSquareNotchShawl	0
ENDBLOCK
BLOCK	BackStandFall	0
ENDBLOCK
BLOCK	BackStar	0
ENDBLOCK
BLOCK	BackStepped	0
ENDBLOCK
BLOCK	BackStraight	0
ENDBLOCK
BLOCK	BackStraightVee	0
ENDBLOCK
BLOCK	BackSurplice	0
ENDBLOCK
BLOCK	BackSurpliceNeck	0
ENDBLOCK
BLOCK	BackSweetheart	0
ENDBLOCK
BLOCK	BackTaj	0
ENDBLOCK
BLOCK	BackTeardrop	0
ENDBLOCK
BLOCK	BackTieCollar	0
ENDBLOCK
BLOCK	BackTriangle	0
ENDBLOCK
BLOCK	BackTunic	0
ENDBLOCK
BLOCK	BackTurtleNeck	0
ENDBLOCK
BLOCK	BackVNeck	0
ENDBLOCK
BLOCK	BackVNeckCollar	0
ENDBLOCK
BLOCK	BackVNeckRibbing	0
ENDBLOCK
BLOCK	BackVNotchShawl	0
ENDBLOCK
BLOCK	BackVeeBoat	0
ENDBLOCK
BLOCK	BackVeeFront	0
ENDBLOCK
BLOCK	BackVictorian	0
ENDBLOCK
BLOCK	BackWingShawl	0
ENDBLOCK
BLOCK	BackWingTip	0
ENDBLOCK
BLOCK	BackWrapTieCollar	0
ENDBLOCK
BLOCK	Band	0
ENDBLOCK
BLOCK	BandEmpire	0
ENDBLOCK
BLOCK	BandJumpsuit	0
ENDBLOCK
BLOCK	BandKnee	0
ENDBLOCK
BLOCK	BandLong	0
ENDBLOCK
BLOCK	BandNeck	0
ENDBLOCK
BLOCK	BandNeckForJumpsuit	0
ENDBLOCK
BLOCK	BandShort	0
ENDBLOCK
BLOCK	BandWaist	0
ENDBLOCK
BLOCK	Bell	0
ENDBLOCK
BLOCK	BellEmpire	0
ENDBLOCK
BLOCK	BellJumpsuit	0
ENDBLOCK
BLOCK	BellKnee	0
ENDBLOCK
BLOCK	BellLong	0
ENDBLOCK
BLOCK	BellShort	0
ENDBLOCK
BLOCK	BellWaist	0
ENDBLOCK
BLOCK	Bermuda	0
ENDBLOCK
BLOCK	BibTop	0
ENDBLOCK
BLOCK	BibTopAsian	0
ENDBLOCK
BLOCK	BibTopBAsian	0
ENDBLOCK
BLOCK	BibTopBBand	0
ENDBLOCK
BLOCK	BibTopBBell	0
ENDBLOCK
BLOCK	BibTopBBertha	0
ENDBLOCK
BLOCK	BibTopBBoat	0
ENDBLOCK
BLOCK	BibTopBBuiltUp	0
ENDBLOCK
BLOCK	BibTopBCapelet	0
ENDBLOCK
BLOCK	BibTopBCardigan	0
ENDBLOCK
BLOCK	BibTopBCowl	0
ENDBLOCK
BLOCK	BibTopBCrew	0
ENDBLOCK
BLOCK	BibTopBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopBCurvedVee	0
ENDBLOCK
BLOCK	BibTopBDarted	0
ENDBLOCK
BLOCK	BibTopBDiagonal	0
ENDBLOCK
BLOCK	BibTopBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopBDiamond	0
ENDBLOCK
BLOCK	BibTopBDoublePointed	0
ENDBLOCK
BLOCK	BibTopBDraped	0
ENDBLOCK
BLOCK	BibTopBFittedHood	0
ENDBLOCK
BLOCK	BibTopBFlat	0
ENDBLOCK
BLOCK	BibTopBFlounce	0
ENDBLOCK
BLOCK	BibTopBFunnel	0
ENDBLOCK
BLOCK	BibTopBGathered	0
ENDBLOCK
BLOCK	BibTopBHeart	0
ENDBLOCK
BLOCK	BibTopBHorseshoe	0
ENDBLOCK
BLOCK	BibTopBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopBJewel	0
ENDBLOCK
BLOCK	BibTopBJeweledVee	0
ENDBLOCK
BLOCK	BibTopBKeyhole	0
ENDBLOCK
BLOCK	BibTopBLapel	0
ENDBLOCK
BLOCK	BibTopBLooseHood	0
ENDBLOCK
BLOCK	BibTopBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopBNotchedVee	0
ENDBLOCK
BLOCK	BibTopBOpenSquare	0
ENDBLOCK
BLOCK	BibTopBOval	0
ENDBLOCK
BLOCK	BibTopBOverlap	0
ENDBLOCK
BLOCK	BibTopBOverlapAsian	0
ENDBLOCK
BLOCK	BibTopBOverlapBAsian	0
ENDBLOCK
BLOCK	BibTopBOverlapBBand	0
ENDBLOCK
BLOCK	BibTopBOverlapBBell	0
ENDBLOCK
BLOCK	BibTopBOverlapBBertha	0
ENDBLOCK
BLOCK	BibTopBOverlapBBoat	0
ENDBLOCK
BLOCK	BibTopBOverlapBBuiltUp	0
ENDBLOCK
BLOCK	BibTopBOverlapBCapelet	0
ENDBLOCK
BLOCK	BibTopBOverlapBCardigan	0
ENDBLOCK
BLOCK	BibTopBOverlapBCowl	0
ENDBLOCK
BLOCK	BibTopBOverlapBCrew	0
ENDBLOCK
BLOCK	BibTopBOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopBOverlapBCurvedVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBDarted	0
ENDBLOCK
BLOCK	BibTopBOverlapBDiagonal	0
ENDBLOCK
BLOCK	BibTopBOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopBOverlapBDiamond	0
ENDBLOCK
BLOCK	BibTopBOverlapBDoublePointed	0
ENDBLOCK
BLOCK	BibTopBOverlapBDraped	0
ENDBLOCK
BLOCK	BibTopBOverlapBFittedHood	0
ENDBLOCK
BLOCK	BibTopBOverlapBFlat	0
ENDBLOCK
BLOCK	BibTopBOverlapBFlounce	0
ENDBLOCK
BLOCK	BibTopBOverlapBFunnel	0
ENDBLOCK
BLOCK	BibTopBOverlapBGathered	0
ENDBLOCK
BLOCK	BibTopBOverlapBHeart	0
ENDBLOCK
BLOCK	BibTopBOverlapBHorseshoe	0
ENDBLOCK
BLOCK	BibTopBOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopBOverlapBJewel	0
ENDBLOCK
BLOCK	BibTopBOverlapBJeweledVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBKeyhole	0
ENDBLOCK
BLOCK	BibTopBOverlapBLapel	0
ENDBLOCK
BLOCK	BibTopBOverlapBLooseHood	0
ENDBLOCK
BLOCK	BibTopBOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopBOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapBNotchedVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBOpenSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapBOval	0
ENDBLOCK
BLOCK	BibTopBOverlapBPetal	0
ENDBLOCK
BLOCK	BibTopBOverlapBPleated	0
ENDBLOCK
BLOCK	BibTopBOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopBOverlapBPlunge	0
ENDBLOCK
BLOCK	BibTopBOverlapBPointed	0
ENDBLOCK
BLOCK	BibTopBOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopBOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBRibbing	0
ENDBLOCK
BLOCK	BibTopBOverlapBRound	0
ENDBLOCK
BLOCK	BibTopBOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapBRuffle	0
ENDBLOCK
BLOCK	BibTopBOverlapBSabrina	0
ENDBLOCK
BLOCK	BibTopBOverlapBSailor	0
ENDBLOCK
BLOCK	BibTopBOverlapBSally	0
ENDBLOCK
BLOCK	BibTopBOverlapBScalloped	0
ENDBLOCK
BLOCK	BibTopBOverlapBScoop	0
ENDBLOCK
BLOCK	BibTopBOverlapBShawl	0
ENDBLOCK
BLOCK	BibTopBOverlapBShelley	0
ENDBLOCK
BLOCK	BibTopBOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopBOverlapBShirred	0
ENDBLOCK
BLOCK	BibTopBOverlapBSportHood	0
ENDBLOCK
BLOCK	BibTopBOverlapBSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapBStand	0
ENDBLOCK
BLOCK	BibTopBOverlapBStar	0
ENDBLOCK
BLOCK	BibTopBOverlapBStepped	0
ENDBLOCK
BLOCK	BibTopBOverlapBStraight	0
ENDBLOCK
BLOCK	BibTopBOverlapBStraightVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBSurplice	0
ENDBLOCK
BLOCK	BibTopBOverlapBSweetheart	0
ENDBLOCK
BLOCK	BibTopBOverlapBTaj	0
ENDBLOCK
BLOCK	BibTopBOverlapBTeardrop	0
ENDBLOCK
BLOCK	BibTopBOverlapBTriangle	0
ENDBLOCK
BLOCK	BibTopBOverlapBTunic	0
ENDBLOCK
BLOCK	BibTopBOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopBOverlapBVeeBoat	0
ENDBLOCK
BLOCK	BibTopBOverlapBVeeFront	0
ENDBLOCK
BLOCK	BibTopBOverlapBVictorian	0
ENDBLOCK
BLOCK	BibTopBOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopBOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopBOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopBOverlapBackRibbing	0
ENDBLOCK
BLOCK	BibTopBOverlapBand	0
ENDBLOCK
BLOCK	BibTopBOverlapBell	0
ENDBLOCK
BLOCK	BibTopBOverlapBoat	0
ENDBLOCK
BLOCK	BibTopBOverlapBuiltUp	0
ENDBLOCK
BLOCK	BibTopBOverlapCardigan	0
ENDBLOCK
BLOCK	BibTopBOverlapCowl	0
ENDBLOCK
BLOCK	BibTopBOverlapCrew	0
ENDBLOCK
BLOCK	BibTopBOverlapCurvedShelley	0
ENDBLOCK
BLOCK	BibTopBOverlapCurvedVee	0
ENDBLOCK
BLOCK	BibTopBOverlapDiagonal	0
ENDBLOCK
BLOCK	BibTopBOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopBOverlapDiamond	0
ENDBLOCK
BLOCK	BibTopBOverlapDoublePointed	0
ENDBLOCK
BLOCK	BibTopBOverlapDraped	0
ENDBLOCK
BLOCK	BibTopBOverlapFunnel	0
ENDBLOCK
BLOCK	BibTopBOverlapGathered	0
ENDBLOCK
BLOCK	BibTopBOverlapHeart	0
ENDBLOCK
BLOCK	BibTopBOverlapHorseshoe	0
ENDBLOCK
BLOCK	BibTopBOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopBOverlapJewel	0
ENDBLOCK
BLOCK	BibTopBOverlapJeweledVee	0
ENDBLOCK
BLOCK	BibTopBOverlapKeyhole	0
ENDBLOCK
BLOCK	BibTopBOverlapLapel	0
ENDBLOCK
BLOCK	BibTopBOverlapNotchedScoop	0
ENDBLOCK
BLOCK	BibTopBOverlapNotchedSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapNotchedVee	0
ENDBLOCK
BLOCK	BibTopBOverlapOpenSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapOval	0
ENDBLOCK
BLOCK	BibTopBOverlapPetal	0
ENDBLOCK
BLOCK	BibTopBOverlapPleated	0
ENDBLOCK
BLOCK	BibTopBOverlapPleatedCowl	0
ENDBLOCK
BLOCK	BibTopBOverlapPlunge	0
ENDBLOCK
BLOCK	BibTopBOverlapPointed	0
ENDBLOCK
BLOCK	BibTopBOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopBOverlapPointedUpVee	0
ENDBLOCK
BLOCK	BibTopBOverlapRacingBack	0
ENDBLOCK
BLOCK	BibTopBOverlapRound	0
ENDBLOCK
BLOCK	BibTopBOverlapRoundedSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapSabrina	0
ENDBLOCK
BLOCK	BibTopBOverlapSally	0
ENDBLOCK
BLOCK	BibTopBOverlapScalloped	0
ENDBLOCK
BLOCK	BibTopBOverlapScallopedNeck	0
ENDBLOCK
BLOCK	BibTopBOverlapScoop	0
ENDBLOCK
BLOCK	BibTopBOverlapShawl	0
ENDBLOCK
BLOCK	BibTopBOverlapShelley	0
ENDBLOCK
BLOCK	BibTopBOverlapShirred	0
ENDBLOCK
BLOCK	BibTopBOverlapSideDrape	0
ENDBLOCK
BLOCK	BibTopBOverlapSquare	0
ENDBLOCK
BLOCK	BibTopBOverlapStar	0
ENDBLOCK
BLOCK	BibTopBOverlapStepped	0
ENDBLOCK
BLOCK	BibTopBOverlapStraight	0
ENDBLOCK
BLOCK	BibTopBOverlapStraightVee	0
ENDBLOCK
BLOCK	BibTopBOverlapSurplice	0
ENDBLOCK
BLOCK	BibTopBOverlapSweetheart	0
ENDBLOCK
BLOCK	BibTopBOverlapTaj	0
ENDBLOCK
BLOCK	BibTopBOverlapTeardrop	0
ENDBLOCK
BLOCK	BibTopBOverlapTriangle	0
ENDBLOCK
BLOCK	BibTopBOverlapTunic	0
ENDBLOCK
BLOCK	BibTopBOverlapVNeck	0
ENDBLOCK
BLOCK	BibTopBOverlapVeeBoat	0
ENDBLOCK
BLOCK	BibTopBOverlapVeeFront	0
ENDBLOCK
BLOCK	BibTopBOverlapVictorian	0
ENDBLOCK
BLOCK	BibTopBPetal	0
ENDBLOCK
BLOCK	BibTopBPleated	0
ENDBLOCK
BLOCK	BibTopBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopBPlunge	0
ENDBLOCK
BLOCK	BibTopBPointed	0
ENDBLOCK
BLOCK	BibTopBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopBRibbing	0
ENDBLOCK
BLOCK	BibTopBRound	0
ENDBLOCK
BLOCK	BibTopBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopBRuffle	0
ENDBLOCK
BLOCK	BibTopBSabrina	0
ENDBLOCK
BLOCK	BibTopBSailor	0
ENDBLOCK
BLOCK	BibTopBSally	0
ENDBLOCK
BLOCK	BibTopBScalloped	0
ENDBLOCK
BLOCK	BibTopBScoop	0
ENDBLOCK
BLOCK	BibTopBShawl	0
ENDBLOCK
BLOCK	BibTopBShelley	0
ENDBLOCK
BLOCK	BibTopBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopBShirred	0
ENDBLOCK
BLOCK	BibTopBSportHood	0
ENDBLOCK
BLOCK	BibTopBSquare	0
ENDBLOCK
BLOCK	BibTopBStand	0
ENDBLOCK
BLOCK	BibTopBStar	0
ENDBLOCK
BLOCK	BibTopBStepped	0
ENDBLOCK
BLOCK	BibTopBStraight	0
ENDBLOCK
BLOCK	BibTopBStraightVee	0
ENDBLOCK
BLOCK	BibTopBSurplice	0
ENDBLOCK
BLOCK	BibTopBSweetheart	0
ENDBLOCK
BLOCK	BibTopBTaj	0
ENDBLOCK
BLOCK	BibTopBTeardrop	0
ENDBLOCK
BLOCK	BibTopBTriangle	0
ENDBLOCK
BLOCK	BibTopBTunic	0
ENDBLOCK
BLOCK	BibTopBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopBVeeBoat	0
ENDBLOCK
BLOCK	BibTopBVeeFront	0
ENDBLOCK
BLOCK	BibTopBVictorian	0
ENDBLOCK
BLOCK	BibTopBack	0
ENDBLOCK
BLOCK	BibTopBackAsian	0
ENDBLOCK
BLOCK	BibTopBackBAsian	0
ENDBLOCK
BLOCK	BibTopBackBBand	0
ENDBLOCK
BLOCK	BibTopBackBBell	0
ENDBLOCK
BLOCK	BibTopBackBBertha	0
ENDBLOCK
BLOCK	BibTopBackBBoat	0
ENDBLOCK
BLOCK	BibTopBackBBuiltUp	0
ENDBLOCK
BLOCK	BibTopBackBCapelet	0
ENDBLOCK
BLOCK	BibTopBackBCardigan	0
ENDBLOCK
BLOCK	BibTopBackBCowl	0
ENDBLOCK
BLOCK	BibTopBackBCrew	0
ENDBLOCK
BLOCK	BibTopBackBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopBackBCurvedVee	0
ENDBLOCK
BLOCK	BibTopBackBDarted	0
ENDBLOCK
BLOCK	BibTopBackBDiagonal	0
ENDBLOCK
BLOCK	BibTopBackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopBackBDiamond	0
ENDBLOCK
BLOCK	BibTopBackBDoublePointed	0
ENDBLOCK
BLOCK	BibTopBackBDraped	0
ENDBLOCK
BLOCK	BibTopBackBFittedHood	0
ENDBLOCK
BLOCK	BibTopBackBFlat	0
ENDBLOCK
BLOCK	BibTopBackBFlounce	0
ENDBLOCK
BLOCK	BibTopBackBFunnel	0
ENDBLOCK
BLOCK	BibTopBackBGathered	0
ENDBLOCK
BLOCK	BibTopBackBHeart	0
ENDBLOCK
BLOCK	BibTopBackBHorseshoe	0
ENDBLOCK
BLOCK	BibTopBackBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopBackBJewel	0
ENDBLOCK
BLOCK	BibTopBackBJeweledVee	0
ENDBLOCK
BLOCK	BibTopBackBKeyhole	0
ENDBLOCK
BLOCK	BibTopBackBLapel	0
ENDBLOCK
BLOCK	BibTopBackBLooseHood	0
ENDBLOCK
BLOCK	BibTopBackBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopBackBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopBackBNotchedVee	0
ENDBLOCK
BLOCK	BibTopBackBOpenSquare	0
ENDBLOCK
BLOCK	BibTopBackBOval	0
ENDBLOCK
BLOCK	BibTopBackBPetal	0
ENDBLOCK
BLOCK	BibTopBackBPleated	0
ENDBLOCK
BLOCK	BibTopBackBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopBackBPlunge	0
ENDBLOCK
BLOCK	BibTopBackBPointed	0
ENDBLOCK
BLOCK	BibTopBackBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopBackBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopBackBRibbing	0
ENDBLOCK
BLOCK	BibTopBackBRound	0
ENDBLOCK
BLOCK	BibTopBackBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopBackBRuffle	0
ENDBLOCK
BLOCK	BibTopBackBSabrina	0
ENDBLOCK
BLOCK	BibTopBackBSailor	0
ENDBLOCK
BLOCK	BibTopBackBSally	0
ENDBLOCK
BLOCK	BibTopBackBScalloped	0
ENDBLOCK
BLOCK	BibTopBackBScoop	0
ENDBLOCK
BLOCK	BibTopBackBShawl	0
ENDBLOCK
BLOCK	BibTopBackBShelley	0
ENDBLOCK
BLOCK	BibTopBackBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopBackBShirred	0
ENDBLOCK
BLOCK	BibTopBackBSportHood	0
ENDBLOCK
BLOCK	BibTopBackBSquare	0
ENDBLOCK
BLOCK	BibTopBackBStand	0
ENDBLOCK
BLOCK	BibTopBackBStar	0
ENDBLOCK
BLOCK	BibTopBackBStepped	0
ENDBLOCK
BLOCK	BibTopBackBStraight	0
ENDBLOCK
BLOCK	BibTopBackBStraightVee	0
ENDBLOCK
BLOCK	BibTopBackBSurplice	0
ENDBLOCK
BLOCK	BibTopBackBSweetheart	0
ENDBLOCK
BLOCK	BibTopBackBTaj	0
ENDBLOCK
BLOCK	BibTopBackBTeardrop	0
ENDBLOCK
BLOCK	BibTopBackBTriangle	0
ENDBLOCK
BLOCK	BibTopBackBTunic	0
ENDBLOCK
BLOCK	BibTopBackBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopBackBVeeBoat	0
ENDBLOCK
BLOCK	BibTopBackBVeeFront	0
ENDBLOCK
BLOCK	BibTopBackBVictorian	0
ENDBLOCK
BLOCK	BibTopBackBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopBackBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopBackBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopBackBackRibbing	0
ENDBLOCK
BLOCK	BibTopBackBand	0
ENDBLOCK
BLOCK	BibTopBackBell	0
ENDBLOCK
BLOCK	BibTopBackBoat	0
ENDBLOCK
BLOCK	BibTopBackBuiltUp	0
ENDBLOCK
BLOCK	BibTopBackCardigan	0
ENDBLOCK
BLOCK	BibTopBackCowl	0
ENDBLOCK
BLOCK	BibTopBackCrew	0
ENDBLOCK
BLOCK	BibTopBackCurvedShelley	0
ENDBLOCK
BLOCK	BibTopBackCurvedVee	0
ENDBLOCK
BLOCK	BibTopBackDiagonal	0
ENDBLOCK
BLOCK	BibTopBackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopBackDiamond	0
ENDBLOCK
BLOCK	BibTopBackDoublePointed	0
ENDBLOCK
BLOCK	BibTopBackDraped	0
ENDBLOCK
BLOCK	BibTopBackFunnel	0
ENDBLOCK
BLOCK	BibTopBackGathered	0
ENDBLOCK
BLOCK	BibTopBackHeart	0
ENDBLOCK
BLOCK	BibTopBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopBackHorseshoe	0
ENDBLOCK
BLOCK	BibTopBackInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopBackJewel	0
ENDBLOCK
BLOCK	BibTopBackJeweledVee	0
ENDBLOCK
BLOCK	BibTopBackKeyhole	0
ENDBLOCK
BLOCK	BibTopBackLapel	0
ENDBLOCK
BLOCK	BibTopBackNotchedScoop	0
ENDBLOCK
BLOCK	BibTopBackNotchedSquare	0
ENDBLOCK
BLOCK	BibTopBackNotchedVee	0
ENDBLOCK
BLOCK	BibTopBackOpenSquare	0
ENDBLOCK
BLOCK	BibTopBackOval	0
ENDBLOCK
BLOCK	BibTopBackPetal	0
ENDBLOCK
BLOCK	BibTopBackPleated	0
ENDBLOCK
BLOCK	BibTopBackPleatedCowl	0
ENDBLOCK
BLOCK	BibTopBackPlunge	0
ENDBLOCK
BLOCK	BibTopBackPointed	0
ENDBLOCK
BLOCK	BibTopBackPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopBackPointedUpVee	0
ENDBLOCK
BLOCK	BibTopBackRacingBack	0
ENDBLOCK
BLOCK	BibTopBackRibbing	0
ENDBLOCK
BLOCK	BibTopBackRound	0
ENDBLOCK
BLOCK	BibTopBackRoundedSquare	0
ENDBLOCK
BLOCK	BibTopBackSabrina	0
ENDBLOCK
BLOCK	BibTopBackSally	0
ENDBLOCK
BLOCK	BibTopBackScalloped	0
ENDBLOCK
BLOCK	BibTopBackScallopedNeck	0
ENDBLOCK
BLOCK	BibTopBackScoop	0
ENDBLOCK
BLOCK	BibTopBackShawl	0
ENDBLOCK
BLOCK	BibTopBackShelley	0
ENDBLOCK
BLOCK	BibTopBackShirred	0
ENDBLOCK
BLOCK	BibTopBackSideDrape	0
ENDBLOCK
BLOCK	BibTopBackSquare	0
ENDBLOCK
BLOCK	BibTopBackStar	0
ENDBLOCK
BLOCK	BibTopBackStepped	0
ENDBLOCK
BLOCK	BibTopBackStraight	0
ENDBLOCK
BLOCK	BibTopBackStraightVee	0
ENDBLOCK
BLOCK	BibTopBackSurplice	0
ENDBLOCK
BLOCK	BibTopBackSweetheart	0
ENDBLOCK
BLOCK	BibTopBackTaj	0
ENDBLOCK
BLOCK	BibTopBackTeardrop	0
ENDBLOCK
BLOCK	BibTopBackTriangle	0
ENDBLOCK
BLOCK	BibTopBackTunic	0
ENDBLOCK
BLOCK	BibTopBackVNeck	0
ENDBLOCK
BLOCK	BibTopBackVeeBoat	0
ENDBLOCK
BLOCK	BibTopBackVeeFront	0
ENDBLOCK
BLOCK	BibTopBackVictorian	0
ENDBLOCK
BLOCK	BibTopBand	0
ENDBLOCK
BLOCK	BibTopBell	0
ENDBLOCK
BLOCK	BibTopBoat	0
ENDBLOCK
BLOCK	BibTopBuiltUp	0
ENDBLOCK
BLOCK	BibTopCardigan	0
ENDBLOCK
BLOCK	BibTopCowl	0
ENDBLOCK
BLOCK	BibTopCrew	0
ENDBLOCK
BLOCK	BibTopCurvedShelley	0
ENDBLOCK
BLOCK	BibTopCurvedVee	0
ENDBLOCK
BLOCK	BibTopDiagonal	0
ENDBLOCK
BLOCK	BibTopDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopDiamond	0
ENDBLOCK
BLOCK	BibTopDoublePointed	0
ENDBLOCK
BLOCK	BibTopDraped	0
ENDBLOCK
BLOCK	BibTopFOpenStraight	0
ENDBLOCK
BLOCK	BibTopFunnel	0
ENDBLOCK
BLOCK	BibTopGathered	0
ENDBLOCK
BLOCK	BibTopHeart	0
ENDBLOCK
BLOCK	BibTopHorseshoe	0
ENDBLOCK
BLOCK	BibTopInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopJewel	0
ENDBLOCK
BLOCK	BibTopJeweledVee	0
ENDBLOCK
BLOCK	BibTopKeyhole	0
ENDBLOCK
BLOCK	BibTopLapel	0
ENDBLOCK
BLOCK	BibTopNotchedScoop	0
ENDBLOCK
BLOCK	BibTopNotchedSquare	0
ENDBLOCK
BLOCK	BibTopNotchedVee	0
ENDBLOCK
BLOCK	BibTopOpen	0
ENDBLOCK
BLOCK	BibTopOpenAsian	0
ENDBLOCK
BLOCK	BibTopOpenBAsian	0
ENDBLOCK
BLOCK	BibTopOpenBBand	0
ENDBLOCK
BLOCK	BibTopOpenBBell	0
ENDBLOCK
BLOCK	BibTopOpenBBertha	0
ENDBLOCK
BLOCK	BibTopOpenBBoat	0
ENDBLOCK
BLOCK	BibTopOpenBBuiltUp	0
ENDBLOCK
BLOCK	BibTopOpenBCapelet	0
ENDBLOCK
BLOCK	BibTopOpenBCardigan	0
ENDBLOCK
BLOCK	BibTopOpenBCowl	0
ENDBLOCK
BLOCK	BibTopOpenBCrew	0
ENDBLOCK
BLOCK	BibTopOpenBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopOpenBCurvedVee	0
ENDBLOCK
BLOCK	BibTopOpenBDarted	0
ENDBLOCK
BLOCK	BibTopOpenBDiagonal	0
ENDBLOCK
BLOCK	BibTopOpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopOpenBDiamond	0
ENDBLOCK
BLOCK	BibTopOpenBDoublePointed	0
ENDBLOCK
BLOCK	BibTopOpenBDraped	0
ENDBLOCK
BLOCK	BibTopOpenBFittedHood	0
ENDBLOCK
BLOCK	BibTopOpenBFlat	0
ENDBLOCK
BLOCK	BibTopOpenBFlounce	0
ENDBLOCK
BLOCK	BibTopOpenBFunnel	0
ENDBLOCK
BLOCK	BibTopOpenBGathered	0
ENDBLOCK
BLOCK	BibTopOpenBHeart	0
ENDBLOCK
BLOCK	BibTopOpenBHorseshoe	0
ENDBLOCK
BLOCK	BibTopOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopOpenBJewel	0
ENDBLOCK
BLOCK	BibTopOpenBJeweledVee	0
ENDBLOCK
BLOCK	BibTopOpenBKeyhole	0
ENDBLOCK
BLOCK	BibTopOpenBLapel	0
ENDBLOCK
BLOCK	BibTopOpenBLooseHood	0
ENDBLOCK
BLOCK	BibTopOpenBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopOpenBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopOpenBNotchedVee	0
ENDBLOCK
BLOCK	BibTopOpenBOpenSquare	0
ENDBLOCK
BLOCK	BibTopOpenBOval	0
ENDBLOCK
BLOCK	BibTopOpenBPetal	0
ENDBLOCK
BLOCK	BibTopOpenBPleated	0
ENDBLOCK
BLOCK	BibTopOpenBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopOpenBPlunge	0
ENDBLOCK
BLOCK	BibTopOpenBPointed	0
ENDBLOCK
BLOCK	BibTopOpenBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopOpenBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopOpenBRibbing	0
ENDBLOCK
BLOCK	BibTopOpenBRound	0
ENDBLOCK
BLOCK	BibTopOpenBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopOpenBRuffle	0
ENDBLOCK
BLOCK	BibTopOpenBSabrina	0
ENDBLOCK
BLOCK	BibTopOpenBSailor	0
ENDBLOCK
BLOCK	BibTopOpenBSally	0
ENDBLOCK
BLOCK	BibTopOpenBScalloped	0
ENDBLOCK
BLOCK	BibTopOpenBScoop	0
ENDBLOCK
BLOCK	BibTopOpenBShawl	0
ENDBLOCK
BLOCK	BibTopOpenBShelley	0
ENDBLOCK
BLOCK	BibTopOpenBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopOpenBShirred	0
ENDBLOCK
BLOCK	BibTopOpenBSportHood	0
ENDBLOCK
BLOCK	BibTopOpenBSquare	0
ENDBLOCK
BLOCK	BibTopOpenBStand	0
ENDBLOCK
BLOCK	BibTopOpenBStar	0
ENDBLOCK
BLOCK	BibTopOpenBStepped	0
ENDBLOCK
BLOCK	BibTopOpenBStraight	0
ENDBLOCK
BLOCK	BibTopOpenBStraightVee	0
ENDBLOCK
BLOCK	BibTopOpenBSurplice	0
ENDBLOCK
BLOCK	BibTopOpenBSweetheart	0
ENDBLOCK
BLOCK	BibTopOpenBTaj	0
ENDBLOCK
BLOCK	BibTopOpenBTeardrop	0
ENDBLOCK
BLOCK	BibTopOpenBTriangle	0
ENDBLOCK
BLOCK	BibTopOpenBTunic	0
ENDBLOCK
BLOCK	BibTopOpenBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopOpenBVeeBoat	0
ENDBLOCK
BLOCK	BibTopOpenBVeeFront	0
ENDBLOCK
BLOCK	BibTopOpenBVictorian	0
ENDBLOCK
BLOCK	BibTopOpenBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopOpenBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopOpenBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopOpenBackRibbing	0
ENDBLOCK
BLOCK	BibTopOpenBand	0
ENDBLOCK
BLOCK	BibTopOpenBell	0
ENDBLOCK
BLOCK	BibTopOpenBoat	0
ENDBLOCK
BLOCK	BibTopOpenBuiltUp	0
ENDBLOCK
BLOCK	BibTopOpenCardigan	0
ENDBLOCK
BLOCK	BibTopOpenCowl	0
ENDBLOCK
BLOCK	BibTopOpenCrew	0
ENDBLOCK
BLOCK	BibTopOpenCurvedShelley	0
ENDBLOCK
BLOCK	BibTopOpenCurvedVee	0
ENDBLOCK
BLOCK	BibTopOpenDiagonal	0
ENDBLOCK
BLOCK	BibTopOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopOpenDiamond	0
ENDBLOCK
BLOCK	BibTopOpenDoublePointed	0
ENDBLOCK
BLOCK	BibTopOpenDraped	0
ENDBLOCK
BLOCK	BibTopOpenFunnel	0
ENDBLOCK
BLOCK	BibTopOpenGathered	0
ENDBLOCK
BLOCK	BibTopOpenHeart	0
ENDBLOCK
BLOCK	BibTopOpenHorseshoe	0
ENDBLOCK
BLOCK	BibTopOpenInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopOpenJewel	0
ENDBLOCK
BLOCK	BibTopOpenJeweledVee	0
ENDBLOCK
BLOCK	BibTopOpenKeyhole	0
ENDBLOCK
BLOCK	BibTopOpenLapel	0
ENDBLOCK
BLOCK	BibTopOpenNotchedScoop	0
ENDBLOCK
BLOCK	BibTopOpenNotchedSquare	0
ENDBLOCK
BLOCK	BibTopOpenNotchedVee	0
ENDBLOCK
BLOCK	BibTopOpenOpenSquare	0
ENDBLOCK
BLOCK	BibTopOpenOval	0
ENDBLOCK
BLOCK	BibTopOpenPetal	0
ENDBLOCK
BLOCK	BibTopOpenPleated	0
ENDBLOCK
BLOCK	BibTopOpenPleatedCowl	0
ENDBLOCK
BLOCK	BibTopOpenPlunge	0
ENDBLOCK
BLOCK	BibTopOpenPointed	0
ENDBLOCK
BLOCK	BibTopOpenPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopOpenPointedUpVee	0
ENDBLOCK
BLOCK	BibTopOpenRacingBack	0
ENDBLOCK
BLOCK	BibTopOpenRound	0
ENDBLOCK
BLOCK	BibTopOpenRoundedSquare	0
ENDBLOCK
BLOCK	BibTopOpenSabrina	0
ENDBLOCK
BLOCK	BibTopOpenSally	0
ENDBLOCK
BLOCK	BibTopOpenScalloped	0
ENDBLOCK
BLOCK	BibTopOpenScallopedNeck	0
ENDBLOCK
BLOCK	BibTopOpenScoop	0
ENDBLOCK
BLOCK	BibTopOpenShawl	0
ENDBLOCK
BLOCK	BibTopOpenShelley	0
ENDBLOCK
BLOCK	BibTopOpenShirred	0
ENDBLOCK
BLOCK	BibTopOpenSideDrape	0
ENDBLOCK
BLOCK	BibTopOpenSquare	0
ENDBLOCK
BLOCK	BibTopOpenStar	0
ENDBLOCK
BLOCK	BibTopOpenStepped	0
ENDBLOCK
BLOCK	BibTopOpenStraight	0
ENDBLOCK
BLOCK	BibTopOpenStraightVee	0
ENDBLOCK
BLOCK	BibTopOpenSurplice	0
ENDBLOCK
BLOCK	BibTopOpenSweetheart	0
ENDBLOCK
BLOCK	BibTopOpenTaj	0
ENDBLOCK
BLOCK	BibTopOpenTeardrop	0
ENDBLOCK
BLOCK	BibTopOpenTriangle	0
ENDBLOCK
BLOCK	BibTopOpenTunic	0
ENDBLOCK
BLOCK	BibTopOpenVNeck	0
ENDBLOCK
BLOCK	BibTopOpenVeeBoat	0
ENDBLOCK
BLOCK	BibTopOpenVeeFront	0
ENDBLOCK
BLOCK	BibTopOpenVictorian	0
ENDBLOCK
BLOCK	BibTopOval	0
ENDBLOCK
BLOCK	BibTopPetal	0
ENDBLOCK
BLOCK	BibTopPleated	0
ENDBLOCK
BLOCK	BibTopPleatedCowl	0
ENDBLOCK
BLOCK	BibTopPlunge	0
ENDBLOCK
BLOCK	BibTopPointed	0
ENDBLOCK
BLOCK	BibTopPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopPointedUpVee	0
ENDBLOCK
BLOCK	BibTopRacingBack	0
ENDBLOCK
BLOCK	BibTopRound	0
ENDBLOCK
BLOCK	BibTopRoundedSquare	0
ENDBLOCK
BLOCK	BibTopSabrina	0
ENDBLOCK
BLOCK	BibTopSally	0
ENDBLOCK
BLOCK	BibTopScalloped	0
ENDBLOCK
BLOCK	BibTopScallopedNeck	0
ENDBLOCK
BLOCK	BibTopScoop	0
ENDBLOCK
BLOCK	BibTopShawl	0
ENDBLOCK
BLOCK	BibTopShelley	0
ENDBLOCK
BLOCK	BibTopShirred	0
ENDBLOCK
BLOCK	BibTopSideDrape	0
ENDBLOCK
BLOCK	BibTopSng	0
ENDBLOCK
BLOCK	BibTopSngAsian	0
ENDBLOCK
BLOCK	BibTopSngBAsian	0
ENDBLOCK
BLOCK	BibTopSngBBand	0
ENDBLOCK
BLOCK	BibTopSngBBell	0
ENDBLOCK
BLOCK	BibTopSngBBertha	0
ENDBLOCK
BLOCK	BibTopSngBBoat	0
ENDBLOCK
BLOCK	BibTopSngBBuiltUp	0
ENDBLOCK
BLOCK	BibTopSngBCapelet	0
ENDBLOCK
BLOCK	BibTopSngBCardigan	0
ENDBLOCK
BLOCK	BibTopSngBCowl	0
ENDBLOCK
BLOCK	BibTopSngBCrew	0
ENDBLOCK
BLOCK	BibTopSngBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopSngBCurvedVee	0
ENDBLOCK
BLOCK	BibTopSngBDarted	0
ENDBLOCK
BLOCK	BibTopSngBDiagonal	0
ENDBLOCK
BLOCK	BibTopSngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopSngBDiamond	0
ENDBLOCK
BLOCK	BibTopSngBDoublePointed	0
ENDBLOCK
BLOCK	BibTopSngBDraped	0
ENDBLOCK
BLOCK	BibTopSngBFittedHood	0
ENDBLOCK
BLOCK	BibTopSngBFlat	0
ENDBLOCK
BLOCK	BibTopSngBFlounce	0
ENDBLOCK
BLOCK	BibTopSngBFunnel	0
ENDBLOCK
BLOCK	BibTopSngBGathered	0
ENDBLOCK
BLOCK	BibTopSngBHeart	0
ENDBLOCK
BLOCK	BibTopSngBHorseshoe	0
ENDBLOCK
BLOCK	BibTopSngBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopSngBJewel	0
ENDBLOCK
BLOCK	BibTopSngBJeweledVee	0
ENDBLOCK
BLOCK	BibTopSngBKeyhole	0
ENDBLOCK
BLOCK	BibTopSngBLapel	0
ENDBLOCK
BLOCK	BibTopSngBLooseHood	0
ENDBLOCK
BLOCK	BibTopSngBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopSngBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopSngBNotchedVee	0
ENDBLOCK
BLOCK	BibTopSngBOpenSquare	0
ENDBLOCK
BLOCK	BibTopSngBOval	0
ENDBLOCK
BLOCK	BibTopSngBPetal	0
ENDBLOCK
BLOCK	BibTopSngBPleated	0
ENDBLOCK
BLOCK	BibTopSngBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopSngBPlunge	0
ENDBLOCK
BLOCK	BibTopSngBPointed	0
ENDBLOCK
BLOCK	BibTopSngBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopSngBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopSngBRibbing	0
ENDBLOCK
BLOCK	BibTopSngBRound	0
ENDBLOCK
BLOCK	BibTopSngBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopSngBRuffle	0
ENDBLOCK
BLOCK	BibTopSngBSabrina	0
ENDBLOCK
BLOCK	BibTopSngBSailor	0
ENDBLOCK
BLOCK	BibTopSngBSally	0
ENDBLOCK
BLOCK	BibTopSngBScalloped	0
ENDBLOCK
BLOCK	BibTopSngBScoop	0
ENDBLOCK
BLOCK	BibTopSngBShawl	0
ENDBLOCK
BLOCK	BibTopSngBShelley	0
ENDBLOCK
BLOCK	BibTopSngBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopSngBShirred	0
ENDBLOCK
BLOCK	BibTopSngBSportHood	0
ENDBLOCK
BLOCK	BibTopSngBSquare	0
ENDBLOCK
BLOCK	BibTopSngBStand	0
ENDBLOCK
BLOCK	BibTopSngBStar	0
ENDBLOCK
BLOCK	BibTopSngBStepped	0
ENDBLOCK
BLOCK	BibTopSngBStraight	0
ENDBLOCK
BLOCK	BibTopSngBStraightVee	0
ENDBLOCK
BLOCK	BibTopSngBSurplice	0
ENDBLOCK
BLOCK	BibTopSngBSweetheart	0
ENDBLOCK
BLOCK	BibTopSngBTaj	0
ENDBLOCK
BLOCK	BibTopSngBTeardrop	0
ENDBLOCK
BLOCK	BibTopSngBTriangle	0
ENDBLOCK
BLOCK	BibTopSngBTunic	0
ENDBLOCK
BLOCK	BibTopSngBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopSngBVeeBoat	0
ENDBLOCK
BLOCK	BibTopSngBVeeFront	0
ENDBLOCK
BLOCK	BibTopSngBVictorian	0
ENDBLOCK
BLOCK	BibTopSngBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopSngBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopSngBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopSngBackRibbing	0
ENDBLOCK
BLOCK	BibTopSngBand	0
ENDBLOCK
BLOCK	BibTopSngBell	0
ENDBLOCK
BLOCK	BibTopSngBoat	0
ENDBLOCK
BLOCK	BibTopSngBuiltUp	0
ENDBLOCK
BLOCK	BibTopSngCardigan	0
ENDBLOCK
BLOCK	BibTopSngCowl	0
ENDBLOCK
BLOCK	BibTopSngCrew	0
ENDBLOCK
BLOCK	BibTopSngCurvedShelley	0
ENDBLOCK
BLOCK	BibTopSngCurvedVee	0
ENDBLOCK
BLOCK	BibTopSngDiagonal	0
ENDBLOCK
BLOCK	BibTopSngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopSngDiamond	0
ENDBLOCK
BLOCK	BibTopSngDoublePointed	0
ENDBLOCK
BLOCK	BibTopSngDraped	0
ENDBLOCK
BLOCK	BibTopSngFunnel	0
ENDBLOCK
BLOCK	BibTopSngGathered	0
ENDBLOCK
BLOCK	BibTopSngHeart	0
ENDBLOCK
BLOCK	BibTopSngHorseshoe	0
ENDBLOCK
BLOCK	BibTopSngInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopSngJewel	0
ENDBLOCK
BLOCK	BibTopSngJeweledVee	0
ENDBLOCK
BLOCK	BibTopSngKeyhole	0
ENDBLOCK
BLOCK	BibTopSngLapel	0
ENDBLOCK
BLOCK	BibTopSngNotchedScoop	0
ENDBLOCK
BLOCK	BibTopSngNotchedSquare	0
ENDBLOCK
BLOCK	BibTopSngNotchedVee	0
ENDBLOCK
BLOCK	BibTopSngOpenSquare	0
ENDBLOCK
BLOCK	BibTopSngOval	0
ENDBLOCK
BLOCK	BibTopSngPetal	0
ENDBLOCK
BLOCK	BibTopSngPleated	0
ENDBLOCK
BLOCK	BibTopSngPleatedCowl	0
ENDBLOCK
BLOCK	BibTopSngPlunge	0
ENDBLOCK
BLOCK	BibTopSngPointed	0
ENDBLOCK
BLOCK	BibTopSngPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopSngPointedUpVee	0
ENDBLOCK
BLOCK	BibTopSngRacingBack	0
ENDBLOCK
BLOCK	BibTopSngRound	0
ENDBLOCK
BLOCK	BibTopSngRoundedSquare	0
ENDBLOCK
BLOCK	BibTopSngSabrina	0
ENDBLOCK
BLOCK	BibTopSngSally	0
ENDBLOCK
BLOCK	BibTopSngScalloped	0
ENDBLOCK
BLOCK	BibTopSngScallopedNeck	0
ENDBLOCK
BLOCK	BibTopSngScoop	0
ENDBLOCK
BLOCK	BibTopSngShawl	0
ENDBLOCK
BLOCK	BibTopSngShelley	0
ENDBLOCK
BLOCK	BibTopSngShirred	0
ENDBLOCK
BLOCK	BibTopSngSideDrape	0
ENDBLOCK
BLOCK	BibTopSngSquare	0
ENDBLOCK
BLOCK	BibTopSngStar	0
ENDBLOCK
BLOCK	BibTopSngStepped	0
ENDBLOCK
BLOCK	BibTopSngStraight	0
ENDBLOCK
BLOCK	BibTopSngStraightVee	0
ENDBLOCK
BLOCK	BibTopSngSurplice	0
ENDBLOCK
BLOCK	BibTopSngSweetheart	0
ENDBLOCK
BLOCK	BibTopSngTaj	0
ENDBLOCK
BLOCK	BibTopSngTeardrop	0
ENDBLOCK
BLOCK	BibTopSngTriangle	0
ENDBLOCK
BLOCK	BibTopSngTunic	0
ENDBLOCK
BLOCK	BibTopSngVNeck	0
ENDBLOCK
BLOCK	BibTopSngVeeBoat	0
ENDBLOCK
BLOCK	BibTopSngVeeFront	0
ENDBLOCK
BLOCK	BibTopSngVictorian	0
ENDBLOCK
BLOCK	BibTopSquare	0
ENDBLOCK
BLOCK	BibTopStar	0
ENDBLOCK
BLOCK	BibTopStepped	0
ENDBLOCK
BLOCK	BibTopStraight	0
ENDBLOCK
BLOCK	BibTopStraightVee	0
ENDBLOCK
BLOCK	BibTopSurplice	0
ENDBLOCK
BLOCK	BibTopSweetheart	0
ENDBLOCK
BLOCK	BibTopTaj	0
ENDBLOCK
BLOCK	BibTopTeardrop	0
ENDBLOCK
BLOCK	BibTopTriangle	0
ENDBLOCK
BLOCK	BibTopTunic	0
ENDBLOCK
BLOCK	BibTopVNeck	0
ENDBLOCK
BLOCK	BibTopVeeBoat	0
ENDBLOCK
BLOCK	BibTopVeeFront	0
ENDBLOCK
BLOCK	BibTopVictorian	0
ENDBLOCK
BLOCK	BibTopZip	0
ENDBLOCK
BLOCK	BibTopZipAsian	0
ENDBLOCK
BLOCK	BibTopZipBAsian	0
ENDBLOCK
BLOCK	BibTopZipBBand	0
ENDBLOCK
BLOCK	BibTopZipBBell	0
ENDBLOCK
BLOCK	BibTopZipBBertha	0
ENDBLOCK
BLOCK	BibTopZipBBoat	0
ENDBLOCK
BLOCK	BibTopZipBBuiltUp	0
ENDBLOCK
BLOCK	BibTopZipBCapelet	0
ENDBLOCK
BLOCK	BibTopZipBCardigan	0
ENDBLOCK
BLOCK	BibTopZipBCowl	0
ENDBLOCK
BLOCK	BibTopZipBCrew	0
ENDBLOCK
BLOCK	BibTopZipBCurvedShelley	0
ENDBLOCK
BLOCK	BibTopZipBCurvedVee	0
ENDBLOCK
BLOCK	BibTopZipBDarted	0
ENDBLOCK
BLOCK	BibTopZipBDiagonal	0
ENDBLOCK
BLOCK	BibTopZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopZipBDiamond	0
ENDBLOCK
BLOCK	BibTopZipBDoublePointed	0
ENDBLOCK
BLOCK	BibTopZipBDraped	0
ENDBLOCK
BLOCK	BibTopZipBFittedHood	0
ENDBLOCK
BLOCK	BibTopZipBFlat	0
ENDBLOCK
BLOCK	BibTopZipBFlounce	0
ENDBLOCK
BLOCK	BibTopZipBFunnel	0
ENDBLOCK
BLOCK	BibTopZipBGathered	0
ENDBLOCK
BLOCK	BibTopZipBHeart	0
ENDBLOCK
BLOCK	BibTopZipBHorseshoe	0
ENDBLOCK
BLOCK	BibTopZipBInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopZipBJewel	0
ENDBLOCK
BLOCK	BibTopZipBJeweledVee	0
ENDBLOCK
BLOCK	BibTopZipBKeyhole	0
ENDBLOCK
BLOCK	BibTopZipBLapel	0
ENDBLOCK
BLOCK	BibTopZipBLooseHood	0
ENDBLOCK
BLOCK	BibTopZipBNotchedScoop	0
ENDBLOCK
BLOCK	BibTopZipBNotchedSquare	0
ENDBLOCK
BLOCK	BibTopZipBNotchedVee	0
ENDBLOCK
BLOCK	BibTopZipBOpenSquare	0
ENDBLOCK
BLOCK	BibTopZipBOval	0
ENDBLOCK
BLOCK	BibTopZipBPetal	0
ENDBLOCK
BLOCK	BibTopZipBPleated	0
ENDBLOCK
BLOCK	BibTopZipBPleatedCowl	0
ENDBLOCK
BLOCK	BibTopZipBPlunge	0
ENDBLOCK
BLOCK	BibTopZipBPointed	0
ENDBLOCK
BLOCK	BibTopZipBPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopZipBPointedUpVee	0
ENDBLOCK
BLOCK	BibTopZipBRibbing	0
ENDBLOCK
BLOCK	BibTopZipBRound	0
ENDBLOCK
BLOCK	BibTopZipBRoundedSquare	0
ENDBLOCK
BLOCK	BibTopZipBRuffle	0
ENDBLOCK
BLOCK	BibTopZipBSabrina	0
ENDBLOCK
BLOCK	BibTopZipBSailor	0
ENDBLOCK
BLOCK	BibTopZipBSally	0
ENDBLOCK
BLOCK	BibTopZipBScalloped	0
ENDBLOCK
BLOCK	BibTopZipBScoop	0
ENDBLOCK
BLOCK	BibTopZipBShawl	0
ENDBLOCK
BLOCK	BibTopZipBShelley	0
ENDBLOCK
BLOCK	BibTopZipBShelleyNeck	0
ENDBLOCK
BLOCK	BibTopZipBShirred	0
ENDBLOCK
BLOCK	BibTopZipBSportHood	0
ENDBLOCK
BLOCK	BibTopZipBSquare	0
ENDBLOCK
BLOCK	BibTopZipBStand	0
ENDBLOCK
BLOCK	BibTopZipBStar	0
ENDBLOCK
BLOCK	BibTopZipBStepped	0
ENDBLOCK
BLOCK	BibTopZipBStraight	0
ENDBLOCK
BLOCK	BibTopZipBStraightVee	0
ENDBLOCK
BLOCK	BibTopZipBSurplice	0
ENDBLOCK
BLOCK	BibTopZipBSweetheart	0
ENDBLOCK
BLOCK	BibTopZipBTaj	0
ENDBLOCK
BLOCK	BibTopZipBTeardrop	0
ENDBLOCK
BLOCK	BibTopZipBTriangle	0
ENDBLOCK
BLOCK	BibTopZipBTunic	0
ENDBLOCK
BLOCK	BibTopZipBTurtleNeck	0
ENDBLOCK
BLOCK	BibTopZipBVeeBoat	0
ENDBLOCK
BLOCK	BibTopZipBVeeFront	0
ENDBLOCK
BLOCK	BibTopZipBVictorian	0
ENDBLOCK
BLOCK	BibTopZipBackHenleyJewel	0
ENDBLOCK
BLOCK	BibTopZipBackHenleyScoop	0
ENDBLOCK
BLOCK	BibTopZipBackHenleyVee	0
ENDBLOCK
BLOCK	BibTopZipBackRibbing	0
ENDBLOCK
BLOCK	BibTopZipBand	0
ENDBLOCK
BLOCK	BibTopZipBell	0
ENDBLOCK
BLOCK	BibTopZipBoat	0
ENDBLOCK
BLOCK	BibTopZipBuiltUp	0
ENDBLOCK
BLOCK	BibTopZipCardigan	0
ENDBLOCK
BLOCK	BibTopZipCowl	0
ENDBLOCK
BLOCK	BibTopZipCrew	0
ENDBLOCK
BLOCK	BibTopZipCurvedShelley	0
ENDBLOCK
BLOCK	BibTopZipCurvedVee	0
ENDBLOCK
BLOCK	BibTopZipDiagonal	0
ENDBLOCK
BLOCK	BibTopZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BibTopZipDiamond	0
ENDBLOCK
BLOCK	BibTopZipDoublePointed	0
ENDBLOCK
BLOCK	BibTopZipDraped	0
ENDBLOCK
BLOCK	BibTopZipFunnel	0
ENDBLOCK
BLOCK	BibTopZipGathered	0
ENDBLOCK
BLOCK	BibTopZipHeart	0
ENDBLOCK
BLOCK	BibTopZipHorseshoe	0
ENDBLOCK
BLOCK	BibTopZipInvertedTriangle	0
ENDBLOCK
BLOCK	BibTopZipJewel	0
ENDBLOCK
BLOCK	BibTopZipJeweledVee	0
ENDBLOCK
BLOCK	BibTopZipKeyhole	0
ENDBLOCK
BLOCK	BibTopZipLapel	0
ENDBLOCK
BLOCK	BibTopZipNotchedScoop	0
ENDBLOCK
BLOCK	BibTopZipNotchedSquare	0
ENDBLOCK
BLOCK	BibTopZipNotchedVee	0
ENDBLOCK
BLOCK	BibTopZipOpenSquare	0
ENDBLOCK
BLOCK	BibTopZipOval	0
ENDBLOCK
BLOCK	BibTopZipPetal	0
ENDBLOCK
BLOCK	BibTopZipPleated	0
ENDBLOCK
BLOCK	BibTopZipPleatedCowl	0
ENDBLOCK
BLOCK	BibTopZipPlunge	0
ENDBLOCK
BLOCK	BibTopZipPointed	0
ENDBLOCK
BLOCK	BibTopZipPointedSweetheart	0
ENDBLOCK
BLOCK	BibTopZipPointedUpVee	0
ENDBLOCK
BLOCK	BibTopZipRacingBack	0
ENDBLOCK
BLOCK	BibTopZipRound	0
ENDBLOCK
BLOCK	BibTopZipRoundedSquare	0
ENDBLOCK
BLOCK	BibTopZipSabrina	0
ENDBLOCK
BLOCK	BibTopZipSally	0
ENDBLOCK
BLOCK	BibTopZipScalloped	0
ENDBLOCK
BLOCK	BibTopZipScallopedNeck	0
ENDBLOCK
BLOCK	BibTopZipScoop	0
ENDBLOCK
BLOCK	BibTopZipShawl	0
ENDBLOCK
BLOCK	BibTopZipShelley	0
ENDBLOCK
BLOCK	BibTopZipShirred	0
ENDBLOCK
BLOCK	BibTopZipSideDrape	0
ENDBLOCK
BLOCK	BibTopZipSquare	0
ENDBLOCK
BLOCK	BibTopZipStar	0
ENDBLOCK
BLOCK	BibTopZipStepped	0
ENDBLOCK
BLOCK	BibTopZipStraight	0
ENDBLOCK
BLOCK	BibTopZipStraightVee	0
ENDBLOCK
BLOCK	BibTopZipSurplice	0
ENDBLOCK
BLOCK	BibTopZipSweetheart	0
ENDBLOCK
BLOCK	BibTopZipTaj	0
ENDBLOCK
BLOCK	BibTopZipTeardrop	0
ENDBLOCK
BLOCK	BibTopZipTriangle	0
ENDBLOCK
BLOCK	BibTopZipTunic	0
ENDBLOCK
BLOCK	BibTopZipVNeck	0
ENDBLOCK
BLOCK	BibTopZipVeeBoat	0
ENDBLOCK
BLOCK	BibTopZipVeeFront	0
ENDBLOCK
BLOCK	BibTopZipVictorian	0
ENDBLOCK
BLOCK	Boat	0
ENDBLOCK
BLOCK	BoatEmpire	0
ENDBLOCK
BLOCK	BoatJumpsuit	0
ENDBLOCK
BLOCK	BoatKnee	0
ENDBLOCK
BLOCK	BoatLong	0
ENDBLOCK
BLOCK	BoatShort	0
ENDBLOCK
BLOCK	BoatWaist	0
ENDBLOCK
BLOCK	Bp	0
ENDBLOCK
BLOCK	BpAsian	0
ENDBLOCK
BLOCK	BpBand	0
ENDBLOCK
BLOCK	BpBell	0
ENDBLOCK
BLOCK	BpBoat	0
ENDBLOCK
BLOCK	BpBuiltUp	0
ENDBLOCK
BLOCK	BpCardigan	0
ENDBLOCK
BLOCK	BpCowl	0
ENDBLOCK
BLOCK	BpCrew	0
ENDBLOCK
BLOCK	BpCurvedShelley	0
ENDBLOCK
BLOCK	BpCurvedVee	0
ENDBLOCK
BLOCK	BpDiagonal	0
ENDBLOCK
BLOCK	BpDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BpDiamond	0
ENDBLOCK
BLOCK	BpDoublePointed	0
ENDBLOCK
BLOCK	BpDraped	0
ENDBLOCK
BLOCK	BpEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BpFunnel	0
ENDBLOCK
BLOCK	BpGathered	0
ENDBLOCK
BLOCK	BpHeart	0
ENDBLOCK
BLOCK	BpHorseshoe	0
ENDBLOCK
BLOCK	BpInvertedTriangle	0
ENDBLOCK
BLOCK	BpJewel	0
ENDBLOCK
BLOCK	BpJeweledVee	0
ENDBLOCK
BLOCK	BpJumpsuit	0
ENDBLOCK
BLOCK	BpKeyhole	0
ENDBLOCK
BLOCK	BpKnee	0
ENDBLOCK
BLOCK	BpLapel	0
ENDBLOCK
BLOCK	BpLong	0
ENDBLOCK
BLOCK	BpNotchedScoop	0
ENDBLOCK
BLOCK	BpNotchedSquare	0
ENDBLOCK
BLOCK	BpNotchedVee	0
ENDBLOCK
BLOCK	BpOpenSquare	0
ENDBLOCK
BLOCK	BpOval	0
ENDBLOCK
BLOCK	BpPetal	0
ENDBLOCK
BLOCK	BpPleated	0
ENDBLOCK
BLOCK	BpPleatedCowl	0
ENDBLOCK
BLOCK	BpPlunge	0
ENDBLOCK
BLOCK	BpPointed	0
ENDBLOCK
BLOCK	BpPointedSweetheart	0
ENDBLOCK
BLOCK	BpPointedUpVee	0
ENDBLOCK
BLOCK	BpRound	0
ENDBLOCK
BLOCK	BpRoundedSquare	0
ENDBLOCK
BLOCK	BpSabrina	0
ENDBLOCK
BLOCK	BpSally	0
ENDBLOCK
BLOCK	BpScalloped	0
ENDBLOCK
BLOCK	BpScallopedNeck	0
ENDBLOCK
BLOCK	BpScoop	0
ENDBLOCK
BLOCK	BpShawl	0
ENDBLOCK
BLOCK	BpShelley	0
ENDBLOCK
BLOCK	BpShirred	0
ENDBLOCK
BLOCK	BpShort	0
ENDBLOCK
BLOCK	BpSquare	0
ENDBLOCK
BLOCK	BpStar	0
ENDBLOCK
BLOCK	BpStepped	0
ENDBLOCK
BLOCK	BpStraight	0
ENDBLOCK
BLOCK	BpStraightVee	0
ENDBLOCK
BLOCK	BpSurplice	0
ENDBLOCK
BLOCK	BpSurpliceNeck	0
ENDBLOCK
BLOCK	BpSweetheart	0
ENDBLOCK
BLOCK	BpTaj	0
ENDBLOCK
BLOCK	BpTeardrop	0
ENDBLOCK
BLOCK	BpTriangle	0
ENDBLOCK
BLOCK	BpTunic	0
ENDBLOCK
BLOCK	BpVNeck	0
ENDBLOCK
BLOCK	BpVeeBoat	0
ENDBLOCK
BLOCK	BpVeeFront	0
ENDBLOCK
BLOCK	BpVictorian	0
ENDBLOCK
BLOCK	BuiltUp	0
ENDBLOCK
BLOCK	BuiltUpBackGusset	0
ENDBLOCK
BLOCK	BuiltUpEmpire	0
ENDBLOCK
BLOCK	BuiltUpJumpsuit	0
ENDBLOCK
BLOCK	BuiltUpKnee	0
ENDBLOCK
BLOCK	BuiltUpLong	0
ENDBLOCK
BLOCK	BuiltUpShort	0
ENDBLOCK
BLOCK	BuiltUpWaist	0
ENDBLOCK
BLOCK	Capri	0
ENDBLOCK
BLOCK	Cardigan	0
ENDBLOCK
BLOCK	CardiganEmpire	0
ENDBLOCK
BLOCK	CardiganJumpsuit	0
ENDBLOCK
BLOCK	CardiganKnee	0
ENDBLOCK
BLOCK	CardiganLong	0
ENDBLOCK
BLOCK	CardiganShort	0
ENDBLOCK
BLOCK	CardiganWaist	0
ENDBLOCK
BLOCK	CbSeamDropOvalTrain	0
ENDBLOCK
BLOCK	CbSeamDropPointedTrain	0
ENDBLOCK
BLOCK	CbSeamDropStraightTrain	0
ENDBLOCK
BLOCK	CbSeamOvalTrain	0
ENDBLOCK
BLOCK	CbSeamPointedTrain	0
ENDBLOCK
BLOCK	CbSeamStraightTrain	0
ENDBLOCK
BLOCK	CfPleatForJeweled	0
ENDBLOCK
BLOCK	ChevronAnkle	0
ENDBLOCK
BLOCK	ChevronBOverlapAnkle	0
ENDBLOCK
BLOCK	ChevronBOverlapBermuda	0
ENDBLOCK
BLOCK	ChevronBOverlapCapri	0
ENDBLOCK
BLOCK	ChevronBOverlapKnee	0
ENDBLOCK
BLOCK	ChevronBOverlapLong	0
ENDBLOCK
BLOCK	ChevronBOverlapShort	0
ENDBLOCK
BLOCK	ChevronBOverlapShorts	0
ENDBLOCK
BLOCK	ChevronBackAnkle	0
ENDBLOCK
BLOCK	ChevronBackBermuda	0
ENDBLOCK
BLOCK	ChevronBackCapri	0
ENDBLOCK
BLOCK	ChevronBackKnee	0
ENDBLOCK
BLOCK	ChevronBackLong	0
ENDBLOCK
BLOCK	ChevronBackShort	0
ENDBLOCK
BLOCK	ChevronBackShorts	0
ENDBLOCK
BLOCK	ChevronBermuda	0
ENDBLOCK
BLOCK	ChevronCapri	0
ENDBLOCK
BLOCK	ChevronKnee	0
ENDBLOCK
BLOCK	ChevronLong	0
ENDBLOCK
BLOCK	ChevronOpenAnkle	0
ENDBLOCK
BLOCK	ChevronOpenBermuda	0
ENDBLOCK
BLOCK	ChevronOpenCapri	0
ENDBLOCK
BLOCK	ChevronOpenKnee	0
ENDBLOCK
BLOCK	ChevronOpenLong	0
ENDBLOCK
BLOCK	ChevronOpenShort	0
ENDBLOCK
BLOCK	ChevronOpenShorts	0
ENDBLOCK
BLOCK	ChevronShort	0
ENDBLOCK
BLOCK	ChevronShorts	0
ENDBLOCK
BLOCK	ChevronSngAnkle	0
ENDBLOCK
BLOCK	ChevronSngBermuda	0
ENDBLOCK
BLOCK	ChevronSngCapri	0
ENDBLOCK
BLOCK	ChevronSngKnee	0
ENDBLOCK
BLOCK	ChevronSngLong	0
ENDBLOCK
BLOCK	ChevronSngShort	0
ENDBLOCK
BLOCK	ChevronSngShorts	0
ENDBLOCK
BLOCK	ChevronZipAnkle	0
ENDBLOCK
BLOCK	ChevronZipBermuda	0
ENDBLOCK
BLOCK	ChevronZipCapri	0
ENDBLOCK
BLOCK	ChevronZipKnee	0
ENDBLOCK
BLOCK	ChevronZipLong	0
ENDBLOCK
BLOCK	ChevronZipShort	0
ENDBLOCK
BLOCK	ChevronZipShorts	0
ENDBLOCK
BLOCK	Cowl	0
ENDBLOCK
BLOCK	CowlEmpire	0
ENDBLOCK
BLOCK	CowlJumpsuit	0
ENDBLOCK
BLOCK	CowlKnee	0
ENDBLOCK
BLOCK	CowlLong	0
ENDBLOCK
BLOCK	CowlShort	0
ENDBLOCK
BLOCK	CowlWaist	0
ENDBLOCK
BLOCK	Crew	0
ENDBLOCK
BLOCK	CrewBackGusset	0
ENDBLOCK
BLOCK	CrewEmpire	0
ENDBLOCK
BLOCK	CrewJumpsuit	0
ENDBLOCK
BLOCK	CrewKnee	0
ENDBLOCK
BLOCK	CrewLong	0
ENDBLOCK
BLOCK	CrewShort	0
ENDBLOCK
BLOCK	CrewWaist	0
ENDBLOCK
BLOCK	CurvedShelley	0
ENDBLOCK
BLOCK	CurvedShelleyEmpire	0
ENDBLOCK
BLOCK	CurvedShelleyJumpsuit	0
ENDBLOCK
BLOCK	CurvedShelleyKnee	0
ENDBLOCK
BLOCK	CurvedShelleyLong	0
ENDBLOCK
BLOCK	CurvedShelleyShort	0
ENDBLOCK
BLOCK	CurvedShelleyWaist	0
ENDBLOCK
BLOCK	CurvedVee	0
ENDBLOCK
BLOCK	CurvedVeeEmpire	0
ENDBLOCK
BLOCK	CurvedVeeJumpsuit	0
ENDBLOCK
BLOCK	CurvedVeeKnee	0
ENDBLOCK
BLOCK	CurvedVeeLong	0
ENDBLOCK
BLOCK	CurvedVeeShort	0
ENDBLOCK
BLOCK	CurvedVeeWaist	0
ENDBLOCK
BLOCK	Dbl	0
ENDBLOCK
BLOCK	DblAsian	0
ENDBLOCK
BLOCK	DblBand	0
ENDBLOCK
BLOCK	DblBell	0
ENDBLOCK
BLOCK	DblBoat	0
ENDBLOCK
BLOCK	DblBuiltUp	0
ENDBLOCK
BLOCK	DblCardigan	0
ENDBLOCK
BLOCK	DblCowl	0
ENDBLOCK
BLOCK	DblCrew	0
ENDBLOCK
BLOCK	DblCurvedShelley	0
ENDBLOCK
BLOCK	DblCurvedVee	0
ENDBLOCK
BLOCK	DblDiagonal	0
ENDBLOCK
BLOCK	DblDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DblDiamond	0
ENDBLOCK
BLOCK	DblDoublePointed	0
ENDBLOCK
BLOCK	DblDraped	0
ENDBLOCK
BLOCK	DblEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DblFunnel	0
ENDBLOCK
BLOCK	DblGathered	0
ENDBLOCK
BLOCK	DblHeart	0
ENDBLOCK
BLOCK	DblHorseshoe	0
ENDBLOCK
BLOCK	DblInvertedTriangle	0
ENDBLOCK
BLOCK	DblJewel	0
ENDBLOCK
BLOCK	DblJeweledVee	0
ENDBLOCK
BLOCK	DblJumpsuit	0
ENDBLOCK
BLOCK	DblKeyhole	0
ENDBLOCK
BLOCK	DblKnee	0
ENDBLOCK
BLOCK	DblLapel	0
ENDBLOCK
BLOCK	DblLong	0
ENDBLOCK
BLOCK	DblNotchedScoop	0
ENDBLOCK
BLOCK	DblNotchedSquare	0
ENDBLOCK
BLOCK	DblNotchedVee	0
ENDBLOCK
BLOCK	DblOpenSquare	0
ENDBLOCK
BLOCK	DblOval	0
ENDBLOCK
BLOCK	DblPetal	0
ENDBLOCK
BLOCK	DblPleated	0
ENDBLOCK
BLOCK	DblPleatedCowl	0
ENDBLOCK
BLOCK	DblPlunge	0
ENDBLOCK
BLOCK	DblPointed	0
ENDBLOCK
BLOCK	DblPointedSweetheart	0
ENDBLOCK
BLOCK	DblPointedUpVee	0
ENDBLOCK
BLOCK	DblRound	0
ENDBLOCK
BLOCK	DblRoundedSquare	0
ENDBLOCK
BLOCK	DblSabrina	0
ENDBLOCK
BLOCK	DblSally	0
ENDBLOCK
BLOCK	DblScalloped	0
ENDBLOCK
BLOCK	DblScallopedNeck	0
ENDBLOCK
BLOCK	DblScoop	0
ENDBLOCK
BLOCK	DblShawl	0
ENDBLOCK
BLOCK	DblShelley	0
ENDBLOCK
BLOCK	DblShirred	0
ENDBLOCK
BLOCK	DblShort	0
ENDBLOCK
BLOCK	DblSquare	0
ENDBLOCK
BLOCK	DblStar	0
ENDBLOCK
BLOCK	DblStepped	0
ENDBLOCK
BLOCK	DblStraight	0
ENDBLOCK
BLOCK	DblStraightVee	0
ENDBLOCK
BLOCK	DblSurplice	0
ENDBLOCK
BLOCK	DblSurpliceNeck	0
ENDBLOCK
BLOCK	DblSweetheart	0
ENDBLOCK
BLOCK	DblTaj	0
ENDBLOCK
BLOCK	DblTeardrop	0
ENDBLOCK
BLOCK	DblTriangle	0
ENDBLOCK
BLOCK	DblTunic	0
ENDBLOCK
BLOCK	DblVNeck	0
ENDBLOCK
BLOCK	DblVeeBoat	0
ENDBLOCK
BLOCK	DblVeeFront	0
ENDBLOCK
BLOCK	DblVictorian	0
ENDBLOCK
BLOCK	Dia	0
ENDBLOCK
BLOCK	DiaAsian	0
ENDBLOCK
BLOCK	DiaBand	0
ENDBLOCK
BLOCK	DiaBell	0
ENDBLOCK
BLOCK	DiaBoat	0
ENDBLOCK
BLOCK	DiaBuiltUp	0
ENDBLOCK
BLOCK	DiaCardigan	0
ENDBLOCK
BLOCK	DiaCowl	0
ENDBLOCK
BLOCK	DiaCrew	0
ENDBLOCK
BLOCK	DiaCurvedShelley	0
ENDBLOCK
BLOCK	DiaCurvedVee	0
ENDBLOCK
BLOCK	DiaDiagonal	0
ENDBLOCK
BLOCK	DiaDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DiaDiamond	0
ENDBLOCK
BLOCK	DiaDoublePointed	0
ENDBLOCK
BLOCK	DiaDraped	0
ENDBLOCK
BLOCK	DiaEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DiaFunnel	0
ENDBLOCK
BLOCK	DiaGathered	0
ENDBLOCK
BLOCK	DiaHeart	0
ENDBLOCK
BLOCK	DiaHorseshoe	0
ENDBLOCK
BLOCK	DiaInvertedTriangle	0
ENDBLOCK
BLOCK	DiaJewel	0
ENDBLOCK
BLOCK	DiaJeweledVee	0
ENDBLOCK
BLOCK	DiaJumpsuit	0
ENDBLOCK
BLOCK	DiaKeyhole	0
ENDBLOCK
BLOCK	DiaKnee	0
ENDBLOCK
BLOCK	DiaLapel	0
ENDBLOCK
BLOCK	DiaLong	0
ENDBLOCK
BLOCK	DiaNotchedScoop	0
ENDBLOCK
BLOCK	DiaNotchedSquare	0
ENDBLOCK
BLOCK	DiaNotchedVee	0
ENDBLOCK
BLOCK	DiaOpenSquare	0
ENDBLOCK
BLOCK	DiaOval	0
ENDBLOCK
BLOCK	DiaPetal	0
ENDBLOCK
BLOCK	DiaPleated	0
ENDBLOCK
BLOCK	DiaPleatedCowl	0
ENDBLOCK
BLOCK	DiaPlunge	0
ENDBLOCK
BLOCK	DiaPointed	0
ENDBLOCK
BLOCK	DiaPointedSweetheart	0
ENDBLOCK
BLOCK	DiaPointedUpVee	0
ENDBLOCK
BLOCK	DiaRound	0
ENDBLOCK
BLOCK	DiaRoundedSquare	0
ENDBLOCK
BLOCK	DiaSabrina	0
ENDBLOCK
BLOCK	DiaSally	0
ENDBLOCK
BLOCK	DiaScalloped	0
ENDBLOCK
BLOCK	DiaScallopedNeck	0
ENDBLOCK
BLOCK	DiaScoop	0
ENDBLOCK
BLOCK	DiaShawl	0
ENDBLOCK
BLOCK	DiaShelley	0
ENDBLOCK
BLOCK	DiaShirred	0
ENDBLOCK
BLOCK	DiaShort	0
ENDBLOCK
BLOCK	DiaSquare	0
ENDBLOCK
BLOCK	DiaStar	0
ENDBLOCK
BLOCK	DiaStepped	0
ENDBLOCK
BLOCK	DiaStraight	0
ENDBLOCK
BLOCK	DiaStraightVee	0
ENDBLOCK
BLOCK	DiaSurplice	0
ENDBLOCK
BLOCK	DiaSurpliceNeck	0
ENDBLOCK
BLOCK	DiaSweetheart	0
ENDBLOCK
BLOCK	DiaTaj	0
ENDBLOCK
BLOCK	DiaTeardrop	0
ENDBLOCK
BLOCK	DiaTriangle	0
ENDBLOCK
BLOCK	DiaTunic	0
ENDBLOCK
BLOCK	DiaVNeck	0
ENDBLOCK
BLOCK	DiaVeeBoat	0
ENDBLOCK
BLOCK	DiaVeeFront	0
ENDBLOCK
BLOCK	DiaVictorian	0
ENDBLOCK
BLOCK	Diagonal	0
ENDBLOCK
BLOCK	DiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeEmpire	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeJumpsuit	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeKnee	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeLong	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeShort	0
ENDBLOCK
BLOCK	DiagonalClosureKeyholeWaist	0
ENDBLOCK
BLOCK	DiagonalEmpire	0
ENDBLOCK
BLOCK	DiagonalJewel	0
ENDBLOCK
BLOCK	DiagonalJumpsuit	0
ENDBLOCK
BLOCK	DiagonalKeyhole	0
ENDBLOCK
BLOCK	DiagonalKnee	0
ENDBLOCK
BLOCK	DiagonalLong	0
ENDBLOCK
BLOCK	DiagonalShort	0
ENDBLOCK
BLOCK	DiagonalWaist	0
ENDBLOCK
BLOCK	Diamond	0
ENDBLOCK
BLOCK	DiamondEmpire	0
ENDBLOCK
BLOCK	DiamondJumpsuit	0
ENDBLOCK
BLOCK	DiamondKnee	0
ENDBLOCK
BLOCK	DiamondLong	0
ENDBLOCK
BLOCK	DiamondShort	0
ENDBLOCK
BLOCK	DiamondWaist	0
ENDBLOCK
BLOCK	DoublePointed	0
ENDBLOCK
BLOCK	DoublePointedEmpire	0
ENDBLOCK
BLOCK	DoublePointedJumpsuit	0
ENDBLOCK
BLOCK	DoublePointedKnee	0
ENDBLOCK
BLOCK	DoublePointedLong	0
ENDBLOCK
BLOCK	DoublePointedShort	0
ENDBLOCK
BLOCK	DoublePointedWaist	0
ENDBLOCK
BLOCK	Draped	0
ENDBLOCK
BLOCK	DrapedEmpire	0
ENDBLOCK
BLOCK	DrapedJumpsuit	0
ENDBLOCK
BLOCK	DrapedKnee	0
ENDBLOCK
BLOCK	DrapedLong	0
ENDBLOCK
BLOCK	DrapedNeck	0
ENDBLOCK
BLOCK	DrapedShort	0
ENDBLOCK
BLOCK	DrapedWaist	0
ENDBLOCK
BLOCK	Empire	0
ENDBLOCK
BLOCK	EmpireSurpliceJumpsuit	0
ENDBLOCK
BLOCK	EmpireSurpliceNeck	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckEmpire	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckJumpsuit	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckKnee	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckLong	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckShort	0
ENDBLOCK
BLOCK	EmpireSurpliceNeckWaist	0
ENDBLOCK
BLOCK	FOpen	0
ENDBLOCK
BLOCK	FOpenAsian	0
ENDBLOCK
BLOCK	FOpenBBell	0
ENDBLOCK
BLOCK	FOpenBBoat	0
ENDBLOCK
BLOCK	FOpenBBuiltUp	0
ENDBLOCK
BLOCK	FOpenBCowl	0
ENDBLOCK
BLOCK	FOpenBCrew	0
ENDBLOCK
BLOCK	FOpenBCurvedVee	0
ENDBLOCK
BLOCK	FOpenBDarted	0
ENDBLOCK
BLOCK	FOpenBDiamond	0
ENDBLOCK
BLOCK	FOpenBDoubleDiamond	0
ENDBLOCK
BLOCK	FOpenBDoubleKeyhole	0
ENDBLOCK
BLOCK	FOpenBDoublePointed	0
ENDBLOCK
BLOCK	FOpenBDoubleTriangle	0
ENDBLOCK
BLOCK	FOpenBFittedHood	0
ENDBLOCK
BLOCK	FOpenBFlat	0
ENDBLOCK
BLOCK	FOpenBFlounce	0
ENDBLOCK
BLOCK	FOpenBFunnel	0
ENDBLOCK
BLOCK	FOpenBGathered	0
ENDBLOCK
BLOCK	FOpenBHeart	0
ENDBLOCK
BLOCK	FOpenBHexagon	0
ENDBLOCK
BLOCK	FOpenBHorseshoe	0
ENDBLOCK
BLOCK	FOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	FOpenBJewel	0
ENDBLOCK
BLOCK	FOpenBKeyhole	0
ENDBLOCK
BLOCK	FOpenBKnotted	0
ENDBLOCK
BLOCK	FOpenBLaced	0
ENDBLOCK
BLOCK	FOpenBLooseHood	0
ENDBLOCK
BLOCK	FOpenBOpenCowl	0
ENDBLOCK
BLOCK	FOpenBOpenScalloped	0
ENDBLOCK
BLOCK	FOpenBOpenSquare	0
ENDBLOCK
BLOCK	FOpenBOval	0
ENDBLOCK
BLOCK	FOpenBPetal	0
ENDBLOCK
BLOCK	FOpenBPleated	0
ENDBLOCK
BLOCK	FOpenBPlunge	0
ENDBLOCK
BLOCK	FOpenBPointed	0
ENDBLOCK
BLOCK	FOpenBRacer	0
ENDBLOCK
BLOCK	FOpenBRibbing	0
ENDBLOCK
BLOCK	FOpenBRound	0
ENDBLOCK
BLOCK	FOpenBRoundedSquare	0
ENDBLOCK
BLOCK	FOpenBRuffle	0
ENDBLOCK
BLOCK	FOpenBSabrina	0
ENDBLOCK
BLOCK	FOpenBSailor	0
ENDBLOCK
BLOCK	FOpenBScalloped	0
ENDBLOCK
BLOCK	FOpenBScoop	0
ENDBLOCK
BLOCK	FOpenBSquare	0
ENDBLOCK
BLOCK	FOpenBStand	0
ENDBLOCK
BLOCK	FOpenBStar	0
ENDBLOCK
BLOCK	FOpenBStraight	0
ENDBLOCK
BLOCK	FOpenBStraightVee	0
ENDBLOCK
BLOCK	FOpenBSweetheart	0
ENDBLOCK
BLOCK	FOpenBTeardrop	0
ENDBLOCK
BLOCK	FOpenBTriangle	0
ENDBLOCK
BLOCK	FOpenBTunic	0
ENDBLOCK
BLOCK	FOpenBVictorian	0
ENDBLOCK
BLOCK	FOpenBWideDiamond	0
ENDBLOCK
BLOCK	FOpenBWideVee	0
ENDBLOCK
BLOCK	FOpenBand	0
ENDBLOCK
BLOCK	FOpenBell	0
ENDBLOCK
BLOCK	FOpenBoat	0
ENDBLOCK
BLOCK	FOpenBoatNeck	0
ENDBLOCK
BLOCK	FOpenBowTie	0
ENDBLOCK
BLOCK	FOpenBuiltUp	0
ENDBLOCK
BLOCK	FOpenCardigan	0
ENDBLOCK
BLOCK	FOpenConvertible	0
ENDBLOCK
BLOCK	FOpenConvertibleVNeck	0
ENDBLOCK
BLOCK	FOpenCowl	0
ENDBLOCK
BLOCK	FOpenCowlCollar	0
ENDBLOCK
BLOCK	FOpenCrew	0
ENDBLOCK
BLOCK	FOpenCurvedShelley	0
ENDBLOCK
BLOCK	FOpenCurvedVee	0
ENDBLOCK
BLOCK	FOpenDarted	0
ENDBLOCK
BLOCK	FOpenDiagonal	0
ENDBLOCK
BLOCK	FOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	FOpenDiamond	0
ENDBLOCK
BLOCK	FOpenDoubleDiamond	0
ENDBLOCK
BLOCK	FOpenDoubleKeyhole	0
ENDBLOCK
BLOCK	FOpenDoublePointed	0
ENDBLOCK
BLOCK	FOpenDoubleTriangle	0
ENDBLOCK
BLOCK	FOpenDraped	0
ENDBLOCK
BLOCK	FOpenDressShirt	0
ENDBLOCK
BLOCK	FOpenEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	FOpenFittedHood	0
ENDBLOCK
BLOCK	FOpenFlat	0
ENDBLOCK
BLOCK	FOpenFlounce	0
ENDBLOCK
BLOCK	FOpenFlounceVNeck	0
ENDBLOCK
BLOCK	FOpenFunnel	0
ENDBLOCK
BLOCK	FOpenGathered	0
ENDBLOCK
BLOCK	FOpenHeart	0
ENDBLOCK
BLOCK	FOpenHexagon	0
ENDBLOCK
BLOCK	FOpenHood	0
ENDBLOCK
BLOCK	FOpenHorseshoe	0
ENDBLOCK
BLOCK	FOpenInvertedTriangle	0
ENDBLOCK
BLOCK	FOpenItalian	0
ENDBLOCK
BLOCK	FOpenItalianCollar	0
ENDBLOCK
BLOCK	FOpenJewel	0
ENDBLOCK
BLOCK	FOpenJeweledVee	0
ENDBLOCK
BLOCK	FOpenKeyhole	0
ENDBLOCK
BLOCK	FOpenKnitBand	0
ENDBLOCK
BLOCK	FOpenKnotted	0
ENDBLOCK
BLOCK	FOpenLaced	0
ENDBLOCK
BLOCK	FOpenLapel	0
ENDBLOCK
BLOCK	FOpenLooseHood	0
ENDBLOCK
BLOCK	FOpenMandarin	0
ENDBLOCK
BLOCK	FOpenMandarinVNeck	0
ENDBLOCK
BLOCK	FOpenMockFlat	0
ENDBLOCK
BLOCK	FOpenNehru	0
ENDBLOCK
BLOCK	FOpenNotchedScoop	0
ENDBLOCK
BLOCK	FOpenNotchedSquare	0
ENDBLOCK
BLOCK	FOpenNotchedVee	0
ENDBLOCK
BLOCK	FOpenOpenCowl	0
ENDBLOCK
BLOCK	FOpenOpenScalloped	0
ENDBLOCK
BLOCK	FOpenOpenSquare	0
ENDBLOCK
BLOCK	FOpenOval	0
ENDBLOCK
BLOCK	FOpenPetal	0
ENDBLOCK
BLOCK	FOpenPeterPan	0
ENDBLOCK
BLOCK	FOpenPleated	0
ENDBLOCK
BLOCK	FOpenPleatedCowl	0
ENDBLOCK
BLOCK	FOpenPlunge	0
ENDBLOCK
BLOCK	FOpenPointed	0
ENDBLOCK
BLOCK	FOpenPointedSweetheart	0
ENDBLOCK
BLOCK	FOpenPointedUpVee	0
ENDBLOCK
BLOCK	FOpenRacer	0
ENDBLOCK
BLOCK	FOpenRevere	0
ENDBLOCK
BLOCK	FOpenRibbing	0
ENDBLOCK
BLOCK	FOpenRibbingScoop	0
ENDBLOCK
BLOCK	FOpenRibbingVNeck	0
ENDBLOCK
BLOCK	FOpenRound	0
ENDBLOCK
BLOCK	FOpenRoundNotchShawl	0
ENDBLOCK
BLOCK	FOpenRoundedSquare	0
ENDBLOCK
BLOCK	FOpenRuffle	0
ENDBLOCK
BLOCK	FOpenRuffleScoop	0
ENDBLOCK
BLOCK	FOpenSabrina	0
ENDBLOCK
BLOCK	FOpenSailor	0
ENDBLOCK
BLOCK	FOpenSailorInset	0
ENDBLOCK
BLOCK	FOpenSally	0
ENDBLOCK
BLOCK	FOpenScalloped	0
ENDBLOCK
BLOCK	FOpenScallopedCollar	0
ENDBLOCK
BLOCK	FOpenScallopedNeck	0
ENDBLOCK
BLOCK	FOpenScallopedShawl	0
ENDBLOCK
BLOCK	FOpenScoop	0
ENDBLOCK
BLOCK	FOpenScoopCollar	0
ENDBLOCK
BLOCK	FOpenShawl	0
ENDBLOCK
BLOCK	FOpenShelley	0
ENDBLOCK
BLOCK	FOpenShirred	0
ENDBLOCK
BLOCK	FOpenSport	0
ENDBLOCK
BLOCK	FOpenSquare	0
ENDBLOCK
BLOCK	FOpenSquareCollar	0
ENDBLOCK
BLOCK	FOpenSquareNeck	0
ENDBLOCK
BLOCK	FOpenSquareNeckCollar	0
ENDBLOCK
BLOCK	FOpenSquareNotchShawl	0
ENDBLOCK
BLOCK	FOpenStandFall	0
ENDBLOCK
BLOCK	FOpenStar	0
ENDBLOCK
BLOCK	FOpenStepped	0
ENDBLOCK
BLOCK	FOpenStraight	0
ENDBLOCK
BLOCK	FOpenStraightVee	0
ENDBLOCK
BLOCK	FOpenSurplice	0
ENDBLOCK
BLOCK	FOpenSurpliceNeck	0
ENDBLOCK
BLOCK	FOpenSweetheart	0
ENDBLOCK
BLOCK	FOpenTaj	0
ENDBLOCK
BLOCK	FOpenTeardrop	0
ENDBLOCK
BLOCK	FOpenTieCollar	0
ENDBLOCK
BLOCK	FOpenTriangle	0
ENDBLOCK
BLOCK	FOpenTunic	0
ENDBLOCK
BLOCK	FOpenVNeck	0
ENDBLOCK
BLOCK	FOpenVNeckCollar	0
ENDBLOCK
BLOCK	FOpenVNotchShawl	0
ENDBLOCK
BLOCK	FOpenVeeBoat	0
ENDBLOCK
BLOCK	FOpenVeeFront	0
ENDBLOCK
BLOCK	FOpenVictorian	0
ENDBLOCK
BLOCK	FOpenWideDiamond	0
ENDBLOCK
BLOCK	FOpenWideVee	0
ENDBLOCK
BLOCK	FOpenWingShawl	0
ENDBLOCK
BLOCK	FOpenWingTip	0
ENDBLOCK
BLOCK	FOpenWrappedTie	0
ENDBLOCK
BLOCK	FOpenWrappedTieCollar	0
ENDBLOCK
BLOCK	FlatCollarGusset	0
ENDBLOCK
BLOCK	Funnel	0
ENDBLOCK
BLOCK	FunnelBackGusset	0
ENDBLOCK
BLOCK	FunnelEmpire	0
ENDBLOCK
BLOCK	FunnelJumpsuit	0
ENDBLOCK
BLOCK	FunnelKnee	0
ENDBLOCK
BLOCK	FunnelLong	0
ENDBLOCK
BLOCK	FunnelShort	0
ENDBLOCK
BLOCK	FunnelWaist	0
ENDBLOCK
BLOCK	Gathered	0
ENDBLOCK
BLOCK	GatheredEmpire	0
ENDBLOCK
BLOCK	GatheredJumpsuit	0
ENDBLOCK
BLOCK	GatheredKnee	0
ENDBLOCK
BLOCK	GatheredLong	0
ENDBLOCK
BLOCK	GatheredShort	0
ENDBLOCK
BLOCK	GatheredWaist	0
ENDBLOCK
BLOCK	HalterCollarSeam	0
ENDBLOCK
BLOCK	HalterFOpenBack	0
ENDBLOCK
BLOCK	Heart	0
ENDBLOCK
BLOCK	HeartEmpire	0
ENDBLOCK
BLOCK	HeartJumpsuit	0
ENDBLOCK
BLOCK	HeartKnee	0
ENDBLOCK
BLOCK	HeartLong	0
ENDBLOCK
BLOCK	HeartShort	0
ENDBLOCK
BLOCK	HeartWaist	0
ENDBLOCK
BLOCK	HenleyJewel	0
ENDBLOCK
BLOCK	HenleyScoop	0
ENDBLOCK
BLOCK	HenleyVee	0
ENDBLOCK
BLOCK	Hid	0
ENDBLOCK
BLOCK	HidAsian	0
ENDBLOCK
BLOCK	HidBand	0
ENDBLOCK
BLOCK	HidBell	0
ENDBLOCK
BLOCK	HidBoat	0
ENDBLOCK
BLOCK	HidBuiltUp	0
ENDBLOCK
BLOCK	HidCardigan	0
ENDBLOCK
BLOCK	HidCowl	0
ENDBLOCK
BLOCK	HidCrew	0
ENDBLOCK
BLOCK	HidCurvedShelley	0
ENDBLOCK
BLOCK	HidCurvedVee	0
ENDBLOCK
BLOCK	HidDiagonal	0
ENDBLOCK
BLOCK	HidDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	HidDiamond	0
ENDBLOCK
BLOCK	HidDoublePointed	0
ENDBLOCK
BLOCK	HidDraped	0
ENDBLOCK
BLOCK	HidEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	HidFunnel	0
ENDBLOCK
BLOCK	HidGathered	0
ENDBLOCK
BLOCK	HidHeart	0
ENDBLOCK
BLOCK	HidHorseshoe	0
ENDBLOCK
BLOCK	HidInvertedTriangle	0
ENDBLOCK
BLOCK	HidJewel	0
ENDBLOCK
BLOCK	HidJeweledVee	0
ENDBLOCK
BLOCK	HidJumpsuit	0
ENDBLOCK
BLOCK	HidKeyhole	0
ENDBLOCK
BLOCK	HidKnee	0
ENDBLOCK
BLOCK	HidLapel	0
ENDBLOCK
BLOCK	HidLong	0
ENDBLOCK
BLOCK	HidNotchedScoop	0
ENDBLOCK
BLOCK	HidNotchedSquare	0
ENDBLOCK
BLOCK	HidNotchedVee	0
ENDBLOCK
BLOCK	HidOpenSquare	0
ENDBLOCK
BLOCK	HidOval	0
ENDBLOCK
BLOCK	HidPetal	0
ENDBLOCK
BLOCK	HidPleated	0
ENDBLOCK
BLOCK	HidPleatedCowl	0
ENDBLOCK
BLOCK	HidPlunge	0
ENDBLOCK
BLOCK	HidPointed	0
ENDBLOCK
BLOCK	HidPointedSweetheart	0
ENDBLOCK
BLOCK	HidPointedUpVee	0
ENDBLOCK
BLOCK	HidRound	0
ENDBLOCK
BLOCK	HidRoundedSquare	0
ENDBLOCK
BLOCK	HidSabrina	0
ENDBLOCK
BLOCK	HidSally	0
ENDBLOCK
BLOCK	HidScalloped	0
ENDBLOCK
BLOCK	HidScallopedNeck	0
ENDBLOCK
BLOCK	HidScoop	0
ENDBLOCK
BLOCK	HidShawl	0
ENDBLOCK
BLOCK	HidShelley	0
ENDBLOCK
BLOCK	HidShirred	0
ENDBLOCK
BLOCK	HidShort	0
ENDBLOCK
BLOCK	HidSquare	0
ENDBLOCK
BLOCK	HidStar	0
ENDBLOCK
BLOCK	HidStepped	0
ENDBLOCK
BLOCK	HidStraight	0
ENDBLOCK
BLOCK	HidStraightVee	0
ENDBLOCK
BLOCK	HidSurplice	0
ENDBLOCK
BLOCK	HidSurpliceNeck	0
ENDBLOCK
BLOCK	HidSweetheart	0
ENDBLOCK
BLOCK	HidTaj	0
ENDBLOCK
BLOCK	HidTeardrop	0
ENDBLOCK
BLOCK	HidTriangle	0
ENDBLOCK
BLOCK	HidTunic	0
ENDBLOCK
BLOCK	HidVNeck	0
ENDBLOCK
BLOCK	HidVeeBoat	0
ENDBLOCK
BLOCK	HidVeeFront	0
ENDBLOCK
BLOCK	HidVictorian	0
ENDBLOCK
BLOCK	HipDepth	0
ENDBLOCK
BLOCK	Horseshoe	0
ENDBLOCK
BLOCK	HorseshoeEmpire	0
ENDBLOCK
BLOCK	HorseshoeJumpsuit	0
ENDBLOCK
BLOCK	HorseshoeKnee	0
ENDBLOCK
BLOCK	HorseshoeLong	0
ENDBLOCK
BLOCK	HorseshoeShort	0
ENDBLOCK
BLOCK	HorseshoeWaist	0
ENDBLOCK
BLOCK	InsetSailor	0
ENDBLOCK
BLOCK	InvertedTriangle	0
ENDBLOCK
BLOCK	InvertedTriangleEmpire	0
ENDBLOCK
BLOCK	InvertedTriangleJumpsuit	0
ENDBLOCK
BLOCK	InvertedTriangleKnee	0
ENDBLOCK
BLOCK	InvertedTriangleLong	0
ENDBLOCK
BLOCK	InvertedTriangleShort	0
ENDBLOCK
BLOCK	InvertedTriangleWaist	0
ENDBLOCK
BLOCK	JacketZipJumpsuit	0
ENDBLOCK
BLOCK	JacketZipKnee	0
ENDBLOCK
BLOCK	JacketZipLong	0
ENDBLOCK
BLOCK	JacketZipShort	0
ENDBLOCK
BLOCK	Jewel	0
ENDBLOCK
BLOCK	JewelBoxPleatKnee	0
ENDBLOCK
BLOCK	JewelBoxPleatLong	0
ENDBLOCK
BLOCK	JewelBoxPleatShort	0
ENDBLOCK
BLOCK	JewelBoxPleatWaist	0
ENDBLOCK
BLOCK	JewelEmpire	0
ENDBLOCK
BLOCK	JewelFor	0
ENDBLOCK
BLOCK	JewelForAsian	0
ENDBLOCK
BLOCK	JewelForBand	0
ENDBLOCK
BLOCK	JewelForBell	0
ENDBLOCK
BLOCK	JewelForBoat	0
ENDBLOCK
BLOCK	JewelForBuiltUp	0
ENDBLOCK
BLOCK	JewelForCardigan	0
ENDBLOCK
BLOCK	JewelForCowl	0
ENDBLOCK
BLOCK	JewelForCrew	0
ENDBLOCK
BLOCK	JewelForCurvedShelley	0
ENDBLOCK
BLOCK	JewelForCurvedVee	0
ENDBLOCK
BLOCK	JewelForDiagonal	0
ENDBLOCK
BLOCK	JewelForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	JewelForDiagonalKeyhole	0
ENDBLOCK
BLOCK	JewelForDiamond	0
ENDBLOCK
BLOCK	JewelForDoublePointed	0
ENDBLOCK
BLOCK	JewelForDraped	0
ENDBLOCK
BLOCK	JewelForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	JewelForFunnel	0
ENDBLOCK
BLOCK	JewelForGathered	0
ENDBLOCK
BLOCK	JewelForHeart	0
ENDBLOCK
BLOCK	JewelForHorseshoe	0
ENDBLOCK
BLOCK	JewelForInvertedTriangle	0
ENDBLOCK
BLOCK	JewelForJewel	0
ENDBLOCK
BLOCK	JewelForJeweledVee	0
ENDBLOCK
BLOCK	JewelForKeyhole	0
ENDBLOCK
BLOCK	JewelForLapel	0
ENDBLOCK
BLOCK	JewelForNotchedScoop	0
ENDBLOCK
BLOCK	JewelForNotchedSquare	0
ENDBLOCK
BLOCK	JewelForNotchedVee	0
ENDBLOCK
BLOCK	JewelForOpenSquare	0
ENDBLOCK
BLOCK	JewelForOval	0
ENDBLOCK
BLOCK	JewelForPetal	0
ENDBLOCK
BLOCK	JewelForPleated	0
ENDBLOCK
BLOCK	JewelForPleatedCowl	0
ENDBLOCK
BLOCK	JewelForPlunge	0
ENDBLOCK
BLOCK	JewelForPointed	0
ENDBLOCK
BLOCK	JewelForPointedSweetheart	0
ENDBLOCK
BLOCK	JewelForPointedUpVee	0
ENDBLOCK
BLOCK	JewelForRound	0
ENDBLOCK
BLOCK	JewelForRoundedSquare	0
ENDBLOCK
BLOCK	JewelForSabrina	0
ENDBLOCK
BLOCK	JewelForSally	0
ENDBLOCK
BLOCK	JewelForScalloped	0
ENDBLOCK
BLOCK	JewelForScallopedNeck	0
ENDBLOCK
BLOCK	JewelForScoop	0
ENDBLOCK
BLOCK	JewelForShawl	0
ENDBLOCK
BLOCK	JewelForShelley	0
ENDBLOCK
BLOCK	JewelForShirred	0
ENDBLOCK
BLOCK	JewelForSquare	0
ENDBLOCK
BLOCK	JewelForStar	0
ENDBLOCK
BLOCK	JewelForStepped	0
ENDBLOCK
BLOCK	JewelForStraight	0
ENDBLOCK
BLOCK	JewelForStraightVee	0
ENDBLOCK
BLOCK	JewelForSurplice	0
ENDBLOCK
BLOCK	JewelForSurpliceNeck	0
ENDBLOCK
BLOCK	JewelForSweetheart	0
ENDBLOCK
BLOCK	JewelForTaj	0
ENDBLOCK
BLOCK	JewelForTeardrop	0
ENDBLOCK
BLOCK	JewelForTriangle	0
ENDBLOCK
BLOCK	JewelForTunic	0
ENDBLOCK
BLOCK	JewelForVNeck	0
ENDBLOCK
BLOCK	JewelForVeeBoat	0
ENDBLOCK
BLOCK	JewelForVeeFront	0
ENDBLOCK
BLOCK	JewelForVictorian	0
ENDBLOCK
BLOCK	JewelJumpsuit	0
ENDBLOCK
BLOCK	JewelKnee	0
ENDBLOCK
BLOCK	JewelLong	0
ENDBLOCK
BLOCK	JewelShort	0
ENDBLOCK
BLOCK	JewelWaist	0
ENDBLOCK
BLOCK	JeweledVee	0
ENDBLOCK
BLOCK	JeweledVeeEmpire	0
ENDBLOCK
BLOCK	JeweledVeeJumpsuit	0
ENDBLOCK
BLOCK	JeweledVeeKnee	0
ENDBLOCK
BLOCK	JeweledVeeLong	0
ENDBLOCK
BLOCK	JeweledVeeShort	0
ENDBLOCK
BLOCK	JeweledVeeWaist	0
ENDBLOCK
BLOCK	Jumpsuit	0
ENDBLOCK
BLOCK	Keyhole	0
ENDBLOCK
BLOCK	KeyholeEmpire	0
ENDBLOCK
BLOCK	KeyholeJumpsuit	0
ENDBLOCK
BLOCK	KeyholeKnee	0
ENDBLOCK
BLOCK	KeyholeLong	0
ENDBLOCK
BLOCK	KeyholeShort	0
ENDBLOCK
BLOCK	KeyholeWaist	0
ENDBLOCK
BLOCK	Knee	0
ENDBLOCK
BLOCK	Lapel	0
ENDBLOCK
BLOCK	LapelEmpire	0
ENDBLOCK
BLOCK	LapelJumpsuit	0
ENDBLOCK
BLOCK	LapelKnee	0
ENDBLOCK
BLOCK	LapelLong	0
ENDBLOCK
BLOCK	LapelShort	0
ENDBLOCK
BLOCK	LapelWaist	0
ENDBLOCK
BLOCK	Long	0
ENDBLOCK
BLOCK	NotchedScoop	0
ENDBLOCK
BLOCK	NotchedScoopEmpire	0
ENDBLOCK
BLOCK	NotchedScoopJumpsuit	0
ENDBLOCK
BLOCK	NotchedScoopKnee	0
ENDBLOCK
BLOCK	NotchedScoopLong	0
ENDBLOCK
BLOCK	NotchedScoopShort	0
ENDBLOCK
BLOCK	NotchedScoopWaist	0
ENDBLOCK
BLOCK	NotchedSquare	0
ENDBLOCK
BLOCK	NotchedSquareEmpire	0
ENDBLOCK
BLOCK	NotchedSquareJumpsuit	0
ENDBLOCK
BLOCK	NotchedSquareKnee	0
ENDBLOCK
BLOCK	NotchedSquareLong	0
ENDBLOCK
BLOCK	NotchedSquareShort	0
ENDBLOCK
BLOCK	NotchedSquareWaist	0
ENDBLOCK
BLOCK	NotchedVee	0
ENDBLOCK
BLOCK	NotchedVeeEmpire	0
ENDBLOCK
BLOCK	NotchedVeeJumpsuit	0
ENDBLOCK
BLOCK	NotchedVeeKnee	0
ENDBLOCK
BLOCK	NotchedVeeLong	0
ENDBLOCK
BLOCK	NotchedVeeShort	0
ENDBLOCK
BLOCK	NotchedVeeWaist	0
ENDBLOCK
BLOCK	OffShoulder	0
ENDBLOCK
BLOCK	OffShoulderAsian	0
ENDBLOCK
BLOCK	OffShoulderBAsian	0
ENDBLOCK
BLOCK	OffShoulderBBand	0
ENDBLOCK
BLOCK	OffShoulderBBell	0
ENDBLOCK
BLOCK	OffShoulderBBertha	0
ENDBLOCK
BLOCK	OffShoulderBBoat	0
ENDBLOCK
BLOCK	OffShoulderBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBCapelet	0
ENDBLOCK
BLOCK	OffShoulderBCardigan	0
ENDBLOCK
BLOCK	OffShoulderBCowl	0
ENDBLOCK
BLOCK	OffShoulderBCrew	0
ENDBLOCK
BLOCK	OffShoulderBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBDarted	0
ENDBLOCK
BLOCK	OffShoulderBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBDiamond	0
ENDBLOCK
BLOCK	OffShoulderBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBDraped	0
ENDBLOCK
BLOCK	OffShoulderBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderBFlat	0
ENDBLOCK
BLOCK	OffShoulderBFlounce	0
ENDBLOCK
BLOCK	OffShoulderBFunnel	0
ENDBLOCK
BLOCK	OffShoulderBGathered	0
ENDBLOCK
BLOCK	OffShoulderBHeart	0
ENDBLOCK
BLOCK	OffShoulderBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBJewel	0
ENDBLOCK
BLOCK	OffShoulderBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBLapel	0
ENDBLOCK
BLOCK	OffShoulderBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBOval	0
ENDBLOCK
BLOCK	OffShoulderBOverlap	0
ENDBLOCK
BLOCK	OffShoulderBOverlapAsian	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBAsian	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBBand	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBBell	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBBertha	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBBoat	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCapelet	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCardigan	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCowl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCrew	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDarted	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDiamond	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBDraped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBFlat	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBFlounce	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBFunnel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBGathered	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBHeart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBJewel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBLapel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBOval	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPetal	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPleated	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPlunge	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPointed	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBRibbing	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBRound	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBRuffle	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSabrina	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSailor	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSally	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBScalloped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBScoop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBShawl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBShelley	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBShirred	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSportHood	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBStand	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBStar	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBStepped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBStraight	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSurplice	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBTaj	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBTriangle	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBTunic	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBVictorian	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBand	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBell	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBoat	0
ENDBLOCK
BLOCK	OffShoulderBOverlapBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBOverlapCardigan	0
ENDBLOCK
BLOCK	OffShoulderBOverlapCowl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapCrew	0
ENDBLOCK
BLOCK	OffShoulderBOverlapCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBOverlapCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBOverlapDiamond	0
ENDBLOCK
BLOCK	OffShoulderBOverlapDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBOverlapDraped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapFunnel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapGathered	0
ENDBLOCK
BLOCK	OffShoulderBOverlapHeart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBOverlapJewel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBOverlapLapel	0
ENDBLOCK
BLOCK	OffShoulderBOverlapNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapOval	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPetal	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPleated	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPlunge	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPointed	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapRacingBack	0
ENDBLOCK
BLOCK	OffShoulderBOverlapRound	0
ENDBLOCK
BLOCK	OffShoulderBOverlapRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSabrina	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSally	0
ENDBLOCK
BLOCK	OffShoulderBOverlapScalloped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderBOverlapScoop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapShawl	0
ENDBLOCK
BLOCK	OffShoulderBOverlapShelley	0
ENDBLOCK
BLOCK	OffShoulderBOverlapShirred	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSideDrape	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSquare	0
ENDBLOCK
BLOCK	OffShoulderBOverlapStar	0
ENDBLOCK
BLOCK	OffShoulderBOverlapStepped	0
ENDBLOCK
BLOCK	OffShoulderBOverlapStraight	0
ENDBLOCK
BLOCK	OffShoulderBOverlapStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSurplice	0
ENDBLOCK
BLOCK	OffShoulderBOverlapSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBOverlapTaj	0
ENDBLOCK
BLOCK	OffShoulderBOverlapTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBOverlapTriangle	0
ENDBLOCK
BLOCK	OffShoulderBOverlapTunic	0
ENDBLOCK
BLOCK	OffShoulderBOverlapVNeck	0
ENDBLOCK
BLOCK	OffShoulderBOverlapVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBOverlapVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBOverlapVictorian	0
ENDBLOCK
BLOCK	OffShoulderBPetal	0
ENDBLOCK
BLOCK	OffShoulderBPleated	0
ENDBLOCK
BLOCK	OffShoulderBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBPlunge	0
ENDBLOCK
BLOCK	OffShoulderBPointed	0
ENDBLOCK
BLOCK	OffShoulderBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBRibbing	0
ENDBLOCK
BLOCK	OffShoulderBRound	0
ENDBLOCK
BLOCK	OffShoulderBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBRuffle	0
ENDBLOCK
BLOCK	OffShoulderBSabrina	0
ENDBLOCK
BLOCK	OffShoulderBSailor	0
ENDBLOCK
BLOCK	OffShoulderBSally	0
ENDBLOCK
BLOCK	OffShoulderBScalloped	0
ENDBLOCK
BLOCK	OffShoulderBScoop	0
ENDBLOCK
BLOCK	OffShoulderBShawl	0
ENDBLOCK
BLOCK	OffShoulderBShelley	0
ENDBLOCK
BLOCK	OffShoulderBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderBShirred	0
ENDBLOCK
BLOCK	OffShoulderBSportHood	0
ENDBLOCK
BLOCK	OffShoulderBSquare	0
ENDBLOCK
BLOCK	OffShoulderBStand	0
ENDBLOCK
BLOCK	OffShoulderBStar	0
ENDBLOCK
BLOCK	OffShoulderBStepped	0
ENDBLOCK
BLOCK	OffShoulderBStraight	0
ENDBLOCK
BLOCK	OffShoulderBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBSurplice	0
ENDBLOCK
BLOCK	OffShoulderBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBTaj	0
ENDBLOCK
BLOCK	OffShoulderBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBTriangle	0
ENDBLOCK
BLOCK	OffShoulderBTunic	0
ENDBLOCK
BLOCK	OffShoulderBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBVictorian	0
ENDBLOCK
BLOCK	OffShoulderBack	0
ENDBLOCK
BLOCK	OffShoulderBackAsian	0
ENDBLOCK
BLOCK	OffShoulderBackBAsian	0
ENDBLOCK
BLOCK	OffShoulderBackBBand	0
ENDBLOCK
BLOCK	OffShoulderBackBBell	0
ENDBLOCK
BLOCK	OffShoulderBackBBertha	0
ENDBLOCK
BLOCK	OffShoulderBackBBoat	0
ENDBLOCK
BLOCK	OffShoulderBackBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBackBCapelet	0
ENDBLOCK
BLOCK	OffShoulderBackBCardigan	0
ENDBLOCK
BLOCK	OffShoulderBackBCowl	0
ENDBLOCK
BLOCK	OffShoulderBackBCrew	0
ENDBLOCK
BLOCK	OffShoulderBackBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBackBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBackBDarted	0
ENDBLOCK
BLOCK	OffShoulderBackBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBackBDiamond	0
ENDBLOCK
BLOCK	OffShoulderBackBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBackBDraped	0
ENDBLOCK
BLOCK	OffShoulderBackBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderBackBFlat	0
ENDBLOCK
BLOCK	OffShoulderBackBFlounce	0
ENDBLOCK
BLOCK	OffShoulderBackBFunnel	0
ENDBLOCK
BLOCK	OffShoulderBackBGathered	0
ENDBLOCK
BLOCK	OffShoulderBackBHeart	0
ENDBLOCK
BLOCK	OffShoulderBackBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBackBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBackBJewel	0
ENDBLOCK
BLOCK	OffShoulderBackBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBackBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBackBLapel	0
ENDBLOCK
BLOCK	OffShoulderBackBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderBackBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBackBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBackBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBackBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBackBOval	0
ENDBLOCK
BLOCK	OffShoulderBackBPetal	0
ENDBLOCK
BLOCK	OffShoulderBackBPleated	0
ENDBLOCK
BLOCK	OffShoulderBackBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBackBPlunge	0
ENDBLOCK
BLOCK	OffShoulderBackBPointed	0
ENDBLOCK
BLOCK	OffShoulderBackBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBackBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBackBRibbing	0
ENDBLOCK
BLOCK	OffShoulderBackBRound	0
ENDBLOCK
BLOCK	OffShoulderBackBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBackBRuffle	0
ENDBLOCK
BLOCK	OffShoulderBackBSabrina	0
ENDBLOCK
BLOCK	OffShoulderBackBSailor	0
ENDBLOCK
BLOCK	OffShoulderBackBSally	0
ENDBLOCK
BLOCK	OffShoulderBackBScalloped	0
ENDBLOCK
BLOCK	OffShoulderBackBScoop	0
ENDBLOCK
BLOCK	OffShoulderBackBShawl	0
ENDBLOCK
BLOCK	OffShoulderBackBShelley	0
ENDBLOCK
BLOCK	OffShoulderBackBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderBackBShirred	0
ENDBLOCK
BLOCK	OffShoulderBackBSportHood	0
ENDBLOCK
BLOCK	OffShoulderBackBSquare	0
ENDBLOCK
BLOCK	OffShoulderBackBStand	0
ENDBLOCK
BLOCK	OffShoulderBackBStar	0
ENDBLOCK
BLOCK	OffShoulderBackBStepped	0
ENDBLOCK
BLOCK	OffShoulderBackBStraight	0
ENDBLOCK
BLOCK	OffShoulderBackBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBackBSurplice	0
ENDBLOCK
BLOCK	OffShoulderBackBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBackBTaj	0
ENDBLOCK
BLOCK	OffShoulderBackBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBackBTriangle	0
ENDBLOCK
BLOCK	OffShoulderBackBTunic	0
ENDBLOCK
BLOCK	OffShoulderBackBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderBackBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBackBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBackBVictorian	0
ENDBLOCK
BLOCK	OffShoulderBackBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderBackBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderBackBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderBackBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderBackBand	0
ENDBLOCK
BLOCK	OffShoulderBackBell	0
ENDBLOCK
BLOCK	OffShoulderBackBoat	0
ENDBLOCK
BLOCK	OffShoulderBackBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBackCardigan	0
ENDBLOCK
BLOCK	OffShoulderBackCowl	0
ENDBLOCK
BLOCK	OffShoulderBackCrew	0
ENDBLOCK
BLOCK	OffShoulderBackCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBackCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBackDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBackDiamond	0
ENDBLOCK
BLOCK	OffShoulderBackDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBackDraped	0
ENDBLOCK
BLOCK	OffShoulderBackEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderBackFunnel	0
ENDBLOCK
BLOCK	OffShoulderBackGathered	0
ENDBLOCK
BLOCK	OffShoulderBackHeart	0
ENDBLOCK
BLOCK	OffShoulderBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderBackHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBackInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBackJewel	0
ENDBLOCK
BLOCK	OffShoulderBackJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBackKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBackLapel	0
ENDBLOCK
BLOCK	OffShoulderBackNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBackNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBackNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBackOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBackOval	0
ENDBLOCK
BLOCK	OffShoulderBackPetal	0
ENDBLOCK
BLOCK	OffShoulderBackPleated	0
ENDBLOCK
BLOCK	OffShoulderBackPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBackPlunge	0
ENDBLOCK
BLOCK	OffShoulderBackPointed	0
ENDBLOCK
BLOCK	OffShoulderBackPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBackPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBackRacingBack	0
ENDBLOCK
BLOCK	OffShoulderBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderBackRound	0
ENDBLOCK
BLOCK	OffShoulderBackRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBackSabrina	0
ENDBLOCK
BLOCK	OffShoulderBackSally	0
ENDBLOCK
BLOCK	OffShoulderBackScalloped	0
ENDBLOCK
BLOCK	OffShoulderBackScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderBackScoop	0
ENDBLOCK
BLOCK	OffShoulderBackShawl	0
ENDBLOCK
BLOCK	OffShoulderBackShelley	0
ENDBLOCK
BLOCK	OffShoulderBackShirred	0
ENDBLOCK
BLOCK	OffShoulderBackSideDrape	0
ENDBLOCK
BLOCK	OffShoulderBackSquare	0
ENDBLOCK
BLOCK	OffShoulderBackStar	0
ENDBLOCK
BLOCK	OffShoulderBackStepped	0
ENDBLOCK
BLOCK	OffShoulderBackStraight	0
ENDBLOCK
BLOCK	OffShoulderBackStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBackSurplice	0
ENDBLOCK
BLOCK	OffShoulderBackSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderBackSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBackTaj	0
ENDBLOCK
BLOCK	OffShoulderBackTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBackTriangle	0
ENDBLOCK
BLOCK	OffShoulderBackTunic	0
ENDBLOCK
BLOCK	OffShoulderBackVNeck	0
ENDBLOCK
BLOCK	OffShoulderBackVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBackVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBackVictorian	0
ENDBLOCK
BLOCK	OffShoulderBand	0
ENDBLOCK
BLOCK	OffShoulderBell	0
ENDBLOCK
BLOCK	OffShoulderBoat	0
ENDBLOCK
BLOCK	OffShoulderBp	0
ENDBLOCK
BLOCK	OffShoulderBpAsian	0
ENDBLOCK
BLOCK	OffShoulderBpBand	0
ENDBLOCK
BLOCK	OffShoulderBpBell	0
ENDBLOCK
BLOCK	OffShoulderBpBoat	0
ENDBLOCK
BLOCK	OffShoulderBpBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderBpCardigan	0
ENDBLOCK
BLOCK	OffShoulderBpCowl	0
ENDBLOCK
BLOCK	OffShoulderBpCrew	0
ENDBLOCK
BLOCK	OffShoulderBpCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderBpCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderBpDiagonal	0
ENDBLOCK
BLOCK	OffShoulderBpDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBpDiamond	0
ENDBLOCK
BLOCK	OffShoulderBpDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderBpDraped	0
ENDBLOCK
BLOCK	OffShoulderBpEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderBpFunnel	0
ENDBLOCK
BLOCK	OffShoulderBpGathered	0
ENDBLOCK
BLOCK	OffShoulderBpHeart	0
ENDBLOCK
BLOCK	OffShoulderBpHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderBpInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderBpJewel	0
ENDBLOCK
BLOCK	OffShoulderBpJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderBpKeyhole	0
ENDBLOCK
BLOCK	OffShoulderBpLapel	0
ENDBLOCK
BLOCK	OffShoulderBpNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderBpNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderBpNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderBpOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderBpOval	0
ENDBLOCK
BLOCK	OffShoulderBpPetal	0
ENDBLOCK
BLOCK	OffShoulderBpPleated	0
ENDBLOCK
BLOCK	OffShoulderBpPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderBpPlunge	0
ENDBLOCK
BLOCK	OffShoulderBpPointed	0
ENDBLOCK
BLOCK	OffShoulderBpPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBpPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderBpRound	0
ENDBLOCK
BLOCK	OffShoulderBpRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderBpSabrina	0
ENDBLOCK
BLOCK	OffShoulderBpSally	0
ENDBLOCK
BLOCK	OffShoulderBpScalloped	0
ENDBLOCK
BLOCK	OffShoulderBpScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderBpScoop	0
ENDBLOCK
BLOCK	OffShoulderBpShawl	0
ENDBLOCK
BLOCK	OffShoulderBpShelley	0
ENDBLOCK
BLOCK	OffShoulderBpShirred	0
ENDBLOCK
BLOCK	OffShoulderBpSquare	0
ENDBLOCK
BLOCK	OffShoulderBpStar	0
ENDBLOCK
BLOCK	OffShoulderBpStepped	0
ENDBLOCK
BLOCK	OffShoulderBpStraight	0
ENDBLOCK
BLOCK	OffShoulderBpStraightVee	0
ENDBLOCK
BLOCK	OffShoulderBpSurplice	0
ENDBLOCK
BLOCK	OffShoulderBpSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderBpSweetheart	0
ENDBLOCK
BLOCK	OffShoulderBpTaj	0
ENDBLOCK
BLOCK	OffShoulderBpTeardrop	0
ENDBLOCK
BLOCK	OffShoulderBpTriangle	0
ENDBLOCK
BLOCK	OffShoulderBpTunic	0
ENDBLOCK
BLOCK	OffShoulderBpVNeck	0
ENDBLOCK
BLOCK	OffShoulderBpVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderBpVeeFront	0
ENDBLOCK
BLOCK	OffShoulderBpVictorian	0
ENDBLOCK
BLOCK	OffShoulderBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderCardigan	0
ENDBLOCK
BLOCK	OffShoulderCowl	0
ENDBLOCK
BLOCK	OffShoulderCrew	0
ENDBLOCK
BLOCK	OffShoulderCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderDbl	0
ENDBLOCK
BLOCK	OffShoulderDblAsian	0
ENDBLOCK
BLOCK	OffShoulderDblBand	0
ENDBLOCK
BLOCK	OffShoulderDblBell	0
ENDBLOCK
BLOCK	OffShoulderDblBoat	0
ENDBLOCK
BLOCK	OffShoulderDblBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderDblCardigan	0
ENDBLOCK
BLOCK	OffShoulderDblCowl	0
ENDBLOCK
BLOCK	OffShoulderDblCrew	0
ENDBLOCK
BLOCK	OffShoulderDblCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderDblCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderDblDiagonal	0
ENDBLOCK
BLOCK	OffShoulderDblDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderDblDiamond	0
ENDBLOCK
BLOCK	OffShoulderDblDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderDblDraped	0
ENDBLOCK
BLOCK	OffShoulderDblEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderDblFunnel	0
ENDBLOCK
BLOCK	OffShoulderDblGathered	0
ENDBLOCK
BLOCK	OffShoulderDblHeart	0
ENDBLOCK
BLOCK	OffShoulderDblHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderDblInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderDblJewel	0
ENDBLOCK
BLOCK	OffShoulderDblJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderDblKeyhole	0
ENDBLOCK
BLOCK	OffShoulderDblLapel	0
ENDBLOCK
BLOCK	OffShoulderDblNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderDblNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderDblNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderDblOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderDblOval	0
ENDBLOCK
BLOCK	OffShoulderDblPetal	0
ENDBLOCK
BLOCK	OffShoulderDblPleated	0
ENDBLOCK
BLOCK	OffShoulderDblPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderDblPlunge	0
ENDBLOCK
BLOCK	OffShoulderDblPointed	0
ENDBLOCK
BLOCK	OffShoulderDblPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderDblPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderDblRound	0
ENDBLOCK
BLOCK	OffShoulderDblRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderDblSabrina	0
ENDBLOCK
BLOCK	OffShoulderDblSally	0
ENDBLOCK
BLOCK	OffShoulderDblScalloped	0
ENDBLOCK
BLOCK	OffShoulderDblScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderDblScoop	0
ENDBLOCK
BLOCK	OffShoulderDblShawl	0
ENDBLOCK
BLOCK	OffShoulderDblShelley	0
ENDBLOCK
BLOCK	OffShoulderDblShirred	0
ENDBLOCK
BLOCK	OffShoulderDblSquare	0
ENDBLOCK
BLOCK	OffShoulderDblStar	0
ENDBLOCK
BLOCK	OffShoulderDblStepped	0
ENDBLOCK
BLOCK	OffShoulderDblStraight	0
ENDBLOCK
BLOCK	OffShoulderDblStraightVee	0
ENDBLOCK
BLOCK	OffShoulderDblSurplice	0
ENDBLOCK
BLOCK	OffShoulderDblSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderDblSweetheart	0
ENDBLOCK
BLOCK	OffShoulderDblTaj	0
ENDBLOCK
BLOCK	OffShoulderDblTeardrop	0
ENDBLOCK
BLOCK	OffShoulderDblTriangle	0
ENDBLOCK
BLOCK	OffShoulderDblTunic	0
ENDBLOCK
BLOCK	OffShoulderDblVNeck	0
ENDBLOCK
BLOCK	OffShoulderDblVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderDblVeeFront	0
ENDBLOCK
BLOCK	OffShoulderDblVictorian	0
ENDBLOCK
BLOCK	OffShoulderDia	0
ENDBLOCK
BLOCK	OffShoulderDiaAsian	0
ENDBLOCK
BLOCK	OffShoulderDiaBand	0
ENDBLOCK
BLOCK	OffShoulderDiaBell	0
ENDBLOCK
BLOCK	OffShoulderDiaBoat	0
ENDBLOCK
BLOCK	OffShoulderDiaBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderDiaCardigan	0
ENDBLOCK
BLOCK	OffShoulderDiaCowl	0
ENDBLOCK
BLOCK	OffShoulderDiaCrew	0
ENDBLOCK
BLOCK	OffShoulderDiaCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderDiaCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderDiaDiagonal	0
ENDBLOCK
BLOCK	OffShoulderDiaDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderDiaDiamond	0
ENDBLOCK
BLOCK	OffShoulderDiaDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderDiaDraped	0
ENDBLOCK
BLOCK	OffShoulderDiaEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderDiaFunnel	0
ENDBLOCK
BLOCK	OffShoulderDiaGathered	0
ENDBLOCK
BLOCK	OffShoulderDiaHeart	0
ENDBLOCK
BLOCK	OffShoulderDiaHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderDiaInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderDiaJewel	0
ENDBLOCK
BLOCK	OffShoulderDiaJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderDiaKeyhole	0
ENDBLOCK
BLOCK	OffShoulderDiaLapel	0
ENDBLOCK
BLOCK	OffShoulderDiaNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderDiaNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderDiaNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderDiaOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderDiaOval	0
ENDBLOCK
BLOCK	OffShoulderDiaPetal	0
ENDBLOCK
BLOCK	OffShoulderDiaPleated	0
ENDBLOCK
BLOCK	OffShoulderDiaPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderDiaPlunge	0
ENDBLOCK
BLOCK	OffShoulderDiaPointed	0
ENDBLOCK
BLOCK	OffShoulderDiaPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderDiaPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderDiaRound	0
ENDBLOCK
BLOCK	OffShoulderDiaRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderDiaSabrina	0
ENDBLOCK
BLOCK	OffShoulderDiaSally	0
ENDBLOCK
BLOCK	OffShoulderDiaScalloped	0
ENDBLOCK
BLOCK	OffShoulderDiaScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderDiaScoop	0
ENDBLOCK
BLOCK	OffShoulderDiaShawl	0
ENDBLOCK
BLOCK	OffShoulderDiaShelley	0
ENDBLOCK
BLOCK	OffShoulderDiaShirred	0
ENDBLOCK
BLOCK	OffShoulderDiaSquare	0
ENDBLOCK
BLOCK	OffShoulderDiaStar	0
ENDBLOCK
BLOCK	OffShoulderDiaStepped	0
ENDBLOCK
BLOCK	OffShoulderDiaStraight	0
ENDBLOCK
BLOCK	OffShoulderDiaStraightVee	0
ENDBLOCK
BLOCK	OffShoulderDiaSurplice	0
ENDBLOCK
BLOCK	OffShoulderDiaSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderDiaSweetheart	0
ENDBLOCK
BLOCK	OffShoulderDiaTaj	0
ENDBLOCK
BLOCK	OffShoulderDiaTeardrop	0
ENDBLOCK
BLOCK	OffShoulderDiaTriangle	0
ENDBLOCK
BLOCK	OffShoulderDiaTunic	0
ENDBLOCK
BLOCK	OffShoulderDiaVNeck	0
ENDBLOCK
BLOCK	OffShoulderDiaVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderDiaVeeFront	0
ENDBLOCK
BLOCK	OffShoulderDiaVictorian	0
ENDBLOCK
BLOCK	OffShoulderDiagonal	0
ENDBLOCK
BLOCK	OffShoulderDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderDiamond	0
ENDBLOCK
BLOCK	OffShoulderDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderDraped	0
ENDBLOCK
BLOCK	OffShoulderEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderFOpenBBell	0
ENDBLOCK
BLOCK	OffShoulderFOpenBBoat	0
ENDBLOCK
BLOCK	OffShoulderFOpenBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderFOpenBCowl	0
ENDBLOCK
BLOCK	OffShoulderFOpenBCrew	0
ENDBLOCK
BLOCK	OffShoulderFOpenBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDarted	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDoubleDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDoubleKeyhole	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderFOpenBDoubleTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderFOpenBFlat	0
ENDBLOCK
BLOCK	OffShoulderFOpenBFlounce	0
ENDBLOCK
BLOCK	OffShoulderFOpenBFunnel	0
ENDBLOCK
BLOCK	OffShoulderFOpenBGathered	0
ENDBLOCK
BLOCK	OffShoulderFOpenBHeart	0
ENDBLOCK
BLOCK	OffShoulderFOpenBHexagon	0
ENDBLOCK
BLOCK	OffShoulderFOpenBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderFOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenBJewel	0
ENDBLOCK
BLOCK	OffShoulderFOpenBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderFOpenBKnotted	0
ENDBLOCK
BLOCK	OffShoulderFOpenBLaced	0
ENDBLOCK
BLOCK	OffShoulderFOpenBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderFOpenBOpenCowl	0
ENDBLOCK
BLOCK	OffShoulderFOpenBOpenScalloped	0
ENDBLOCK
BLOCK	OffShoulderFOpenBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenBOval	0
ENDBLOCK
BLOCK	OffShoulderFOpenBPetal	0
ENDBLOCK
BLOCK	OffShoulderFOpenBPleated	0
ENDBLOCK
BLOCK	OffShoulderFOpenBPlunge	0
ENDBLOCK
BLOCK	OffShoulderFOpenBPointed	0
ENDBLOCK
BLOCK	OffShoulderFOpenBRacer	0
ENDBLOCK
BLOCK	OffShoulderFOpenBRibbing	0
ENDBLOCK
BLOCK	OffShoulderFOpenBRound	0
ENDBLOCK
BLOCK	OffShoulderFOpenBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenBRuffle	0
ENDBLOCK
BLOCK	OffShoulderFOpenBSabrina	0
ENDBLOCK
BLOCK	OffShoulderFOpenBSailor	0
ENDBLOCK
BLOCK	OffShoulderFOpenBScalloped	0
ENDBLOCK
BLOCK	OffShoulderFOpenBScoop	0
ENDBLOCK
BLOCK	OffShoulderFOpenBSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenBStand	0
ENDBLOCK
BLOCK	OffShoulderFOpenBStar	0
ENDBLOCK
BLOCK	OffShoulderFOpenBStraight	0
ENDBLOCK
BLOCK	OffShoulderFOpenBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderFOpenBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderFOpenBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderFOpenBTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenBTunic	0
ENDBLOCK
BLOCK	OffShoulderFOpenBVictorian	0
ENDBLOCK
BLOCK	OffShoulderFOpenBWideDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenBWideVee	0
ENDBLOCK
BLOCK	OffShoulderFOpenBell	0
ENDBLOCK
BLOCK	OffShoulderFOpenBoat	0
ENDBLOCK
BLOCK	OffShoulderFOpenBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderFOpenCowl	0
ENDBLOCK
BLOCK	OffShoulderFOpenCrew	0
ENDBLOCK
BLOCK	OffShoulderFOpenCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderFOpenDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenDoubleDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenDoubleKeyhole	0
ENDBLOCK
BLOCK	OffShoulderFOpenDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderFOpenDoubleTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenFunnel	0
ENDBLOCK
BLOCK	OffShoulderFOpenHeart	0
ENDBLOCK
BLOCK	OffShoulderFOpenHexagon	0
ENDBLOCK
BLOCK	OffShoulderFOpenHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderFOpenInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenJewel	0
ENDBLOCK
BLOCK	OffShoulderFOpenKeyhole	0
ENDBLOCK
BLOCK	OffShoulderFOpenKnotted	0
ENDBLOCK
BLOCK	OffShoulderFOpenLaced	0
ENDBLOCK
BLOCK	OffShoulderFOpenOpenCowl	0
ENDBLOCK
BLOCK	OffShoulderFOpenOpenScalloped	0
ENDBLOCK
BLOCK	OffShoulderFOpenOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenOval	0
ENDBLOCK
BLOCK	OffShoulderFOpenPetal	0
ENDBLOCK
BLOCK	OffShoulderFOpenPlunge	0
ENDBLOCK
BLOCK	OffShoulderFOpenPointed	0
ENDBLOCK
BLOCK	OffShoulderFOpenRacer	0
ENDBLOCK
BLOCK	OffShoulderFOpenRound	0
ENDBLOCK
BLOCK	OffShoulderFOpenRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenSabrina	0
ENDBLOCK
BLOCK	OffShoulderFOpenScalloped	0
ENDBLOCK
BLOCK	OffShoulderFOpenScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderFOpenScoop	0
ENDBLOCK
BLOCK	OffShoulderFOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderFOpenStar	0
ENDBLOCK
BLOCK	OffShoulderFOpenStraight	0
ENDBLOCK
BLOCK	OffShoulderFOpenStraightVee	0
ENDBLOCK
BLOCK	OffShoulderFOpenSweetheart	0
ENDBLOCK
BLOCK	OffShoulderFOpenTeardrop	0
ENDBLOCK
BLOCK	OffShoulderFOpenTriangle	0
ENDBLOCK
BLOCK	OffShoulderFOpenTunic	0
ENDBLOCK
BLOCK	OffShoulderFOpenVNeck	0
ENDBLOCK
BLOCK	OffShoulderFOpenVictorian	0
ENDBLOCK
BLOCK	OffShoulderFOpenWideDiamond	0
ENDBLOCK
BLOCK	OffShoulderFOpenWideVee	0
ENDBLOCK
BLOCK	OffShoulderFunnel	0
ENDBLOCK
BLOCK	OffShoulderGathered	0
ENDBLOCK
BLOCK	OffShoulderHeart	0
ENDBLOCK
BLOCK	OffShoulderHid	0
ENDBLOCK
BLOCK	OffShoulderHidAsian	0
ENDBLOCK
BLOCK	OffShoulderHidBand	0
ENDBLOCK
BLOCK	OffShoulderHidBell	0
ENDBLOCK
BLOCK	OffShoulderHidBoat	0
ENDBLOCK
BLOCK	OffShoulderHidBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderHidCardigan	0
ENDBLOCK
BLOCK	OffShoulderHidCowl	0
ENDBLOCK
BLOCK	OffShoulderHidCrew	0
ENDBLOCK
BLOCK	OffShoulderHidCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderHidCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderHidDiagonal	0
ENDBLOCK
BLOCK	OffShoulderHidDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderHidDiamond	0
ENDBLOCK
BLOCK	OffShoulderHidDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderHidDraped	0
ENDBLOCK
BLOCK	OffShoulderHidEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderHidFunnel	0
ENDBLOCK
BLOCK	OffShoulderHidGathered	0
ENDBLOCK
BLOCK	OffShoulderHidHeart	0
ENDBLOCK
BLOCK	OffShoulderHidHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderHidInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderHidJewel	0
ENDBLOCK
BLOCK	OffShoulderHidJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderHidKeyhole	0
ENDBLOCK
BLOCK	OffShoulderHidLapel	0
ENDBLOCK
BLOCK	OffShoulderHidNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderHidNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderHidNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderHidOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderHidOval	0
ENDBLOCK
BLOCK	OffShoulderHidPetal	0
ENDBLOCK
BLOCK	OffShoulderHidPleated	0
ENDBLOCK
BLOCK	OffShoulderHidPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderHidPlunge	0
ENDBLOCK
BLOCK	OffShoulderHidPointed	0
ENDBLOCK
BLOCK	OffShoulderHidPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderHidPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderHidRound	0
ENDBLOCK
BLOCK	OffShoulderHidRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderHidSabrina	0
ENDBLOCK
BLOCK	OffShoulderHidSally	0
ENDBLOCK
BLOCK	OffShoulderHidScalloped	0
ENDBLOCK
BLOCK	OffShoulderHidScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderHidScoop	0
ENDBLOCK
BLOCK	OffShoulderHidShawl	0
ENDBLOCK
BLOCK	OffShoulderHidShelley	0
ENDBLOCK
BLOCK	OffShoulderHidShirred	0
ENDBLOCK
BLOCK	OffShoulderHidSquare	0
ENDBLOCK
BLOCK	OffShoulderHidStar	0
ENDBLOCK
BLOCK	OffShoulderHidStepped	0
ENDBLOCK
BLOCK	OffShoulderHidStraight	0
ENDBLOCK
BLOCK	OffShoulderHidStraightVee	0
ENDBLOCK
BLOCK	OffShoulderHidSurplice	0
ENDBLOCK
BLOCK	OffShoulderHidSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderHidSweetheart	0
ENDBLOCK
BLOCK	OffShoulderHidTaj	0
ENDBLOCK
BLOCK	OffShoulderHidTeardrop	0
ENDBLOCK
BLOCK	OffShoulderHidTriangle	0
ENDBLOCK
BLOCK	OffShoulderHidTunic	0
ENDBLOCK
BLOCK	OffShoulderHidVNeck	0
ENDBLOCK
BLOCK	OffShoulderHidVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderHidVeeFront	0
ENDBLOCK
BLOCK	OffShoulderHidVictorian	0
ENDBLOCK
BLOCK	OffShoulderHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderJewel	0
ENDBLOCK
BLOCK	OffShoulderJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderKeyhole	0
ENDBLOCK
BLOCK	OffShoulderLapel	0
ENDBLOCK
BLOCK	OffShoulderNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderOpen	0
ENDBLOCK
BLOCK	OffShoulderOpenAsian	0
ENDBLOCK
BLOCK	OffShoulderOpenBAsian	0
ENDBLOCK
BLOCK	OffShoulderOpenBBand	0
ENDBLOCK
BLOCK	OffShoulderOpenBBell	0
ENDBLOCK
BLOCK	OffShoulderOpenBBertha	0
ENDBLOCK
BLOCK	OffShoulderOpenBBoat	0
ENDBLOCK
BLOCK	OffShoulderOpenBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderOpenBCapelet	0
ENDBLOCK
BLOCK	OffShoulderOpenBCardigan	0
ENDBLOCK
BLOCK	OffShoulderOpenBCowl	0
ENDBLOCK
BLOCK	OffShoulderOpenBCrew	0
ENDBLOCK
BLOCK	OffShoulderOpenBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderOpenBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBDarted	0
ENDBLOCK
BLOCK	OffShoulderOpenBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderOpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderOpenBDiamond	0
ENDBLOCK
BLOCK	OffShoulderOpenBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderOpenBDraped	0
ENDBLOCK
BLOCK	OffShoulderOpenBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderOpenBFlat	0
ENDBLOCK
BLOCK	OffShoulderOpenBFlounce	0
ENDBLOCK
BLOCK	OffShoulderOpenBFunnel	0
ENDBLOCK
BLOCK	OffShoulderOpenBGathered	0
ENDBLOCK
BLOCK	OffShoulderOpenBHeart	0
ENDBLOCK
BLOCK	OffShoulderOpenBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderOpenBJewel	0
ENDBLOCK
BLOCK	OffShoulderOpenBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderOpenBLapel	0
ENDBLOCK
BLOCK	OffShoulderOpenBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderOpenBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderOpenBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenBOval	0
ENDBLOCK
BLOCK	OffShoulderOpenBPetal	0
ENDBLOCK
BLOCK	OffShoulderOpenBPleated	0
ENDBLOCK
BLOCK	OffShoulderOpenBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderOpenBPlunge	0
ENDBLOCK
BLOCK	OffShoulderOpenBPointed	0
ENDBLOCK
BLOCK	OffShoulderOpenBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderOpenBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBRibbing	0
ENDBLOCK
BLOCK	OffShoulderOpenBRound	0
ENDBLOCK
BLOCK	OffShoulderOpenBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenBRuffle	0
ENDBLOCK
BLOCK	OffShoulderOpenBSabrina	0
ENDBLOCK
BLOCK	OffShoulderOpenBSailor	0
ENDBLOCK
BLOCK	OffShoulderOpenBSally	0
ENDBLOCK
BLOCK	OffShoulderOpenBScalloped	0
ENDBLOCK
BLOCK	OffShoulderOpenBScoop	0
ENDBLOCK
BLOCK	OffShoulderOpenBShawl	0
ENDBLOCK
BLOCK	OffShoulderOpenBShelley	0
ENDBLOCK
BLOCK	OffShoulderOpenBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderOpenBShirred	0
ENDBLOCK
BLOCK	OffShoulderOpenBSportHood	0
ENDBLOCK
BLOCK	OffShoulderOpenBSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenBStand	0
ENDBLOCK
BLOCK	OffShoulderOpenBStar	0
ENDBLOCK
BLOCK	OffShoulderOpenBStepped	0
ENDBLOCK
BLOCK	OffShoulderOpenBStraight	0
ENDBLOCK
BLOCK	OffShoulderOpenBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBSurplice	0
ENDBLOCK
BLOCK	OffShoulderOpenBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderOpenBTaj	0
ENDBLOCK
BLOCK	OffShoulderOpenBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderOpenBTriangle	0
ENDBLOCK
BLOCK	OffShoulderOpenBTunic	0
ENDBLOCK
BLOCK	OffShoulderOpenBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderOpenBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderOpenBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderOpenBVictorian	0
ENDBLOCK
BLOCK	OffShoulderOpenBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderOpenBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderOpenBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderOpenBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderOpenBand	0
ENDBLOCK
BLOCK	OffShoulderOpenBell	0
ENDBLOCK
BLOCK	OffShoulderOpenBoat	0
ENDBLOCK
BLOCK	OffShoulderOpenBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderOpenCardigan	0
ENDBLOCK
BLOCK	OffShoulderOpenCowl	0
ENDBLOCK
BLOCK	OffShoulderOpenCrew	0
ENDBLOCK
BLOCK	OffShoulderOpenCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderOpenCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderOpenDiagonal	0
ENDBLOCK
BLOCK	OffShoulderOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderOpenDiamond	0
ENDBLOCK
BLOCK	OffShoulderOpenDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderOpenDraped	0
ENDBLOCK
BLOCK	OffShoulderOpenFunnel	0
ENDBLOCK
BLOCK	OffShoulderOpenGathered	0
ENDBLOCK
BLOCK	OffShoulderOpenHeart	0
ENDBLOCK
BLOCK	OffShoulderOpenHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderOpenInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderOpenJewel	0
ENDBLOCK
BLOCK	OffShoulderOpenJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderOpenKeyhole	0
ENDBLOCK
BLOCK	OffShoulderOpenLapel	0
ENDBLOCK
BLOCK	OffShoulderOpenNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderOpenNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderOpenOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenOval	0
ENDBLOCK
BLOCK	OffShoulderOpenPetal	0
ENDBLOCK
BLOCK	OffShoulderOpenPleated	0
ENDBLOCK
BLOCK	OffShoulderOpenPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderOpenPlunge	0
ENDBLOCK
BLOCK	OffShoulderOpenPointed	0
ENDBLOCK
BLOCK	OffShoulderOpenPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderOpenPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderOpenRacingBack	0
ENDBLOCK
BLOCK	OffShoulderOpenRound	0
ENDBLOCK
BLOCK	OffShoulderOpenRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenSabrina	0
ENDBLOCK
BLOCK	OffShoulderOpenSally	0
ENDBLOCK
BLOCK	OffShoulderOpenScalloped	0
ENDBLOCK
BLOCK	OffShoulderOpenScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderOpenScoop	0
ENDBLOCK
BLOCK	OffShoulderOpenShawl	0
ENDBLOCK
BLOCK	OffShoulderOpenShelley	0
ENDBLOCK
BLOCK	OffShoulderOpenShirred	0
ENDBLOCK
BLOCK	OffShoulderOpenShort	0
ENDBLOCK
BLOCK	OffShoulderOpenSideDrape	0
ENDBLOCK
BLOCK	OffShoulderOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderOpenStar	0
ENDBLOCK
BLOCK	OffShoulderOpenStepped	0
ENDBLOCK
BLOCK	OffShoulderOpenStraight	0
ENDBLOCK
BLOCK	OffShoulderOpenStraightVee	0
ENDBLOCK
BLOCK	OffShoulderOpenSurplice	0
ENDBLOCK
BLOCK	OffShoulderOpenSweetheart	0
ENDBLOCK
BLOCK	OffShoulderOpenTaj	0
ENDBLOCK
BLOCK	OffShoulderOpenTeardrop	0
ENDBLOCK
BLOCK	OffShoulderOpenTriangle	0
ENDBLOCK
BLOCK	OffShoulderOpenTunic	0
ENDBLOCK
BLOCK	OffShoulderOpenVNeck	0
ENDBLOCK
BLOCK	OffShoulderOpenVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderOpenVeeFront	0
ENDBLOCK
BLOCK	OffShoulderOpenVictorian	0
ENDBLOCK
BLOCK	OffShoulderOval	0
ENDBLOCK
BLOCK	OffShoulderPetal	0
ENDBLOCK
BLOCK	OffShoulderPleated	0
ENDBLOCK
BLOCK	OffShoulderPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderPlunge	0
ENDBLOCK
BLOCK	OffShoulderPointed	0
ENDBLOCK
BLOCK	OffShoulderPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderRacingBack	0
ENDBLOCK
BLOCK	OffShoulderRound	0
ENDBLOCK
BLOCK	OffShoulderRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderSabrina	0
ENDBLOCK
BLOCK	OffShoulderSally	0
ENDBLOCK
BLOCK	OffShoulderScalloped	0
ENDBLOCK
BLOCK	OffShoulderScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderScoop	0
ENDBLOCK
BLOCK	OffShoulderShawl	0
ENDBLOCK
BLOCK	OffShoulderShelley	0
ENDBLOCK
BLOCK	OffShoulderShirred	0
ENDBLOCK
BLOCK	OffShoulderSideDrape	0
ENDBLOCK
BLOCK	OffShoulderSng	0
ENDBLOCK
BLOCK	OffShoulderSngAsian	0
ENDBLOCK
BLOCK	OffShoulderSngBAsian	0
ENDBLOCK
BLOCK	OffShoulderSngBBand	0
ENDBLOCK
BLOCK	OffShoulderSngBBell	0
ENDBLOCK
BLOCK	OffShoulderSngBBertha	0
ENDBLOCK
BLOCK	OffShoulderSngBBoat	0
ENDBLOCK
BLOCK	OffShoulderSngBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderSngBCapelet	0
ENDBLOCK
BLOCK	OffShoulderSngBCardigan	0
ENDBLOCK
BLOCK	OffShoulderSngBCowl	0
ENDBLOCK
BLOCK	OffShoulderSngBCrew	0
ENDBLOCK
BLOCK	OffShoulderSngBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderSngBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderSngBDarted	0
ENDBLOCK
BLOCK	OffShoulderSngBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderSngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSngBDiamond	0
ENDBLOCK
BLOCK	OffShoulderSngBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderSngBDraped	0
ENDBLOCK
BLOCK	OffShoulderSngBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderSngBFlat	0
ENDBLOCK
BLOCK	OffShoulderSngBFlounce	0
ENDBLOCK
BLOCK	OffShoulderSngBFunnel	0
ENDBLOCK
BLOCK	OffShoulderSngBGathered	0
ENDBLOCK
BLOCK	OffShoulderSngBHeart	0
ENDBLOCK
BLOCK	OffShoulderSngBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderSngBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderSngBJewel	0
ENDBLOCK
BLOCK	OffShoulderSngBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderSngBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSngBLapel	0
ENDBLOCK
BLOCK	OffShoulderSngBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderSngBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderSngBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderSngBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderSngBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderSngBOval	0
ENDBLOCK
BLOCK	OffShoulderSngBPetal	0
ENDBLOCK
BLOCK	OffShoulderSngBPleated	0
ENDBLOCK
BLOCK	OffShoulderSngBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderSngBPlunge	0
ENDBLOCK
BLOCK	OffShoulderSngBPointed	0
ENDBLOCK
BLOCK	OffShoulderSngBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSngBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderSngBRibbing	0
ENDBLOCK
BLOCK	OffShoulderSngBRound	0
ENDBLOCK
BLOCK	OffShoulderSngBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderSngBRuffle	0
ENDBLOCK
BLOCK	OffShoulderSngBSabrina	0
ENDBLOCK
BLOCK	OffShoulderSngBSailor	0
ENDBLOCK
BLOCK	OffShoulderSngBSally	0
ENDBLOCK
BLOCK	OffShoulderSngBScalloped	0
ENDBLOCK
BLOCK	OffShoulderSngBScoop	0
ENDBLOCK
BLOCK	OffShoulderSngBShawl	0
ENDBLOCK
BLOCK	OffShoulderSngBShelley	0
ENDBLOCK
BLOCK	OffShoulderSngBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderSngBShirred	0
ENDBLOCK
BLOCK	OffShoulderSngBSportHood	0
ENDBLOCK
BLOCK	OffShoulderSngBSquare	0
ENDBLOCK
BLOCK	OffShoulderSngBStand	0
ENDBLOCK
BLOCK	OffShoulderSngBStar	0
ENDBLOCK
BLOCK	OffShoulderSngBStepped	0
ENDBLOCK
BLOCK	OffShoulderSngBStraight	0
ENDBLOCK
BLOCK	OffShoulderSngBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderSngBSurplice	0
ENDBLOCK
BLOCK	OffShoulderSngBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSngBTaj	0
ENDBLOCK
BLOCK	OffShoulderSngBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderSngBTriangle	0
ENDBLOCK
BLOCK	OffShoulderSngBTunic	0
ENDBLOCK
BLOCK	OffShoulderSngBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderSngBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderSngBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderSngBVictorian	0
ENDBLOCK
BLOCK	OffShoulderSngBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderSngBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderSngBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderSngBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderSngBand	0
ENDBLOCK
BLOCK	OffShoulderSngBell	0
ENDBLOCK
BLOCK	OffShoulderSngBoat	0
ENDBLOCK
BLOCK	OffShoulderSngBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderSngCardigan	0
ENDBLOCK
BLOCK	OffShoulderSngCowl	0
ENDBLOCK
BLOCK	OffShoulderSngCrew	0
ENDBLOCK
BLOCK	OffShoulderSngCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderSngCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderSngDiagonal	0
ENDBLOCK
BLOCK	OffShoulderSngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSngDiamond	0
ENDBLOCK
BLOCK	OffShoulderSngDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderSngDraped	0
ENDBLOCK
BLOCK	OffShoulderSngEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderSngFunnel	0
ENDBLOCK
BLOCK	OffShoulderSngGathered	0
ENDBLOCK
BLOCK	OffShoulderSngHeart	0
ENDBLOCK
BLOCK	OffShoulderSngHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderSngInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderSngJewel	0
ENDBLOCK
BLOCK	OffShoulderSngJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderSngKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSngLapel	0
ENDBLOCK
BLOCK	OffShoulderSngNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderSngNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderSngNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderSngOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderSngOval	0
ENDBLOCK
BLOCK	OffShoulderSngPetal	0
ENDBLOCK
BLOCK	OffShoulderSngPleated	0
ENDBLOCK
BLOCK	OffShoulderSngPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderSngPlunge	0
ENDBLOCK
BLOCK	OffShoulderSngPointed	0
ENDBLOCK
BLOCK	OffShoulderSngPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSngPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderSngRacingBack	0
ENDBLOCK
BLOCK	OffShoulderSngRound	0
ENDBLOCK
BLOCK	OffShoulderSngRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderSngSabrina	0
ENDBLOCK
BLOCK	OffShoulderSngSally	0
ENDBLOCK
BLOCK	OffShoulderSngScalloped	0
ENDBLOCK
BLOCK	OffShoulderSngScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderSngScoop	0
ENDBLOCK
BLOCK	OffShoulderSngShawl	0
ENDBLOCK
BLOCK	OffShoulderSngShelley	0
ENDBLOCK
BLOCK	OffShoulderSngShirred	0
ENDBLOCK
BLOCK	OffShoulderSngSideDrape	0
ENDBLOCK
BLOCK	OffShoulderSngSquare	0
ENDBLOCK
BLOCK	OffShoulderSngStar	0
ENDBLOCK
BLOCK	OffShoulderSngStepped	0
ENDBLOCK
BLOCK	OffShoulderSngStraight	0
ENDBLOCK
BLOCK	OffShoulderSngStraightVee	0
ENDBLOCK
BLOCK	OffShoulderSngSurplice	0
ENDBLOCK
BLOCK	OffShoulderSngSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderSngSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSngTaj	0
ENDBLOCK
BLOCK	OffShoulderSngTeardrop	0
ENDBLOCK
BLOCK	OffShoulderSngTriangle	0
ENDBLOCK
BLOCK	OffShoulderSngTunic	0
ENDBLOCK
BLOCK	OffShoulderSngVNeck	0
ENDBLOCK
BLOCK	OffShoulderSngVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderSngVeeFront	0
ENDBLOCK
BLOCK	OffShoulderSngVictorian	0
ENDBLOCK
BLOCK	OffShoulderSquare	0
ENDBLOCK
BLOCK	OffShoulderStar	0
ENDBLOCK
BLOCK	OffShoulderStepped	0
ENDBLOCK
BLOCK	OffShoulderStraight	0
ENDBLOCK
BLOCK	OffShoulderStraightVee	0
ENDBLOCK
BLOCK	OffShoulderSurplice	0
ENDBLOCK
BLOCK	OffShoulderSurpliceAsian	0
ENDBLOCK
BLOCK	OffShoulderSurpliceBand	0
ENDBLOCK
BLOCK	OffShoulderSurpliceBell	0
ENDBLOCK
BLOCK	OffShoulderSurpliceBoat	0
ENDBLOCK
BLOCK	OffShoulderSurpliceBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderSurpliceCardigan	0
ENDBLOCK
BLOCK	OffShoulderSurpliceCowl	0
ENDBLOCK
BLOCK	OffShoulderSurpliceCrew	0
ENDBLOCK
BLOCK	OffShoulderSurpliceCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderSurpliceCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderSurpliceDiagonal	0
ENDBLOCK
BLOCK	OffShoulderSurpliceDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSurpliceDiamond	0
ENDBLOCK
BLOCK	OffShoulderSurpliceDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderSurpliceDraped	0
ENDBLOCK
BLOCK	OffShoulderSurpliceEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderSurpliceFunnel	0
ENDBLOCK
BLOCK	OffShoulderSurpliceGathered	0
ENDBLOCK
BLOCK	OffShoulderSurpliceHeart	0
ENDBLOCK
BLOCK	OffShoulderSurpliceHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderSurpliceInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderSurpliceJewel	0
ENDBLOCK
BLOCK	OffShoulderSurpliceJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderSurpliceKeyhole	0
ENDBLOCK
BLOCK	OffShoulderSurpliceLapel	0
ENDBLOCK
BLOCK	OffShoulderSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderSurpliceNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderSurpliceNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderSurpliceNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderSurpliceOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderSurpliceOval	0
ENDBLOCK
BLOCK	OffShoulderSurplicePetal	0
ENDBLOCK
BLOCK	OffShoulderSurplicePleated	0
ENDBLOCK
BLOCK	OffShoulderSurplicePleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderSurplicePlunge	0
ENDBLOCK
BLOCK	OffShoulderSurplicePointed	0
ENDBLOCK
BLOCK	OffShoulderSurplicePointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSurplicePointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderSurpliceRound	0
ENDBLOCK
BLOCK	OffShoulderSurpliceRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSabrina	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSally	0
ENDBLOCK
BLOCK	OffShoulderSurpliceScalloped	0
ENDBLOCK
BLOCK	OffShoulderSurpliceScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderSurpliceScoop	0
ENDBLOCK
BLOCK	OffShoulderSurpliceShawl	0
ENDBLOCK
BLOCK	OffShoulderSurpliceShelley	0
ENDBLOCK
BLOCK	OffShoulderSurpliceShirred	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSquare	0
ENDBLOCK
BLOCK	OffShoulderSurpliceStar	0
ENDBLOCK
BLOCK	OffShoulderSurpliceStepped	0
ENDBLOCK
BLOCK	OffShoulderSurpliceStraight	0
ENDBLOCK
BLOCK	OffShoulderSurpliceStraightVee	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSurplice	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderSurpliceSweetheart	0
ENDBLOCK
BLOCK	OffShoulderSurpliceTaj	0
ENDBLOCK
BLOCK	OffShoulderSurpliceTeardrop	0
ENDBLOCK
BLOCK	OffShoulderSurpliceTriangle	0
ENDBLOCK
BLOCK	OffShoulderSurpliceTunic	0
ENDBLOCK
BLOCK	OffShoulderSurpliceVNeck	0
ENDBLOCK
BLOCK	OffShoulderSurpliceVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderSurpliceVeeFront	0
ENDBLOCK
BLOCK	OffShoulderSurpliceVictorian	0
ENDBLOCK
BLOCK	OffShoulderSweetheart	0
ENDBLOCK
BLOCK	OffShoulderTaj	0
ENDBLOCK
BLOCK	OffShoulderTeardrop	0
ENDBLOCK
BLOCK	OffShoulderTriangle	0
ENDBLOCK
BLOCK	OffShoulderTunic	0
ENDBLOCK
BLOCK	OffShoulderVNeck	0
ENDBLOCK
BLOCK	OffShoulderVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderVeeFront	0
ENDBLOCK
BLOCK	OffShoulderVictorian	0
ENDBLOCK
BLOCK	OffShoulderZip	0
ENDBLOCK
BLOCK	OffShoulderZipAsian	0
ENDBLOCK
BLOCK	OffShoulderZipBAsian	0
ENDBLOCK
BLOCK	OffShoulderZipBBand	0
ENDBLOCK
BLOCK	OffShoulderZipBBell	0
ENDBLOCK
BLOCK	OffShoulderZipBBertha	0
ENDBLOCK
BLOCK	OffShoulderZipBBoat	0
ENDBLOCK
BLOCK	OffShoulderZipBBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderZipBCapelet	0
ENDBLOCK
BLOCK	OffShoulderZipBCardigan	0
ENDBLOCK
BLOCK	OffShoulderZipBCowl	0
ENDBLOCK
BLOCK	OffShoulderZipBCrew	0
ENDBLOCK
BLOCK	OffShoulderZipBCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderZipBCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderZipBDarted	0
ENDBLOCK
BLOCK	OffShoulderZipBDiagonal	0
ENDBLOCK
BLOCK	OffShoulderZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderZipBDiamond	0
ENDBLOCK
BLOCK	OffShoulderZipBDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderZipBDraped	0
ENDBLOCK
BLOCK	OffShoulderZipBFittedHood	0
ENDBLOCK
BLOCK	OffShoulderZipBFlat	0
ENDBLOCK
BLOCK	OffShoulderZipBFlounce	0
ENDBLOCK
BLOCK	OffShoulderZipBFunnel	0
ENDBLOCK
BLOCK	OffShoulderZipBGathered	0
ENDBLOCK
BLOCK	OffShoulderZipBHeart	0
ENDBLOCK
BLOCK	OffShoulderZipBHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderZipBInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderZipBJewel	0
ENDBLOCK
BLOCK	OffShoulderZipBJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderZipBKeyhole	0
ENDBLOCK
BLOCK	OffShoulderZipBLapel	0
ENDBLOCK
BLOCK	OffShoulderZipBLooseHood	0
ENDBLOCK
BLOCK	OffShoulderZipBNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderZipBNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderZipBNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderZipBOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderZipBOval	0
ENDBLOCK
BLOCK	OffShoulderZipBPetal	0
ENDBLOCK
BLOCK	OffShoulderZipBPleated	0
ENDBLOCK
BLOCK	OffShoulderZipBPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderZipBPlunge	0
ENDBLOCK
BLOCK	OffShoulderZipBPointed	0
ENDBLOCK
BLOCK	OffShoulderZipBPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderZipBPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderZipBRibbing	0
ENDBLOCK
BLOCK	OffShoulderZipBRound	0
ENDBLOCK
BLOCK	OffShoulderZipBRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderZipBRuffle	0
ENDBLOCK
BLOCK	OffShoulderZipBSabrina	0
ENDBLOCK
BLOCK	OffShoulderZipBSailor	0
ENDBLOCK
BLOCK	OffShoulderZipBSally	0
ENDBLOCK
BLOCK	OffShoulderZipBScalloped	0
ENDBLOCK
BLOCK	OffShoulderZipBScoop	0
ENDBLOCK
BLOCK	OffShoulderZipBShawl	0
ENDBLOCK
BLOCK	OffShoulderZipBShelley	0
ENDBLOCK
BLOCK	OffShoulderZipBShelleyNeck	0
ENDBLOCK
BLOCK	OffShoulderZipBShirred	0
ENDBLOCK
BLOCK	OffShoulderZipBSportHood	0
ENDBLOCK
BLOCK	OffShoulderZipBSquare	0
ENDBLOCK
BLOCK	OffShoulderZipBStand	0
ENDBLOCK
BLOCK	OffShoulderZipBStar	0
ENDBLOCK
BLOCK	OffShoulderZipBStepped	0
ENDBLOCK
BLOCK	OffShoulderZipBStraight	0
ENDBLOCK
BLOCK	OffShoulderZipBStraightVee	0
ENDBLOCK
BLOCK	OffShoulderZipBSurplice	0
ENDBLOCK
BLOCK	OffShoulderZipBSweetheart	0
ENDBLOCK
BLOCK	OffShoulderZipBTaj	0
ENDBLOCK
BLOCK	OffShoulderZipBTeardrop	0
ENDBLOCK
BLOCK	OffShoulderZipBTriangle	0
ENDBLOCK
BLOCK	OffShoulderZipBTunic	0
ENDBLOCK
BLOCK	OffShoulderZipBTurtleNeck	0
ENDBLOCK
BLOCK	OffShoulderZipBVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderZipBVeeFront	0
ENDBLOCK
BLOCK	OffShoulderZipBVictorian	0
ENDBLOCK
BLOCK	OffShoulderZipBackHenleyJewel	0
ENDBLOCK
BLOCK	OffShoulderZipBackHenleyScoop	0
ENDBLOCK
BLOCK	OffShoulderZipBackHenleyVee	0
ENDBLOCK
BLOCK	OffShoulderZipBackRibbing	0
ENDBLOCK
BLOCK	OffShoulderZipBand	0
ENDBLOCK
BLOCK	OffShoulderZipBell	0
ENDBLOCK
BLOCK	OffShoulderZipBoat	0
ENDBLOCK
BLOCK	OffShoulderZipBuiltUp	0
ENDBLOCK
BLOCK	OffShoulderZipCardigan	0
ENDBLOCK
BLOCK	OffShoulderZipCowl	0
ENDBLOCK
BLOCK	OffShoulderZipCrew	0
ENDBLOCK
BLOCK	OffShoulderZipCurvedShelley	0
ENDBLOCK
BLOCK	OffShoulderZipCurvedVee	0
ENDBLOCK
BLOCK	OffShoulderZipDiagonal	0
ENDBLOCK
BLOCK	OffShoulderZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OffShoulderZipDiamond	0
ENDBLOCK
BLOCK	OffShoulderZipDoublePointed	0
ENDBLOCK
BLOCK	OffShoulderZipDraped	0
ENDBLOCK
BLOCK	OffShoulderZipEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderZipFunnel	0
ENDBLOCK
BLOCK	OffShoulderZipGathered	0
ENDBLOCK
BLOCK	OffShoulderZipHeart	0
ENDBLOCK
BLOCK	OffShoulderZipHorseshoe	0
ENDBLOCK
BLOCK	OffShoulderZipInvertedTriangle	0
ENDBLOCK
BLOCK	OffShoulderZipJewel	0
ENDBLOCK
BLOCK	OffShoulderZipJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderZipKeyhole	0
ENDBLOCK
BLOCK	OffShoulderZipLapel	0
ENDBLOCK
BLOCK	OffShoulderZipNotchedScoop	0
ENDBLOCK
BLOCK	OffShoulderZipNotchedSquare	0
ENDBLOCK
BLOCK	OffShoulderZipNotchedVee	0
ENDBLOCK
BLOCK	OffShoulderZipOpenSquare	0
ENDBLOCK
BLOCK	OffShoulderZipOval	0
ENDBLOCK
BLOCK	OffShoulderZipPetal	0
ENDBLOCK
BLOCK	OffShoulderZipPleated	0
ENDBLOCK
BLOCK	OffShoulderZipPleatedCowl	0
ENDBLOCK
BLOCK	OffShoulderZipPlunge	0
ENDBLOCK
BLOCK	OffShoulderZipPointed	0
ENDBLOCK
BLOCK	OffShoulderZipPointedSweetheart	0
ENDBLOCK
BLOCK	OffShoulderZipPointedUpVee	0
ENDBLOCK
BLOCK	OffShoulderZipRacingBack	0
ENDBLOCK
BLOCK	OffShoulderZipRound	0
ENDBLOCK
BLOCK	OffShoulderZipRoundedSquare	0
ENDBLOCK
BLOCK	OffShoulderZipSabrina	0
ENDBLOCK
BLOCK	OffShoulderZipSally	0
ENDBLOCK
BLOCK	OffShoulderZipScalloped	0
ENDBLOCK
BLOCK	OffShoulderZipScallopedNeck	0
ENDBLOCK
BLOCK	OffShoulderZipScoop	0
ENDBLOCK
BLOCK	OffShoulderZipShawl	0
ENDBLOCK
BLOCK	OffShoulderZipShelley	0
ENDBLOCK
BLOCK	OffShoulderZipShirred	0
ENDBLOCK
BLOCK	OffShoulderZipShort	0
ENDBLOCK
BLOCK	OffShoulderZipSideDrape	0
ENDBLOCK
BLOCK	OffShoulderZipSquare	0
ENDBLOCK
BLOCK	OffShoulderZipStar	0
ENDBLOCK
BLOCK	OffShoulderZipStepped	0
ENDBLOCK
BLOCK	OffShoulderZipStraight	0
ENDBLOCK
BLOCK	OffShoulderZipStraightVee	0
ENDBLOCK
BLOCK	OffShoulderZipSurplice	0
ENDBLOCK
BLOCK	OffShoulderZipSurpliceNeck	0
ENDBLOCK
BLOCK	OffShoulderZipSweetheart	0
ENDBLOCK
BLOCK	OffShoulderZipTaj	0
ENDBLOCK
BLOCK	OffShoulderZipTeardrop	0
ENDBLOCK
BLOCK	OffShoulderZipTriangle	0
ENDBLOCK
BLOCK	OffShoulderZipTunic	0
ENDBLOCK
BLOCK	OffShoulderZipVNeck	0
ENDBLOCK
BLOCK	OffShoulderZipVeeBoat	0
ENDBLOCK
BLOCK	OffShoulderZipVeeFront	0
ENDBLOCK
BLOCK	OffShoulderZipVictorian	0
ENDBLOCK
BLOCK	Open	0
ENDBLOCK
BLOCK	OpenAnkle	0
ENDBLOCK
BLOCK	OpenAsian	0
ENDBLOCK
BLOCK	OpenBAsian	0
ENDBLOCK
BLOCK	OpenBBand	0
ENDBLOCK
BLOCK	OpenBBell	0
ENDBLOCK
BLOCK	OpenBBertha	0
ENDBLOCK
BLOCK	OpenBBoat	0
ENDBLOCK
BLOCK	OpenBBuiltUp	0
ENDBLOCK
BLOCK	OpenBCapelet	0
ENDBLOCK
BLOCK	OpenBCardigan	0
ENDBLOCK
BLOCK	OpenBCowl	0
ENDBLOCK
BLOCK	OpenBCrew	0
ENDBLOCK
BLOCK	OpenBCurvedShelley	0
ENDBLOCK
BLOCK	OpenBCurvedVee	0
ENDBLOCK
BLOCK	OpenBDarted	0
ENDBLOCK
BLOCK	OpenBDiagonal	0
ENDBLOCK
BLOCK	OpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OpenBDiamond	0
ENDBLOCK
BLOCK	OpenBDoublePointed	0
ENDBLOCK
BLOCK	OpenBDraped	0
ENDBLOCK
BLOCK	OpenBFittedHood	0
ENDBLOCK
BLOCK	OpenBFlat	0
ENDBLOCK
BLOCK	OpenBFlounce	0
ENDBLOCK
BLOCK	OpenBFunnel	0
ENDBLOCK
BLOCK	OpenBGathered	0
ENDBLOCK
BLOCK	OpenBHeart	0
ENDBLOCK
BLOCK	OpenBHorseshoe	0
ENDBLOCK
BLOCK	OpenBInvertedTriangle	0
ENDBLOCK
BLOCK	OpenBJewel	0
ENDBLOCK
BLOCK	OpenBJeweledVee	0
ENDBLOCK
BLOCK	OpenBKeyhole	0
ENDBLOCK
BLOCK	OpenBLapel	0
ENDBLOCK
BLOCK	OpenBLooseHood	0
ENDBLOCK
BLOCK	OpenBNotchedScoop	0
ENDBLOCK
BLOCK	OpenBNotchedSquare	0
ENDBLOCK
BLOCK	OpenBNotchedVee	0
ENDBLOCK
BLOCK	OpenBOpenSquare	0
ENDBLOCK
BLOCK	OpenBOval	0
ENDBLOCK
BLOCK	OpenBPetal	0
ENDBLOCK
BLOCK	OpenBPleated	0
ENDBLOCK
BLOCK	OpenBPleatedCowl	0
ENDBLOCK
BLOCK	OpenBPlunge	0
ENDBLOCK
BLOCK	OpenBPointed	0
ENDBLOCK
BLOCK	OpenBPointedSweetheart	0
ENDBLOCK
BLOCK	OpenBPointedUpVee	0
ENDBLOCK
BLOCK	OpenBRibbing	0
ENDBLOCK
BLOCK	OpenBRound	0
ENDBLOCK
BLOCK	OpenBRoundedSquare	0
ENDBLOCK
BLOCK	OpenBRuffle	0
ENDBLOCK
BLOCK	OpenBSabrina	0
ENDBLOCK
BLOCK	OpenBSailor	0
ENDBLOCK
BLOCK	OpenBSally	0
ENDBLOCK
BLOCK	OpenBScalloped	0
ENDBLOCK
BLOCK	OpenBScoop	0
ENDBLOCK
BLOCK	OpenBShawl	0
ENDBLOCK
BLOCK	OpenBShelley	0
ENDBLOCK
BLOCK	OpenBShelleyNeck	0
ENDBLOCK
BLOCK	OpenBShirred	0
ENDBLOCK
BLOCK	OpenBSportHood	0
ENDBLOCK
BLOCK	OpenBSquare	0
ENDBLOCK
BLOCK	OpenBStand	0
ENDBLOCK
BLOCK	OpenBStar	0
ENDBLOCK
BLOCK	OpenBStepped	0
ENDBLOCK
BLOCK	OpenBStraight	0
ENDBLOCK
BLOCK	OpenBStraightVee	0
ENDBLOCK
BLOCK	OpenBSurplice	0
ENDBLOCK
BLOCK	OpenBSweetheart	0
ENDBLOCK
BLOCK	OpenBTaj	0
ENDBLOCK
BLOCK	OpenBTeardrop	0
ENDBLOCK
BLOCK	OpenBTriangle	0
ENDBLOCK
BLOCK	OpenBTunic	0
ENDBLOCK
BLOCK	OpenBTurtleNeck	0
ENDBLOCK
BLOCK	OpenBVeeBoat	0
ENDBLOCK
BLOCK	OpenBVeeFront	0
ENDBLOCK
BLOCK	OpenBVictorian	0
ENDBLOCK
BLOCK	OpenBackHenleyJewel	0
ENDBLOCK
BLOCK	OpenBackHenleyScoop	0
ENDBLOCK
BLOCK	OpenBackHenleyVee	0
ENDBLOCK
BLOCK	OpenBackRibbing	0
ENDBLOCK
BLOCK	OpenBand	0
ENDBLOCK
BLOCK	OpenBell	0
ENDBLOCK
BLOCK	OpenBermuda	0
ENDBLOCK
BLOCK	OpenBoat	0
ENDBLOCK
BLOCK	OpenBuiltUp	0
ENDBLOCK
BLOCK	OpenCapri	0
ENDBLOCK
BLOCK	OpenCardigan	0
ENDBLOCK
BLOCK	OpenCowl	0
ENDBLOCK
BLOCK	OpenCrew	0
ENDBLOCK
BLOCK	OpenCurvedShelley	0
ENDBLOCK
BLOCK	OpenCurvedVee	0
ENDBLOCK
BLOCK	OpenDiagonal	0
ENDBLOCK
BLOCK	OpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	OpenDiamond	0
ENDBLOCK
BLOCK	OpenDoublePointed	0
ENDBLOCK
BLOCK	OpenDraped	0
ENDBLOCK
BLOCK	OpenEmpire	0
ENDBLOCK
BLOCK	OpenFunnel	0
ENDBLOCK
BLOCK	OpenGathered	0
ENDBLOCK
BLOCK	OpenHeart	0
ENDBLOCK
BLOCK	OpenHipDepth	0
ENDBLOCK
BLOCK	OpenHorseshoe	0
ENDBLOCK
BLOCK	OpenInvertedTriangle	0
ENDBLOCK
BLOCK	OpenJewel	0
ENDBLOCK
BLOCK	OpenJeweledVee	0
ENDBLOCK
BLOCK	OpenJumpsuit	0
ENDBLOCK
BLOCK	OpenKeyhole	0
ENDBLOCK
BLOCK	OpenKnee	0
ENDBLOCK
BLOCK	OpenLapel	0
ENDBLOCK
BLOCK	OpenLong	0
ENDBLOCK
BLOCK	OpenNotchedScoop	0
ENDBLOCK
BLOCK	OpenNotchedSquare	0
ENDBLOCK
BLOCK	OpenNotchedVee	0
ENDBLOCK
BLOCK	OpenOpenSquare	0
ENDBLOCK
BLOCK	OpenOval	0
ENDBLOCK
BLOCK	OpenPetal	0
ENDBLOCK
BLOCK	OpenPleated	0
ENDBLOCK
BLOCK	OpenPleatedCowl	0
ENDBLOCK
BLOCK	OpenPlunge	0
ENDBLOCK
BLOCK	OpenPointed	0
ENDBLOCK
BLOCK	OpenPointedSweetheart	0
ENDBLOCK
BLOCK	OpenPointedUpVee	0
ENDBLOCK
BLOCK	OpenRacingBack	0
ENDBLOCK
BLOCK	OpenRound	0
ENDBLOCK
BLOCK	OpenRoundedSquare	0
ENDBLOCK
BLOCK	OpenSabrina	0
ENDBLOCK
BLOCK	OpenSally	0
ENDBLOCK
BLOCK	OpenScalloped	0
ENDBLOCK
BLOCK	OpenScallopedNeck	0
ENDBLOCK
BLOCK	OpenScoop	0
ENDBLOCK
BLOCK	OpenShawl	0
ENDBLOCK
BLOCK	OpenShelley	0
ENDBLOCK
BLOCK	OpenShirred	0
ENDBLOCK
BLOCK	OpenShort	0
ENDBLOCK
BLOCK	OpenShorts	0
ENDBLOCK
BLOCK	OpenSideDrape	0
ENDBLOCK
BLOCK	OpenSquare	0
ENDBLOCK
BLOCK	OpenSquareEmpire	0
ENDBLOCK
BLOCK	OpenSquareJumpsuit	0
ENDBLOCK
BLOCK	OpenSquareKnee	0
ENDBLOCK
BLOCK	OpenSquareLong	0
ENDBLOCK
BLOCK	OpenSquareShort	0
ENDBLOCK
BLOCK	OpenSquareWaist	0
ENDBLOCK
BLOCK	OpenStar	0
ENDBLOCK
BLOCK	OpenStepped	0
ENDBLOCK
BLOCK	OpenStraight	0
ENDBLOCK
BLOCK	OpenStraightVee	0
ENDBLOCK
BLOCK	OpenSurplice	0
ENDBLOCK
BLOCK	OpenSweetheart	0
ENDBLOCK
BLOCK	OpenTaj	0
ENDBLOCK
BLOCK	OpenTeardrop	0
ENDBLOCK
BLOCK	OpenTriangle	0
ENDBLOCK
BLOCK	OpenTunic	0
ENDBLOCK
BLOCK	OpenVNeck	0
ENDBLOCK
BLOCK	OpenVeeBoat	0
ENDBLOCK
BLOCK	OpenVeeFront	0
ENDBLOCK
BLOCK	OpenVictorian	0
ENDBLOCK
BLOCK	Oval	0
ENDBLOCK
BLOCK	OvalEmpire	0
ENDBLOCK
BLOCK	OvalJumpsuit	0
ENDBLOCK
BLOCK	OvalKnee	0
ENDBLOCK
BLOCK	OvalLong	0
ENDBLOCK
BLOCK	OvalShort	0
ENDBLOCK
BLOCK	OvalWaist	0
ENDBLOCK
BLOCK	PantCrotch	0
ENDBLOCK
BLOCK	Petal	0
ENDBLOCK
BLOCK	PetalEmpire	0
ENDBLOCK
BLOCK	PetalJumpsuit	0
ENDBLOCK
BLOCK	PetalKnee	0
ENDBLOCK
BLOCK	PetalLong	0
ENDBLOCK
BLOCK	PetalShort	0
ENDBLOCK
BLOCK	PetalWaist	0
ENDBLOCK
BLOCK	Pleated	0
ENDBLOCK
BLOCK	PleatedCowl	0
ENDBLOCK
BLOCK	PleatedCowlEmpire	0
ENDBLOCK
BLOCK	PleatedCowlJumpsuit	0
ENDBLOCK
BLOCK	PleatedCowlKnee	0
ENDBLOCK
BLOCK	PleatedCowlLong	0
ENDBLOCK
BLOCK	PleatedCowlShort	0
ENDBLOCK
BLOCK	PleatedCowlWaist	0
ENDBLOCK
BLOCK	PleatedEmpire	0
ENDBLOCK
BLOCK	PleatedJumpsuit	0
ENDBLOCK
BLOCK	PleatedKnee	0
ENDBLOCK
BLOCK	PleatedLong	0
ENDBLOCK
BLOCK	PleatedShort	0
ENDBLOCK
BLOCK	PleatedWaist	0
ENDBLOCK
BLOCK	Plunge	0
ENDBLOCK
BLOCK	PlungeEmpire	0
ENDBLOCK
BLOCK	PlungeJumpsuit	0
ENDBLOCK
BLOCK	PlungeKnee	0
ENDBLOCK
BLOCK	PlungeLong	0
ENDBLOCK
BLOCK	PlungeShort	0
ENDBLOCK
BLOCK	PlungeWaist	0
ENDBLOCK
BLOCK	Pointed	0
ENDBLOCK
BLOCK	PointedEmpire	0
ENDBLOCK
BLOCK	PointedJumpsuit	0
ENDBLOCK
BLOCK	PointedKnee	0
ENDBLOCK
BLOCK	PointedLong	0
ENDBLOCK
BLOCK	PointedShort	0
ENDBLOCK
BLOCK	PointedSweetheart	0
ENDBLOCK
BLOCK	PointedSweetheartEmpire	0
ENDBLOCK
BLOCK	PointedSweetheartJumpsuit	0
ENDBLOCK
BLOCK	PointedSweetheartKnee	0
ENDBLOCK
BLOCK	PointedSweetheartLong	0
ENDBLOCK
BLOCK	PointedSweetheartShort	0
ENDBLOCK
BLOCK	PointedSweetheartWaist	0
ENDBLOCK
BLOCK	PointedUpVee	0
ENDBLOCK
BLOCK	PointedUpVeeEmpire	0
ENDBLOCK
BLOCK	PointedUpVeeJumpsuit	0
ENDBLOCK
BLOCK	PointedUpVeeKnee	0
ENDBLOCK
BLOCK	PointedUpVeeLong	0
ENDBLOCK
BLOCK	PointedUpVeeShort	0
ENDBLOCK
BLOCK	PointedUpVeeWaist	0
ENDBLOCK
BLOCK	PointedWaist	0
ENDBLOCK
BLOCK	RacingBack	0
ENDBLOCK
BLOCK	Round	0
ENDBLOCK
BLOCK	RoundEmpire	0
ENDBLOCK
BLOCK	RoundJumpsuit	0
ENDBLOCK
BLOCK	RoundKnee	0
ENDBLOCK
BLOCK	RoundLong	0
ENDBLOCK
BLOCK	RoundShort	0
ENDBLOCK
BLOCK	RoundWaist	0
ENDBLOCK
BLOCK	RoundedSquare	0
ENDBLOCK
BLOCK	RoundedSquareEmpire	0
ENDBLOCK
BLOCK	RoundedSquareJumpsuit	0
ENDBLOCK
BLOCK	RoundedSquareKnee	0
ENDBLOCK
BLOCK	RoundedSquareLong	0
ENDBLOCK
BLOCK	RoundedSquareShort	0
ENDBLOCK
BLOCK	RoundedSquareWaist	0
ENDBLOCK
BLOCK	Sabrina	0
ENDBLOCK
BLOCK	SabrinaEmpire	0
ENDBLOCK
BLOCK	SabrinaJumpsuit	0
ENDBLOCK
BLOCK	SabrinaKnee	0
ENDBLOCK
BLOCK	SabrinaLong	0
ENDBLOCK
BLOCK	SabrinaShort	0
ENDBLOCK
BLOCK	SabrinaWaist	0
ENDBLOCK
BLOCK	Sally	0
ENDBLOCK
BLOCK	SallyEmpire	0
ENDBLOCK
BLOCK	SallyJumpsuit	0
ENDBLOCK
BLOCK	SallyKnee	0
ENDBLOCK
BLOCK	SallyLong	0
ENDBLOCK
BLOCK	SallyShort	0
ENDBLOCK
BLOCK	SallyWaist	0
ENDBLOCK
BLOCK	SariBButton	0
ENDBLOCK
BLOCK	Scalloped	0
ENDBLOCK
BLOCK	ScallopedEmpire	0
ENDBLOCK
BLOCK	ScallopedJumpsuit	0
ENDBLOCK
BLOCK	ScallopedKnee	0
ENDBLOCK
BLOCK	ScallopedLong	0
ENDBLOCK
BLOCK	ScallopedNeck	0
ENDBLOCK
BLOCK	ScallopedNeckEmpire	0
ENDBLOCK
BLOCK	ScallopedNeckJumpsuit	0
ENDBLOCK
BLOCK	ScallopedNeckKnee	0
ENDBLOCK
BLOCK	ScallopedNeckLong	0
ENDBLOCK
BLOCK	ScallopedNeckShort	0
ENDBLOCK
BLOCK	ScallopedNeckWaist	0
ENDBLOCK
BLOCK	ScallopedShort	0
ENDBLOCK
BLOCK	ScallopedWaist	0
ENDBLOCK
BLOCK	Scoop	0
ENDBLOCK
BLOCK	ScoopEmpire	0
ENDBLOCK
BLOCK	ScoopJumpsuit	0
ENDBLOCK
BLOCK	ScoopKnee	0
ENDBLOCK
BLOCK	ScoopLong	0
ENDBLOCK
BLOCK	ScoopShort	0
ENDBLOCK
BLOCK	ScoopWaist	0
ENDBLOCK
BLOCK	Shawl	0
ENDBLOCK
BLOCK	ShawlEmpire	0
ENDBLOCK
BLOCK	ShawlJumpsuit	0
ENDBLOCK
BLOCK	ShawlKnee	0
ENDBLOCK
BLOCK	ShawlLong	0
ENDBLOCK
BLOCK	ShawlShort	0
ENDBLOCK
BLOCK	ShawlWaist	0
ENDBLOCK
BLOCK	Shelley	0
ENDBLOCK
BLOCK	ShelleyEmpire	0
ENDBLOCK
BLOCK	ShelleyJumpsuit	0
ENDBLOCK
BLOCK	ShelleyKnee	0
ENDBLOCK
BLOCK	ShelleyLong	0
ENDBLOCK
BLOCK	ShelleyShort	0
ENDBLOCK
BLOCK	ShelleyWaist	0
ENDBLOCK
BLOCK	Shirred	0
ENDBLOCK
BLOCK	ShirredEmpire	0
ENDBLOCK
BLOCK	ShirredJumpsuit	0
ENDBLOCK
BLOCK	ShirredKnee	0
ENDBLOCK
BLOCK	ShirredLong	0
ENDBLOCK
BLOCK	ShirredShort	0
ENDBLOCK
BLOCK	ShirredWaist	0
ENDBLOCK
BLOCK	Short	0
ENDBLOCK
BLOCK	Shorts	0
ENDBLOCK
BLOCK	SideDrape	0
ENDBLOCK
BLOCK	Sng	0
ENDBLOCK
BLOCK	SngAnkle	0
ENDBLOCK
BLOCK	SngAsian	0
ENDBLOCK
BLOCK	SngBAsian	0
ENDBLOCK
BLOCK	SngBBand	0
ENDBLOCK
BLOCK	SngBBell	0
ENDBLOCK
BLOCK	SngBBertha	0
ENDBLOCK
BLOCK	SngBBoat	0
ENDBLOCK
BLOCK	SngBBuiltUp	0
ENDBLOCK
BLOCK	SngBCapelet	0
ENDBLOCK
BLOCK	SngBCardigan	0
ENDBLOCK
BLOCK	SngBCowl	0
ENDBLOCK
BLOCK	SngBCrew	0
ENDBLOCK
BLOCK	SngBCurvedShelley	0
ENDBLOCK
BLOCK	SngBCurvedVee	0
ENDBLOCK
BLOCK	SngBDarted	0
ENDBLOCK
BLOCK	SngBDiagonal	0
ENDBLOCK
BLOCK	SngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SngBDiamond	0
ENDBLOCK
BLOCK	SngBDoublePointed	0
ENDBLOCK
BLOCK	SngBDraped	0
ENDBLOCK
BLOCK	SngBFittedHood	0
ENDBLOCK
BLOCK	SngBFlat	0
ENDBLOCK
BLOCK	SngBFlounce	0
ENDBLOCK
BLOCK	SngBFunnel	0
ENDBLOCK
BLOCK	SngBGathered	0
ENDBLOCK
BLOCK	SngBHeart	0
ENDBLOCK
BLOCK	SngBHorseshoe	0
ENDBLOCK
BLOCK	SngBInvertedTriangle	0
ENDBLOCK
BLOCK	SngBJewel	0
ENDBLOCK
BLOCK	SngBJeweledVee	0
ENDBLOCK
BLOCK	SngBKeyhole	0
ENDBLOCK
BLOCK	SngBLapel	0
ENDBLOCK
BLOCK	SngBLooseHood	0
ENDBLOCK
BLOCK	SngBNotchedScoop	0
ENDBLOCK
BLOCK	SngBNotchedSquare	0
ENDBLOCK
BLOCK	SngBNotchedVee	0
ENDBLOCK
BLOCK	SngBOpenSquare	0
ENDBLOCK
BLOCK	SngBOval	0
ENDBLOCK
BLOCK	SngBPetal	0
ENDBLOCK
BLOCK	SngBPleated	0
ENDBLOCK
BLOCK	SngBPleatedCowl	0
ENDBLOCK
BLOCK	SngBPlunge	0
ENDBLOCK
BLOCK	SngBPointed	0
ENDBLOCK
BLOCK	SngBPointedSweetheart	0
ENDBLOCK
BLOCK	SngBPointedUpVee	0
ENDBLOCK
BLOCK	SngBRibbing	0
ENDBLOCK
BLOCK	SngBRound	0
ENDBLOCK
BLOCK	SngBRoundedSquare	0
ENDBLOCK
BLOCK	SngBRuffle	0
ENDBLOCK
BLOCK	SngBSabrina	0
ENDBLOCK
BLOCK	SngBSailor	0
ENDBLOCK
BLOCK	SngBSally	0
ENDBLOCK
BLOCK	SngBScalloped	0
ENDBLOCK
BLOCK	SngBScoop	0
ENDBLOCK
BLOCK	SngBShawl	0
ENDBLOCK
BLOCK	SngBShelley	0
ENDBLOCK
BLOCK	SngBShelleyNeck	0
ENDBLOCK
BLOCK	SngBShirred	0
ENDBLOCK
BLOCK	SngBSportHood	0
ENDBLOCK
BLOCK	SngBSquare	0
ENDBLOCK
BLOCK	SngBStand	0
ENDBLOCK
BLOCK	SngBStar	0
ENDBLOCK
BLOCK	SngBStepped	0
ENDBLOCK
BLOCK	SngBStraight	0
ENDBLOCK
BLOCK	SngBStraightVee	0
ENDBLOCK
BLOCK	SngBSurplice	0
ENDBLOCK
BLOCK	SngBSweetheart	0
ENDBLOCK
BLOCK	SngBTaj	0
ENDBLOCK
BLOCK	SngBTeardrop	0
ENDBLOCK
BLOCK	SngBTriangle	0
ENDBLOCK
BLOCK	SngBTunic	0
ENDBLOCK
BLOCK	SngBTurtleNeck	0
ENDBLOCK
BLOCK	SngBVeeBoat	0
ENDBLOCK
BLOCK	SngBVeeFront	0
ENDBLOCK
BLOCK	SngBVictorian	0
ENDBLOCK
BLOCK	SngBackHenleyJewel	0
ENDBLOCK
BLOCK	SngBackHenleyScoop	0
ENDBLOCK
BLOCK	SngBackHenleyVee	0
ENDBLOCK
BLOCK	SngBackRibbing	0
ENDBLOCK
BLOCK	SngBand	0
ENDBLOCK
BLOCK	SngBell	0
ENDBLOCK
BLOCK	SngBermuda	0
ENDBLOCK
BLOCK	SngBoat	0
ENDBLOCK
BLOCK	SngBuiltUp	0
ENDBLOCK
BLOCK	SngCapri	0
ENDBLOCK
BLOCK	SngCardigan	0
ENDBLOCK
BLOCK	SngCowl	0
ENDBLOCK
BLOCK	SngCrew	0
ENDBLOCK
BLOCK	SngCurvedShelley	0
ENDBLOCK
BLOCK	SngCurvedVee	0
ENDBLOCK
BLOCK	SngDiagonal	0
ENDBLOCK
BLOCK	SngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SngDiamond	0
ENDBLOCK
BLOCK	SngDoublePointed	0
ENDBLOCK
BLOCK	SngDraped	0
ENDBLOCK
BLOCK	SngEmpire	0
ENDBLOCK
BLOCK	SngEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SngFunnel	0
ENDBLOCK
BLOCK	SngGathered	0
ENDBLOCK
BLOCK	SngHalterBack	0
ENDBLOCK
BLOCK	SngHalterCollar	0
ENDBLOCK
BLOCK	SngHeart	0
ENDBLOCK
BLOCK	SngHipDepth	0
ENDBLOCK
BLOCK	SngHorseshoe	0
ENDBLOCK
BLOCK	SngInvertedTriangle	0
ENDBLOCK
BLOCK	SngJewel	0
ENDBLOCK
BLOCK	SngJeweledVee	0
ENDBLOCK
BLOCK	SngJumpsuit	0
ENDBLOCK
BLOCK	SngKeyhole	0
ENDBLOCK
BLOCK	SngKnee	0
ENDBLOCK
BLOCK	SngLapel	0
ENDBLOCK
BLOCK	SngLong	0
ENDBLOCK
BLOCK	SngNotchedScoop	0
ENDBLOCK
BLOCK	SngNotchedSquare	0
ENDBLOCK
BLOCK	SngNotchedVee	0
ENDBLOCK
BLOCK	SngOpenSquare	0
ENDBLOCK
BLOCK	SngOval	0
ENDBLOCK
BLOCK	SngPetal	0
ENDBLOCK
BLOCK	SngPleated	0
ENDBLOCK
BLOCK	SngPleatedCowl	0
ENDBLOCK
BLOCK	SngPlunge	0
ENDBLOCK
BLOCK	SngPointed	0
ENDBLOCK
BLOCK	SngPointedSweetheart	0
ENDBLOCK
BLOCK	SngPointedUpVee	0
ENDBLOCK
BLOCK	SngRacingBack	0
ENDBLOCK
BLOCK	SngRound	0
ENDBLOCK
BLOCK	SngRoundedSquare	0
ENDBLOCK
BLOCK	SngSabrina	0
ENDBLOCK
BLOCK	SngSally	0
ENDBLOCK
BLOCK	SngScalloped	0
ENDBLOCK
BLOCK	SngScallopedNeck	0
ENDBLOCK
BLOCK	SngScoop	0
ENDBLOCK
BLOCK	SngShawl	0
ENDBLOCK
BLOCK	SngShelley	0
ENDBLOCK
BLOCK	SngShirred	0
ENDBLOCK
BLOCK	SngShort	0
ENDBLOCK
BLOCK	SngShorts	0
ENDBLOCK
BLOCK	SngSideDrape	0
ENDBLOCK
BLOCK	SngSquare	0
ENDBLOCK
BLOCK	SngStar	0
ENDBLOCK
BLOCK	SngStepped	0
ENDBLOCK
BLOCK	SngStraight	0
ENDBLOCK
BLOCK	SngStraightVee	0
ENDBLOCK
BLOCK	SngSurplice	0
ENDBLOCK
BLOCK	SngSurpliceNeck	0
ENDBLOCK
BLOCK	SngSweetheart	0
ENDBLOCK
BLOCK	SngTaj	0
ENDBLOCK
BLOCK	SngTeardrop	0
ENDBLOCK
BLOCK	SngTriangle	0
ENDBLOCK
BLOCK	SngTunic	0
ENDBLOCK
BLOCK	SngVNeck	0
ENDBLOCK
BLOCK	SngVeeBoat	0
ENDBLOCK
BLOCK	SngVeeFront	0
ENDBLOCK
BLOCK	SngVictorian	0
ENDBLOCK
BLOCK	SpCasual	0
ENDBLOCK
BLOCK	SpClassic	0
ENDBLOCK
BLOCK	SpJewel	0
ENDBLOCK
BLOCK	SpSleeveless	0
ENDBLOCK
BLOCK	SpSquare	0
ENDBLOCK
BLOCK	SpVNeck	0
ENDBLOCK
BLOCK	Square	0
ENDBLOCK
BLOCK	SquareEmpire	0
ENDBLOCK
BLOCK	SquareJumpsuit	0
ENDBLOCK
BLOCK	SquareKnee	0
ENDBLOCK
BLOCK	SquareLong	0
ENDBLOCK
BLOCK	SquareShort	0
ENDBLOCK
BLOCK	SquareWaist	0
ENDBLOCK
BLOCK	StandCollarGusset	0
ENDBLOCK
BLOCK	StandCollarSeam	0
ENDBLOCK
BLOCK	Star	0
ENDBLOCK
BLOCK	StarEmpire	0
ENDBLOCK
BLOCK	StarJumpsuit	0
ENDBLOCK
BLOCK	StarKnee	0
ENDBLOCK
BLOCK	StarLong	0
ENDBLOCK
BLOCK	StarShort	0
ENDBLOCK
BLOCK	StarWaist	0
ENDBLOCK
BLOCK	Stepped	0
ENDBLOCK
BLOCK	SteppedEmpire	0
ENDBLOCK
BLOCK	SteppedJumpsuit	0
ENDBLOCK
BLOCK	SteppedKnee	0
ENDBLOCK
BLOCK	SteppedLong	0
ENDBLOCK
BLOCK	SteppedShort	0
ENDBLOCK
BLOCK	SteppedWaist	0
ENDBLOCK
BLOCK	Straight	0
ENDBLOCK
BLOCK	StraightEmpire	0
ENDBLOCK
BLOCK	StraightJumpsuit	0
ENDBLOCK
BLOCK	StraightKnee	0
ENDBLOCK
BLOCK	StraightLong	0
ENDBLOCK
BLOCK	StraightShort	0
ENDBLOCK
BLOCK	StraightVee	0
ENDBLOCK
BLOCK	StraightVeeEmpire	0
ENDBLOCK
BLOCK	StraightVeeJumpsuit	0
ENDBLOCK
BLOCK	StraightVeeKnee	0
ENDBLOCK
BLOCK	StraightVeeLong	0
ENDBLOCK
BLOCK	StraightVeeShort	0
ENDBLOCK
BLOCK	StraightVeeWaist	0
ENDBLOCK
BLOCK	StraightWaist	0
ENDBLOCK
BLOCK	Strapped	0
ENDBLOCK
BLOCK	StrappedAsian	0
ENDBLOCK
BLOCK	StrappedBAsian	0
ENDBLOCK
BLOCK	StrappedBBand	0
ENDBLOCK
BLOCK	StrappedBBell	0
ENDBLOCK
BLOCK	StrappedBBertha	0
ENDBLOCK
BLOCK	StrappedBBoat	0
ENDBLOCK
BLOCK	StrappedBBuiltUp	0
ENDBLOCK
BLOCK	StrappedBCapelet	0
ENDBLOCK
BLOCK	StrappedBCardigan	0
ENDBLOCK
BLOCK	StrappedBCowl	0
ENDBLOCK
BLOCK	StrappedBCrew	0
ENDBLOCK
BLOCK	StrappedBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBCurvedVee	0
ENDBLOCK
BLOCK	StrappedBDarted	0
ENDBLOCK
BLOCK	StrappedBDiagonal	0
ENDBLOCK
BLOCK	StrappedBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBDiamond	0
ENDBLOCK
BLOCK	StrappedBDoublePointed	0
ENDBLOCK
BLOCK	StrappedBDraped	0
ENDBLOCK
BLOCK	StrappedBFittedHood	0
ENDBLOCK
BLOCK	StrappedBFlat	0
ENDBLOCK
BLOCK	StrappedBFlounce	0
ENDBLOCK
BLOCK	StrappedBFunnel	0
ENDBLOCK
BLOCK	StrappedBGathered	0
ENDBLOCK
BLOCK	StrappedBHeart	0
ENDBLOCK
BLOCK	StrappedBHorseshoe	0
ENDBLOCK
BLOCK	StrappedBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBJewel	0
ENDBLOCK
BLOCK	StrappedBJeweledVee	0
ENDBLOCK
BLOCK	StrappedBKeyhole	0
ENDBLOCK
BLOCK	StrappedBLapel	0
ENDBLOCK
BLOCK	StrappedBLooseHood	0
ENDBLOCK
BLOCK	StrappedBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBNotchedVee	0
ENDBLOCK
BLOCK	StrappedBOpenSquare	0
ENDBLOCK
BLOCK	StrappedBOval	0
ENDBLOCK
BLOCK	StrappedBOverlap	0
ENDBLOCK
BLOCK	StrappedBOverlapAsian	0
ENDBLOCK
BLOCK	StrappedBOverlapBAsian	0
ENDBLOCK
BLOCK	StrappedBOverlapBBand	0
ENDBLOCK
BLOCK	StrappedBOverlapBBell	0
ENDBLOCK
BLOCK	StrappedBOverlapBBertha	0
ENDBLOCK
BLOCK	StrappedBOverlapBBoat	0
ENDBLOCK
BLOCK	StrappedBOverlapBBuiltUp	0
ENDBLOCK
BLOCK	StrappedBOverlapBCapelet	0
ENDBLOCK
BLOCK	StrappedBOverlapBCardigan	0
ENDBLOCK
BLOCK	StrappedBOverlapBCowl	0
ENDBLOCK
BLOCK	StrappedBOverlapBCrew	0
ENDBLOCK
BLOCK	StrappedBOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBOverlapBCurvedVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBDarted	0
ENDBLOCK
BLOCK	StrappedBOverlapBDiagonal	0
ENDBLOCK
BLOCK	StrappedBOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBOverlapBDiamond	0
ENDBLOCK
BLOCK	StrappedBOverlapBDoublePointed	0
ENDBLOCK
BLOCK	StrappedBOverlapBDraped	0
ENDBLOCK
BLOCK	StrappedBOverlapBFittedHood	0
ENDBLOCK
BLOCK	StrappedBOverlapBFlat	0
ENDBLOCK
BLOCK	StrappedBOverlapBFlounce	0
ENDBLOCK
BLOCK	StrappedBOverlapBFunnel	0
ENDBLOCK
BLOCK	StrappedBOverlapBGathered	0
ENDBLOCK
BLOCK	StrappedBOverlapBHeart	0
ENDBLOCK
BLOCK	StrappedBOverlapBHorseshoe	0
ENDBLOCK
BLOCK	StrappedBOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBOverlapBJewel	0
ENDBLOCK
BLOCK	StrappedBOverlapBJeweledVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBKeyhole	0
ENDBLOCK
BLOCK	StrappedBOverlapBLapel	0
ENDBLOCK
BLOCK	StrappedBOverlapBLooseHood	0
ENDBLOCK
BLOCK	StrappedBOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapBNotchedVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBOpenSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapBOval	0
ENDBLOCK
BLOCK	StrappedBOverlapBPetal	0
ENDBLOCK
BLOCK	StrappedBOverlapBPleated	0
ENDBLOCK
BLOCK	StrappedBOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBOverlapBPlunge	0
ENDBLOCK
BLOCK	StrappedBOverlapBPointed	0
ENDBLOCK
BLOCK	StrappedBOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBRibbing	0
ENDBLOCK
BLOCK	StrappedBOverlapBRound	0
ENDBLOCK
BLOCK	StrappedBOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapBRuffle	0
ENDBLOCK
BLOCK	StrappedBOverlapBSabrina	0
ENDBLOCK
BLOCK	StrappedBOverlapBSailor	0
ENDBLOCK
BLOCK	StrappedBOverlapBSally	0
ENDBLOCK
BLOCK	StrappedBOverlapBScalloped	0
ENDBLOCK
BLOCK	StrappedBOverlapBScoop	0
ENDBLOCK
BLOCK	StrappedBOverlapBShawl	0
ENDBLOCK
BLOCK	StrappedBOverlapBShelley	0
ENDBLOCK
BLOCK	StrappedBOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedBOverlapBShirred	0
ENDBLOCK
BLOCK	StrappedBOverlapBSportHood	0
ENDBLOCK
BLOCK	StrappedBOverlapBSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapBStand	0
ENDBLOCK
BLOCK	StrappedBOverlapBStar	0
ENDBLOCK
BLOCK	StrappedBOverlapBStepped	0
ENDBLOCK
BLOCK	StrappedBOverlapBStraight	0
ENDBLOCK
BLOCK	StrappedBOverlapBStraightVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBSurplice	0
ENDBLOCK
BLOCK	StrappedBOverlapBSweetheart	0
ENDBLOCK
BLOCK	StrappedBOverlapBTaj	0
ENDBLOCK
BLOCK	StrappedBOverlapBTeardrop	0
ENDBLOCK
BLOCK	StrappedBOverlapBTriangle	0
ENDBLOCK
BLOCK	StrappedBOverlapBTunic	0
ENDBLOCK
BLOCK	StrappedBOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedBOverlapBVeeBoat	0
ENDBLOCK
BLOCK	StrappedBOverlapBVeeFront	0
ENDBLOCK
BLOCK	StrappedBOverlapBVictorian	0
ENDBLOCK
BLOCK	StrappedBOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedBOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedBOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedBOverlapBackRibbing	0
ENDBLOCK
BLOCK	StrappedBOverlapBand	0
ENDBLOCK
BLOCK	StrappedBOverlapBell	0
ENDBLOCK
BLOCK	StrappedBOverlapBoat	0
ENDBLOCK
BLOCK	StrappedBOverlapBuiltUp	0
ENDBLOCK
BLOCK	StrappedBOverlapCardigan	0
ENDBLOCK
BLOCK	StrappedBOverlapCowl	0
ENDBLOCK
BLOCK	StrappedBOverlapCrew	0
ENDBLOCK
BLOCK	StrappedBOverlapCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBOverlapCurvedVee	0
ENDBLOCK
BLOCK	StrappedBOverlapDiagonal	0
ENDBLOCK
BLOCK	StrappedBOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBOverlapDiamond	0
ENDBLOCK
BLOCK	StrappedBOverlapDoublePointed	0
ENDBLOCK
BLOCK	StrappedBOverlapDraped	0
ENDBLOCK
BLOCK	StrappedBOverlapFunnel	0
ENDBLOCK
BLOCK	StrappedBOverlapGathered	0
ENDBLOCK
BLOCK	StrappedBOverlapHeart	0
ENDBLOCK
BLOCK	StrappedBOverlapHorseshoe	0
ENDBLOCK
BLOCK	StrappedBOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBOverlapJewel	0
ENDBLOCK
BLOCK	StrappedBOverlapJeweledVee	0
ENDBLOCK
BLOCK	StrappedBOverlapKeyhole	0
ENDBLOCK
BLOCK	StrappedBOverlapLapel	0
ENDBLOCK
BLOCK	StrappedBOverlapNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBOverlapNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapNotchedVee	0
ENDBLOCK
BLOCK	StrappedBOverlapOpenSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapOval	0
ENDBLOCK
BLOCK	StrappedBOverlapPetal	0
ENDBLOCK
BLOCK	StrappedBOverlapPleated	0
ENDBLOCK
BLOCK	StrappedBOverlapPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBOverlapPlunge	0
ENDBLOCK
BLOCK	StrappedBOverlapPointed	0
ENDBLOCK
BLOCK	StrappedBOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBOverlapPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBOverlapRacingBack	0
ENDBLOCK
BLOCK	StrappedBOverlapRound	0
ENDBLOCK
BLOCK	StrappedBOverlapRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapSabrina	0
ENDBLOCK
BLOCK	StrappedBOverlapSally	0
ENDBLOCK
BLOCK	StrappedBOverlapScalloped	0
ENDBLOCK
BLOCK	StrappedBOverlapScallopedNeck	0
ENDBLOCK
BLOCK	StrappedBOverlapScoop	0
ENDBLOCK
BLOCK	StrappedBOverlapShawl	0
ENDBLOCK
BLOCK	StrappedBOverlapShelley	0
ENDBLOCK
BLOCK	StrappedBOverlapShirred	0
ENDBLOCK
BLOCK	StrappedBOverlapSideDrape	0
ENDBLOCK
BLOCK	StrappedBOverlapSquare	0
ENDBLOCK
BLOCK	StrappedBOverlapStar	0
ENDBLOCK
BLOCK	StrappedBOverlapStepped	0
ENDBLOCK
BLOCK	StrappedBOverlapStraight	0
ENDBLOCK
BLOCK	StrappedBOverlapStraightVee	0
ENDBLOCK
BLOCK	StrappedBOverlapSurplice	0
ENDBLOCK
BLOCK	StrappedBOverlapSweetheart	0
ENDBLOCK
BLOCK	StrappedBOverlapTaj	0
ENDBLOCK
BLOCK	StrappedBOverlapTeardrop	0
ENDBLOCK
BLOCK	StrappedBOverlapTriangle	0
ENDBLOCK
BLOCK	StrappedBOverlapTunic	0
ENDBLOCK
BLOCK	StrappedBOverlapVNeck	0
ENDBLOCK
BLOCK	StrappedBOverlapVeeBoat	0
ENDBLOCK
BLOCK	StrappedBOverlapVeeFront	0
ENDBLOCK
BLOCK	StrappedBOverlapVictorian	0
ENDBLOCK
BLOCK	StrappedBPetal	0
ENDBLOCK
BLOCK	StrappedBPleated	0
ENDBLOCK
BLOCK	StrappedBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBPlunge	0
ENDBLOCK
BLOCK	StrappedBPointed	0
ENDBLOCK
BLOCK	StrappedBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBRibbing	0
ENDBLOCK
BLOCK	StrappedBRound	0
ENDBLOCK
BLOCK	StrappedBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBRuffle	0
ENDBLOCK
BLOCK	StrappedBSabrina	0
ENDBLOCK
BLOCK	StrappedBSailor	0
ENDBLOCK
BLOCK	StrappedBSally	0
ENDBLOCK
BLOCK	StrappedBScalloped	0
ENDBLOCK
BLOCK	StrappedBScoop	0
ENDBLOCK
BLOCK	StrappedBShawl	0
ENDBLOCK
BLOCK	StrappedBShelley	0
ENDBLOCK
BLOCK	StrappedBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedBShirred	0
ENDBLOCK
BLOCK	StrappedBSportHood	0
ENDBLOCK
BLOCK	StrappedBSquare	0
ENDBLOCK
BLOCK	StrappedBStand	0
ENDBLOCK
BLOCK	StrappedBStar	0
ENDBLOCK
BLOCK	StrappedBStepped	0
ENDBLOCK
BLOCK	StrappedBStraight	0
ENDBLOCK
BLOCK	StrappedBStraightVee	0
ENDBLOCK
BLOCK	StrappedBSurplice	0
ENDBLOCK
BLOCK	StrappedBSweetheart	0
ENDBLOCK
BLOCK	StrappedBTaj	0
ENDBLOCK
BLOCK	StrappedBTeardrop	0
ENDBLOCK
BLOCK	StrappedBTriangle	0
ENDBLOCK
BLOCK	StrappedBTunic	0
ENDBLOCK
BLOCK	StrappedBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedBVeeBoat	0
ENDBLOCK
BLOCK	StrappedBVeeFront	0
ENDBLOCK
BLOCK	StrappedBVictorian	0
ENDBLOCK
BLOCK	StrappedBack	0
ENDBLOCK
BLOCK	StrappedBackAsian	0
ENDBLOCK
BLOCK	StrappedBackBAsian	0
ENDBLOCK
BLOCK	StrappedBackBBand	0
ENDBLOCK
BLOCK	StrappedBackBBell	0
ENDBLOCK
BLOCK	StrappedBackBBertha	0
ENDBLOCK
BLOCK	StrappedBackBBoat	0
ENDBLOCK
BLOCK	StrappedBackBBuiltUp	0
ENDBLOCK
BLOCK	StrappedBackBCapelet	0
ENDBLOCK
BLOCK	StrappedBackBCardigan	0
ENDBLOCK
BLOCK	StrappedBackBCowl	0
ENDBLOCK
BLOCK	StrappedBackBCrew	0
ENDBLOCK
BLOCK	StrappedBackBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBackBCurvedVee	0
ENDBLOCK
BLOCK	StrappedBackBDarted	0
ENDBLOCK
BLOCK	StrappedBackBDiagonal	0
ENDBLOCK
BLOCK	StrappedBackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBackBDiamond	0
ENDBLOCK
BLOCK	StrappedBackBDoublePointed	0
ENDBLOCK
BLOCK	StrappedBackBDraped	0
ENDBLOCK
BLOCK	StrappedBackBFittedHood	0
ENDBLOCK
BLOCK	StrappedBackBFlat	0
ENDBLOCK
BLOCK	StrappedBackBFlounce	0
ENDBLOCK
BLOCK	StrappedBackBFunnel	0
ENDBLOCK
BLOCK	StrappedBackBGathered	0
ENDBLOCK
BLOCK	StrappedBackBHeart	0
ENDBLOCK
BLOCK	StrappedBackBHorseshoe	0
ENDBLOCK
BLOCK	StrappedBackBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBackBJewel	0
ENDBLOCK
BLOCK	StrappedBackBJeweledVee	0
ENDBLOCK
BLOCK	StrappedBackBKeyhole	0
ENDBLOCK
BLOCK	StrappedBackBLapel	0
ENDBLOCK
BLOCK	StrappedBackBLooseHood	0
ENDBLOCK
BLOCK	StrappedBackBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBackBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBackBNotchedVee	0
ENDBLOCK
BLOCK	StrappedBackBOpenSquare	0
ENDBLOCK
BLOCK	StrappedBackBOval	0
ENDBLOCK
BLOCK	StrappedBackBPetal	0
ENDBLOCK
BLOCK	StrappedBackBPleated	0
ENDBLOCK
BLOCK	StrappedBackBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBackBPlunge	0
ENDBLOCK
BLOCK	StrappedBackBPointed	0
ENDBLOCK
BLOCK	StrappedBackBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBackBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBackBRibbing	0
ENDBLOCK
BLOCK	StrappedBackBRound	0
ENDBLOCK
BLOCK	StrappedBackBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBackBRuffle	0
ENDBLOCK
BLOCK	StrappedBackBSabrina	0
ENDBLOCK
BLOCK	StrappedBackBSailor	0
ENDBLOCK
BLOCK	StrappedBackBSally	0
ENDBLOCK
BLOCK	StrappedBackBScalloped	0
ENDBLOCK
BLOCK	StrappedBackBScoop	0
ENDBLOCK
BLOCK	StrappedBackBShawl	0
ENDBLOCK
BLOCK	StrappedBackBShelley	0
ENDBLOCK
BLOCK	StrappedBackBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedBackBShirred	0
ENDBLOCK
BLOCK	StrappedBackBSportHood	0
ENDBLOCK
BLOCK	StrappedBackBSquare	0
ENDBLOCK
BLOCK	StrappedBackBStand	0
ENDBLOCK
BLOCK	StrappedBackBStar	0
ENDBLOCK
BLOCK	StrappedBackBStepped	0
ENDBLOCK
BLOCK	StrappedBackBStraight	0
ENDBLOCK
BLOCK	StrappedBackBStraightVee	0
ENDBLOCK
BLOCK	StrappedBackBSurplice	0
ENDBLOCK
BLOCK	StrappedBackBSweetheart	0
ENDBLOCK
BLOCK	StrappedBackBTaj	0
ENDBLOCK
BLOCK	StrappedBackBTeardrop	0
ENDBLOCK
BLOCK	StrappedBackBTriangle	0
ENDBLOCK
BLOCK	StrappedBackBTunic	0
ENDBLOCK
BLOCK	StrappedBackBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedBackBVeeBoat	0
ENDBLOCK
BLOCK	StrappedBackBVeeFront	0
ENDBLOCK
BLOCK	StrappedBackBVictorian	0
ENDBLOCK
BLOCK	StrappedBackBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedBackBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedBackBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedBackBackRibbing	0
ENDBLOCK
BLOCK	StrappedBackBand	0
ENDBLOCK
BLOCK	StrappedBackBell	0
ENDBLOCK
BLOCK	StrappedBackBoat	0
ENDBLOCK
BLOCK	StrappedBackBuiltUp	0
ENDBLOCK
BLOCK	StrappedBackCardigan	0
ENDBLOCK
BLOCK	StrappedBackCowl	0
ENDBLOCK
BLOCK	StrappedBackCrew	0
ENDBLOCK
BLOCK	StrappedBackCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBackCurvedVee	0
ENDBLOCK
BLOCK	StrappedBackDiagonal	0
ENDBLOCK
BLOCK	StrappedBackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBackDiamond	0
ENDBLOCK
BLOCK	StrappedBackDoublePointed	0
ENDBLOCK
BLOCK	StrappedBackDraped	0
ENDBLOCK
BLOCK	StrappedBackEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedBackFunnel	0
ENDBLOCK
BLOCK	StrappedBackGathered	0
ENDBLOCK
BLOCK	StrappedBackHeart	0
ENDBLOCK
BLOCK	StrappedBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedBackHorseshoe	0
ENDBLOCK
BLOCK	StrappedBackInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBackJewel	0
ENDBLOCK
BLOCK	StrappedBackJeweledVee	0
ENDBLOCK
BLOCK	StrappedBackKeyhole	0
ENDBLOCK
BLOCK	StrappedBackLapel	0
ENDBLOCK
BLOCK	StrappedBackNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBackNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBackNotchedVee	0
ENDBLOCK
BLOCK	StrappedBackOpenSquare	0
ENDBLOCK
BLOCK	StrappedBackOval	0
ENDBLOCK
BLOCK	StrappedBackPetal	0
ENDBLOCK
BLOCK	StrappedBackPleated	0
ENDBLOCK
BLOCK	StrappedBackPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBackPlunge	0
ENDBLOCK
BLOCK	StrappedBackPointed	0
ENDBLOCK
BLOCK	StrappedBackPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBackPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBackRacingBack	0
ENDBLOCK
BLOCK	StrappedBackRibbing	0
ENDBLOCK
BLOCK	StrappedBackRound	0
ENDBLOCK
BLOCK	StrappedBackRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBackSabrina	0
ENDBLOCK
BLOCK	StrappedBackSally	0
ENDBLOCK
BLOCK	StrappedBackScalloped	0
ENDBLOCK
BLOCK	StrappedBackScallopedNeck	0
ENDBLOCK
BLOCK	StrappedBackScoop	0
ENDBLOCK
BLOCK	StrappedBackShawl	0
ENDBLOCK
BLOCK	StrappedBackShelley	0
ENDBLOCK
BLOCK	StrappedBackShirred	0
ENDBLOCK
BLOCK	StrappedBackSideDrape	0
ENDBLOCK
BLOCK	StrappedBackSquare	0
ENDBLOCK
BLOCK	StrappedBackStar	0
ENDBLOCK
BLOCK	StrappedBackStepped	0
ENDBLOCK
BLOCK	StrappedBackStraight	0
ENDBLOCK
BLOCK	StrappedBackStraightVee	0
ENDBLOCK
BLOCK	StrappedBackSurplice	0
ENDBLOCK
BLOCK	StrappedBackSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedBackSweetheart	0
ENDBLOCK
BLOCK	StrappedBackTaj	0
ENDBLOCK
BLOCK	StrappedBackTeardrop	0
ENDBLOCK
BLOCK	StrappedBackTriangle	0
ENDBLOCK
BLOCK	StrappedBackTunic	0
ENDBLOCK
BLOCK	StrappedBackVNeck	0
ENDBLOCK
BLOCK	StrappedBackVeeBoat	0
ENDBLOCK
BLOCK	StrappedBackVeeFront	0
ENDBLOCK
BLOCK	StrappedBackVictorian	0
ENDBLOCK
BLOCK	StrappedBand	0
ENDBLOCK
BLOCK	StrappedBell	0
ENDBLOCK
BLOCK	StrappedBoat	0
ENDBLOCK
BLOCK	StrappedBp	0
ENDBLOCK
BLOCK	StrappedBpAsian	0
ENDBLOCK
BLOCK	StrappedBpBand	0
ENDBLOCK
BLOCK	StrappedBpBell	0
ENDBLOCK
BLOCK	StrappedBpBoat	0
ENDBLOCK
BLOCK	StrappedBpBuiltUp	0
ENDBLOCK
BLOCK	StrappedBpCardigan	0
ENDBLOCK
BLOCK	StrappedBpCowl	0
ENDBLOCK
BLOCK	StrappedBpCrew	0
ENDBLOCK
BLOCK	StrappedBpCurvedShelley	0
ENDBLOCK
BLOCK	StrappedBpCurvedVee	0
ENDBLOCK
BLOCK	StrappedBpDiagonal	0
ENDBLOCK
BLOCK	StrappedBpDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedBpDiamond	0
ENDBLOCK
BLOCK	StrappedBpDoublePointed	0
ENDBLOCK
BLOCK	StrappedBpDraped	0
ENDBLOCK
BLOCK	StrappedBpEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedBpFunnel	0
ENDBLOCK
BLOCK	StrappedBpGathered	0
ENDBLOCK
BLOCK	StrappedBpHeart	0
ENDBLOCK
BLOCK	StrappedBpHorseshoe	0
ENDBLOCK
BLOCK	StrappedBpInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedBpJewel	0
ENDBLOCK
BLOCK	StrappedBpJeweledVee	0
ENDBLOCK
BLOCK	StrappedBpKeyhole	0
ENDBLOCK
BLOCK	StrappedBpLapel	0
ENDBLOCK
BLOCK	StrappedBpNotchedScoop	0
ENDBLOCK
BLOCK	StrappedBpNotchedSquare	0
ENDBLOCK
BLOCK	StrappedBpNotchedVee	0
ENDBLOCK
BLOCK	StrappedBpOpenSquare	0
ENDBLOCK
BLOCK	StrappedBpOval	0
ENDBLOCK
BLOCK	StrappedBpPetal	0
ENDBLOCK
BLOCK	StrappedBpPleated	0
ENDBLOCK
BLOCK	StrappedBpPleatedCowl	0
ENDBLOCK
BLOCK	StrappedBpPlunge	0
ENDBLOCK
BLOCK	StrappedBpPointed	0
ENDBLOCK
BLOCK	StrappedBpPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedBpPointedUpVee	0
ENDBLOCK
BLOCK	StrappedBpRound	0
ENDBLOCK
BLOCK	StrappedBpRoundedSquare	0
ENDBLOCK
BLOCK	StrappedBpSabrina	0
ENDBLOCK
BLOCK	StrappedBpSally	0
ENDBLOCK
BLOCK	StrappedBpScalloped	0
ENDBLOCK
BLOCK	StrappedBpScallopedNeck	0
ENDBLOCK
BLOCK	StrappedBpScoop	0
ENDBLOCK
BLOCK	StrappedBpShawl	0
ENDBLOCK
BLOCK	StrappedBpShelley	0
ENDBLOCK
BLOCK	StrappedBpShirred	0
ENDBLOCK
BLOCK	StrappedBpSquare	0
ENDBLOCK
BLOCK	StrappedBpStar	0
ENDBLOCK
BLOCK	StrappedBpStepped	0
ENDBLOCK
BLOCK	StrappedBpStraight	0
ENDBLOCK
BLOCK	StrappedBpStraightVee	0
ENDBLOCK
BLOCK	StrappedBpSurplice	0
ENDBLOCK
BLOCK	StrappedBpSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedBpSweetheart	0
ENDBLOCK
BLOCK	StrappedBpTaj	0
ENDBLOCK
BLOCK	StrappedBpTeardrop	0
ENDBLOCK
BLOCK	StrappedBpTriangle	0
ENDBLOCK
BLOCK	StrappedBpTunic	0
ENDBLOCK
BLOCK	StrappedBpVNeck	0
ENDBLOCK
BLOCK	StrappedBpVeeBoat	0
ENDBLOCK
BLOCK	StrappedBpVeeFront	0
ENDBLOCK
BLOCK	StrappedBpVictorian	0
ENDBLOCK
BLOCK	StrappedBuiltUp	0
ENDBLOCK
BLOCK	StrappedCardigan	0
ENDBLOCK
BLOCK	StrappedCowl	0
ENDBLOCK
BLOCK	StrappedCrew	0
ENDBLOCK
BLOCK	StrappedCurvedShelley	0
ENDBLOCK
BLOCK	StrappedCurvedVee	0
ENDBLOCK
BLOCK	StrappedDbl	0
ENDBLOCK
BLOCK	StrappedDblAsian	0
ENDBLOCK
BLOCK	StrappedDblBand	0
ENDBLOCK
BLOCK	StrappedDblBell	0
ENDBLOCK
BLOCK	StrappedDblBoat	0
ENDBLOCK
BLOCK	StrappedDblBuiltUp	0
ENDBLOCK
BLOCK	StrappedDblCardigan	0
ENDBLOCK
BLOCK	StrappedDblCowl	0
ENDBLOCK
BLOCK	StrappedDblCrew	0
ENDBLOCK
BLOCK	StrappedDblCurvedShelley	0
ENDBLOCK
BLOCK	StrappedDblCurvedVee	0
ENDBLOCK
BLOCK	StrappedDblDiagonal	0
ENDBLOCK
BLOCK	StrappedDblDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedDblDiamond	0
ENDBLOCK
BLOCK	StrappedDblDoublePointed	0
ENDBLOCK
BLOCK	StrappedDblDraped	0
ENDBLOCK
BLOCK	StrappedDblEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedDblFunnel	0
ENDBLOCK
BLOCK	StrappedDblGathered	0
ENDBLOCK
BLOCK	StrappedDblHeart	0
ENDBLOCK
BLOCK	StrappedDblHorseshoe	0
ENDBLOCK
BLOCK	StrappedDblInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedDblJewel	0
ENDBLOCK
BLOCK	StrappedDblJeweledVee	0
ENDBLOCK
BLOCK	StrappedDblKeyhole	0
ENDBLOCK
BLOCK	StrappedDblLapel	0
ENDBLOCK
BLOCK	StrappedDblNotchedScoop	0
ENDBLOCK
BLOCK	StrappedDblNotchedSquare	0
ENDBLOCK
BLOCK	StrappedDblNotchedVee	0
ENDBLOCK
BLOCK	StrappedDblOpenSquare	0
ENDBLOCK
BLOCK	StrappedDblOval	0
ENDBLOCK
BLOCK	StrappedDblPetal	0
ENDBLOCK
BLOCK	StrappedDblPleated	0
ENDBLOCK
BLOCK	StrappedDblPleatedCowl	0
ENDBLOCK
BLOCK	StrappedDblPlunge	0
ENDBLOCK
BLOCK	StrappedDblPointed	0
ENDBLOCK
BLOCK	StrappedDblPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedDblPointedUpVee	0
ENDBLOCK
BLOCK	StrappedDblRound	0
ENDBLOCK
BLOCK	StrappedDblRoundedSquare	0
ENDBLOCK
BLOCK	StrappedDblSabrina	0
ENDBLOCK
BLOCK	StrappedDblSally	0
ENDBLOCK
BLOCK	StrappedDblScalloped	0
ENDBLOCK
BLOCK	StrappedDblScallopedNeck	0
ENDBLOCK
BLOCK	StrappedDblScoop	0
ENDBLOCK
BLOCK	StrappedDblShawl	0
ENDBLOCK
BLOCK	StrappedDblShelley	0
ENDBLOCK
BLOCK	StrappedDblShirred	0
ENDBLOCK
BLOCK	StrappedDblSquare	0
ENDBLOCK
BLOCK	StrappedDblStar	0
ENDBLOCK
BLOCK	StrappedDblStepped	0
ENDBLOCK
BLOCK	StrappedDblStraight	0
ENDBLOCK
BLOCK	StrappedDblStraightVee	0
ENDBLOCK
BLOCK	StrappedDblSurplice	0
ENDBLOCK
BLOCK	StrappedDblSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedDblSweetheart	0
ENDBLOCK
BLOCK	StrappedDblTaj	0
ENDBLOCK
BLOCK	StrappedDblTeardrop	0
ENDBLOCK
BLOCK	StrappedDblTriangle	0
ENDBLOCK
BLOCK	StrappedDblTunic	0
ENDBLOCK
BLOCK	StrappedDblVNeck	0
ENDBLOCK
BLOCK	StrappedDblVeeBoat	0
ENDBLOCK
BLOCK	StrappedDblVeeFront	0
ENDBLOCK
BLOCK	StrappedDblVictorian	0
ENDBLOCK
BLOCK	StrappedDia	0
ENDBLOCK
BLOCK	StrappedDiaAsian	0
ENDBLOCK
BLOCK	StrappedDiaBand	0
ENDBLOCK
BLOCK	StrappedDiaBell	0
ENDBLOCK
BLOCK	StrappedDiaBoat	0
ENDBLOCK
BLOCK	StrappedDiaBuiltUp	0
ENDBLOCK
BLOCK	StrappedDiaCardigan	0
ENDBLOCK
BLOCK	StrappedDiaCowl	0
ENDBLOCK
BLOCK	StrappedDiaCrew	0
ENDBLOCK
BLOCK	StrappedDiaCurvedShelley	0
ENDBLOCK
BLOCK	StrappedDiaCurvedVee	0
ENDBLOCK
BLOCK	StrappedDiaDiagonal	0
ENDBLOCK
BLOCK	StrappedDiaDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedDiaDiamond	0
ENDBLOCK
BLOCK	StrappedDiaDoublePointed	0
ENDBLOCK
BLOCK	StrappedDiaDraped	0
ENDBLOCK
BLOCK	StrappedDiaEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedDiaFunnel	0
ENDBLOCK
BLOCK	StrappedDiaGathered	0
ENDBLOCK
BLOCK	StrappedDiaHeart	0
ENDBLOCK
BLOCK	StrappedDiaHorseshoe	0
ENDBLOCK
BLOCK	StrappedDiaInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedDiaJewel	0
ENDBLOCK
BLOCK	StrappedDiaJeweledVee	0
ENDBLOCK
BLOCK	StrappedDiaKeyhole	0
ENDBLOCK
BLOCK	StrappedDiaLapel	0
ENDBLOCK
BLOCK	StrappedDiaNotchedScoop	0
ENDBLOCK
BLOCK	StrappedDiaNotchedSquare	0
ENDBLOCK
BLOCK	StrappedDiaNotchedVee	0
ENDBLOCK
BLOCK	StrappedDiaOpenSquare	0
ENDBLOCK
BLOCK	StrappedDiaOval	0
ENDBLOCK
BLOCK	StrappedDiaPetal	0
ENDBLOCK
BLOCK	StrappedDiaPleated	0
ENDBLOCK
BLOCK	StrappedDiaPleatedCowl	0
ENDBLOCK
BLOCK	StrappedDiaPlunge	0
ENDBLOCK
BLOCK	StrappedDiaPointed	0
ENDBLOCK
BLOCK	StrappedDiaPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedDiaPointedUpVee	0
ENDBLOCK
BLOCK	StrappedDiaRound	0
ENDBLOCK
BLOCK	StrappedDiaRoundedSquare	0
ENDBLOCK
BLOCK	StrappedDiaSabrina	0
ENDBLOCK
BLOCK	StrappedDiaSally	0
ENDBLOCK
BLOCK	StrappedDiaScalloped	0
ENDBLOCK
BLOCK	StrappedDiaScallopedNeck	0
ENDBLOCK
BLOCK	StrappedDiaScoop	0
ENDBLOCK
BLOCK	StrappedDiaShawl	0
ENDBLOCK
BLOCK	StrappedDiaShelley	0
ENDBLOCK
BLOCK	StrappedDiaShirred	0
ENDBLOCK
BLOCK	StrappedDiaSquare	0
ENDBLOCK
BLOCK	StrappedDiaStar	0
ENDBLOCK
BLOCK	StrappedDiaStepped	0
ENDBLOCK
BLOCK	StrappedDiaStraight	0
ENDBLOCK
BLOCK	StrappedDiaStraightVee	0
ENDBLOCK
BLOCK	StrappedDiaSurplice	0
ENDBLOCK
BLOCK	StrappedDiaSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedDiaSweetheart	0
ENDBLOCK
BLOCK	StrappedDiaTaj	0
ENDBLOCK
BLOCK	StrappedDiaTeardrop	0
ENDBLOCK
BLOCK	StrappedDiaTriangle	0
ENDBLOCK
BLOCK	StrappedDiaTunic	0
ENDBLOCK
BLOCK	StrappedDiaVNeck	0
ENDBLOCK
BLOCK	StrappedDiaVeeBoat	0
ENDBLOCK
BLOCK	StrappedDiaVeeFront	0
ENDBLOCK
BLOCK	StrappedDiaVictorian	0
ENDBLOCK
BLOCK	StrappedDiagonal	0
ENDBLOCK
BLOCK	StrappedDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedDiamond	0
ENDBLOCK
BLOCK	StrappedDoublePointed	0
ENDBLOCK
BLOCK	StrappedDraped	0
ENDBLOCK
BLOCK	StrappedEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedFOpen	0
ENDBLOCK
BLOCK	StrappedFOpenAsian	0
ENDBLOCK
BLOCK	StrappedFOpenBand	0
ENDBLOCK
BLOCK	StrappedFOpenBell	0
ENDBLOCK
BLOCK	StrappedFOpenBoat	0
ENDBLOCK
BLOCK	StrappedFOpenBoatNeck	0
ENDBLOCK
BLOCK	StrappedFOpenBowTie	0
ENDBLOCK
BLOCK	StrappedFOpenBuiltUp	0
ENDBLOCK
BLOCK	StrappedFOpenCardigan	0
ENDBLOCK
BLOCK	StrappedFOpenConvertible	0
ENDBLOCK
BLOCK	StrappedFOpenConvertibleVNeck	0
ENDBLOCK
BLOCK	StrappedFOpenCowl	0
ENDBLOCK
BLOCK	StrappedFOpenCrew	0
ENDBLOCK
BLOCK	StrappedFOpenCurvedShelley	0
ENDBLOCK
BLOCK	StrappedFOpenCurvedVee	0
ENDBLOCK
BLOCK	StrappedFOpenDarted	0
ENDBLOCK
BLOCK	StrappedFOpenDiagonal	0
ENDBLOCK
BLOCK	StrappedFOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedFOpenDiamond	0
ENDBLOCK
BLOCK	StrappedFOpenDoublePointed	0
ENDBLOCK
BLOCK	StrappedFOpenDraped	0
ENDBLOCK
BLOCK	StrappedFOpenDressShirt	0
ENDBLOCK
BLOCK	StrappedFOpenEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedFOpenFittedHood	0
ENDBLOCK
BLOCK	StrappedFOpenFlat	0
ENDBLOCK
BLOCK	StrappedFOpenFlounceVNeck	0
ENDBLOCK
BLOCK	StrappedFOpenFunnel	0
ENDBLOCK
BLOCK	StrappedFOpenGathered	0
ENDBLOCK
BLOCK	StrappedFOpenHeart	0
ENDBLOCK
BLOCK	StrappedFOpenHorseshoe	0
ENDBLOCK
BLOCK	StrappedFOpenInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedFOpenItalian	0
ENDBLOCK
BLOCK	StrappedFOpenJewel	0
ENDBLOCK
BLOCK	StrappedFOpenJeweledVee	0
ENDBLOCK
BLOCK	StrappedFOpenKeyhole	0
ENDBLOCK
BLOCK	StrappedFOpenLapel	0
ENDBLOCK
BLOCK	StrappedFOpenLooseHood	0
ENDBLOCK
BLOCK	StrappedFOpenMandarinVNeck	0
ENDBLOCK
BLOCK	StrappedFOpenNotchedScoop	0
ENDBLOCK
BLOCK	StrappedFOpenNotchedSquare	0
ENDBLOCK
BLOCK	StrappedFOpenNotchedVee	0
ENDBLOCK
BLOCK	StrappedFOpenOpenSquare	0
ENDBLOCK
BLOCK	StrappedFOpenOval	0
ENDBLOCK
BLOCK	StrappedFOpenPetal	0
ENDBLOCK
BLOCK	StrappedFOpenPeterPan	0
ENDBLOCK
BLOCK	StrappedFOpenPleated	0
ENDBLOCK
BLOCK	StrappedFOpenPleatedCowl	0
ENDBLOCK
BLOCK	StrappedFOpenPlunge	0
ENDBLOCK
BLOCK	StrappedFOpenPointed	0
ENDBLOCK
BLOCK	StrappedFOpenPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedFOpenPointedUpVee	0
ENDBLOCK
BLOCK	StrappedFOpenRevere	0
ENDBLOCK
BLOCK	StrappedFOpenRibbing	0
ENDBLOCK
BLOCK	StrappedFOpenRibbingScoop	0
ENDBLOCK
BLOCK	StrappedFOpenRibbingVNeck	0
ENDBLOCK
BLOCK	StrappedFOpenRound	0
ENDBLOCK
BLOCK	StrappedFOpenRoundedSquare	0
ENDBLOCK
BLOCK	StrappedFOpenRuffle	0
ENDBLOCK
BLOCK	StrappedFOpenRuffleScoop	0
ENDBLOCK
BLOCK	StrappedFOpenSabrina	0
ENDBLOCK
BLOCK	StrappedFOpenSailor	0
ENDBLOCK
BLOCK	StrappedFOpenSailorInset	0
ENDBLOCK
BLOCK	StrappedFOpenSally	0
ENDBLOCK
BLOCK	StrappedFOpenScalloped	0
ENDBLOCK
BLOCK	StrappedFOpenScallopedNeck	0
ENDBLOCK
BLOCK	StrappedFOpenScoop	0
ENDBLOCK
BLOCK	StrappedFOpenShawl	0
ENDBLOCK
BLOCK	StrappedFOpenShelley	0
ENDBLOCK
BLOCK	StrappedFOpenShirred	0
ENDBLOCK
BLOCK	StrappedFOpenSquare	0
ENDBLOCK
BLOCK	StrappedFOpenSquareCollar	0
ENDBLOCK
BLOCK	StrappedFOpenSquareNeck	0
ENDBLOCK
BLOCK	StrappedFOpenStar	0
ENDBLOCK
BLOCK	StrappedFOpenStepped	0
ENDBLOCK
BLOCK	StrappedFOpenStraight	0
ENDBLOCK
BLOCK	StrappedFOpenStraightVee	0
ENDBLOCK
BLOCK	StrappedFOpenSurplice	0
ENDBLOCK
BLOCK	StrappedFOpenSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedFOpenSweetheart	0
ENDBLOCK
BLOCK	StrappedFOpenTaj	0
ENDBLOCK
BLOCK	StrappedFOpenTeardrop	0
ENDBLOCK
BLOCK	StrappedFOpenTriangle	0
ENDBLOCK
BLOCK	StrappedFOpenTunic	0
ENDBLOCK
BLOCK	StrappedFOpenVNeck	0
ENDBLOCK
BLOCK	StrappedFOpenVeeBoat	0
ENDBLOCK
BLOCK	StrappedFOpenVeeFront	0
ENDBLOCK
BLOCK	StrappedFOpenVictorian	0
ENDBLOCK
BLOCK	StrappedFOpenWrappedTie	0
ENDBLOCK
BLOCK	StrappedFunnel	0
ENDBLOCK
BLOCK	StrappedGathered	0
ENDBLOCK
BLOCK	StrappedHeart	0
ENDBLOCK
BLOCK	StrappedHid	0
ENDBLOCK
BLOCK	StrappedHidAsian	0
ENDBLOCK
BLOCK	StrappedHidBand	0
ENDBLOCK
BLOCK	StrappedHidBell	0
ENDBLOCK
BLOCK	StrappedHidBoat	0
ENDBLOCK
BLOCK	StrappedHidBuiltUp	0
ENDBLOCK
BLOCK	StrappedHidCardigan	0
ENDBLOCK
BLOCK	StrappedHidCowl	0
ENDBLOCK
BLOCK	StrappedHidCrew	0
ENDBLOCK
BLOCK	StrappedHidCurvedShelley	0
ENDBLOCK
BLOCK	StrappedHidCurvedVee	0
ENDBLOCK
BLOCK	StrappedHidDiagonal	0
ENDBLOCK
BLOCK	StrappedHidDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedHidDiamond	0
ENDBLOCK
BLOCK	StrappedHidDoublePointed	0
ENDBLOCK
BLOCK	StrappedHidDraped	0
ENDBLOCK
BLOCK	StrappedHidEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedHidFunnel	0
ENDBLOCK
BLOCK	StrappedHidGathered	0
ENDBLOCK
BLOCK	StrappedHidHeart	0
ENDBLOCK
BLOCK	StrappedHidHorseshoe	0
ENDBLOCK
BLOCK	StrappedHidInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedHidJewel	0
ENDBLOCK
BLOCK	StrappedHidJeweledVee	0
ENDBLOCK
BLOCK	StrappedHidKeyhole	0
ENDBLOCK
BLOCK	StrappedHidLapel	0
ENDBLOCK
BLOCK	StrappedHidNotchedScoop	0
ENDBLOCK
BLOCK	StrappedHidNotchedSquare	0
ENDBLOCK
BLOCK	StrappedHidNotchedVee	0
ENDBLOCK
BLOCK	StrappedHidOpenSquare	0
ENDBLOCK
BLOCK	StrappedHidOval	0
ENDBLOCK
BLOCK	StrappedHidPetal	0
ENDBLOCK
BLOCK	StrappedHidPleated	0
ENDBLOCK
BLOCK	StrappedHidPleatedCowl	0
ENDBLOCK
BLOCK	StrappedHidPlunge	0
ENDBLOCK
BLOCK	StrappedHidPointed	0
ENDBLOCK
BLOCK	StrappedHidPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedHidPointedUpVee	0
ENDBLOCK
BLOCK	StrappedHidRound	0
ENDBLOCK
BLOCK	StrappedHidRoundedSquare	0
ENDBLOCK
BLOCK	StrappedHidSabrina	0
ENDBLOCK
BLOCK	StrappedHidSally	0
ENDBLOCK
BLOCK	StrappedHidScalloped	0
ENDBLOCK
BLOCK	StrappedHidScallopedNeck	0
ENDBLOCK
BLOCK	StrappedHidScoop	0
ENDBLOCK
BLOCK	StrappedHidShawl	0
ENDBLOCK
BLOCK	StrappedHidShelley	0
ENDBLOCK
BLOCK	StrappedHidShirred	0
ENDBLOCK
BLOCK	StrappedHidSquare	0
ENDBLOCK
BLOCK	StrappedHidStar	0
ENDBLOCK
BLOCK	StrappedHidStepped	0
ENDBLOCK
BLOCK	StrappedHidStraight	0
ENDBLOCK
BLOCK	StrappedHidStraightVee	0
ENDBLOCK
BLOCK	StrappedHidSurplice	0
ENDBLOCK
BLOCK	StrappedHidSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedHidSweetheart	0
ENDBLOCK
BLOCK	StrappedHidTaj	0
ENDBLOCK
BLOCK	StrappedHidTeardrop	0
ENDBLOCK
BLOCK	StrappedHidTriangle	0
ENDBLOCK
BLOCK	StrappedHidTunic	0
ENDBLOCK
BLOCK	StrappedHidVNeck	0
ENDBLOCK
BLOCK	StrappedHidVeeBoat	0
ENDBLOCK
BLOCK	StrappedHidVeeFront	0
ENDBLOCK
BLOCK	StrappedHidVictorian	0
ENDBLOCK
BLOCK	StrappedHorseshoe	0
ENDBLOCK
BLOCK	StrappedInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedJewel	0
ENDBLOCK
BLOCK	StrappedJeweledVee	0
ENDBLOCK
BLOCK	StrappedKeyhole	0
ENDBLOCK
BLOCK	StrappedLapel	0
ENDBLOCK
BLOCK	StrappedNotchedScoop	0
ENDBLOCK
BLOCK	StrappedNotchedSquare	0
ENDBLOCK
BLOCK	StrappedNotchedVee	0
ENDBLOCK
BLOCK	StrappedOffShoulderFOpenStraight	0
ENDBLOCK
BLOCK	StrappedOpen	0
ENDBLOCK
BLOCK	StrappedOpenAsian	0
ENDBLOCK
BLOCK	StrappedOpenBAsian	0
ENDBLOCK
BLOCK	StrappedOpenBBand	0
ENDBLOCK
BLOCK	StrappedOpenBBell	0
ENDBLOCK
BLOCK	StrappedOpenBBertha	0
ENDBLOCK
BLOCK	StrappedOpenBBoat	0
ENDBLOCK
BLOCK	StrappedOpenBBuiltUp	0
ENDBLOCK
BLOCK	StrappedOpenBCapelet	0
ENDBLOCK
BLOCK	StrappedOpenBCardigan	0
ENDBLOCK
BLOCK	StrappedOpenBCowl	0
ENDBLOCK
BLOCK	StrappedOpenBCrew	0
ENDBLOCK
BLOCK	StrappedOpenBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedOpenBCurvedVee	0
ENDBLOCK
BLOCK	StrappedOpenBDarted	0
ENDBLOCK
BLOCK	StrappedOpenBDiagonal	0
ENDBLOCK
BLOCK	StrappedOpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedOpenBDiamond	0
ENDBLOCK
BLOCK	StrappedOpenBDoublePointed	0
ENDBLOCK
BLOCK	StrappedOpenBDraped	0
ENDBLOCK
BLOCK	StrappedOpenBFittedHood	0
ENDBLOCK
BLOCK	StrappedOpenBFlat	0
ENDBLOCK
BLOCK	StrappedOpenBFlounce	0
ENDBLOCK
BLOCK	StrappedOpenBFunnel	0
ENDBLOCK
BLOCK	StrappedOpenBGathered	0
ENDBLOCK
BLOCK	StrappedOpenBHeart	0
ENDBLOCK
BLOCK	StrappedOpenBHorseshoe	0
ENDBLOCK
BLOCK	StrappedOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedOpenBJewel	0
ENDBLOCK
BLOCK	StrappedOpenBJeweledVee	0
ENDBLOCK
BLOCK	StrappedOpenBKeyhole	0
ENDBLOCK
BLOCK	StrappedOpenBLapel	0
ENDBLOCK
BLOCK	StrappedOpenBLooseHood	0
ENDBLOCK
BLOCK	StrappedOpenBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedOpenBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedOpenBNotchedVee	0
ENDBLOCK
BLOCK	StrappedOpenBOpenSquare	0
ENDBLOCK
BLOCK	StrappedOpenBOval	0
ENDBLOCK
BLOCK	StrappedOpenBPetal	0
ENDBLOCK
BLOCK	StrappedOpenBPleated	0
ENDBLOCK
BLOCK	StrappedOpenBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedOpenBPlunge	0
ENDBLOCK
BLOCK	StrappedOpenBPointed	0
ENDBLOCK
BLOCK	StrappedOpenBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedOpenBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedOpenBRibbing	0
ENDBLOCK
BLOCK	StrappedOpenBRound	0
ENDBLOCK
BLOCK	StrappedOpenBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedOpenBRuffle	0
ENDBLOCK
BLOCK	StrappedOpenBSabrina	0
ENDBLOCK
BLOCK	StrappedOpenBSailor	0
ENDBLOCK
BLOCK	StrappedOpenBSally	0
ENDBLOCK
BLOCK	StrappedOpenBScalloped	0
ENDBLOCK
BLOCK	StrappedOpenBScoop	0
ENDBLOCK
BLOCK	StrappedOpenBShawl	0
ENDBLOCK
BLOCK	StrappedOpenBShelley	0
ENDBLOCK
BLOCK	StrappedOpenBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedOpenBShirred	0
ENDBLOCK
BLOCK	StrappedOpenBSportHood	0
ENDBLOCK
BLOCK	StrappedOpenBSquare	0
ENDBLOCK
BLOCK	StrappedOpenBStand	0
ENDBLOCK
BLOCK	StrappedOpenBStar	0
ENDBLOCK
BLOCK	StrappedOpenBStepped	0
ENDBLOCK
BLOCK	StrappedOpenBStraight	0
ENDBLOCK
BLOCK	StrappedOpenBStraightVee	0
ENDBLOCK
BLOCK	StrappedOpenBSurplice	0
ENDBLOCK
BLOCK	StrappedOpenBSweetheart	0
ENDBLOCK
BLOCK	StrappedOpenBTaj	0
ENDBLOCK
BLOCK	StrappedOpenBTeardrop	0
ENDBLOCK
BLOCK	StrappedOpenBTriangle	0
ENDBLOCK
BLOCK	StrappedOpenBTunic	0
ENDBLOCK
BLOCK	StrappedOpenBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedOpenBVeeBoat	0
ENDBLOCK
BLOCK	StrappedOpenBVeeFront	0
ENDBLOCK
BLOCK	StrappedOpenBVictorian	0
ENDBLOCK
BLOCK	StrappedOpenBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedOpenBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedOpenBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedOpenBackRibbing	0
ENDBLOCK
BLOCK	StrappedOpenBand	0
ENDBLOCK
BLOCK	StrappedOpenBell	0
ENDBLOCK
BLOCK	StrappedOpenBoat	0
ENDBLOCK
BLOCK	StrappedOpenBuiltUp	0
ENDBLOCK
BLOCK	StrappedOpenCardigan	0
ENDBLOCK
BLOCK	StrappedOpenCowl	0
ENDBLOCK
BLOCK	StrappedOpenCrew	0
ENDBLOCK
BLOCK	StrappedOpenCurvedShelley	0
ENDBLOCK
BLOCK	StrappedOpenCurvedVee	0
ENDBLOCK
BLOCK	StrappedOpenDiagonal	0
ENDBLOCK
BLOCK	StrappedOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedOpenDiamond	0
ENDBLOCK
BLOCK	StrappedOpenDoublePointed	0
ENDBLOCK
BLOCK	StrappedOpenDraped	0
ENDBLOCK
BLOCK	StrappedOpenFunnel	0
ENDBLOCK
BLOCK	StrappedOpenGathered	0
ENDBLOCK
BLOCK	StrappedOpenHeart	0
ENDBLOCK
BLOCK	StrappedOpenHorseshoe	0
ENDBLOCK
BLOCK	StrappedOpenInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedOpenJewel	0
ENDBLOCK
BLOCK	StrappedOpenJeweledVee	0
ENDBLOCK
BLOCK	StrappedOpenKeyhole	0
ENDBLOCK
BLOCK	StrappedOpenLapel	0
ENDBLOCK
BLOCK	StrappedOpenNotchedScoop	0
ENDBLOCK
BLOCK	StrappedOpenNotchedSquare	0
ENDBLOCK
BLOCK	StrappedOpenNotchedVee	0
ENDBLOCK
BLOCK	StrappedOpenOpenSquare	0
ENDBLOCK
BLOCK	StrappedOpenOval	0
ENDBLOCK
BLOCK	StrappedOpenPetal	0
ENDBLOCK
BLOCK	StrappedOpenPleated	0
ENDBLOCK
BLOCK	StrappedOpenPleatedCowl	0
ENDBLOCK
BLOCK	StrappedOpenPlunge	0
ENDBLOCK
BLOCK	StrappedOpenPointed	0
ENDBLOCK
BLOCK	StrappedOpenPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedOpenPointedUpVee	0
ENDBLOCK
BLOCK	StrappedOpenRacingBack	0
ENDBLOCK
BLOCK	StrappedOpenRound	0
ENDBLOCK
BLOCK	StrappedOpenRoundedSquare	0
ENDBLOCK
BLOCK	StrappedOpenSabrina	0
ENDBLOCK
BLOCK	StrappedOpenSally	0
ENDBLOCK
BLOCK	StrappedOpenScalloped	0
ENDBLOCK
BLOCK	StrappedOpenScallopedNeck	0
ENDBLOCK
BLOCK	StrappedOpenScoop	0
ENDBLOCK
BLOCK	StrappedOpenShawl	0
ENDBLOCK
BLOCK	StrappedOpenShelley	0
ENDBLOCK
BLOCK	StrappedOpenShirred	0
ENDBLOCK
BLOCK	StrappedOpenSideDrape	0
ENDBLOCK
BLOCK	StrappedOpenSquare	0
ENDBLOCK
BLOCK	StrappedOpenStar	0
ENDBLOCK
BLOCK	StrappedOpenStepped	0
ENDBLOCK
BLOCK	StrappedOpenStraight	0
ENDBLOCK
BLOCK	StrappedOpenStraightVee	0
ENDBLOCK
BLOCK	StrappedOpenSurplice	0
ENDBLOCK
BLOCK	StrappedOpenSweetheart	0
ENDBLOCK
BLOCK	StrappedOpenTaj	0
ENDBLOCK
BLOCK	StrappedOpenTeardrop	0
ENDBLOCK
BLOCK	StrappedOpenTriangle	0
ENDBLOCK
BLOCK	StrappedOpenTunic	0
ENDBLOCK
BLOCK	StrappedOpenVNeck	0
ENDBLOCK
BLOCK	StrappedOpenVeeBoat	0
ENDBLOCK
BLOCK	StrappedOpenVeeFront	0
ENDBLOCK
BLOCK	StrappedOpenVictorian	0
ENDBLOCK
BLOCK	StrappedOval	0
ENDBLOCK
BLOCK	StrappedPetal	0
ENDBLOCK
BLOCK	StrappedPleated	0
ENDBLOCK
BLOCK	StrappedPleatedCowl	0
ENDBLOCK
BLOCK	StrappedPlunge	0
ENDBLOCK
BLOCK	StrappedPointed	0
ENDBLOCK
BLOCK	StrappedPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedPointedUpVee	0
ENDBLOCK
BLOCK	StrappedRacingBack	0
ENDBLOCK
BLOCK	StrappedRound	0
ENDBLOCK
BLOCK	StrappedRoundedSquare	0
ENDBLOCK
BLOCK	StrappedSabrina	0
ENDBLOCK
BLOCK	StrappedSally	0
ENDBLOCK
BLOCK	StrappedScalloped	0
ENDBLOCK
BLOCK	StrappedScallopedNeck	0
ENDBLOCK
BLOCK	StrappedScoop	0
ENDBLOCK
BLOCK	StrappedShawl	0
ENDBLOCK
BLOCK	StrappedShelley	0
ENDBLOCK
BLOCK	StrappedShirred	0
ENDBLOCK
BLOCK	StrappedSideDrape	0
ENDBLOCK
BLOCK	StrappedSng	0
ENDBLOCK
BLOCK	StrappedSngAsian	0
ENDBLOCK
BLOCK	StrappedSngBAsian	0
ENDBLOCK
BLOCK	StrappedSngBBand	0
ENDBLOCK
BLOCK	StrappedSngBBell	0
ENDBLOCK
BLOCK	StrappedSngBBertha	0
ENDBLOCK
BLOCK	StrappedSngBBoat	0
ENDBLOCK
BLOCK	StrappedSngBBuiltUp	0
ENDBLOCK
BLOCK	StrappedSngBCapelet	0
ENDBLOCK
BLOCK	StrappedSngBCardigan	0
ENDBLOCK
BLOCK	StrappedSngBCowl	0
ENDBLOCK
BLOCK	StrappedSngBCrew	0
ENDBLOCK
BLOCK	StrappedSngBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedSngBCurvedVee	0
ENDBLOCK
BLOCK	StrappedSngBDarted	0
ENDBLOCK
BLOCK	StrappedSngBDiagonal	0
ENDBLOCK
BLOCK	StrappedSngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedSngBDiamond	0
ENDBLOCK
BLOCK	StrappedSngBDoublePointed	0
ENDBLOCK
BLOCK	StrappedSngBDraped	0
ENDBLOCK
BLOCK	StrappedSngBFittedHood	0
ENDBLOCK
BLOCK	StrappedSngBFlat	0
ENDBLOCK
BLOCK	StrappedSngBFlounce	0
ENDBLOCK
BLOCK	StrappedSngBFunnel	0
ENDBLOCK
BLOCK	StrappedSngBGathered	0
ENDBLOCK
BLOCK	StrappedSngBHeart	0
ENDBLOCK
BLOCK	StrappedSngBHorseshoe	0
ENDBLOCK
BLOCK	StrappedSngBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedSngBJewel	0
ENDBLOCK
BLOCK	StrappedSngBJeweledVee	0
ENDBLOCK
BLOCK	StrappedSngBKeyhole	0
ENDBLOCK
BLOCK	StrappedSngBLapel	0
ENDBLOCK
BLOCK	StrappedSngBLooseHood	0
ENDBLOCK
BLOCK	StrappedSngBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedSngBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedSngBNotchedVee	0
ENDBLOCK
BLOCK	StrappedSngBOpenSquare	0
ENDBLOCK
BLOCK	StrappedSngBOval	0
ENDBLOCK
BLOCK	StrappedSngBPetal	0
ENDBLOCK
BLOCK	StrappedSngBPleated	0
ENDBLOCK
BLOCK	StrappedSngBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedSngBPlunge	0
ENDBLOCK
BLOCK	StrappedSngBPointed	0
ENDBLOCK
BLOCK	StrappedSngBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedSngBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedSngBRibbing	0
ENDBLOCK
BLOCK	StrappedSngBRound	0
ENDBLOCK
BLOCK	StrappedSngBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedSngBRuffle	0
ENDBLOCK
BLOCK	StrappedSngBSabrina	0
ENDBLOCK
BLOCK	StrappedSngBSailor	0
ENDBLOCK
BLOCK	StrappedSngBSally	0
ENDBLOCK
BLOCK	StrappedSngBScalloped	0
ENDBLOCK
BLOCK	StrappedSngBScoop	0
ENDBLOCK
BLOCK	StrappedSngBShawl	0
ENDBLOCK
BLOCK	StrappedSngBShelley	0
ENDBLOCK
BLOCK	StrappedSngBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedSngBShirred	0
ENDBLOCK
BLOCK	StrappedSngBSportHood	0
ENDBLOCK
BLOCK	StrappedSngBSquare	0
ENDBLOCK
BLOCK	StrappedSngBStand	0
ENDBLOCK
BLOCK	StrappedSngBStar	0
ENDBLOCK
BLOCK	StrappedSngBStepped	0
ENDBLOCK
BLOCK	StrappedSngBStraight	0
ENDBLOCK
BLOCK	StrappedSngBStraightVee	0
ENDBLOCK
BLOCK	StrappedSngBSurplice	0
ENDBLOCK
BLOCK	StrappedSngBSweetheart	0
ENDBLOCK
BLOCK	StrappedSngBTaj	0
ENDBLOCK
BLOCK	StrappedSngBTeardrop	0
ENDBLOCK
BLOCK	StrappedSngBTriangle	0
ENDBLOCK
BLOCK	StrappedSngBTunic	0
ENDBLOCK
BLOCK	StrappedSngBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedSngBVeeBoat	0
ENDBLOCK
BLOCK	StrappedSngBVeeFront	0
ENDBLOCK
BLOCK	StrappedSngBVictorian	0
ENDBLOCK
BLOCK	StrappedSngBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedSngBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedSngBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedSngBackRibbing	0
ENDBLOCK
BLOCK	StrappedSngBand	0
ENDBLOCK
BLOCK	StrappedSngBell	0
ENDBLOCK
BLOCK	StrappedSngBoat	0
ENDBLOCK
BLOCK	StrappedSngBuiltUp	0
ENDBLOCK
BLOCK	StrappedSngCardigan	0
ENDBLOCK
BLOCK	StrappedSngCowl	0
ENDBLOCK
BLOCK	StrappedSngCrew	0
ENDBLOCK
BLOCK	StrappedSngCurvedShelley	0
ENDBLOCK
BLOCK	StrappedSngCurvedVee	0
ENDBLOCK
BLOCK	StrappedSngDiagonal	0
ENDBLOCK
BLOCK	StrappedSngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedSngDiamond	0
ENDBLOCK
BLOCK	StrappedSngDoublePointed	0
ENDBLOCK
BLOCK	StrappedSngDraped	0
ENDBLOCK
BLOCK	StrappedSngEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedSngFunnel	0
ENDBLOCK
BLOCK	StrappedSngGathered	0
ENDBLOCK
BLOCK	StrappedSngHeart	0
ENDBLOCK
BLOCK	StrappedSngHorseshoe	0
ENDBLOCK
BLOCK	StrappedSngInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedSngJewel	0
ENDBLOCK
BLOCK	StrappedSngJeweledVee	0
ENDBLOCK
BLOCK	StrappedSngKeyhole	0
ENDBLOCK
BLOCK	StrappedSngLapel	0
ENDBLOCK
BLOCK	StrappedSngNotchedScoop	0
ENDBLOCK
BLOCK	StrappedSngNotchedSquare	0
ENDBLOCK
BLOCK	StrappedSngNotchedVee	0
ENDBLOCK
BLOCK	StrappedSngOpenSquare	0
ENDBLOCK
BLOCK	StrappedSngOval	0
ENDBLOCK
BLOCK	StrappedSngPetal	0
ENDBLOCK
BLOCK	StrappedSngPleated	0
ENDBLOCK
BLOCK	StrappedSngPleatedCowl	0
ENDBLOCK
BLOCK	StrappedSngPlunge	0
ENDBLOCK
BLOCK	StrappedSngPointed	0
ENDBLOCK
BLOCK	StrappedSngPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedSngPointedUpVee	0
ENDBLOCK
BLOCK	StrappedSngRacingBack	0
ENDBLOCK
BLOCK	StrappedSngRound	0
ENDBLOCK
BLOCK	StrappedSngRoundedSquare	0
ENDBLOCK
BLOCK	StrappedSngSabrina	0
ENDBLOCK
BLOCK	StrappedSngSally	0
ENDBLOCK
BLOCK	StrappedSngScalloped	0
ENDBLOCK
BLOCK	StrappedSngScallopedNeck	0
ENDBLOCK
BLOCK	StrappedSngScoop	0
ENDBLOCK
BLOCK	StrappedSngShawl	0
ENDBLOCK
BLOCK	StrappedSngShelley	0
ENDBLOCK
BLOCK	StrappedSngShirred	0
ENDBLOCK
BLOCK	StrappedSngSideDrape	0
ENDBLOCK
BLOCK	StrappedSngSquare	0
ENDBLOCK
BLOCK	StrappedSngStar	0
ENDBLOCK
BLOCK	StrappedSngStepped	0
ENDBLOCK
BLOCK	StrappedSngStraight	0
ENDBLOCK
BLOCK	StrappedSngStraightVee	0
ENDBLOCK
BLOCK	StrappedSngSurplice	0
ENDBLOCK
BLOCK	StrappedSngSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedSngSweetheart	0
ENDBLOCK
BLOCK	StrappedSngTaj	0
ENDBLOCK
BLOCK	StrappedSngTeardrop	0
ENDBLOCK
BLOCK	StrappedSngTriangle	0
ENDBLOCK
BLOCK	StrappedSngTunic	0
ENDBLOCK
BLOCK	StrappedSngVNeck	0
ENDBLOCK
BLOCK	StrappedSngVeeBoat	0
ENDBLOCK
BLOCK	StrappedSngVeeFront	0
ENDBLOCK
BLOCK	StrappedSngVictorian	0
ENDBLOCK
BLOCK	StrappedSquare	0
ENDBLOCK
BLOCK	StrappedStar	0
ENDBLOCK
BLOCK	StrappedStepped	0
ENDBLOCK
BLOCK	StrappedStraight	0
ENDBLOCK
BLOCK	StrappedStraightVee	0
ENDBLOCK
BLOCK	StrappedSurplice	0
ENDBLOCK
BLOCK	StrappedSurpliceAsian	0
ENDBLOCK
BLOCK	StrappedSurpliceBand	0
ENDBLOCK
BLOCK	StrappedSurpliceBell	0
ENDBLOCK
BLOCK	StrappedSurpliceBoat	0
ENDBLOCK
BLOCK	StrappedSurpliceBuiltUp	0
ENDBLOCK
BLOCK	StrappedSurpliceCardigan	0
ENDBLOCK
BLOCK	StrappedSurpliceCowl	0
ENDBLOCK
BLOCK	StrappedSurpliceCrew	0
ENDBLOCK
BLOCK	StrappedSurpliceCurvedShelley	0
ENDBLOCK
BLOCK	StrappedSurpliceCurvedVee	0
ENDBLOCK
BLOCK	StrappedSurpliceDiagonal	0
ENDBLOCK
BLOCK	StrappedSurpliceDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedSurpliceDiamond	0
ENDBLOCK
BLOCK	StrappedSurpliceDoublePointed	0
ENDBLOCK
BLOCK	StrappedSurpliceDraped	0
ENDBLOCK
BLOCK	StrappedSurpliceEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedSurpliceFunnel	0
ENDBLOCK
BLOCK	StrappedSurpliceGathered	0
ENDBLOCK
BLOCK	StrappedSurpliceHeart	0
ENDBLOCK
BLOCK	StrappedSurpliceHorseshoe	0
ENDBLOCK
BLOCK	StrappedSurpliceInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedSurpliceJewel	0
ENDBLOCK
BLOCK	StrappedSurpliceJeweledVee	0
ENDBLOCK
BLOCK	StrappedSurpliceKeyhole	0
ENDBLOCK
BLOCK	StrappedSurpliceLapel	0
ENDBLOCK
BLOCK	StrappedSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedSurpliceNotchedScoop	0
ENDBLOCK
BLOCK	StrappedSurpliceNotchedSquare	0
ENDBLOCK
BLOCK	StrappedSurpliceNotchedVee	0
ENDBLOCK
BLOCK	StrappedSurpliceOpenSquare	0
ENDBLOCK
BLOCK	StrappedSurpliceOval	0
ENDBLOCK
BLOCK	StrappedSurplicePetal	0
ENDBLOCK
BLOCK	StrappedSurplicePleated	0
ENDBLOCK
BLOCK	StrappedSurplicePleatedCowl	0
ENDBLOCK
BLOCK	StrappedSurplicePlunge	0
ENDBLOCK
BLOCK	StrappedSurplicePointed	0
ENDBLOCK
BLOCK	StrappedSurplicePointedSweetheart	0
ENDBLOCK
BLOCK	StrappedSurplicePointedUpVee	0
ENDBLOCK
BLOCK	StrappedSurpliceRound	0
ENDBLOCK
BLOCK	StrappedSurpliceRoundedSquare	0
ENDBLOCK
BLOCK	StrappedSurpliceSabrina	0
ENDBLOCK
BLOCK	StrappedSurpliceSally	0
ENDBLOCK
BLOCK	StrappedSurpliceScalloped	0
ENDBLOCK
BLOCK	StrappedSurpliceScallopedNeck	0
ENDBLOCK
BLOCK	StrappedSurpliceScoop	0
ENDBLOCK
BLOCK	StrappedSurpliceShawl	0
ENDBLOCK
BLOCK	StrappedSurpliceShelley	0
ENDBLOCK
BLOCK	StrappedSurpliceShirred	0
ENDBLOCK
BLOCK	StrappedSurpliceSquare	0
ENDBLOCK
BLOCK	StrappedSurpliceStar	0
ENDBLOCK
BLOCK	StrappedSurpliceStepped	0
ENDBLOCK
BLOCK	StrappedSurpliceStraight	0
ENDBLOCK
BLOCK	StrappedSurpliceStraightVee	0
ENDBLOCK
BLOCK	StrappedSurpliceSurplice	0
ENDBLOCK
BLOCK	StrappedSurpliceSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedSurpliceSweetheart	0
ENDBLOCK
BLOCK	StrappedSurpliceTaj	0
ENDBLOCK
BLOCK	StrappedSurpliceTeardrop	0
ENDBLOCK
BLOCK	StrappedSurpliceTriangle	0
ENDBLOCK
BLOCK	StrappedSurpliceTunic	0
ENDBLOCK
BLOCK	StrappedSurpliceVNeck	0
ENDBLOCK
BLOCK	StrappedSurpliceVeeBoat	0
ENDBLOCK
BLOCK	StrappedSurpliceVeeFront	0
ENDBLOCK
BLOCK	StrappedSurpliceVictorian	0
ENDBLOCK
BLOCK	StrappedSweetheart	0
ENDBLOCK
BLOCK	StrappedTaj	0
ENDBLOCK
BLOCK	StrappedTeardrop	0
ENDBLOCK
BLOCK	StrappedTriangle	0
ENDBLOCK
BLOCK	StrappedTunic	0
ENDBLOCK
BLOCK	StrappedVNeck	0
ENDBLOCK
BLOCK	StrappedVeeBoat	0
ENDBLOCK
BLOCK	StrappedVeeFront	0
ENDBLOCK
BLOCK	StrappedVictorian	0
ENDBLOCK
BLOCK	StrappedWrap	0
ENDBLOCK
BLOCK	StrappedWrapAsian	0
ENDBLOCK
BLOCK	StrappedWrapBand	0
ENDBLOCK
BLOCK	StrappedWrapBell	0
ENDBLOCK
BLOCK	StrappedWrapBoat	0
ENDBLOCK
BLOCK	StrappedWrapBuiltUp	0
ENDBLOCK
BLOCK	StrappedWrapCardigan	0
ENDBLOCK
BLOCK	StrappedWrapCowl	0
ENDBLOCK
BLOCK	StrappedWrapCrew	0
ENDBLOCK
BLOCK	StrappedWrapCurvedShelley	0
ENDBLOCK
BLOCK	StrappedWrapCurvedVee	0
ENDBLOCK
BLOCK	StrappedWrapDiagonal	0
ENDBLOCK
BLOCK	StrappedWrapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedWrapDiamond	0
ENDBLOCK
BLOCK	StrappedWrapDoublePointed	0
ENDBLOCK
BLOCK	StrappedWrapDraped	0
ENDBLOCK
BLOCK	StrappedWrapEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedWrapFunnel	0
ENDBLOCK
BLOCK	StrappedWrapGathered	0
ENDBLOCK
BLOCK	StrappedWrapHeart	0
ENDBLOCK
BLOCK	StrappedWrapHorseshoe	0
ENDBLOCK
BLOCK	StrappedWrapInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedWrapJewel	0
ENDBLOCK
BLOCK	StrappedWrapJeweledVee	0
ENDBLOCK
BLOCK	StrappedWrapKeyhole	0
ENDBLOCK
BLOCK	StrappedWrapLapel	0
ENDBLOCK
BLOCK	StrappedWrapNotchedScoop	0
ENDBLOCK
BLOCK	StrappedWrapNotchedSquare	0
ENDBLOCK
BLOCK	StrappedWrapNotchedVee	0
ENDBLOCK
BLOCK	StrappedWrapOpenSquare	0
ENDBLOCK
BLOCK	StrappedWrapOval	0
ENDBLOCK
BLOCK	StrappedWrapPetal	0
ENDBLOCK
BLOCK	StrappedWrapPleated	0
ENDBLOCK
BLOCK	StrappedWrapPleatedCowl	0
ENDBLOCK
BLOCK	StrappedWrapPlunge	0
ENDBLOCK
BLOCK	StrappedWrapPointed	0
ENDBLOCK
BLOCK	StrappedWrapPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedWrapPointedUpVee	0
ENDBLOCK
BLOCK	StrappedWrapRound	0
ENDBLOCK
BLOCK	StrappedWrapRoundedSquare	0
ENDBLOCK
BLOCK	StrappedWrapSabrina	0
ENDBLOCK
BLOCK	StrappedWrapSally	0
ENDBLOCK
BLOCK	StrappedWrapScalloped	0
ENDBLOCK
BLOCK	StrappedWrapScallopedNeck	0
ENDBLOCK
BLOCK	StrappedWrapScoop	0
ENDBLOCK
BLOCK	StrappedWrapShawl	0
ENDBLOCK
BLOCK	StrappedWrapShelley	0
ENDBLOCK
BLOCK	StrappedWrapShirred	0
ENDBLOCK
BLOCK	StrappedWrapSquare	0
ENDBLOCK
BLOCK	StrappedWrapStar	0
ENDBLOCK
BLOCK	StrappedWrapStepped	0
ENDBLOCK
BLOCK	StrappedWrapStraight	0
ENDBLOCK
BLOCK	StrappedWrapStraightVee	0
ENDBLOCK
BLOCK	StrappedWrapSurplice	0
ENDBLOCK
BLOCK	StrappedWrapSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedWrapSweetheart	0
ENDBLOCK
BLOCK	StrappedWrapTaj	0
ENDBLOCK
BLOCK	StrappedWrapTeardrop	0
ENDBLOCK
BLOCK	StrappedWrapTriangle	0
ENDBLOCK
BLOCK	StrappedWrapTunic	0
ENDBLOCK
BLOCK	StrappedWrapVNeck	0
ENDBLOCK
BLOCK	StrappedWrapVeeBoat	0
ENDBLOCK
BLOCK	StrappedWrapVeeFront	0
ENDBLOCK
BLOCK	StrappedWrapVictorian	0
ENDBLOCK
BLOCK	StrappedZip	0
ENDBLOCK
BLOCK	StrappedZipAsian	0
ENDBLOCK
BLOCK	StrappedZipBAsian	0
ENDBLOCK
BLOCK	StrappedZipBBand	0
ENDBLOCK
BLOCK	StrappedZipBBell	0
ENDBLOCK
BLOCK	StrappedZipBBertha	0
ENDBLOCK
BLOCK	StrappedZipBBoat	0
ENDBLOCK
BLOCK	StrappedZipBBuiltUp	0
ENDBLOCK
BLOCK	StrappedZipBCapelet	0
ENDBLOCK
BLOCK	StrappedZipBCardigan	0
ENDBLOCK
BLOCK	StrappedZipBCowl	0
ENDBLOCK
BLOCK	StrappedZipBCrew	0
ENDBLOCK
BLOCK	StrappedZipBCurvedShelley	0
ENDBLOCK
BLOCK	StrappedZipBCurvedVee	0
ENDBLOCK
BLOCK	StrappedZipBDarted	0
ENDBLOCK
BLOCK	StrappedZipBDiagonal	0
ENDBLOCK
BLOCK	StrappedZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedZipBDiamond	0
ENDBLOCK
BLOCK	StrappedZipBDoublePointed	0
ENDBLOCK
BLOCK	StrappedZipBDraped	0
ENDBLOCK
BLOCK	StrappedZipBFittedHood	0
ENDBLOCK
BLOCK	StrappedZipBFlat	0
ENDBLOCK
BLOCK	StrappedZipBFlounce	0
ENDBLOCK
BLOCK	StrappedZipBFunnel	0
ENDBLOCK
BLOCK	StrappedZipBGathered	0
ENDBLOCK
BLOCK	StrappedZipBHeart	0
ENDBLOCK
BLOCK	StrappedZipBHorseshoe	0
ENDBLOCK
BLOCK	StrappedZipBInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedZipBJewel	0
ENDBLOCK
BLOCK	StrappedZipBJeweledVee	0
ENDBLOCK
BLOCK	StrappedZipBKeyhole	0
ENDBLOCK
BLOCK	StrappedZipBLapel	0
ENDBLOCK
BLOCK	StrappedZipBLooseHood	0
ENDBLOCK
BLOCK	StrappedZipBNotchedScoop	0
ENDBLOCK
BLOCK	StrappedZipBNotchedSquare	0
ENDBLOCK
BLOCK	StrappedZipBNotchedVee	0
ENDBLOCK
BLOCK	StrappedZipBOpenSquare	0
ENDBLOCK
BLOCK	StrappedZipBOval	0
ENDBLOCK
BLOCK	StrappedZipBPetal	0
ENDBLOCK
BLOCK	StrappedZipBPleated	0
ENDBLOCK
BLOCK	StrappedZipBPleatedCowl	0
ENDBLOCK
BLOCK	StrappedZipBPlunge	0
ENDBLOCK
BLOCK	StrappedZipBPointed	0
ENDBLOCK
BLOCK	StrappedZipBPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedZipBPointedUpVee	0
ENDBLOCK
BLOCK	StrappedZipBRibbing	0
ENDBLOCK
BLOCK	StrappedZipBRound	0
ENDBLOCK
BLOCK	StrappedZipBRoundedSquare	0
ENDBLOCK
BLOCK	StrappedZipBRuffle	0
ENDBLOCK
BLOCK	StrappedZipBSabrina	0
ENDBLOCK
BLOCK	StrappedZipBSailor	0
ENDBLOCK
BLOCK	StrappedZipBSally	0
ENDBLOCK
BLOCK	StrappedZipBScalloped	0
ENDBLOCK
BLOCK	StrappedZipBScoop	0
ENDBLOCK
BLOCK	StrappedZipBShawl	0
ENDBLOCK
BLOCK	StrappedZipBShelley	0
ENDBLOCK
BLOCK	StrappedZipBShelleyNeck	0
ENDBLOCK
BLOCK	StrappedZipBShirred	0
ENDBLOCK
BLOCK	StrappedZipBSportHood	0
ENDBLOCK
BLOCK	StrappedZipBSquare	0
ENDBLOCK
BLOCK	StrappedZipBStand	0
ENDBLOCK
BLOCK	StrappedZipBStar	0
ENDBLOCK
BLOCK	StrappedZipBStepped	0
ENDBLOCK
BLOCK	StrappedZipBStraight	0
ENDBLOCK
BLOCK	StrappedZipBStraightVee	0
ENDBLOCK
BLOCK	StrappedZipBSurplice	0
ENDBLOCK
BLOCK	StrappedZipBSweetheart	0
ENDBLOCK
BLOCK	StrappedZipBTaj	0
ENDBLOCK
BLOCK	StrappedZipBTeardrop	0
ENDBLOCK
BLOCK	StrappedZipBTriangle	0
ENDBLOCK
BLOCK	StrappedZipBTunic	0
ENDBLOCK
BLOCK	StrappedZipBTurtleNeck	0
ENDBLOCK
BLOCK	StrappedZipBVeeBoat	0
ENDBLOCK
BLOCK	StrappedZipBVeeFront	0
ENDBLOCK
BLOCK	StrappedZipBVictorian	0
ENDBLOCK
BLOCK	StrappedZipBackHenleyJewel	0
ENDBLOCK
BLOCK	StrappedZipBackHenleyScoop	0
ENDBLOCK
BLOCK	StrappedZipBackHenleyVee	0
ENDBLOCK
BLOCK	StrappedZipBackRibbing	0
ENDBLOCK
BLOCK	StrappedZipBand	0
ENDBLOCK
BLOCK	StrappedZipBell	0
ENDBLOCK
BLOCK	StrappedZipBoat	0
ENDBLOCK
BLOCK	StrappedZipBuiltUp	0
ENDBLOCK
BLOCK	StrappedZipCardigan	0
ENDBLOCK
BLOCK	StrappedZipCowl	0
ENDBLOCK
BLOCK	StrappedZipCrew	0
ENDBLOCK
BLOCK	StrappedZipCurvedShelley	0
ENDBLOCK
BLOCK	StrappedZipCurvedVee	0
ENDBLOCK
BLOCK	StrappedZipDiagonal	0
ENDBLOCK
BLOCK	StrappedZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	StrappedZipDiamond	0
ENDBLOCK
BLOCK	StrappedZipDoublePointed	0
ENDBLOCK
BLOCK	StrappedZipDraped	0
ENDBLOCK
BLOCK	StrappedZipEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedZipFunnel	0
ENDBLOCK
BLOCK	StrappedZipGathered	0
ENDBLOCK
BLOCK	StrappedZipHeart	0
ENDBLOCK
BLOCK	StrappedZipHorseshoe	0
ENDBLOCK
BLOCK	StrappedZipInvertedTriangle	0
ENDBLOCK
BLOCK	StrappedZipJewel	0
ENDBLOCK
BLOCK	StrappedZipJeweledVee	0
ENDBLOCK
BLOCK	StrappedZipKeyhole	0
ENDBLOCK
BLOCK	StrappedZipLapel	0
ENDBLOCK
BLOCK	StrappedZipNotchedScoop	0
ENDBLOCK
BLOCK	StrappedZipNotchedSquare	0
ENDBLOCK
BLOCK	StrappedZipNotchedVee	0
ENDBLOCK
BLOCK	StrappedZipOpenSquare	0
ENDBLOCK
BLOCK	StrappedZipOval	0
ENDBLOCK
BLOCK	StrappedZipPetal	0
ENDBLOCK
BLOCK	StrappedZipPleated	0
ENDBLOCK
BLOCK	StrappedZipPleatedCowl	0
ENDBLOCK
BLOCK	StrappedZipPlunge	0
ENDBLOCK
BLOCK	StrappedZipPointed	0
ENDBLOCK
BLOCK	StrappedZipPointedSweetheart	0
ENDBLOCK
BLOCK	StrappedZipPointedUpVee	0
ENDBLOCK
BLOCK	StrappedZipRacingBack	0
ENDBLOCK
BLOCK	StrappedZipRound	0
ENDBLOCK
BLOCK	StrappedZipRoundedSquare	0
ENDBLOCK
BLOCK	StrappedZipSabrina	0
ENDBLOCK
BLOCK	StrappedZipSally	0
ENDBLOCK
BLOCK	StrappedZipScalloped	0
ENDBLOCK
BLOCK	StrappedZipScallopedNeck	0
ENDBLOCK
BLOCK	StrappedZipScoop	0
ENDBLOCK
BLOCK	StrappedZipShawl	0
ENDBLOCK
BLOCK	StrappedZipShelley	0
ENDBLOCK
BLOCK	StrappedZipShirred	0
ENDBLOCK
BLOCK	StrappedZipSideDrape	0
ENDBLOCK
BLOCK	StrappedZipSquare	0
ENDBLOCK
BLOCK	StrappedZipStar	0
ENDBLOCK
BLOCK	StrappedZipStepped	0
ENDBLOCK
BLOCK	StrappedZipStraight	0
ENDBLOCK
BLOCK	StrappedZipStraightVee	0
ENDBLOCK
BLOCK	StrappedZipSurplice	0
ENDBLOCK
BLOCK	StrappedZipSurpliceNeck	0
ENDBLOCK
BLOCK	StrappedZipSweetheart	0
ENDBLOCK
BLOCK	StrappedZipTaj	0
ENDBLOCK
BLOCK	StrappedZipTeardrop	0
ENDBLOCK
BLOCK	StrappedZipTriangle	0
ENDBLOCK
BLOCK	StrappedZipTunic	0
ENDBLOCK
BLOCK	StrappedZipVNeck	0
ENDBLOCK
BLOCK	StrappedZipVeeBoat	0
ENDBLOCK
BLOCK	StrappedZipVeeFront	0
ENDBLOCK
BLOCK	StrappedZipVictorian	0
ENDBLOCK
BLOCK	Sundress	0
ENDBLOCK
BLOCK	SundressAsian	0
ENDBLOCK
BLOCK	SundressBAsian	0
ENDBLOCK
BLOCK	SundressBBand	0
ENDBLOCK
BLOCK	SundressBBell	0
ENDBLOCK
BLOCK	SundressBBertha	0
ENDBLOCK
BLOCK	SundressBBoat	0
ENDBLOCK
BLOCK	SundressBBuiltUp	0
ENDBLOCK
BLOCK	SundressBCapelet	0
ENDBLOCK
BLOCK	SundressBCardigan	0
ENDBLOCK
BLOCK	SundressBCowl	0
ENDBLOCK
BLOCK	SundressBCrew	0
ENDBLOCK
BLOCK	SundressBCurvedShelley	0
ENDBLOCK
BLOCK	SundressBCurvedVee	0
ENDBLOCK
BLOCK	SundressBDarted	0
ENDBLOCK
BLOCK	SundressBDiagonal	0
ENDBLOCK
BLOCK	SundressBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressBDiamond	0
ENDBLOCK
BLOCK	SundressBDoublePointed	0
ENDBLOCK
BLOCK	SundressBDraped	0
ENDBLOCK
BLOCK	SundressBFittedHood	0
ENDBLOCK
BLOCK	SundressBFlat	0
ENDBLOCK
BLOCK	SundressBFlounce	0
ENDBLOCK
BLOCK	SundressBFunnel	0
ENDBLOCK
BLOCK	SundressBGathered	0
ENDBLOCK
BLOCK	SundressBHeart	0
ENDBLOCK
BLOCK	SundressBHorseshoe	0
ENDBLOCK
BLOCK	SundressBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressBJewel	0
ENDBLOCK
BLOCK	SundressBJeweledVee	0
ENDBLOCK
BLOCK	SundressBKeyhole	0
ENDBLOCK
BLOCK	SundressBLapel	0
ENDBLOCK
BLOCK	SundressBLooseHood	0
ENDBLOCK
BLOCK	SundressBNotchedScoop	0
ENDBLOCK
BLOCK	SundressBNotchedSquare	0
ENDBLOCK
BLOCK	SundressBNotchedVee	0
ENDBLOCK
BLOCK	SundressBOpenSquare	0
ENDBLOCK
BLOCK	SundressBOval	0
ENDBLOCK
BLOCK	SundressBOverlap	0
ENDBLOCK
BLOCK	SundressBOverlapAsian	0
ENDBLOCK
BLOCK	SundressBOverlapBAsian	0
ENDBLOCK
BLOCK	SundressBOverlapBBand	0
ENDBLOCK
BLOCK	SundressBOverlapBBell	0
ENDBLOCK
BLOCK	SundressBOverlapBBertha	0
ENDBLOCK
BLOCK	SundressBOverlapBBoat	0
ENDBLOCK
BLOCK	SundressBOverlapBBuiltUp	0
ENDBLOCK
BLOCK	SundressBOverlapBCapelet	0
ENDBLOCK
BLOCK	SundressBOverlapBCardigan	0
ENDBLOCK
BLOCK	SundressBOverlapBCowl	0
ENDBLOCK
BLOCK	SundressBOverlapBCrew	0
ENDBLOCK
BLOCK	SundressBOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	SundressBOverlapBCurvedVee	0
ENDBLOCK
BLOCK	SundressBOverlapBDarted	0
ENDBLOCK
BLOCK	SundressBOverlapBDiagonal	0
ENDBLOCK
BLOCK	SundressBOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressBOverlapBDiamond	0
ENDBLOCK
BLOCK	SundressBOverlapBDoublePointed	0
ENDBLOCK
BLOCK	SundressBOverlapBDraped	0
ENDBLOCK
BLOCK	SundressBOverlapBFittedHood	0
ENDBLOCK
BLOCK	SundressBOverlapBFlat	0
ENDBLOCK
BLOCK	SundressBOverlapBFlounce	0
ENDBLOCK
BLOCK	SundressBOverlapBFunnel	0
ENDBLOCK
BLOCK	SundressBOverlapBGathered	0
ENDBLOCK
BLOCK	SundressBOverlapBHeart	0
ENDBLOCK
BLOCK	SundressBOverlapBHorseshoe	0
ENDBLOCK
BLOCK	SundressBOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressBOverlapBJewel	0
ENDBLOCK
BLOCK	SundressBOverlapBJeweledVee	0
ENDBLOCK
BLOCK	SundressBOverlapBKeyhole	0
ENDBLOCK
BLOCK	SundressBOverlapBLapel	0
ENDBLOCK
BLOCK	SundressBOverlapBLooseHood	0
ENDBLOCK
BLOCK	SundressBOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	SundressBOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	SundressBOverlapBNotchedVee	0
ENDBLOCK
BLOCK	SundressBOverlapBOpenSquare	0
ENDBLOCK
BLOCK	SundressBOverlapBOval	0
ENDBLOCK
BLOCK	SundressBOverlapBPetal	0
ENDBLOCK
BLOCK	SundressBOverlapBPleated	0
ENDBLOCK
BLOCK	SundressBOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	SundressBOverlapBPlunge	0
ENDBLOCK
BLOCK	SundressBOverlapBPointed	0
ENDBLOCK
BLOCK	SundressBOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressBOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	SundressBOverlapBRibbing	0
ENDBLOCK
BLOCK	SundressBOverlapBRound	0
ENDBLOCK
BLOCK	SundressBOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	SundressBOverlapBRuffle	0
ENDBLOCK
BLOCK	SundressBOverlapBSabrina	0
ENDBLOCK
BLOCK	SundressBOverlapBSailor	0
ENDBLOCK
BLOCK	SundressBOverlapBSally	0
ENDBLOCK
BLOCK	SundressBOverlapBScalloped	0
ENDBLOCK
BLOCK	SundressBOverlapBScoop	0
ENDBLOCK
BLOCK	SundressBOverlapBShawl	0
ENDBLOCK
BLOCK	SundressBOverlapBShelley	0
ENDBLOCK
BLOCK	SundressBOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	SundressBOverlapBShirred	0
ENDBLOCK
BLOCK	SundressBOverlapBSportHood	0
ENDBLOCK
BLOCK	SundressBOverlapBSquare	0
ENDBLOCK
BLOCK	SundressBOverlapBStand	0
ENDBLOCK
BLOCK	SundressBOverlapBStar	0
ENDBLOCK
BLOCK	SundressBOverlapBStepped	0
ENDBLOCK
BLOCK	SundressBOverlapBStraight	0
ENDBLOCK
BLOCK	SundressBOverlapBStraightVee	0
ENDBLOCK
BLOCK	SundressBOverlapBSurplice	0
ENDBLOCK
BLOCK	SundressBOverlapBSweetheart	0
ENDBLOCK
BLOCK	SundressBOverlapBTaj	0
ENDBLOCK
BLOCK	SundressBOverlapBTeardrop	0
ENDBLOCK
BLOCK	SundressBOverlapBTriangle	0
ENDBLOCK
BLOCK	SundressBOverlapBTunic	0
ENDBLOCK
BLOCK	SundressBOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	SundressBOverlapBVeeBoat	0
ENDBLOCK
BLOCK	SundressBOverlapBVeeFront	0
ENDBLOCK
BLOCK	SundressBOverlapBVictorian	0
ENDBLOCK
BLOCK	SundressBOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressBOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressBOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	SundressBOverlapBackRibbing	0
ENDBLOCK
BLOCK	SundressBOverlapBand	0
ENDBLOCK
BLOCK	SundressBOverlapBell	0
ENDBLOCK
BLOCK	SundressBOverlapBoat	0
ENDBLOCK
BLOCK	SundressBOverlapBuiltUp	0
ENDBLOCK
BLOCK	SundressBOverlapCardigan	0
ENDBLOCK
BLOCK	SundressBOverlapCowl	0
ENDBLOCK
BLOCK	SundressBOverlapCrew	0
ENDBLOCK
BLOCK	SundressBOverlapCurvedShelley	0
ENDBLOCK
BLOCK	SundressBOverlapCurvedVee	0
ENDBLOCK
BLOCK	SundressBOverlapDiagonal	0
ENDBLOCK
BLOCK	SundressBOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressBOverlapDiamond	0
ENDBLOCK
BLOCK	SundressBOverlapDoublePointed	0
ENDBLOCK
BLOCK	SundressBOverlapDraped	0
ENDBLOCK
BLOCK	SundressBOverlapFunnel	0
ENDBLOCK
BLOCK	SundressBOverlapGathered	0
ENDBLOCK
BLOCK	SundressBOverlapHeart	0
ENDBLOCK
BLOCK	SundressBOverlapHorseshoe	0
ENDBLOCK
BLOCK	SundressBOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	SundressBOverlapJewel	0
ENDBLOCK
BLOCK	SundressBOverlapJeweledVee	0
ENDBLOCK
BLOCK	SundressBOverlapKeyhole	0
ENDBLOCK
BLOCK	SundressBOverlapLapel	0
ENDBLOCK
BLOCK	SundressBOverlapNotchedScoop	0
ENDBLOCK
BLOCK	SundressBOverlapNotchedSquare	0
ENDBLOCK
BLOCK	SundressBOverlapNotchedVee	0
ENDBLOCK
BLOCK	SundressBOverlapOpenSquare	0
ENDBLOCK
BLOCK	SundressBOverlapOval	0
ENDBLOCK
BLOCK	SundressBOverlapPetal	0
ENDBLOCK
BLOCK	SundressBOverlapPleated	0
ENDBLOCK
BLOCK	SundressBOverlapPleatedCowl	0
ENDBLOCK
BLOCK	SundressBOverlapPlunge	0
ENDBLOCK
BLOCK	SundressBOverlapPointed	0
ENDBLOCK
BLOCK	SundressBOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	SundressBOverlapPointedUpVee	0
ENDBLOCK
BLOCK	SundressBOverlapRacingBack	0
ENDBLOCK
BLOCK	SundressBOverlapRound	0
ENDBLOCK
BLOCK	SundressBOverlapRoundedSquare	0
ENDBLOCK
BLOCK	SundressBOverlapSabrina	0
ENDBLOCK
BLOCK	SundressBOverlapSally	0
ENDBLOCK
BLOCK	SundressBOverlapScalloped	0
ENDBLOCK
BLOCK	SundressBOverlapScallopedNeck	0
ENDBLOCK
BLOCK	SundressBOverlapScoop	0
ENDBLOCK
BLOCK	SundressBOverlapShawl	0
ENDBLOCK
BLOCK	SundressBOverlapShelley	0
ENDBLOCK
BLOCK	SundressBOverlapShirred	0
ENDBLOCK
BLOCK	SundressBOverlapSideDrape	0
ENDBLOCK
BLOCK	SundressBOverlapSquare	0
ENDBLOCK
BLOCK	SundressBOverlapStar	0
ENDBLOCK
BLOCK	SundressBOverlapStepped	0
ENDBLOCK
BLOCK	SundressBOverlapStraight	0
ENDBLOCK
BLOCK	SundressBOverlapStraightVee	0
ENDBLOCK
BLOCK	SundressBOverlapSurplice	0
ENDBLOCK
BLOCK	SundressBOverlapSweetheart	0
ENDBLOCK
BLOCK	SundressBOverlapTaj	0
ENDBLOCK
BLOCK	SundressBOverlapTeardrop	0
ENDBLOCK
BLOCK	SundressBOverlapTriangle	0
ENDBLOCK
BLOCK	SundressBOverlapTunic	0
ENDBLOCK
BLOCK	SundressBOverlapVNeck	0
ENDBLOCK
BLOCK	SundressBOverlapVeeBoat	0
ENDBLOCK
BLOCK	SundressBOverlapVeeFront	0
ENDBLOCK
BLOCK	SundressBOverlapVictorian	0
ENDBLOCK
BLOCK	SundressBPetal	0
ENDBLOCK
BLOCK	SundressBPleated	0
ENDBLOCK
BLOCK	SundressBPleatedCowl	0
ENDBLOCK
BLOCK	SundressBPlunge	0
ENDBLOCK
BLOCK	SundressBPointed	0
ENDBLOCK
BLOCK	SundressBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressBPointedUpVee	0
ENDBLOCK
BLOCK	SundressBRibbing	0
ENDBLOCK
BLOCK	SundressBRound	0
ENDBLOCK
BLOCK	SundressBRoundedSquare	0
ENDBLOCK
BLOCK	SundressBRuffle	0
ENDBLOCK
BLOCK	SundressBSabrina	0
ENDBLOCK
BLOCK	SundressBSailor	0
ENDBLOCK
BLOCK	SundressBSally	0
ENDBLOCK
BLOCK	SundressBScalloped	0
ENDBLOCK
BLOCK	SundressBScoop	0
ENDBLOCK
BLOCK	SundressBShawl	0
ENDBLOCK
BLOCK	SundressBShelley	0
ENDBLOCK
BLOCK	SundressBShelleyNeck	0
ENDBLOCK
BLOCK	SundressBShirred	0
ENDBLOCK
BLOCK	SundressBSportHood	0
ENDBLOCK
BLOCK	SundressBSquare	0
ENDBLOCK
BLOCK	SundressBStand	0
ENDBLOCK
BLOCK	SundressBStar	0
ENDBLOCK
BLOCK	SundressBStepped	0
ENDBLOCK
BLOCK	SundressBStraight	0
ENDBLOCK
BLOCK	SundressBStraightVee	0
ENDBLOCK
BLOCK	SundressBSurplice	0
ENDBLOCK
BLOCK	SundressBSweetheart	0
ENDBLOCK
BLOCK	SundressBTaj	0
ENDBLOCK
BLOCK	SundressBTeardrop	0
ENDBLOCK
BLOCK	SundressBTriangle	0
ENDBLOCK
BLOCK	SundressBTunic	0
ENDBLOCK
BLOCK	SundressBTurtleNeck	0
ENDBLOCK
BLOCK	SundressBVeeBoat	0
ENDBLOCK
BLOCK	SundressBVeeFront	0
ENDBLOCK
BLOCK	SundressBVictorian	0
ENDBLOCK
BLOCK	SundressBack	0
ENDBLOCK
BLOCK	SundressBackAsian	0
ENDBLOCK
BLOCK	SundressBackBAsian	0
ENDBLOCK
BLOCK	SundressBackBBand	0
ENDBLOCK
BLOCK	SundressBackBBell	0
ENDBLOCK
BLOCK	SundressBackBBertha	0
ENDBLOCK
BLOCK	SundressBackBBoat	0
ENDBLOCK
BLOCK	SundressBackBBuiltUp	0
ENDBLOCK
BLOCK	SundressBackBCapelet	0
ENDBLOCK
BLOCK	SundressBackBCardigan	0
ENDBLOCK
BLOCK	SundressBackBCowl	0
ENDBLOCK
BLOCK	SundressBackBCrew	0
ENDBLOCK
BLOCK	SundressBackBCurvedShelley	0
ENDBLOCK
BLOCK	SundressBackBCurvedVee	0
ENDBLOCK
BLOCK	SundressBackBDarted	0
ENDBLOCK
BLOCK	SundressBackBDiagonal	0
ENDBLOCK
BLOCK	SundressBackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressBackBDiamond	0
ENDBLOCK
BLOCK	SundressBackBDoublePointed	0
ENDBLOCK
BLOCK	SundressBackBDraped	0
ENDBLOCK
BLOCK	SundressBackBFittedHood	0
ENDBLOCK
BLOCK	SundressBackBFlat	0
ENDBLOCK
BLOCK	SundressBackBFlounce	0
ENDBLOCK
BLOCK	SundressBackBFunnel	0
ENDBLOCK
BLOCK	SundressBackBGathered	0
ENDBLOCK
BLOCK	SundressBackBHeart	0
ENDBLOCK
BLOCK	SundressBackBHorseshoe	0
ENDBLOCK
BLOCK	SundressBackBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressBackBJewel	0
ENDBLOCK
BLOCK	SundressBackBJeweledVee	0
ENDBLOCK
BLOCK	SundressBackBKeyhole	0
ENDBLOCK
BLOCK	SundressBackBLapel	0
ENDBLOCK
BLOCK	SundressBackBLooseHood	0
ENDBLOCK
BLOCK	SundressBackBNotchedScoop	0
ENDBLOCK
BLOCK	SundressBackBNotchedSquare	0
ENDBLOCK
BLOCK	SundressBackBNotchedVee	0
ENDBLOCK
BLOCK	SundressBackBOpenSquare	0
ENDBLOCK
BLOCK	SundressBackBOval	0
ENDBLOCK
BLOCK	SundressBackBPetal	0
ENDBLOCK
BLOCK	SundressBackBPleated	0
ENDBLOCK
BLOCK	SundressBackBPleatedCowl	0
ENDBLOCK
BLOCK	SundressBackBPlunge	0
ENDBLOCK
BLOCK	SundressBackBPointed	0
ENDBLOCK
BLOCK	SundressBackBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressBackBPointedUpVee	0
ENDBLOCK
BLOCK	SundressBackBRibbing	0
ENDBLOCK
BLOCK	SundressBackBRound	0
ENDBLOCK
BLOCK	SundressBackBRoundedSquare	0
ENDBLOCK
BLOCK	SundressBackBRuffle	0
ENDBLOCK
BLOCK	SundressBackBSabrina	0
ENDBLOCK
BLOCK	SundressBackBSailor	0
ENDBLOCK
BLOCK	SundressBackBSally	0
ENDBLOCK
BLOCK	SundressBackBScalloped	0
ENDBLOCK
BLOCK	SundressBackBScoop	0
ENDBLOCK
BLOCK	SundressBackBShawl	0
ENDBLOCK
BLOCK	SundressBackBShelley	0
ENDBLOCK
BLOCK	SundressBackBShelleyNeck	0
ENDBLOCK
BLOCK	SundressBackBShirred	0
ENDBLOCK
BLOCK	SundressBackBSportHood	0
ENDBLOCK
BLOCK	SundressBackBSquare	0
ENDBLOCK
BLOCK	SundressBackBStand	0
ENDBLOCK
BLOCK	SundressBackBStar	0
ENDBLOCK
BLOCK	SundressBackBStepped	0
ENDBLOCK
BLOCK	SundressBackBStraight	0
ENDBLOCK
BLOCK	SundressBackBStraightVee	0
ENDBLOCK
BLOCK	SundressBackBSurplice	0
ENDBLOCK
BLOCK	SundressBackBSweetheart	0
ENDBLOCK
BLOCK	SundressBackBTaj	0
ENDBLOCK
BLOCK	SundressBackBTeardrop	0
ENDBLOCK
BLOCK	SundressBackBTriangle	0
ENDBLOCK
BLOCK	SundressBackBTunic	0
ENDBLOCK
BLOCK	SundressBackBTurtleNeck	0
ENDBLOCK
BLOCK	SundressBackBVeeBoat	0
ENDBLOCK
BLOCK	SundressBackBVeeFront	0
ENDBLOCK
BLOCK	SundressBackBVictorian	0
ENDBLOCK
BLOCK	SundressBackBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressBackBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressBackBackHenleyVee	0
ENDBLOCK
BLOCK	SundressBackBackRibbing	0
ENDBLOCK
BLOCK	SundressBackBand	0
ENDBLOCK
BLOCK	SundressBackBell	0
ENDBLOCK
BLOCK	SundressBackBoat	0
ENDBLOCK
BLOCK	SundressBackBuiltUp	0
ENDBLOCK
BLOCK	SundressBackCardigan	0
ENDBLOCK
BLOCK	SundressBackCowl	0
ENDBLOCK
BLOCK	SundressBackCrew	0
ENDBLOCK
BLOCK	SundressBackCurvedShelley	0
ENDBLOCK
BLOCK	SundressBackCurvedVee	0
ENDBLOCK
BLOCK	SundressBackDiagonal	0
ENDBLOCK
BLOCK	SundressBackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressBackDiamond	0
ENDBLOCK
BLOCK	SundressBackDoublePointed	0
ENDBLOCK
BLOCK	SundressBackDraped	0
ENDBLOCK
BLOCK	SundressBackFunnel	0
ENDBLOCK
BLOCK	SundressBackGathered	0
ENDBLOCK
BLOCK	SundressBackHeart	0
ENDBLOCK
BLOCK	SundressBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressBackHenleyVee	0
ENDBLOCK
BLOCK	SundressBackHorseshoe	0
ENDBLOCK
BLOCK	SundressBackInvertedTriangle	0
ENDBLOCK
BLOCK	SundressBackJewel	0
ENDBLOCK
BLOCK	SundressBackJeweledVee	0
ENDBLOCK
BLOCK	SundressBackKeyhole	0
ENDBLOCK
BLOCK	SundressBackLapel	0
ENDBLOCK
BLOCK	SundressBackNotchedScoop	0
ENDBLOCK
BLOCK	SundressBackNotchedSquare	0
ENDBLOCK
BLOCK	SundressBackNotchedVee	0
ENDBLOCK
BLOCK	SundressBackOpenSquare	0
ENDBLOCK
BLOCK	SundressBackOval	0
ENDBLOCK
BLOCK	SundressBackPetal	0
ENDBLOCK
BLOCK	SundressBackPleated	0
ENDBLOCK
BLOCK	SundressBackPleatedCowl	0
ENDBLOCK
BLOCK	SundressBackPlunge	0
ENDBLOCK
BLOCK	SundressBackPointed	0
ENDBLOCK
BLOCK	SundressBackPointedSweetheart	0
ENDBLOCK
BLOCK	SundressBackPointedUpVee	0
ENDBLOCK
BLOCK	SundressBackRacingBack	0
ENDBLOCK
BLOCK	SundressBackRibbing	0
ENDBLOCK
BLOCK	SundressBackRound	0
ENDBLOCK
BLOCK	SundressBackRoundedSquare	0
ENDBLOCK
BLOCK	SundressBackSabrina	0
ENDBLOCK
BLOCK	SundressBackSally	0
ENDBLOCK
BLOCK	SundressBackScalloped	0
ENDBLOCK
BLOCK	SundressBackScallopedNeck	0
ENDBLOCK
BLOCK	SundressBackScoop	0
ENDBLOCK
BLOCK	SundressBackShawl	0
ENDBLOCK
BLOCK	SundressBackShelley	0
ENDBLOCK
BLOCK	SundressBackShirred	0
ENDBLOCK
BLOCK	SundressBackSideDrape	0
ENDBLOCK
BLOCK	SundressBackSquare	0
ENDBLOCK
BLOCK	SundressBackStar	0
ENDBLOCK
BLOCK	SundressBackStepped	0
ENDBLOCK
BLOCK	SundressBackStraight	0
ENDBLOCK
BLOCK	SundressBackStraightVee	0
ENDBLOCK
BLOCK	SundressBackSurplice	0
ENDBLOCK
BLOCK	SundressBackSweetheart	0
ENDBLOCK
BLOCK	SundressBackTaj	0
ENDBLOCK
BLOCK	SundressBackTeardrop	0
ENDBLOCK
BLOCK	SundressBackTriangle	0
ENDBLOCK
BLOCK	SundressBackTunic	0
ENDBLOCK
BLOCK	SundressBackVNeck	0
ENDBLOCK
BLOCK	SundressBackVeeBoat	0
ENDBLOCK
BLOCK	SundressBackVeeFront	0
ENDBLOCK
BLOCK	SundressBackVictorian	0
ENDBLOCK
BLOCK	SundressBand	0
ENDBLOCK
BLOCK	SundressBell	0
ENDBLOCK
BLOCK	SundressBoat	0
ENDBLOCK
BLOCK	SundressBuiltUp	0
ENDBLOCK
BLOCK	SundressCardigan	0
ENDBLOCK
BLOCK	SundressCowl	0
ENDBLOCK
BLOCK	SundressCrew	0
ENDBLOCK
BLOCK	SundressCurvedShelley	0
ENDBLOCK
BLOCK	SundressCurvedVee	0
ENDBLOCK
BLOCK	SundressDiagonal	0
ENDBLOCK
BLOCK	SundressDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressDiamond	0
ENDBLOCK
BLOCK	SundressDoublePointed	0
ENDBLOCK
BLOCK	SundressDraped	0
ENDBLOCK
BLOCK	SundressFOpenBBell	0
ENDBLOCK
BLOCK	SundressFOpenBBoat	0
ENDBLOCK
BLOCK	SundressFOpenBBuiltUp	0
ENDBLOCK
BLOCK	SundressFOpenBCowl	0
ENDBLOCK
BLOCK	SundressFOpenBCrew	0
ENDBLOCK
BLOCK	SundressFOpenBCurvedVee	0
ENDBLOCK
BLOCK	SundressFOpenBDarted	0
ENDBLOCK
BLOCK	SundressFOpenBDiamond	0
ENDBLOCK
BLOCK	SundressFOpenBDoubleDiamond	0
ENDBLOCK
BLOCK	SundressFOpenBDoubleKeyhole	0
ENDBLOCK
BLOCK	SundressFOpenBDoublePointed	0
ENDBLOCK
BLOCK	SundressFOpenBDoubleTriangle	0
ENDBLOCK
BLOCK	SundressFOpenBFittedHood	0
ENDBLOCK
BLOCK	SundressFOpenBFlat	0
ENDBLOCK
BLOCK	SundressFOpenBFlounce	0
ENDBLOCK
BLOCK	SundressFOpenBFunnel	0
ENDBLOCK
BLOCK	SundressFOpenBGathered	0
ENDBLOCK
BLOCK	SundressFOpenBHeart	0
ENDBLOCK
BLOCK	SundressFOpenBHexagon	0
ENDBLOCK
BLOCK	SundressFOpenBHorseshoe	0
ENDBLOCK
BLOCK	SundressFOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressFOpenBJewel	0
ENDBLOCK
BLOCK	SundressFOpenBKeyhole	0
ENDBLOCK
BLOCK	SundressFOpenBKnotted	0
ENDBLOCK
BLOCK	SundressFOpenBLaced	0
ENDBLOCK
BLOCK	SundressFOpenBLooseHood	0
ENDBLOCK
BLOCK	SundressFOpenBOpenCowl	0
ENDBLOCK
BLOCK	SundressFOpenBOpenScalloped	0
ENDBLOCK
BLOCK	SundressFOpenBOpenSquare	0
ENDBLOCK
BLOCK	SundressFOpenBOval	0
ENDBLOCK
BLOCK	SundressFOpenBPetal	0
ENDBLOCK
BLOCK	SundressFOpenBPleated	0
ENDBLOCK
BLOCK	SundressFOpenBPlunge	0
ENDBLOCK
BLOCK	SundressFOpenBPointed	0
ENDBLOCK
BLOCK	SundressFOpenBRacer	0
ENDBLOCK
BLOCK	SundressFOpenBRibbing	0
ENDBLOCK
BLOCK	SundressFOpenBRound	0
ENDBLOCK
BLOCK	SundressFOpenBRoundedSquare	0
ENDBLOCK
BLOCK	SundressFOpenBRuffle	0
ENDBLOCK
BLOCK	SundressFOpenBSabrina	0
ENDBLOCK
BLOCK	SundressFOpenBSailor	0
ENDBLOCK
BLOCK	SundressFOpenBScalloped	0
ENDBLOCK
BLOCK	SundressFOpenBScoop	0
ENDBLOCK
BLOCK	SundressFOpenBSquare	0
ENDBLOCK
BLOCK	SundressFOpenBStand	0
ENDBLOCK
BLOCK	SundressFOpenBStar	0
ENDBLOCK
BLOCK	SundressFOpenBStraight	0
ENDBLOCK
BLOCK	SundressFOpenBStraightVee	0
ENDBLOCK
BLOCK	SundressFOpenBSweetheart	0
ENDBLOCK
BLOCK	SundressFOpenBTeardrop	0
ENDBLOCK
BLOCK	SundressFOpenBTriangle	0
ENDBLOCK
BLOCK	SundressFOpenBTunic	0
ENDBLOCK
BLOCK	SundressFOpenBVictorian	0
ENDBLOCK
BLOCK	SundressFOpenBWideDiamond	0
ENDBLOCK
BLOCK	SundressFOpenBWideVee	0
ENDBLOCK
BLOCK	SundressFOpenBell	0
ENDBLOCK
BLOCK	SundressFOpenBoat	0
ENDBLOCK
BLOCK	SundressFOpenBuiltUp	0
ENDBLOCK
BLOCK	SundressFOpenCowl	0
ENDBLOCK
BLOCK	SundressFOpenCrew	0
ENDBLOCK
BLOCK	SundressFOpenCurvedVee	0
ENDBLOCK
BLOCK	SundressFOpenDiamond	0
ENDBLOCK
BLOCK	SundressFOpenDoubleDiamond	0
ENDBLOCK
BLOCK	SundressFOpenDoubleKeyhole	0
ENDBLOCK
BLOCK	SundressFOpenDoublePointed	0
ENDBLOCK
BLOCK	SundressFOpenDoubleTriangle	0
ENDBLOCK
BLOCK	SundressFOpenFunnel	0
ENDBLOCK
BLOCK	SundressFOpenHeart	0
ENDBLOCK
BLOCK	SundressFOpenHexagon	0
ENDBLOCK
BLOCK	SundressFOpenHorseshoe	0
ENDBLOCK
BLOCK	SundressFOpenInvertedTriangle	0
ENDBLOCK
BLOCK	SundressFOpenJewel	0
ENDBLOCK
BLOCK	SundressFOpenKeyhole	0
ENDBLOCK
BLOCK	SundressFOpenKnotted	0
ENDBLOCK
BLOCK	SundressFOpenLaced	0
ENDBLOCK
BLOCK	SundressFOpenOpenCowl	0
ENDBLOCK
BLOCK	SundressFOpenOpenScalloped	0
ENDBLOCK
BLOCK	SundressFOpenOpenSquare	0
ENDBLOCK
BLOCK	SundressFOpenOval	0
ENDBLOCK
BLOCK	SundressFOpenPetal	0
ENDBLOCK
BLOCK	SundressFOpenPlunge	0
ENDBLOCK
BLOCK	SundressFOpenPointed	0
ENDBLOCK
BLOCK	SundressFOpenRacer	0
ENDBLOCK
BLOCK	SundressFOpenRound	0
ENDBLOCK
BLOCK	SundressFOpenRoundedSquare	0
ENDBLOCK
BLOCK	SundressFOpenSabrina	0
ENDBLOCK
BLOCK	SundressFOpenScalloped	0
ENDBLOCK
BLOCK	SundressFOpenScallopedNeck	0
ENDBLOCK
BLOCK	SundressFOpenScoop	0
ENDBLOCK
BLOCK	SundressFOpenSquare	0
ENDBLOCK
BLOCK	SundressFOpenStar	0
ENDBLOCK
BLOCK	SundressFOpenStraight	0
ENDBLOCK
BLOCK	SundressFOpenStraightVee	0
ENDBLOCK
BLOCK	SundressFOpenSweetheart	0
ENDBLOCK
BLOCK	SundressFOpenTeardrop	0
ENDBLOCK
BLOCK	SundressFOpenTriangle	0
ENDBLOCK
BLOCK	SundressFOpenTunic	0
ENDBLOCK
BLOCK	SundressFOpenVNeck	0
ENDBLOCK
BLOCK	SundressFOpenVictorian	0
ENDBLOCK
BLOCK	SundressFOpenWideDiamond	0
ENDBLOCK
BLOCK	SundressFOpenWideVee	0
ENDBLOCK
BLOCK	SundressFunnel	0
ENDBLOCK
BLOCK	SundressGathered	0
ENDBLOCK
BLOCK	SundressHeart	0
ENDBLOCK
BLOCK	SundressHorseshoe	0
ENDBLOCK
BLOCK	SundressInvertedTriangle	0
ENDBLOCK
BLOCK	SundressJewel	0
ENDBLOCK
BLOCK	SundressJeweledVee	0
ENDBLOCK
BLOCK	SundressKeyhole	0
ENDBLOCK
BLOCK	SundressLapel	0
ENDBLOCK
BLOCK	SundressNotchedScoop	0
ENDBLOCK
BLOCK	SundressNotchedSquare	0
ENDBLOCK
BLOCK	SundressNotchedVee	0
ENDBLOCK
BLOCK	SundressOpen	0
ENDBLOCK
BLOCK	SundressOpenAsian	0
ENDBLOCK
BLOCK	SundressOpenBAsian	0
ENDBLOCK
BLOCK	SundressOpenBBand	0
ENDBLOCK
BLOCK	SundressOpenBBell	0
ENDBLOCK
BLOCK	SundressOpenBBertha	0
ENDBLOCK
BLOCK	SundressOpenBBoat	0
ENDBLOCK
BLOCK	SundressOpenBBuiltUp	0
ENDBLOCK
BLOCK	SundressOpenBCapelet	0
ENDBLOCK
BLOCK	SundressOpenBCardigan	0
ENDBLOCK
BLOCK	SundressOpenBCowl	0
ENDBLOCK
BLOCK	SundressOpenBCrew	0
ENDBLOCK
BLOCK	SundressOpenBCurvedShelley	0
ENDBLOCK
BLOCK	SundressOpenBCurvedVee	0
ENDBLOCK
BLOCK	SundressOpenBDarted	0
ENDBLOCK
BLOCK	SundressOpenBDiagonal	0
ENDBLOCK
BLOCK	SundressOpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressOpenBDiamond	0
ENDBLOCK
BLOCK	SundressOpenBDoublePointed	0
ENDBLOCK
BLOCK	SundressOpenBDraped	0
ENDBLOCK
BLOCK	SundressOpenBFittedHood	0
ENDBLOCK
BLOCK	SundressOpenBFlat	0
ENDBLOCK
BLOCK	SundressOpenBFlounce	0
ENDBLOCK
BLOCK	SundressOpenBFunnel	0
ENDBLOCK
BLOCK	SundressOpenBGathered	0
ENDBLOCK
BLOCK	SundressOpenBHeart	0
ENDBLOCK
BLOCK	SundressOpenBHorseshoe	0
ENDBLOCK
BLOCK	SundressOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressOpenBJewel	0
ENDBLOCK
BLOCK	SundressOpenBJeweledVee	0
ENDBLOCK
BLOCK	SundressOpenBKeyhole	0
ENDBLOCK
BLOCK	SundressOpenBLapel	0
ENDBLOCK
BLOCK	SundressOpenBLooseHood	0
ENDBLOCK
BLOCK	SundressOpenBNotchedScoop	0
ENDBLOCK
BLOCK	SundressOpenBNotchedSquare	0
ENDBLOCK
BLOCK	SundressOpenBNotchedVee	0
ENDBLOCK
BLOCK	SundressOpenBOpenSquare	0
ENDBLOCK
BLOCK	SundressOpenBOval	0
ENDBLOCK
BLOCK	SundressOpenBPetal	0
ENDBLOCK
BLOCK	SundressOpenBPleated	0
ENDBLOCK
BLOCK	SundressOpenBPleatedCowl	0
ENDBLOCK
BLOCK	SundressOpenBPlunge	0
ENDBLOCK
BLOCK	SundressOpenBPointed	0
ENDBLOCK
BLOCK	SundressOpenBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressOpenBPointedUpVee	0
ENDBLOCK
BLOCK	SundressOpenBRibbing	0
ENDBLOCK
BLOCK	SundressOpenBRound	0
ENDBLOCK
BLOCK	SundressOpenBRoundedSquare	0
ENDBLOCK
BLOCK	SundressOpenBRuffle	0
ENDBLOCK
BLOCK	SundressOpenBSabrina	0
ENDBLOCK
BLOCK	SundressOpenBSailor	0
ENDBLOCK
BLOCK	SundressOpenBSally	0
ENDBLOCK
BLOCK	SundressOpenBScalloped	0
ENDBLOCK
BLOCK	SundressOpenBScoop	0
ENDBLOCK
BLOCK	SundressOpenBShawl	0
ENDBLOCK
BLOCK	SundressOpenBShelley	0
ENDBLOCK
BLOCK	SundressOpenBShelleyNeck	0
ENDBLOCK
BLOCK	SundressOpenBShirred	0
ENDBLOCK
BLOCK	SundressOpenBSportHood	0
ENDBLOCK
BLOCK	SundressOpenBSquare	0
ENDBLOCK
BLOCK	SundressOpenBStand	0
ENDBLOCK
BLOCK	SundressOpenBStar	0
ENDBLOCK
BLOCK	SundressOpenBStepped	0
ENDBLOCK
BLOCK	SundressOpenBStraight	0
ENDBLOCK
BLOCK	SundressOpenBStraightVee	0
ENDBLOCK
BLOCK	SundressOpenBSurplice	0
ENDBLOCK
BLOCK	SundressOpenBSweetheart	0
ENDBLOCK
BLOCK	SundressOpenBTaj	0
ENDBLOCK
BLOCK	SundressOpenBTeardrop	0
ENDBLOCK
BLOCK	SundressOpenBTriangle	0
ENDBLOCK
BLOCK	SundressOpenBTunic	0
ENDBLOCK
BLOCK	SundressOpenBTurtleNeck	0
ENDBLOCK
BLOCK	SundressOpenBVeeBoat	0
ENDBLOCK
BLOCK	SundressOpenBVeeFront	0
ENDBLOCK
BLOCK	SundressOpenBVictorian	0
ENDBLOCK
BLOCK	SundressOpenBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressOpenBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressOpenBackHenleyVee	0
ENDBLOCK
BLOCK	SundressOpenBackRibbing	0
ENDBLOCK
BLOCK	SundressOpenBand	0
ENDBLOCK
BLOCK	SundressOpenBell	0
ENDBLOCK
BLOCK	SundressOpenBoat	0
ENDBLOCK
BLOCK	SundressOpenBuiltUp	0
ENDBLOCK
BLOCK	SundressOpenCardigan	0
ENDBLOCK
BLOCK	SundressOpenCowl	0
ENDBLOCK
BLOCK	SundressOpenCrew	0
ENDBLOCK
BLOCK	SundressOpenCurvedShelley	0
ENDBLOCK
BLOCK	SundressOpenCurvedVee	0
ENDBLOCK
BLOCK	SundressOpenDiagonal	0
ENDBLOCK
BLOCK	SundressOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressOpenDiamond	0
ENDBLOCK
BLOCK	SundressOpenDoublePointed	0
ENDBLOCK
BLOCK	SundressOpenDraped	0
ENDBLOCK
BLOCK	SundressOpenFunnel	0
ENDBLOCK
BLOCK	SundressOpenGathered	0
ENDBLOCK
BLOCK	SundressOpenHeart	0
ENDBLOCK
BLOCK	SundressOpenHorseshoe	0
ENDBLOCK
BLOCK	SundressOpenInvertedTriangle	0
ENDBLOCK
BLOCK	SundressOpenJewel	0
ENDBLOCK
BLOCK	SundressOpenJeweledVee	0
ENDBLOCK
BLOCK	SundressOpenKeyhole	0
ENDBLOCK
BLOCK	SundressOpenLapel	0
ENDBLOCK
BLOCK	SundressOpenNotchedScoop	0
ENDBLOCK
BLOCK	SundressOpenNotchedSquare	0
ENDBLOCK
BLOCK	SundressOpenNotchedVee	0
ENDBLOCK
BLOCK	SundressOpenOpenSquare	0
ENDBLOCK
BLOCK	SundressOpenOval	0
ENDBLOCK
BLOCK	SundressOpenPetal	0
ENDBLOCK
BLOCK	SundressOpenPleated	0
ENDBLOCK
BLOCK	SundressOpenPleatedCowl	0
ENDBLOCK
BLOCK	SundressOpenPlunge	0
ENDBLOCK
BLOCK	SundressOpenPointed	0
ENDBLOCK
BLOCK	SundressOpenPointedSweetheart	0
ENDBLOCK
BLOCK	SundressOpenPointedUpVee	0
ENDBLOCK
BLOCK	SundressOpenRacingBack	0
ENDBLOCK
BLOCK	SundressOpenRound	0
ENDBLOCK
BLOCK	SundressOpenRoundedSquare	0
ENDBLOCK
BLOCK	SundressOpenSabrina	0
ENDBLOCK
BLOCK	SundressOpenSally	0
ENDBLOCK
BLOCK	SundressOpenScalloped	0
ENDBLOCK
BLOCK	SundressOpenScallopedNeck	0
ENDBLOCK
BLOCK	SundressOpenScoop	0
ENDBLOCK
BLOCK	SundressOpenShawl	0
ENDBLOCK
BLOCK	SundressOpenShelley	0
ENDBLOCK
BLOCK	SundressOpenShirred	0
ENDBLOCK
BLOCK	SundressOpenShort	0
ENDBLOCK
BLOCK	SundressOpenSideDrape	0
ENDBLOCK
BLOCK	SundressOpenSquare	0
ENDBLOCK
BLOCK	SundressOpenStar	0
ENDBLOCK
BLOCK	SundressOpenStepped	0
ENDBLOCK
BLOCK	SundressOpenStraight	0
ENDBLOCK
BLOCK	SundressOpenStraightVee	0
ENDBLOCK
BLOCK	SundressOpenSurplice	0
ENDBLOCK
BLOCK	SundressOpenSweetheart	0
ENDBLOCK
BLOCK	SundressOpenTaj	0
ENDBLOCK
BLOCK	SundressOpenTeardrop	0
ENDBLOCK
BLOCK	SundressOpenTriangle	0
ENDBLOCK
BLOCK	SundressOpenTunic	0
ENDBLOCK
BLOCK	SundressOpenVNeck	0
ENDBLOCK
BLOCK	SundressOpenVeeBoat	0
ENDBLOCK
BLOCK	SundressOpenVeeFront	0
ENDBLOCK
BLOCK	SundressOpenVictorian	0
ENDBLOCK
BLOCK	SundressOval	0
ENDBLOCK
BLOCK	SundressPetal	0
ENDBLOCK
BLOCK	SundressPleated	0
ENDBLOCK
BLOCK	SundressPleatedCowl	0
ENDBLOCK
BLOCK	SundressPlunge	0
ENDBLOCK
BLOCK	SundressPointed	0
ENDBLOCK
BLOCK	SundressPointedSweetheart	0
ENDBLOCK
BLOCK	SundressPointedUpVee	0
ENDBLOCK
BLOCK	SundressRacingBack	0
ENDBLOCK
BLOCK	SundressRound	0
ENDBLOCK
BLOCK	SundressRoundedSquare	0
ENDBLOCK
BLOCK	SundressSabrina	0
ENDBLOCK
BLOCK	SundressSally	0
ENDBLOCK
BLOCK	SundressScalloped	0
ENDBLOCK
BLOCK	SundressScallopedNeck	0
ENDBLOCK
BLOCK	SundressScoop	0
ENDBLOCK
BLOCK	SundressShawl	0
ENDBLOCK
BLOCK	SundressShelley	0
ENDBLOCK
BLOCK	SundressShirred	0
ENDBLOCK
BLOCK	SundressSideDrape	0
ENDBLOCK
BLOCK	SundressSng	0
ENDBLOCK
BLOCK	SundressSngAsian	0
ENDBLOCK
BLOCK	SundressSngBAsian	0
ENDBLOCK
BLOCK	SundressSngBBand	0
ENDBLOCK
BLOCK	SundressSngBBell	0
ENDBLOCK
BLOCK	SundressSngBBertha	0
ENDBLOCK
BLOCK	SundressSngBBoat	0
ENDBLOCK
BLOCK	SundressSngBBuiltUp	0
ENDBLOCK
BLOCK	SundressSngBCapelet	0
ENDBLOCK
BLOCK	SundressSngBCardigan	0
ENDBLOCK
BLOCK	SundressSngBCowl	0
ENDBLOCK
BLOCK	SundressSngBCrew	0
ENDBLOCK
BLOCK	SundressSngBCurvedShelley	0
ENDBLOCK
BLOCK	SundressSngBCurvedVee	0
ENDBLOCK
BLOCK	SundressSngBDarted	0
ENDBLOCK
BLOCK	SundressSngBDiagonal	0
ENDBLOCK
BLOCK	SundressSngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressSngBDiamond	0
ENDBLOCK
BLOCK	SundressSngBDoublePointed	0
ENDBLOCK
BLOCK	SundressSngBDraped	0
ENDBLOCK
BLOCK	SundressSngBFittedHood	0
ENDBLOCK
BLOCK	SundressSngBFlat	0
ENDBLOCK
BLOCK	SundressSngBFlounce	0
ENDBLOCK
BLOCK	SundressSngBFunnel	0
ENDBLOCK
BLOCK	SundressSngBGathered	0
ENDBLOCK
BLOCK	SundressSngBHeart	0
ENDBLOCK
BLOCK	SundressSngBHorseshoe	0
ENDBLOCK
BLOCK	SundressSngBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressSngBJewel	0
ENDBLOCK
BLOCK	SundressSngBJeweledVee	0
ENDBLOCK
BLOCK	SundressSngBKeyhole	0
ENDBLOCK
BLOCK	SundressSngBLapel	0
ENDBLOCK
BLOCK	SundressSngBLooseHood	0
ENDBLOCK
BLOCK	SundressSngBNotchedScoop	0
ENDBLOCK
BLOCK	SundressSngBNotchedSquare	0
ENDBLOCK
BLOCK	SundressSngBNotchedVee	0
ENDBLOCK
BLOCK	SundressSngBOpenSquare	0
ENDBLOCK
BLOCK	SundressSngBOval	0
ENDBLOCK
BLOCK	SundressSngBPetal	0
ENDBLOCK
BLOCK	SundressSngBPleated	0
ENDBLOCK
BLOCK	SundressSngBPleatedCowl	0
ENDBLOCK
BLOCK	SundressSngBPlunge	0
ENDBLOCK
BLOCK	SundressSngBPointed	0
ENDBLOCK
BLOCK	SundressSngBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressSngBPointedUpVee	0
ENDBLOCK
BLOCK	SundressSngBRibbing	0
ENDBLOCK
BLOCK	SundressSngBRound	0
ENDBLOCK
BLOCK	SundressSngBRoundedSquare	0
ENDBLOCK
BLOCK	SundressSngBRuffle	0
ENDBLOCK
BLOCK	SundressSngBSabrina	0
ENDBLOCK
BLOCK	SundressSngBSailor	0
ENDBLOCK
BLOCK	SundressSngBSally	0
ENDBLOCK
BLOCK	SundressSngBScalloped	0
ENDBLOCK
BLOCK	SundressSngBScoop	0
ENDBLOCK
BLOCK	SundressSngBShawl	0
ENDBLOCK
BLOCK	SundressSngBShelley	0
ENDBLOCK
BLOCK	SundressSngBShelleyNeck	0
ENDBLOCK
BLOCK	SundressSngBShirred	0
ENDBLOCK
BLOCK	SundressSngBSportHood	0
ENDBLOCK
BLOCK	SundressSngBSquare	0
ENDBLOCK
BLOCK	SundressSngBStand	0
ENDBLOCK
BLOCK	SundressSngBStar	0
ENDBLOCK
BLOCK	SundressSngBStepped	0
ENDBLOCK
BLOCK	SundressSngBStraight	0
ENDBLOCK
BLOCK	SundressSngBStraightVee	0
ENDBLOCK
BLOCK	SundressSngBSurplice	0
ENDBLOCK
BLOCK	SundressSngBSweetheart	0
ENDBLOCK
BLOCK	SundressSngBTaj	0
ENDBLOCK
BLOCK	SundressSngBTeardrop	0
ENDBLOCK
BLOCK	SundressSngBTriangle	0
ENDBLOCK
BLOCK	SundressSngBTunic	0
ENDBLOCK
BLOCK	SundressSngBTurtleNeck	0
ENDBLOCK
BLOCK	SundressSngBVeeBoat	0
ENDBLOCK
BLOCK	SundressSngBVeeFront	0
ENDBLOCK
BLOCK	SundressSngBVictorian	0
ENDBLOCK
BLOCK	SundressSngBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressSngBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressSngBackHenleyVee	0
ENDBLOCK
BLOCK	SundressSngBackRibbing	0
ENDBLOCK
BLOCK	SundressSngBand	0
ENDBLOCK
BLOCK	SundressSngBell	0
ENDBLOCK
BLOCK	SundressSngBoat	0
ENDBLOCK
BLOCK	SundressSngBuiltUp	0
ENDBLOCK
BLOCK	SundressSngCardigan	0
ENDBLOCK
BLOCK	SundressSngCowl	0
ENDBLOCK
BLOCK	SundressSngCrew	0
ENDBLOCK
BLOCK	SundressSngCurvedShelley	0
ENDBLOCK
BLOCK	SundressSngCurvedVee	0
ENDBLOCK
BLOCK	SundressSngDiagonal	0
ENDBLOCK
BLOCK	SundressSngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressSngDiamond	0
ENDBLOCK
BLOCK	SundressSngDoublePointed	0
ENDBLOCK
BLOCK	SundressSngDraped	0
ENDBLOCK
BLOCK	SundressSngFunnel	0
ENDBLOCK
BLOCK	SundressSngGathered	0
ENDBLOCK
BLOCK	SundressSngHeart	0
ENDBLOCK
BLOCK	SundressSngHorseshoe	0
ENDBLOCK
BLOCK	SundressSngInvertedTriangle	0
ENDBLOCK
BLOCK	SundressSngJewel	0
ENDBLOCK
BLOCK	SundressSngJeweledVee	0
ENDBLOCK
BLOCK	SundressSngKeyhole	0
ENDBLOCK
BLOCK	SundressSngLapel	0
ENDBLOCK
BLOCK	SundressSngNotchedScoop	0
ENDBLOCK
BLOCK	SundressSngNotchedSquare	0
ENDBLOCK
BLOCK	SundressSngNotchedVee	0
ENDBLOCK
BLOCK	SundressSngOpenSquare	0
ENDBLOCK
BLOCK	SundressSngOval	0
ENDBLOCK
BLOCK	SundressSngPetal	0
ENDBLOCK
BLOCK	SundressSngPleated	0
ENDBLOCK
BLOCK	SundressSngPleatedCowl	0
ENDBLOCK
BLOCK	SundressSngPlunge	0
ENDBLOCK
BLOCK	SundressSngPointed	0
ENDBLOCK
BLOCK	SundressSngPointedSweetheart	0
ENDBLOCK
BLOCK	SundressSngPointedUpVee	0
ENDBLOCK
BLOCK	SundressSngRacingBack	0
ENDBLOCK
BLOCK	SundressSngRound	0
ENDBLOCK
BLOCK	SundressSngRoundedSquare	0
ENDBLOCK
BLOCK	SundressSngSabrina	0
ENDBLOCK
BLOCK	SundressSngSally	0
ENDBLOCK
BLOCK	SundressSngScalloped	0
ENDBLOCK
BLOCK	SundressSngScallopedNeck	0
ENDBLOCK
BLOCK	SundressSngScoop	0
ENDBLOCK
BLOCK	SundressSngShawl	0
ENDBLOCK
BLOCK	SundressSngShelley	0
ENDBLOCK
BLOCK	SundressSngShirred	0
ENDBLOCK
BLOCK	SundressSngSideDrape	0
ENDBLOCK
BLOCK	SundressSngSquare	0
ENDBLOCK
BLOCK	SundressSngStar	0
ENDBLOCK
BLOCK	SundressSngStepped	0
ENDBLOCK
BLOCK	SundressSngStraight	0
ENDBLOCK
BLOCK	SundressSngStraightVee	0
ENDBLOCK
BLOCK	SundressSngSurplice	0
ENDBLOCK
BLOCK	SundressSngSweetheart	0
ENDBLOCK
BLOCK	SundressSngTaj	0
ENDBLOCK
BLOCK	SundressSngTeardrop	0
ENDBLOCK
BLOCK	SundressSngTriangle	0
ENDBLOCK
BLOCK	SundressSngTunic	0
ENDBLOCK
BLOCK	SundressSngVNeck	0
ENDBLOCK
BLOCK	SundressSngVeeBoat	0
ENDBLOCK
BLOCK	SundressSngVeeFront	0
ENDBLOCK
BLOCK	SundressSngVictorian	0
ENDBLOCK
BLOCK	SundressSquare	0
ENDBLOCK
BLOCK	SundressStar	0
ENDBLOCK
BLOCK	SundressStepped	0
ENDBLOCK
BLOCK	SundressStraight	0
ENDBLOCK
BLOCK	SundressStraightVee	0
ENDBLOCK
BLOCK	SundressSurplice	0
ENDBLOCK
BLOCK	SundressSweetheart	0
ENDBLOCK
BLOCK	SundressTaj	0
ENDBLOCK
BLOCK	SundressTeardrop	0
ENDBLOCK
BLOCK	SundressTriangle	0
ENDBLOCK
BLOCK	SundressTunic	0
ENDBLOCK
BLOCK	SundressVNeck	0
ENDBLOCK
BLOCK	SundressVeeBoat	0
ENDBLOCK
BLOCK	SundressVeeFront	0
ENDBLOCK
BLOCK	SundressVictorian	0
ENDBLOCK
BLOCK	SundressZip	0
ENDBLOCK
BLOCK	SundressZipAsian	0
ENDBLOCK
BLOCK	SundressZipBAsian	0
ENDBLOCK
BLOCK	SundressZipBBand	0
ENDBLOCK
BLOCK	SundressZipBBell	0
ENDBLOCK
BLOCK	SundressZipBBertha	0
ENDBLOCK
BLOCK	SundressZipBBoat	0
ENDBLOCK
BLOCK	SundressZipBBuiltUp	0
ENDBLOCK
BLOCK	SundressZipBCapelet	0
ENDBLOCK
BLOCK	SundressZipBCardigan	0
ENDBLOCK
BLOCK	SundressZipBCowl	0
ENDBLOCK
BLOCK	SundressZipBCrew	0
ENDBLOCK
BLOCK	SundressZipBCurvedShelley	0
ENDBLOCK
BLOCK	SundressZipBCurvedVee	0
ENDBLOCK
BLOCK	SundressZipBDarted	0
ENDBLOCK
BLOCK	SundressZipBDiagonal	0
ENDBLOCK
BLOCK	SundressZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressZipBDiamond	0
ENDBLOCK
BLOCK	SundressZipBDoublePointed	0
ENDBLOCK
BLOCK	SundressZipBDraped	0
ENDBLOCK
BLOCK	SundressZipBFittedHood	0
ENDBLOCK
BLOCK	SundressZipBFlat	0
ENDBLOCK
BLOCK	SundressZipBFlounce	0
ENDBLOCK
BLOCK	SundressZipBFunnel	0
ENDBLOCK
BLOCK	SundressZipBGathered	0
ENDBLOCK
BLOCK	SundressZipBHeart	0
ENDBLOCK
BLOCK	SundressZipBHorseshoe	0
ENDBLOCK
BLOCK	SundressZipBInvertedTriangle	0
ENDBLOCK
BLOCK	SundressZipBJewel	0
ENDBLOCK
BLOCK	SundressZipBJeweledVee	0
ENDBLOCK
BLOCK	SundressZipBKeyhole	0
ENDBLOCK
BLOCK	SundressZipBLapel	0
ENDBLOCK
BLOCK	SundressZipBLooseHood	0
ENDBLOCK
BLOCK	SundressZipBNotchedScoop	0
ENDBLOCK
BLOCK	SundressZipBNotchedSquare	0
ENDBLOCK
BLOCK	SundressZipBNotchedVee	0
ENDBLOCK
BLOCK	SundressZipBOpenSquare	0
ENDBLOCK
BLOCK	SundressZipBOval	0
ENDBLOCK
BLOCK	SundressZipBPetal	0
ENDBLOCK
BLOCK	SundressZipBPleated	0
ENDBLOCK
BLOCK	SundressZipBPleatedCowl	0
ENDBLOCK
BLOCK	SundressZipBPlunge	0
ENDBLOCK
BLOCK	SundressZipBPointed	0
ENDBLOCK
BLOCK	SundressZipBPointedSweetheart	0
ENDBLOCK
BLOCK	SundressZipBPointedUpVee	0
ENDBLOCK
BLOCK	SundressZipBRibbing	0
ENDBLOCK
BLOCK	SundressZipBRound	0
ENDBLOCK
BLOCK	SundressZipBRoundedSquare	0
ENDBLOCK
BLOCK	SundressZipBRuffle	0
ENDBLOCK
BLOCK	SundressZipBSabrina	0
ENDBLOCK
BLOCK	SundressZipBSailor	0
ENDBLOCK
BLOCK	SundressZipBSally	0
ENDBLOCK
BLOCK	SundressZipBScalloped	0
ENDBLOCK
BLOCK	SundressZipBScoop	0
ENDBLOCK
BLOCK	SundressZipBShawl	0
ENDBLOCK
BLOCK	SundressZipBShelley	0
ENDBLOCK
BLOCK	SundressZipBShelleyNeck	0
ENDBLOCK
BLOCK	SundressZipBShirred	0
ENDBLOCK
BLOCK	SundressZipBSportHood	0
ENDBLOCK
BLOCK	SundressZipBSquare	0
ENDBLOCK
BLOCK	SundressZipBStand	0
ENDBLOCK
BLOCK	SundressZipBStar	0
ENDBLOCK
BLOCK	SundressZipBStepped	0
ENDBLOCK
BLOCK	SundressZipBStraight	0
ENDBLOCK
BLOCK	SundressZipBStraightVee	0
ENDBLOCK
BLOCK	SundressZipBSurplice	0
ENDBLOCK
BLOCK	SundressZipBSweetheart	0
ENDBLOCK
BLOCK	SundressZipBTaj	0
ENDBLOCK
BLOCK	SundressZipBTeardrop	0
ENDBLOCK
BLOCK	SundressZipBTriangle	0
ENDBLOCK
BLOCK	SundressZipBTunic	0
ENDBLOCK
BLOCK	SundressZipBTurtleNeck	0
ENDBLOCK
BLOCK	SundressZipBVeeBoat	0
ENDBLOCK
BLOCK	SundressZipBVeeFront	0
ENDBLOCK
BLOCK	SundressZipBVictorian	0
ENDBLOCK
BLOCK	SundressZipBackHenleyJewel	0
ENDBLOCK
BLOCK	SundressZipBackHenleyScoop	0
ENDBLOCK
BLOCK	SundressZipBackHenleyVee	0
ENDBLOCK
BLOCK	SundressZipBackRibbing	0
ENDBLOCK
BLOCK	SundressZipBand	0
ENDBLOCK
BLOCK	SundressZipBell	0
ENDBLOCK
BLOCK	SundressZipBoat	0
ENDBLOCK
BLOCK	SundressZipBuiltUp	0
ENDBLOCK
BLOCK	SundressZipCardigan	0
ENDBLOCK
BLOCK	SundressZipCowl	0
ENDBLOCK
BLOCK	SundressZipCrew	0
ENDBLOCK
BLOCK	SundressZipCurvedShelley	0
ENDBLOCK
BLOCK	SundressZipCurvedVee	0
ENDBLOCK
BLOCK	SundressZipDiagonal	0
ENDBLOCK
BLOCK	SundressZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SundressZipDiamond	0
ENDBLOCK
BLOCK	SundressZipDoublePointed	0
ENDBLOCK
BLOCK	SundressZipDraped	0
ENDBLOCK
BLOCK	SundressZipFunnel	0
ENDBLOCK
BLOCK	SundressZipGathered	0
ENDBLOCK
BLOCK	SundressZipHeart	0
ENDBLOCK
BLOCK	SundressZipHorseshoe	0
ENDBLOCK
BLOCK	SundressZipInvertedTriangle	0
ENDBLOCK
BLOCK	SundressZipJewel	0
ENDBLOCK
BLOCK	SundressZipJeweledVee	0
ENDBLOCK
BLOCK	SundressZipKeyhole	0
ENDBLOCK
BLOCK	SundressZipLapel	0
ENDBLOCK
BLOCK	SundressZipNotchedScoop	0
ENDBLOCK
BLOCK	SundressZipNotchedSquare	0
ENDBLOCK
BLOCK	SundressZipNotchedVee	0
ENDBLOCK
BLOCK	SundressZipOpenSquare	0
ENDBLOCK
BLOCK	SundressZipOval	0
ENDBLOCK
BLOCK	SundressZipPetal	0
ENDBLOCK
BLOCK	SundressZipPleated	0
ENDBLOCK
BLOCK	SundressZipPleatedCowl	0
ENDBLOCK
BLOCK	SundressZipPlunge	0
ENDBLOCK
BLOCK	SundressZipPointed	0
ENDBLOCK
BLOCK	SundressZipPointedSweetheart	0
ENDBLOCK
BLOCK	SundressZipPointedUpVee	0
ENDBLOCK
BLOCK	SundressZipRacingBack	0
ENDBLOCK
BLOCK	SundressZipRound	0
ENDBLOCK
BLOCK	SundressZipRoundedSquare	0
ENDBLOCK
BLOCK	SundressZipSabrina	0
ENDBLOCK
BLOCK	SundressZipSally	0
ENDBLOCK
BLOCK	SundressZipScalloped	0
ENDBLOCK
BLOCK	SundressZipScallopedNeck	0
ENDBLOCK
BLOCK	SundressZipScoop	0
ENDBLOCK
BLOCK	SundressZipShawl	0
ENDBLOCK
BLOCK	SundressZipShelley	0
ENDBLOCK
BLOCK	SundressZipShirred	0
ENDBLOCK
BLOCK	SundressZipShort	0
ENDBLOCK
BLOCK	SundressZipSideDrape	0
ENDBLOCK
BLOCK	SundressZipSquare	0
ENDBLOCK
BLOCK	SundressZipStar	0
ENDBLOCK
BLOCK	SundressZipStepped	0
ENDBLOCK
BLOCK	SundressZipStraight	0
ENDBLOCK
BLOCK	SundressZipStraightVee	0
ENDBLOCK
BLOCK	SundressZipSurplice	0
ENDBLOCK
BLOCK	SundressZipSweetheart	0
ENDBLOCK
BLOCK	SundressZipTaj	0
ENDBLOCK
BLOCK	SundressZipTeardrop	0
ENDBLOCK
BLOCK	SundressZipTriangle	0
ENDBLOCK
BLOCK	SundressZipTunic	0
ENDBLOCK
BLOCK	SundressZipVNeck	0
ENDBLOCK
BLOCK	SundressZipVeeBoat	0
ENDBLOCK
BLOCK	SundressZipVeeFront	0
ENDBLOCK
BLOCK	SundressZipVictorian	0
ENDBLOCK
BLOCK	Surplice	0
ENDBLOCK
BLOCK	SurpliceAsian	0
ENDBLOCK
BLOCK	SurpliceBand	0
ENDBLOCK
BLOCK	SurpliceBell	0
ENDBLOCK
BLOCK	SurpliceBoat	0
ENDBLOCK
BLOCK	SurpliceBuiltUp	0
ENDBLOCK
BLOCK	SurpliceCardigan	0
ENDBLOCK
BLOCK	SurpliceCowl	0
ENDBLOCK
BLOCK	SurpliceCrew	0
ENDBLOCK
BLOCK	SurpliceCurvedShelley	0
ENDBLOCK
BLOCK	SurpliceCurvedVee	0
ENDBLOCK
BLOCK	SurpliceDiagonal	0
ENDBLOCK
BLOCK	SurpliceDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SurpliceDiamond	0
ENDBLOCK
BLOCK	SurpliceDoublePointed	0
ENDBLOCK
BLOCK	SurpliceDraped	0
ENDBLOCK
BLOCK	SurpliceEmpire	0
ENDBLOCK
BLOCK	SurpliceEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceFunnel	0
ENDBLOCK
BLOCK	SurpliceGathered	0
ENDBLOCK
BLOCK	SurpliceHeart	0
ENDBLOCK
BLOCK	SurpliceHorseshoe	0
ENDBLOCK
BLOCK	SurpliceInvertedTriangle	0
ENDBLOCK
BLOCK	SurpliceJewel	0
ENDBLOCK
BLOCK	SurpliceJeweledVee	0
ENDBLOCK
BLOCK	SurpliceJumpsuit	0
ENDBLOCK
BLOCK	SurpliceKeyhole	0
ENDBLOCK
BLOCK	SurpliceKnee	0
ENDBLOCK
BLOCK	SurpliceLapel	0
ENDBLOCK
BLOCK	SurpliceLong	0
ENDBLOCK
BLOCK	SurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceNeckEmpire	0
ENDBLOCK
BLOCK	SurpliceNeckJumpsuit	0
ENDBLOCK
BLOCK	SurpliceNeckKnee	0
ENDBLOCK
BLOCK	SurpliceNeckLong	0
ENDBLOCK
BLOCK	SurpliceNeckShort	0
ENDBLOCK
BLOCK	SurpliceNeckWaist	0
ENDBLOCK
BLOCK	SurpliceNotchedScoop	0
ENDBLOCK
BLOCK	SurpliceNotchedSquare	0
ENDBLOCK
BLOCK	SurpliceNotchedVee	0
ENDBLOCK
BLOCK	SurpliceOpenSquare	0
ENDBLOCK
BLOCK	SurpliceOval	0
ENDBLOCK
BLOCK	SurplicePetal	0
ENDBLOCK
BLOCK	SurplicePleated	0
ENDBLOCK
BLOCK	SurplicePleatedCowl	0
ENDBLOCK
BLOCK	SurplicePlunge	0
ENDBLOCK
BLOCK	SurplicePointed	0
ENDBLOCK
BLOCK	SurplicePointedSweetheart	0
ENDBLOCK
BLOCK	SurplicePointedUpVee	0
ENDBLOCK
BLOCK	SurpliceRound	0
ENDBLOCK
BLOCK	SurpliceRoundedSquare	0
ENDBLOCK
BLOCK	SurpliceSabrina	0
ENDBLOCK
BLOCK	SurpliceSally	0
ENDBLOCK
BLOCK	SurpliceScalloped	0
ENDBLOCK
BLOCK	SurpliceScallopedNeck	0
ENDBLOCK
BLOCK	SurpliceScoop	0
ENDBLOCK
BLOCK	SurpliceShawl	0
ENDBLOCK
BLOCK	SurpliceShelley	0
ENDBLOCK
BLOCK	SurpliceShirred	0
ENDBLOCK
BLOCK	SurpliceShort	0
ENDBLOCK
BLOCK	SurpliceSquare	0
ENDBLOCK
BLOCK	SurpliceStar	0
ENDBLOCK
BLOCK	SurpliceStepped	0
ENDBLOCK
BLOCK	SurpliceStraight	0
ENDBLOCK
BLOCK	SurpliceStraightVee	0
ENDBLOCK
BLOCK	SurpliceSurplice	0
ENDBLOCK
BLOCK	SurpliceSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceSweetheart	0
ENDBLOCK
BLOCK	SurpliceTaj	0
ENDBLOCK
BLOCK	SurpliceTeardrop	0
ENDBLOCK
BLOCK	SurpliceTriangle	0
ENDBLOCK
BLOCK	SurpliceTunic	0
ENDBLOCK
BLOCK	SurpliceVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeBoat	0
ENDBLOCK
BLOCK	SurpliceVeeFront	0
ENDBLOCK
BLOCK	SurpliceVictorian	0
ENDBLOCK
BLOCK	SurpliceWaist	0
ENDBLOCK
BLOCK	Sweetheart	0
ENDBLOCK
BLOCK	SweetheartEmpire	0
ENDBLOCK
BLOCK	SweetheartJumpsuit	0
ENDBLOCK
BLOCK	SweetheartKnee	0
ENDBLOCK
BLOCK	SweetheartLong	0
ENDBLOCK
BLOCK	SweetheartShort	0
ENDBLOCK
BLOCK	SweetheartWaist	0
ENDBLOCK
BLOCK	TabCollar	0
ENDBLOCK
BLOCK	Taj	0
ENDBLOCK
BLOCK	TajEmpire	0
ENDBLOCK
BLOCK	TajJumpsuit	0
ENDBLOCK
BLOCK	TajKnee	0
ENDBLOCK
BLOCK	TajLong	0
ENDBLOCK
BLOCK	TajShort	0
ENDBLOCK
BLOCK	TajWaist	0
ENDBLOCK
BLOCK	Teardrop	0
ENDBLOCK
BLOCK	TeardropEmpire	0
ENDBLOCK
BLOCK	TeardropJumpsuit	0
ENDBLOCK
BLOCK	TeardropKnee	0
ENDBLOCK
BLOCK	TeardropLong	0
ENDBLOCK
BLOCK	TeardropShort	0
ENDBLOCK
BLOCK	TeardropWaist	0
ENDBLOCK
BLOCK	TieTop	0
ENDBLOCK
BLOCK	TieTopAsian	0
ENDBLOCK
BLOCK	TieTopBAsian	0
ENDBLOCK
BLOCK	TieTopBBand	0
ENDBLOCK
BLOCK	TieTopBBell	0
ENDBLOCK
BLOCK	TieTopBBertha	0
ENDBLOCK
BLOCK	TieTopBBoat	0
ENDBLOCK
BLOCK	TieTopBBuiltUp	0
ENDBLOCK
BLOCK	TieTopBCapelet	0
ENDBLOCK
BLOCK	TieTopBCardigan	0
ENDBLOCK
BLOCK	TieTopBCowl	0
ENDBLOCK
BLOCK	TieTopBCrew	0
ENDBLOCK
BLOCK	TieTopBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopBCurvedVee	0
ENDBLOCK
BLOCK	TieTopBDarted	0
ENDBLOCK
BLOCK	TieTopBDiagonal	0
ENDBLOCK
BLOCK	TieTopBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopBDiamond	0
ENDBLOCK
BLOCK	TieTopBDoublePointed	0
ENDBLOCK
BLOCK	TieTopBDraped	0
ENDBLOCK
BLOCK	TieTopBFittedHood	0
ENDBLOCK
BLOCK	TieTopBFlat	0
ENDBLOCK
BLOCK	TieTopBFlounce	0
ENDBLOCK
BLOCK	TieTopBFunnel	0
ENDBLOCK
BLOCK	TieTopBGathered	0
ENDBLOCK
BLOCK	TieTopBHeart	0
ENDBLOCK
BLOCK	TieTopBHorseshoe	0
ENDBLOCK
BLOCK	TieTopBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopBJewel	0
ENDBLOCK
BLOCK	TieTopBJeweledVee	0
ENDBLOCK
BLOCK	TieTopBKeyhole	0
ENDBLOCK
BLOCK	TieTopBLapel	0
ENDBLOCK
BLOCK	TieTopBLooseHood	0
ENDBLOCK
BLOCK	TieTopBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopBNotchedVee	0
ENDBLOCK
BLOCK	TieTopBOpenSquare	0
ENDBLOCK
BLOCK	TieTopBOval	0
ENDBLOCK
BLOCK	TieTopBOverlap	0
ENDBLOCK
BLOCK	TieTopBOverlapAsian	0
ENDBLOCK
BLOCK	TieTopBOverlapBAsian	0
ENDBLOCK
BLOCK	TieTopBOverlapBBand	0
ENDBLOCK
BLOCK	TieTopBOverlapBBell	0
ENDBLOCK
BLOCK	TieTopBOverlapBBertha	0
ENDBLOCK
BLOCK	TieTopBOverlapBBoat	0
ENDBLOCK
BLOCK	TieTopBOverlapBBuiltUp	0
ENDBLOCK
BLOCK	TieTopBOverlapBCapelet	0
ENDBLOCK
BLOCK	TieTopBOverlapBCardigan	0
ENDBLOCK
BLOCK	TieTopBOverlapBCowl	0
ENDBLOCK
BLOCK	TieTopBOverlapBCrew	0
ENDBLOCK
BLOCK	TieTopBOverlapBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopBOverlapBCurvedVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBDarted	0
ENDBLOCK
BLOCK	TieTopBOverlapBDiagonal	0
ENDBLOCK
BLOCK	TieTopBOverlapBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopBOverlapBDiamond	0
ENDBLOCK
BLOCK	TieTopBOverlapBDoublePointed	0
ENDBLOCK
BLOCK	TieTopBOverlapBDraped	0
ENDBLOCK
BLOCK	TieTopBOverlapBFittedHood	0
ENDBLOCK
BLOCK	TieTopBOverlapBFlat	0
ENDBLOCK
BLOCK	TieTopBOverlapBFlounce	0
ENDBLOCK
BLOCK	TieTopBOverlapBFunnel	0
ENDBLOCK
BLOCK	TieTopBOverlapBGathered	0
ENDBLOCK
BLOCK	TieTopBOverlapBHeart	0
ENDBLOCK
BLOCK	TieTopBOverlapBHorseshoe	0
ENDBLOCK
BLOCK	TieTopBOverlapBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopBOverlapBJewel	0
ENDBLOCK
BLOCK	TieTopBOverlapBJeweledVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBKeyhole	0
ENDBLOCK
BLOCK	TieTopBOverlapBLapel	0
ENDBLOCK
BLOCK	TieTopBOverlapBLooseHood	0
ENDBLOCK
BLOCK	TieTopBOverlapBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopBOverlapBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapBNotchedVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBOpenSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapBOval	0
ENDBLOCK
BLOCK	TieTopBOverlapBPetal	0
ENDBLOCK
BLOCK	TieTopBOverlapBPleated	0
ENDBLOCK
BLOCK	TieTopBOverlapBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopBOverlapBPlunge	0
ENDBLOCK
BLOCK	TieTopBOverlapBPointed	0
ENDBLOCK
BLOCK	TieTopBOverlapBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopBOverlapBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBRibbing	0
ENDBLOCK
BLOCK	TieTopBOverlapBRound	0
ENDBLOCK
BLOCK	TieTopBOverlapBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapBRuffle	0
ENDBLOCK
BLOCK	TieTopBOverlapBSabrina	0
ENDBLOCK
BLOCK	TieTopBOverlapBSailor	0
ENDBLOCK
BLOCK	TieTopBOverlapBSally	0
ENDBLOCK
BLOCK	TieTopBOverlapBScalloped	0
ENDBLOCK
BLOCK	TieTopBOverlapBScoop	0
ENDBLOCK
BLOCK	TieTopBOverlapBShawl	0
ENDBLOCK
BLOCK	TieTopBOverlapBShelley	0
ENDBLOCK
BLOCK	TieTopBOverlapBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopBOverlapBShirred	0
ENDBLOCK
BLOCK	TieTopBOverlapBSportHood	0
ENDBLOCK
BLOCK	TieTopBOverlapBSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapBStand	0
ENDBLOCK
BLOCK	TieTopBOverlapBStar	0
ENDBLOCK
BLOCK	TieTopBOverlapBStepped	0
ENDBLOCK
BLOCK	TieTopBOverlapBStraight	0
ENDBLOCK
BLOCK	TieTopBOverlapBStraightVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBSurplice	0
ENDBLOCK
BLOCK	TieTopBOverlapBSweetheart	0
ENDBLOCK
BLOCK	TieTopBOverlapBTaj	0
ENDBLOCK
BLOCK	TieTopBOverlapBTeardrop	0
ENDBLOCK
BLOCK	TieTopBOverlapBTriangle	0
ENDBLOCK
BLOCK	TieTopBOverlapBTunic	0
ENDBLOCK
BLOCK	TieTopBOverlapBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopBOverlapBVeeBoat	0
ENDBLOCK
BLOCK	TieTopBOverlapBVeeFront	0
ENDBLOCK
BLOCK	TieTopBOverlapBVictorian	0
ENDBLOCK
BLOCK	TieTopBOverlapBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopBOverlapBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopBOverlapBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopBOverlapBackRibbing	0
ENDBLOCK
BLOCK	TieTopBOverlapBand	0
ENDBLOCK
BLOCK	TieTopBOverlapBell	0
ENDBLOCK
BLOCK	TieTopBOverlapBoat	0
ENDBLOCK
BLOCK	TieTopBOverlapBuiltUp	0
ENDBLOCK
BLOCK	TieTopBOverlapCardigan	0
ENDBLOCK
BLOCK	TieTopBOverlapCowl	0
ENDBLOCK
BLOCK	TieTopBOverlapCrew	0
ENDBLOCK
BLOCK	TieTopBOverlapCurvedShelley	0
ENDBLOCK
BLOCK	TieTopBOverlapCurvedVee	0
ENDBLOCK
BLOCK	TieTopBOverlapDiagonal	0
ENDBLOCK
BLOCK	TieTopBOverlapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopBOverlapDiamond	0
ENDBLOCK
BLOCK	TieTopBOverlapDoublePointed	0
ENDBLOCK
BLOCK	TieTopBOverlapDraped	0
ENDBLOCK
BLOCK	TieTopBOverlapFunnel	0
ENDBLOCK
BLOCK	TieTopBOverlapGathered	0
ENDBLOCK
BLOCK	TieTopBOverlapHeart	0
ENDBLOCK
BLOCK	TieTopBOverlapHorseshoe	0
ENDBLOCK
BLOCK	TieTopBOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopBOverlapJewel	0
ENDBLOCK
BLOCK	TieTopBOverlapJeweledVee	0
ENDBLOCK
BLOCK	TieTopBOverlapKeyhole	0
ENDBLOCK
BLOCK	TieTopBOverlapLapel	0
ENDBLOCK
BLOCK	TieTopBOverlapNotchedScoop	0
ENDBLOCK
BLOCK	TieTopBOverlapNotchedSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapNotchedVee	0
ENDBLOCK
BLOCK	TieTopBOverlapOpenSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapOval	0
ENDBLOCK
BLOCK	TieTopBOverlapPetal	0
ENDBLOCK
BLOCK	TieTopBOverlapPleated	0
ENDBLOCK
BLOCK	TieTopBOverlapPleatedCowl	0
ENDBLOCK
BLOCK	TieTopBOverlapPlunge	0
ENDBLOCK
BLOCK	TieTopBOverlapPointed	0
ENDBLOCK
BLOCK	TieTopBOverlapPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopBOverlapPointedUpVee	0
ENDBLOCK
BLOCK	TieTopBOverlapRacingBack	0
ENDBLOCK
BLOCK	TieTopBOverlapRound	0
ENDBLOCK
BLOCK	TieTopBOverlapRoundedSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapSabrina	0
ENDBLOCK
BLOCK	TieTopBOverlapSally	0
ENDBLOCK
BLOCK	TieTopBOverlapScalloped	0
ENDBLOCK
BLOCK	TieTopBOverlapScallopedNeck	0
ENDBLOCK
BLOCK	TieTopBOverlapScoop	0
ENDBLOCK
BLOCK	TieTopBOverlapShawl	0
ENDBLOCK
BLOCK	TieTopBOverlapShelley	0
ENDBLOCK
BLOCK	TieTopBOverlapShirred	0
ENDBLOCK
BLOCK	TieTopBOverlapSideDrape	0
ENDBLOCK
BLOCK	TieTopBOverlapSquare	0
ENDBLOCK
BLOCK	TieTopBOverlapStar	0
ENDBLOCK
BLOCK	TieTopBOverlapStepped	0
ENDBLOCK
BLOCK	TieTopBOverlapStraight	0
ENDBLOCK
BLOCK	TieTopBOverlapStraightVee	0
ENDBLOCK
BLOCK	TieTopBOverlapSurplice	0
ENDBLOCK
BLOCK	TieTopBOverlapSweetheart	0
ENDBLOCK
BLOCK	TieTopBOverlapTaj	0
ENDBLOCK
BLOCK	TieTopBOverlapTeardrop	0
ENDBLOCK
BLOCK	TieTopBOverlapTriangle	0
ENDBLOCK
BLOCK	TieTopBOverlapTunic	0
ENDBLOCK
BLOCK	TieTopBOverlapVNeck	0
ENDBLOCK
BLOCK	TieTopBOverlapVeeBoat	0
ENDBLOCK
BLOCK	TieTopBOverlapVeeFront	0
ENDBLOCK
BLOCK	TieTopBOverlapVictorian	0
ENDBLOCK
BLOCK	TieTopBPetal	0
ENDBLOCK
BLOCK	TieTopBPleated	0
ENDBLOCK
BLOCK	TieTopBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopBPlunge	0
ENDBLOCK
BLOCK	TieTopBPointed	0
ENDBLOCK
BLOCK	TieTopBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopBRibbing	0
ENDBLOCK
BLOCK	TieTopBRound	0
ENDBLOCK
BLOCK	TieTopBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopBRuffle	0
ENDBLOCK
BLOCK	TieTopBSabrina	0
ENDBLOCK
BLOCK	TieTopBSailor	0
ENDBLOCK
BLOCK	TieTopBSally	0
ENDBLOCK
BLOCK	TieTopBScalloped	0
ENDBLOCK
BLOCK	TieTopBScoop	0
ENDBLOCK
BLOCK	TieTopBShawl	0
ENDBLOCK
BLOCK	TieTopBShelley	0
ENDBLOCK
BLOCK	TieTopBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopBShirred	0
ENDBLOCK
BLOCK	TieTopBSportHood	0
ENDBLOCK
BLOCK	TieTopBSquare	0
ENDBLOCK
BLOCK	TieTopBStand	0
ENDBLOCK
BLOCK	TieTopBStar	0
ENDBLOCK
BLOCK	TieTopBStepped	0
ENDBLOCK
BLOCK	TieTopBStraight	0
ENDBLOCK
BLOCK	TieTopBStraightVee	0
ENDBLOCK
BLOCK	TieTopBSurplice	0
ENDBLOCK
BLOCK	TieTopBSweetheart	0
ENDBLOCK
BLOCK	TieTopBTaj	0
ENDBLOCK
BLOCK	TieTopBTeardrop	0
ENDBLOCK
BLOCK	TieTopBTriangle	0
ENDBLOCK
BLOCK	TieTopBTunic	0
ENDBLOCK
BLOCK	TieTopBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopBVeeBoat	0
ENDBLOCK
BLOCK	TieTopBVeeFront	0
ENDBLOCK
BLOCK	TieTopBVictorian	0
ENDBLOCK
BLOCK	TieTopBack	0
ENDBLOCK
BLOCK	TieTopBackAsian	0
ENDBLOCK
BLOCK	TieTopBackBAsian	0
ENDBLOCK
BLOCK	TieTopBackBBand	0
ENDBLOCK
BLOCK	TieTopBackBBell	0
ENDBLOCK
BLOCK	TieTopBackBBertha	0
ENDBLOCK
BLOCK	TieTopBackBBoat	0
ENDBLOCK
BLOCK	TieTopBackBBuiltUp	0
ENDBLOCK
BLOCK	TieTopBackBCapelet	0
ENDBLOCK
BLOCK	TieTopBackBCardigan	0
ENDBLOCK
BLOCK	TieTopBackBCowl	0
ENDBLOCK
BLOCK	TieTopBackBCrew	0
ENDBLOCK
BLOCK	TieTopBackBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopBackBCurvedVee	0
ENDBLOCK
BLOCK	TieTopBackBDarted	0
ENDBLOCK
BLOCK	TieTopBackBDiagonal	0
ENDBLOCK
BLOCK	TieTopBackBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopBackBDiamond	0
ENDBLOCK
BLOCK	TieTopBackBDoublePointed	0
ENDBLOCK
BLOCK	TieTopBackBDraped	0
ENDBLOCK
BLOCK	TieTopBackBFittedHood	0
ENDBLOCK
BLOCK	TieTopBackBFlat	0
ENDBLOCK
BLOCK	TieTopBackBFlounce	0
ENDBLOCK
BLOCK	TieTopBackBFunnel	0
ENDBLOCK
BLOCK	TieTopBackBGathered	0
ENDBLOCK
BLOCK	TieTopBackBHeart	0
ENDBLOCK
BLOCK	TieTopBackBHorseshoe	0
ENDBLOCK
BLOCK	TieTopBackBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopBackBJewel	0
ENDBLOCK
BLOCK	TieTopBackBJeweledVee	0
ENDBLOCK
BLOCK	TieTopBackBKeyhole	0
ENDBLOCK
BLOCK	TieTopBackBLapel	0
ENDBLOCK
BLOCK	TieTopBackBLooseHood	0
ENDBLOCK
BLOCK	TieTopBackBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopBackBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopBackBNotchedVee	0
ENDBLOCK
BLOCK	TieTopBackBOpenSquare	0
ENDBLOCK
BLOCK	TieTopBackBOval	0
ENDBLOCK
BLOCK	TieTopBackBPetal	0
ENDBLOCK
BLOCK	TieTopBackBPleated	0
ENDBLOCK
BLOCK	TieTopBackBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopBackBPlunge	0
ENDBLOCK
BLOCK	TieTopBackBPointed	0
ENDBLOCK
BLOCK	TieTopBackBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopBackBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopBackBRibbing	0
ENDBLOCK
BLOCK	TieTopBackBRound	0
ENDBLOCK
BLOCK	TieTopBackBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopBackBRuffle	0
ENDBLOCK
BLOCK	TieTopBackBSabrina	0
ENDBLOCK
BLOCK	TieTopBackBSailor	0
ENDBLOCK
BLOCK	TieTopBackBSally	0
ENDBLOCK
BLOCK	TieTopBackBScalloped	0
ENDBLOCK
BLOCK	TieTopBackBScoop	0
ENDBLOCK
BLOCK	TieTopBackBShawl	0
ENDBLOCK
BLOCK	TieTopBackBShelley	0
ENDBLOCK
BLOCK	TieTopBackBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopBackBShirred	0
ENDBLOCK
BLOCK	TieTopBackBSportHood	0
ENDBLOCK
BLOCK	TieTopBackBSquare	0
ENDBLOCK
BLOCK	TieTopBackBStand	0
ENDBLOCK
BLOCK	TieTopBackBStar	0
ENDBLOCK
BLOCK	TieTopBackBStepped	0
ENDBLOCK
BLOCK	TieTopBackBStraight	0
ENDBLOCK
BLOCK	TieTopBackBStraightVee	0
ENDBLOCK
BLOCK	TieTopBackBSurplice	0
ENDBLOCK
BLOCK	TieTopBackBSweetheart	0
ENDBLOCK
BLOCK	TieTopBackBTaj	0
ENDBLOCK
BLOCK	TieTopBackBTeardrop	0
ENDBLOCK
BLOCK	TieTopBackBTriangle	0
ENDBLOCK
BLOCK	TieTopBackBTunic	0
ENDBLOCK
BLOCK	TieTopBackBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopBackBVeeBoat	0
ENDBLOCK
BLOCK	TieTopBackBVeeFront	0
ENDBLOCK
BLOCK	TieTopBackBVictorian	0
ENDBLOCK
BLOCK	TieTopBackBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopBackBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopBackBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopBackBackRibbing	0
ENDBLOCK
BLOCK	TieTopBackBand	0
ENDBLOCK
BLOCK	TieTopBackBell	0
ENDBLOCK
BLOCK	TieTopBackBoat	0
ENDBLOCK
BLOCK	TieTopBackBuiltUp	0
ENDBLOCK
BLOCK	TieTopBackCardigan	0
ENDBLOCK
BLOCK	TieTopBackCowl	0
ENDBLOCK
BLOCK	TieTopBackCrew	0
ENDBLOCK
BLOCK	TieTopBackCurvedShelley	0
ENDBLOCK
BLOCK	TieTopBackCurvedVee	0
ENDBLOCK
BLOCK	TieTopBackDiagonal	0
ENDBLOCK
BLOCK	TieTopBackDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopBackDiamond	0
ENDBLOCK
BLOCK	TieTopBackDoublePointed	0
ENDBLOCK
BLOCK	TieTopBackDraped	0
ENDBLOCK
BLOCK	TieTopBackFunnel	0
ENDBLOCK
BLOCK	TieTopBackGathered	0
ENDBLOCK
BLOCK	TieTopBackHeart	0
ENDBLOCK
BLOCK	TieTopBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopBackHorseshoe	0
ENDBLOCK
BLOCK	TieTopBackInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopBackJewel	0
ENDBLOCK
BLOCK	TieTopBackJeweledVee	0
ENDBLOCK
BLOCK	TieTopBackKeyhole	0
ENDBLOCK
BLOCK	TieTopBackLapel	0
ENDBLOCK
BLOCK	TieTopBackNotchedScoop	0
ENDBLOCK
BLOCK	TieTopBackNotchedSquare	0
ENDBLOCK
BLOCK	TieTopBackNotchedVee	0
ENDBLOCK
BLOCK	TieTopBackOpenSquare	0
ENDBLOCK
BLOCK	TieTopBackOval	0
ENDBLOCK
BLOCK	TieTopBackPetal	0
ENDBLOCK
BLOCK	TieTopBackPleated	0
ENDBLOCK
BLOCK	TieTopBackPleatedCowl	0
ENDBLOCK
BLOCK	TieTopBackPlunge	0
ENDBLOCK
BLOCK	TieTopBackPointed	0
ENDBLOCK
BLOCK	TieTopBackPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopBackPointedUpVee	0
ENDBLOCK
BLOCK	TieTopBackRacingBack	0
ENDBLOCK
BLOCK	TieTopBackRibbing	0
ENDBLOCK
BLOCK	TieTopBackRound	0
ENDBLOCK
BLOCK	TieTopBackRoundedSquare	0
ENDBLOCK
BLOCK	TieTopBackSabrina	0
ENDBLOCK
BLOCK	TieTopBackSally	0
ENDBLOCK
BLOCK	TieTopBackScalloped	0
ENDBLOCK
BLOCK	TieTopBackScallopedNeck	0
ENDBLOCK
BLOCK	TieTopBackScoop	0
ENDBLOCK
BLOCK	TieTopBackShawl	0
ENDBLOCK
BLOCK	TieTopBackShelley	0
ENDBLOCK
BLOCK	TieTopBackShirred	0
ENDBLOCK
BLOCK	TieTopBackSideDrape	0
ENDBLOCK
BLOCK	TieTopBackSquare	0
ENDBLOCK
BLOCK	TieTopBackStar	0
ENDBLOCK
BLOCK	TieTopBackStepped	0
ENDBLOCK
BLOCK	TieTopBackStraight	0
ENDBLOCK
BLOCK	TieTopBackStraightVee	0
ENDBLOCK
BLOCK	TieTopBackSurplice	0
ENDBLOCK
BLOCK	TieTopBackSweetheart	0
ENDBLOCK
BLOCK	TieTopBackTaj	0
ENDBLOCK
BLOCK	TieTopBackTeardrop	0
ENDBLOCK
BLOCK	TieTopBackTriangle	0
ENDBLOCK
BLOCK	TieTopBackTunic	0
ENDBLOCK
BLOCK	TieTopBackVNeck	0
ENDBLOCK
BLOCK	TieTopBackVeeBoat	0
ENDBLOCK
BLOCK	TieTopBackVeeFront	0
ENDBLOCK
BLOCK	TieTopBackVictorian	0
ENDBLOCK
BLOCK	TieTopBand	0
ENDBLOCK
BLOCK	TieTopBell	0
ENDBLOCK
BLOCK	TieTopBoat	0
ENDBLOCK
BLOCK	TieTopBuiltUp	0
ENDBLOCK
BLOCK	TieTopCardigan	0
ENDBLOCK
BLOCK	TieTopCowl	0
ENDBLOCK
BLOCK	TieTopCrew	0
ENDBLOCK
BLOCK	TieTopCurvedShelley	0
ENDBLOCK
BLOCK	TieTopCurvedVee	0
ENDBLOCK
BLOCK	TieTopDiagonal	0
ENDBLOCK
BLOCK	TieTopDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopDiamond	0
ENDBLOCK
BLOCK	TieTopDoublePointed	0
ENDBLOCK
BLOCK	TieTopDraped	0
ENDBLOCK
BLOCK	TieTopFOpenScoop	0
ENDBLOCK
BLOCK	TieTopFunnel	0
ENDBLOCK
BLOCK	TieTopGathered	0
ENDBLOCK
BLOCK	TieTopHeart	0
ENDBLOCK
BLOCK	TieTopHorseshoe	0
ENDBLOCK
BLOCK	TieTopInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopJewel	0
ENDBLOCK
BLOCK	TieTopJeweledVee	0
ENDBLOCK
BLOCK	TieTopKeyhole	0
ENDBLOCK
BLOCK	TieTopLapel	0
ENDBLOCK
BLOCK	TieTopNotchedScoop	0
ENDBLOCK
BLOCK	TieTopNotchedSquare	0
ENDBLOCK
BLOCK	TieTopNotchedVee	0
ENDBLOCK
BLOCK	TieTopOpen	0
ENDBLOCK
BLOCK	TieTopOpenAsian	0
ENDBLOCK
BLOCK	TieTopOpenBAsian	0
ENDBLOCK
BLOCK	TieTopOpenBBand	0
ENDBLOCK
BLOCK	TieTopOpenBBell	0
ENDBLOCK
BLOCK	TieTopOpenBBertha	0
ENDBLOCK
BLOCK	TieTopOpenBBoat	0
ENDBLOCK
BLOCK	TieTopOpenBBuiltUp	0
ENDBLOCK
BLOCK	TieTopOpenBCapelet	0
ENDBLOCK
BLOCK	TieTopOpenBCardigan	0
ENDBLOCK
BLOCK	TieTopOpenBCowl	0
ENDBLOCK
BLOCK	TieTopOpenBCrew	0
ENDBLOCK
BLOCK	TieTopOpenBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopOpenBCurvedVee	0
ENDBLOCK
BLOCK	TieTopOpenBDarted	0
ENDBLOCK
BLOCK	TieTopOpenBDiagonal	0
ENDBLOCK
BLOCK	TieTopOpenBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopOpenBDiamond	0
ENDBLOCK
BLOCK	TieTopOpenBDoublePointed	0
ENDBLOCK
BLOCK	TieTopOpenBDraped	0
ENDBLOCK
BLOCK	TieTopOpenBFittedHood	0
ENDBLOCK
BLOCK	TieTopOpenBFlat	0
ENDBLOCK
BLOCK	TieTopOpenBFlounce	0
ENDBLOCK
BLOCK	TieTopOpenBFunnel	0
ENDBLOCK
BLOCK	TieTopOpenBGathered	0
ENDBLOCK
BLOCK	TieTopOpenBHeart	0
ENDBLOCK
BLOCK	TieTopOpenBHorseshoe	0
ENDBLOCK
BLOCK	TieTopOpenBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopOpenBJewel	0
ENDBLOCK
BLOCK	TieTopOpenBJeweledVee	0
ENDBLOCK
BLOCK	TieTopOpenBKeyhole	0
ENDBLOCK
BLOCK	TieTopOpenBLapel	0
ENDBLOCK
BLOCK	TieTopOpenBLooseHood	0
ENDBLOCK
BLOCK	TieTopOpenBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopOpenBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopOpenBNotchedVee	0
ENDBLOCK
BLOCK	TieTopOpenBOpenSquare	0
ENDBLOCK
BLOCK	TieTopOpenBOval	0
ENDBLOCK
BLOCK	TieTopOpenBPetal	0
ENDBLOCK
BLOCK	TieTopOpenBPleated	0
ENDBLOCK
BLOCK	TieTopOpenBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopOpenBPlunge	0
ENDBLOCK
BLOCK	TieTopOpenBPointed	0
ENDBLOCK
BLOCK	TieTopOpenBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopOpenBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopOpenBRibbing	0
ENDBLOCK
BLOCK	TieTopOpenBRound	0
ENDBLOCK
BLOCK	TieTopOpenBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopOpenBRuffle	0
ENDBLOCK
BLOCK	TieTopOpenBSabrina	0
ENDBLOCK
BLOCK	TieTopOpenBSailor	0
ENDBLOCK
BLOCK	TieTopOpenBSally	0
ENDBLOCK
BLOCK	TieTopOpenBScalloped	0
ENDBLOCK
BLOCK	TieTopOpenBScoop	0
ENDBLOCK
BLOCK	TieTopOpenBShawl	0
ENDBLOCK
BLOCK	TieTopOpenBShelley	0
ENDBLOCK
BLOCK	TieTopOpenBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopOpenBShirred	0
ENDBLOCK
BLOCK	TieTopOpenBSportHood	0
ENDBLOCK
BLOCK	TieTopOpenBSquare	0
ENDBLOCK
BLOCK	TieTopOpenBStand	0
ENDBLOCK
BLOCK	TieTopOpenBStar	0
ENDBLOCK
BLOCK	TieTopOpenBStepped	0
ENDBLOCK
BLOCK	TieTopOpenBStraight	0
ENDBLOCK
BLOCK	TieTopOpenBStraightVee	0
ENDBLOCK
BLOCK	TieTopOpenBSurplice	0
ENDBLOCK
BLOCK	TieTopOpenBSweetheart	0
ENDBLOCK
BLOCK	TieTopOpenBTaj	0
ENDBLOCK
BLOCK	TieTopOpenBTeardrop	0
ENDBLOCK
BLOCK	TieTopOpenBTriangle	0
ENDBLOCK
BLOCK	TieTopOpenBTunic	0
ENDBLOCK
BLOCK	TieTopOpenBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopOpenBVeeBoat	0
ENDBLOCK
BLOCK	TieTopOpenBVeeFront	0
ENDBLOCK
BLOCK	TieTopOpenBVictorian	0
ENDBLOCK
BLOCK	TieTopOpenBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopOpenBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopOpenBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopOpenBackRibbing	0
ENDBLOCK
BLOCK	TieTopOpenBand	0
ENDBLOCK
BLOCK	TieTopOpenBell	0
ENDBLOCK
BLOCK	TieTopOpenBoat	0
ENDBLOCK
BLOCK	TieTopOpenBuiltUp	0
ENDBLOCK
BLOCK	TieTopOpenCardigan	0
ENDBLOCK
BLOCK	TieTopOpenCowl	0
ENDBLOCK
BLOCK	TieTopOpenCrew	0
ENDBLOCK
BLOCK	TieTopOpenCurvedShelley	0
ENDBLOCK
BLOCK	TieTopOpenCurvedVee	0
ENDBLOCK
BLOCK	TieTopOpenDiagonal	0
ENDBLOCK
BLOCK	TieTopOpenDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopOpenDiamond	0
ENDBLOCK
BLOCK	TieTopOpenDoublePointed	0
ENDBLOCK
BLOCK	TieTopOpenDraped	0
ENDBLOCK
BLOCK	TieTopOpenFunnel	0
ENDBLOCK
BLOCK	TieTopOpenGathered	0
ENDBLOCK
BLOCK	TieTopOpenHeart	0
ENDBLOCK
BLOCK	TieTopOpenHorseshoe	0
ENDBLOCK
BLOCK	TieTopOpenInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopOpenJewel	0
ENDBLOCK
BLOCK	TieTopOpenJeweledVee	0
ENDBLOCK
BLOCK	TieTopOpenKeyhole	0
ENDBLOCK
BLOCK	TieTopOpenLapel	0
ENDBLOCK
BLOCK	TieTopOpenNotchedScoop	0
ENDBLOCK
BLOCK	TieTopOpenNotchedSquare	0
ENDBLOCK
BLOCK	TieTopOpenNotchedVee	0
ENDBLOCK
BLOCK	TieTopOpenOpenSquare	0
ENDBLOCK
BLOCK	TieTopOpenOval	0
ENDBLOCK
BLOCK	TieTopOpenPetal	0
ENDBLOCK
BLOCK	TieTopOpenPleated	0
ENDBLOCK
BLOCK	TieTopOpenPleatedCowl	0
ENDBLOCK
BLOCK	TieTopOpenPlunge	0
ENDBLOCK
BLOCK	TieTopOpenPointed	0
ENDBLOCK
BLOCK	TieTopOpenPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopOpenPointedUpVee	0
ENDBLOCK
BLOCK	TieTopOpenRacingBack	0
ENDBLOCK
BLOCK	TieTopOpenRound	0
ENDBLOCK
BLOCK	TieTopOpenRoundedSquare	0
ENDBLOCK
BLOCK	TieTopOpenSabrina	0
ENDBLOCK
BLOCK	TieTopOpenSally	0
ENDBLOCK
BLOCK	TieTopOpenScalloped	0
ENDBLOCK
BLOCK	TieTopOpenScallopedNeck	0
ENDBLOCK
BLOCK	TieTopOpenScoop	0
ENDBLOCK
BLOCK	TieTopOpenShawl	0
ENDBLOCK
BLOCK	TieTopOpenShelley	0
ENDBLOCK
BLOCK	TieTopOpenShirred	0
ENDBLOCK
BLOCK	TieTopOpenSideDrape	0
ENDBLOCK
BLOCK	TieTopOpenSquare	0
ENDBLOCK
BLOCK	TieTopOpenStar	0
ENDBLOCK
BLOCK	TieTopOpenStepped	0
ENDBLOCK
BLOCK	TieTopOpenStraight	0
ENDBLOCK
BLOCK	TieTopOpenStraightVee	0
ENDBLOCK
BLOCK	TieTopOpenSurplice	0
ENDBLOCK
BLOCK	TieTopOpenSweetheart	0
ENDBLOCK
BLOCK	TieTopOpenTaj	0
ENDBLOCK
BLOCK	TieTopOpenTeardrop	0
ENDBLOCK
BLOCK	TieTopOpenTriangle	0
ENDBLOCK
BLOCK	TieTopOpenTunic	0
ENDBLOCK
BLOCK	TieTopOpenVNeck	0
ENDBLOCK
BLOCK	TieTopOpenVeeBoat	0
ENDBLOCK
BLOCK	TieTopOpenVeeFront	0
ENDBLOCK
BLOCK	TieTopOpenVictorian	0
ENDBLOCK
BLOCK	TieTopOval	0
ENDBLOCK
BLOCK	TieTopPetal	0
ENDBLOCK
BLOCK	TieTopPleated	0
ENDBLOCK
BLOCK	TieTopPleatedCowl	0
ENDBLOCK
BLOCK	TieTopPlunge	0
ENDBLOCK
BLOCK	TieTopPointed	0
ENDBLOCK
BLOCK	TieTopPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopPointedUpVee	0
ENDBLOCK
BLOCK	TieTopRacingBack	0
ENDBLOCK
BLOCK	TieTopRound	0
ENDBLOCK
BLOCK	TieTopRoundedSquare	0
ENDBLOCK
BLOCK	TieTopSabrina	0
ENDBLOCK
BLOCK	TieTopSally	0
ENDBLOCK
BLOCK	TieTopScalloped	0
ENDBLOCK
BLOCK	TieTopScallopedNeck	0
ENDBLOCK
BLOCK	TieTopScoop	0
ENDBLOCK
BLOCK	TieTopShawl	0
ENDBLOCK
BLOCK	TieTopShelley	0
ENDBLOCK
BLOCK	TieTopShirred	0
ENDBLOCK
BLOCK	TieTopSideDrape	0
ENDBLOCK
BLOCK	TieTopSng	0
ENDBLOCK
BLOCK	TieTopSngAsian	0
ENDBLOCK
BLOCK	TieTopSngBAsian	0
ENDBLOCK
BLOCK	TieTopSngBBand	0
ENDBLOCK
BLOCK	TieTopSngBBell	0
ENDBLOCK
BLOCK	TieTopSngBBertha	0
ENDBLOCK
BLOCK	TieTopSngBBoat	0
ENDBLOCK
BLOCK	TieTopSngBBuiltUp	0
ENDBLOCK
BLOCK	TieTopSngBCapelet	0
ENDBLOCK
BLOCK	TieTopSngBCardigan	0
ENDBLOCK
BLOCK	TieTopSngBCowl	0
ENDBLOCK
BLOCK	TieTopSngBCrew	0
ENDBLOCK
BLOCK	TieTopSngBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopSngBCurvedVee	0
ENDBLOCK
BLOCK	TieTopSngBDarted	0
ENDBLOCK
BLOCK	TieTopSngBDiagonal	0
ENDBLOCK
BLOCK	TieTopSngBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopSngBDiamond	0
ENDBLOCK
BLOCK	TieTopSngBDoublePointed	0
ENDBLOCK
BLOCK	TieTopSngBDraped	0
ENDBLOCK
BLOCK	TieTopSngBFittedHood	0
ENDBLOCK
BLOCK	TieTopSngBFlat	0
ENDBLOCK
BLOCK	TieTopSngBFlounce	0
ENDBLOCK
BLOCK	TieTopSngBFunnel	0
ENDBLOCK
BLOCK	TieTopSngBGathered	0
ENDBLOCK
BLOCK	TieTopSngBHeart	0
ENDBLOCK
BLOCK	TieTopSngBHorseshoe	0
ENDBLOCK
BLOCK	TieTopSngBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopSngBJewel	0
ENDBLOCK
BLOCK	TieTopSngBJeweledVee	0
ENDBLOCK
BLOCK	TieTopSngBKeyhole	0
ENDBLOCK
BLOCK	TieTopSngBLapel	0
ENDBLOCK
BLOCK	TieTopSngBLooseHood	0
ENDBLOCK
BLOCK	TieTopSngBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopSngBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopSngBNotchedVee	0
ENDBLOCK
BLOCK	TieTopSngBOpenSquare	0
ENDBLOCK
BLOCK	TieTopSngBOval	0
ENDBLOCK
BLOCK	TieTopSngBPetal	0
ENDBLOCK
BLOCK	TieTopSngBPleated	0
ENDBLOCK
BLOCK	TieTopSngBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopSngBPlunge	0
ENDBLOCK
BLOCK	TieTopSngBPointed	0
ENDBLOCK
BLOCK	TieTopSngBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopSngBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopSngBRibbing	0
ENDBLOCK
BLOCK	TieTopSngBRound	0
ENDBLOCK
BLOCK	TieTopSngBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopSngBRuffle	0
ENDBLOCK
BLOCK	TieTopSngBSabrina	0
ENDBLOCK
BLOCK	TieTopSngBSailor	0
ENDBLOCK
BLOCK	TieTopSngBSally	0
ENDBLOCK
BLOCK	TieTopSngBScalloped	0
ENDBLOCK
BLOCK	TieTopSngBScoop	0
ENDBLOCK
BLOCK	TieTopSngBShawl	0
ENDBLOCK
BLOCK	TieTopSngBShelley	0
ENDBLOCK
BLOCK	TieTopSngBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopSngBShirred	0
ENDBLOCK
BLOCK	TieTopSngBSportHood	0
ENDBLOCK
BLOCK	TieTopSngBSquare	0
ENDBLOCK
BLOCK	TieTopSngBStand	0
ENDBLOCK
BLOCK	TieTopSngBStar	0
ENDBLOCK
BLOCK	TieTopSngBStepped	0
ENDBLOCK
BLOCK	TieTopSngBStraight	0
ENDBLOCK
BLOCK	TieTopSngBStraightVee	0
ENDBLOCK
BLOCK	TieTopSngBSurplice	0
ENDBLOCK
BLOCK	TieTopSngBSweetheart	0
ENDBLOCK
BLOCK	TieTopSngBTaj	0
ENDBLOCK
BLOCK	TieTopSngBTeardrop	0
ENDBLOCK
BLOCK	TieTopSngBTriangle	0
ENDBLOCK
BLOCK	TieTopSngBTunic	0
ENDBLOCK
BLOCK	TieTopSngBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopSngBVeeBoat	0
ENDBLOCK
BLOCK	TieTopSngBVeeFront	0
ENDBLOCK
BLOCK	TieTopSngBVictorian	0
ENDBLOCK
BLOCK	TieTopSngBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopSngBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopSngBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopSngBackRibbing	0
ENDBLOCK
BLOCK	TieTopSngBand	0
ENDBLOCK
BLOCK	TieTopSngBell	0
ENDBLOCK
BLOCK	TieTopSngBoat	0
ENDBLOCK
BLOCK	TieTopSngBuiltUp	0
ENDBLOCK
BLOCK	TieTopSngCardigan	0
ENDBLOCK
BLOCK	TieTopSngCowl	0
ENDBLOCK
BLOCK	TieTopSngCrew	0
ENDBLOCK
BLOCK	TieTopSngCurvedShelley	0
ENDBLOCK
BLOCK	TieTopSngCurvedVee	0
ENDBLOCK
BLOCK	TieTopSngDiagonal	0
ENDBLOCK
BLOCK	TieTopSngDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopSngDiamond	0
ENDBLOCK
BLOCK	TieTopSngDoublePointed	0
ENDBLOCK
BLOCK	TieTopSngDraped	0
ENDBLOCK
BLOCK	TieTopSngFunnel	0
ENDBLOCK
BLOCK	TieTopSngGathered	0
ENDBLOCK
BLOCK	TieTopSngHeart	0
ENDBLOCK
BLOCK	TieTopSngHorseshoe	0
ENDBLOCK
BLOCK	TieTopSngInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopSngJewel	0
ENDBLOCK
BLOCK	TieTopSngJeweledVee	0
ENDBLOCK
BLOCK	TieTopSngKeyhole	0
ENDBLOCK
BLOCK	TieTopSngLapel	0
ENDBLOCK
BLOCK	TieTopSngNotchedScoop	0
ENDBLOCK
BLOCK	TieTopSngNotchedSquare	0
ENDBLOCK
BLOCK	TieTopSngNotchedVee	0
ENDBLOCK
BLOCK	TieTopSngOpenSquare	0
ENDBLOCK
BLOCK	TieTopSngOval	0
ENDBLOCK
BLOCK	TieTopSngPetal	0
ENDBLOCK
BLOCK	TieTopSngPleated	0
ENDBLOCK
BLOCK	TieTopSngPleatedCowl	0
ENDBLOCK
BLOCK	TieTopSngPlunge	0
ENDBLOCK
BLOCK	TieTopSngPointed	0
ENDBLOCK
BLOCK	TieTopSngPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopSngPointedUpVee	0
ENDBLOCK
BLOCK	TieTopSngRacingBack	0
ENDBLOCK
BLOCK	TieTopSngRound	0
ENDBLOCK
BLOCK	TieTopSngRoundedSquare	0
ENDBLOCK
BLOCK	TieTopSngSabrina	0
ENDBLOCK
BLOCK	TieTopSngSally	0
ENDBLOCK
BLOCK	TieTopSngScalloped	0
ENDBLOCK
BLOCK	TieTopSngScallopedNeck	0
ENDBLOCK
BLOCK	TieTopSngScoop	0
ENDBLOCK
BLOCK	TieTopSngShawl	0
ENDBLOCK
BLOCK	TieTopSngShelley	0
ENDBLOCK
BLOCK	TieTopSngShirred	0
ENDBLOCK
BLOCK	TieTopSngSideDrape	0
ENDBLOCK
BLOCK	TieTopSngSquare	0
ENDBLOCK
BLOCK	TieTopSngStar	0
ENDBLOCK
BLOCK	TieTopSngStepped	0
ENDBLOCK
BLOCK	TieTopSngStraight	0
ENDBLOCK
BLOCK	TieTopSngStraightVee	0
ENDBLOCK
BLOCK	TieTopSngSurplice	0
ENDBLOCK
BLOCK	TieTopSngSweetheart	0
ENDBLOCK
BLOCK	TieTopSngTaj	0
ENDBLOCK
BLOCK	TieTopSngTeardrop	0
ENDBLOCK
BLOCK	TieTopSngTriangle	0
ENDBLOCK
BLOCK	TieTopSngTunic	0
ENDBLOCK
BLOCK	TieTopSngVNeck	0
ENDBLOCK
BLOCK	TieTopSngVeeBoat	0
ENDBLOCK
BLOCK	TieTopSngVeeFront	0
ENDBLOCK
BLOCK	TieTopSngVictorian	0
ENDBLOCK
BLOCK	TieTopSquare	0
ENDBLOCK
BLOCK	TieTopStar	0
ENDBLOCK
BLOCK	TieTopStepped	0
ENDBLOCK
BLOCK	TieTopStraight	0
ENDBLOCK
BLOCK	TieTopStraightVee	0
ENDBLOCK
BLOCK	TieTopSurplice	0
ENDBLOCK
BLOCK	TieTopSweetheart	0
ENDBLOCK
BLOCK	TieTopTaj	0
ENDBLOCK
BLOCK	TieTopTeardrop	0
ENDBLOCK
BLOCK	TieTopTriangle	0
ENDBLOCK
BLOCK	TieTopTunic	0
ENDBLOCK
BLOCK	TieTopVNeck	0
ENDBLOCK
BLOCK	TieTopVeeBoat	0
ENDBLOCK
BLOCK	TieTopVeeFront	0
ENDBLOCK
BLOCK	TieTopVictorian	0
ENDBLOCK
BLOCK	TieTopZip	0
ENDBLOCK
BLOCK	TieTopZipAsian	0
ENDBLOCK
BLOCK	TieTopZipBAsian	0
ENDBLOCK
BLOCK	TieTopZipBBand	0
ENDBLOCK
BLOCK	TieTopZipBBell	0
ENDBLOCK
BLOCK	TieTopZipBBertha	0
ENDBLOCK
BLOCK	TieTopZipBBoat	0
ENDBLOCK
BLOCK	TieTopZipBBuiltUp	0
ENDBLOCK
BLOCK	TieTopZipBCapelet	0
ENDBLOCK
BLOCK	TieTopZipBCardigan	0
ENDBLOCK
BLOCK	TieTopZipBCowl	0
ENDBLOCK
BLOCK	TieTopZipBCrew	0
ENDBLOCK
BLOCK	TieTopZipBCurvedShelley	0
ENDBLOCK
BLOCK	TieTopZipBCurvedVee	0
ENDBLOCK
BLOCK	TieTopZipBDarted	0
ENDBLOCK
BLOCK	TieTopZipBDiagonal	0
ENDBLOCK
BLOCK	TieTopZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopZipBDiamond	0
ENDBLOCK
BLOCK	TieTopZipBDoublePointed	0
ENDBLOCK
BLOCK	TieTopZipBDraped	0
ENDBLOCK
BLOCK	TieTopZipBFittedHood	0
ENDBLOCK
BLOCK	TieTopZipBFlat	0
ENDBLOCK
BLOCK	TieTopZipBFlounce	0
ENDBLOCK
BLOCK	TieTopZipBFunnel	0
ENDBLOCK
BLOCK	TieTopZipBGathered	0
ENDBLOCK
BLOCK	TieTopZipBHeart	0
ENDBLOCK
BLOCK	TieTopZipBHorseshoe	0
ENDBLOCK
BLOCK	TieTopZipBInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopZipBJewel	0
ENDBLOCK
BLOCK	TieTopZipBJeweledVee	0
ENDBLOCK
BLOCK	TieTopZipBKeyhole	0
ENDBLOCK
BLOCK	TieTopZipBLapel	0
ENDBLOCK
BLOCK	TieTopZipBLooseHood	0
ENDBLOCK
BLOCK	TieTopZipBNotchedScoop	0
ENDBLOCK
BLOCK	TieTopZipBNotchedSquare	0
ENDBLOCK
BLOCK	TieTopZipBNotchedVee	0
ENDBLOCK
BLOCK	TieTopZipBOpenSquare	0
ENDBLOCK
BLOCK	TieTopZipBOval	0
ENDBLOCK
BLOCK	TieTopZipBPetal	0
ENDBLOCK
BLOCK	TieTopZipBPleated	0
ENDBLOCK
BLOCK	TieTopZipBPleatedCowl	0
ENDBLOCK
BLOCK	TieTopZipBPlunge	0
ENDBLOCK
BLOCK	TieTopZipBPointed	0
ENDBLOCK
BLOCK	TieTopZipBPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopZipBPointedUpVee	0
ENDBLOCK
BLOCK	TieTopZipBRibbing	0
ENDBLOCK
BLOCK	TieTopZipBRound	0
ENDBLOCK
BLOCK	TieTopZipBRoundedSquare	0
ENDBLOCK
BLOCK	TieTopZipBRuffle	0
ENDBLOCK
BLOCK	TieTopZipBSabrina	0
ENDBLOCK
BLOCK	TieTopZipBSailor	0
ENDBLOCK
BLOCK	TieTopZipBSally	0
ENDBLOCK
BLOCK	TieTopZipBScalloped	0
ENDBLOCK
BLOCK	TieTopZipBScoop	0
ENDBLOCK
BLOCK	TieTopZipBShawl	0
ENDBLOCK
BLOCK	TieTopZipBShelley	0
ENDBLOCK
BLOCK	TieTopZipBShelleyNeck	0
ENDBLOCK
BLOCK	TieTopZipBShirred	0
ENDBLOCK
BLOCK	TieTopZipBSportHood	0
ENDBLOCK
BLOCK	TieTopZipBSquare	0
ENDBLOCK
BLOCK	TieTopZipBStand	0
ENDBLOCK
BLOCK	TieTopZipBStar	0
ENDBLOCK
BLOCK	TieTopZipBStepped	0
ENDBLOCK
BLOCK	TieTopZipBStraight	0
ENDBLOCK
BLOCK	TieTopZipBStraightVee	0
ENDBLOCK
BLOCK	TieTopZipBSurplice	0
ENDBLOCK
BLOCK	TieTopZipBSweetheart	0
ENDBLOCK
BLOCK	TieTopZipBTaj	0
ENDBLOCK
BLOCK	TieTopZipBTeardrop	0
ENDBLOCK
BLOCK	TieTopZipBTriangle	0
ENDBLOCK
BLOCK	TieTopZipBTunic	0
ENDBLOCK
BLOCK	TieTopZipBTurtleNeck	0
ENDBLOCK
BLOCK	TieTopZipBVeeBoat	0
ENDBLOCK
BLOCK	TieTopZipBVeeFront	0
ENDBLOCK
BLOCK	TieTopZipBVictorian	0
ENDBLOCK
BLOCK	TieTopZipBackHenleyJewel	0
ENDBLOCK
BLOCK	TieTopZipBackHenleyScoop	0
ENDBLOCK
BLOCK	TieTopZipBackHenleyVee	0
ENDBLOCK
BLOCK	TieTopZipBackRibbing	0
ENDBLOCK
BLOCK	TieTopZipBand	0
ENDBLOCK
BLOCK	TieTopZipBell	0
ENDBLOCK
BLOCK	TieTopZipBoat	0
ENDBLOCK
BLOCK	TieTopZipBuiltUp	0
ENDBLOCK
BLOCK	TieTopZipCardigan	0
ENDBLOCK
BLOCK	TieTopZipCowl	0
ENDBLOCK
BLOCK	TieTopZipCrew	0
ENDBLOCK
BLOCK	TieTopZipCurvedShelley	0
ENDBLOCK
BLOCK	TieTopZipCurvedVee	0
ENDBLOCK
BLOCK	TieTopZipDiagonal	0
ENDBLOCK
BLOCK	TieTopZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	TieTopZipDiamond	0
ENDBLOCK
BLOCK	TieTopZipDoublePointed	0
ENDBLOCK
BLOCK	TieTopZipDraped	0
ENDBLOCK
BLOCK	TieTopZipFunnel	0
ENDBLOCK
BLOCK	TieTopZipGathered	0
ENDBLOCK
BLOCK	TieTopZipHeart	0
ENDBLOCK
BLOCK	TieTopZipHorseshoe	0
ENDBLOCK
BLOCK	TieTopZipInvertedTriangle	0
ENDBLOCK
BLOCK	TieTopZipJewel	0
ENDBLOCK
BLOCK	TieTopZipJeweledVee	0
ENDBLOCK
BLOCK	TieTopZipKeyhole	0
ENDBLOCK
BLOCK	TieTopZipLapel	0
ENDBLOCK
BLOCK	TieTopZipNotchedScoop	0
ENDBLOCK
BLOCK	TieTopZipNotchedSquare	0
ENDBLOCK
BLOCK	TieTopZipNotchedVee	0
ENDBLOCK
BLOCK	TieTopZipOpenSquare	0
ENDBLOCK
BLOCK	TieTopZipOval	0
ENDBLOCK
BLOCK	TieTopZipPetal	0
ENDBLOCK
BLOCK	TieTopZipPleated	0
ENDBLOCK
BLOCK	TieTopZipPleatedCowl	0
ENDBLOCK
BLOCK	TieTopZipPlunge	0
ENDBLOCK
BLOCK	TieTopZipPointed	0
ENDBLOCK
BLOCK	TieTopZipPointedSweetheart	0
ENDBLOCK
BLOCK	TieTopZipPointedUpVee	0
ENDBLOCK
BLOCK	TieTopZipRacingBack	0
ENDBLOCK
BLOCK	TieTopZipRound	0
ENDBLOCK
BLOCK	TieTopZipRoundedSquare	0
ENDBLOCK
BLOCK	TieTopZipSabrina	0
ENDBLOCK
BLOCK	TieTopZipSally	0
ENDBLOCK
BLOCK	TieTopZipScalloped	0
ENDBLOCK
BLOCK	TieTopZipScallopedNeck	0
ENDBLOCK
BLOCK	TieTopZipScoop	0
ENDBLOCK
BLOCK	TieTopZipShawl	0
ENDBLOCK
BLOCK	TieTopZipShelley	0
ENDBLOCK
BLOCK	TieTopZipShirred	0
ENDBLOCK
BLOCK	TieTopZipSideDrape	0
ENDBLOCK
BLOCK	TieTopZipSquare	0
ENDBLOCK
BLOCK	TieTopZipStar	0
ENDBLOCK
BLOCK	TieTopZipStepped	0
ENDBLOCK
BLOCK	TieTopZipStraight	0
ENDBLOCK
BLOCK	TieTopZipStraightVee	0
ENDBLOCK
BLOCK	TieTopZipSurplice	0
ENDBLOCK
BLOCK	TieTopZipSweetheart	0
ENDBLOCK
BLOCK	TieTopZipTaj	0
ENDBLOCK
BLOCK	TieTopZipTeardrop	0
ENDBLOCK
BLOCK	TieTopZipTriangle	0
ENDBLOCK
BLOCK	TieTopZipTunic	0
ENDBLOCK
BLOCK	TieTopZipVNeck	0
ENDBLOCK
BLOCK	TieTopZipVeeBoat	0
ENDBLOCK
BLOCK	TieTopZipVeeFront	0
ENDBLOCK
BLOCK	TieTopZipVictorian	0
ENDBLOCK
BLOCK	Triangle	0
ENDBLOCK
BLOCK	TriangleDrape	0
ENDBLOCK
BLOCK	TriangleEmpire	0
ENDBLOCK
BLOCK	TriangleJumpsuit	0
ENDBLOCK
BLOCK	TriangleKnee	0
ENDBLOCK
BLOCK	TriangleLong	0
ENDBLOCK
BLOCK	TriangleShort	0
ENDBLOCK
BLOCK	TriangleWaist	0
ENDBLOCK
BLOCK	Tunic	0
ENDBLOCK
BLOCK	TunicEmpire	0
ENDBLOCK
BLOCK	TunicJumpsuit	0
ENDBLOCK
BLOCK	TunicKnee	0
ENDBLOCK
BLOCK	TunicLong	0
ENDBLOCK
BLOCK	TunicShort	0
ENDBLOCK
BLOCK	TunicWaist	0
ENDBLOCK
BLOCK	VNeck	0
ENDBLOCK
BLOCK	VNeckEmpire	0
ENDBLOCK
BLOCK	VNeckJumpsuit	0
ENDBLOCK
BLOCK	VNeckKnee	0
ENDBLOCK
BLOCK	VNeckLong	0
ENDBLOCK
BLOCK	VNeckShort	0
ENDBLOCK
BLOCK	VNeckWaist	0
ENDBLOCK
BLOCK	VeeBoat	0
ENDBLOCK
BLOCK	VeeBoatEmpire	0
ENDBLOCK
BLOCK	VeeBoatJumpsuit	0
ENDBLOCK
BLOCK	VeeBoatKnee	0
ENDBLOCK
BLOCK	VeeBoatLong	0
ENDBLOCK
BLOCK	VeeBoatShort	0
ENDBLOCK
BLOCK	VeeBoatWaist	0
ENDBLOCK
BLOCK	VeeFront	0
ENDBLOCK
BLOCK	VeeFrontBox	0
ENDBLOCK
BLOCK	VeeFrontDrop	0
ENDBLOCK
BLOCK	VeeFrontEmpire	0
ENDBLOCK
BLOCK	VeeFrontJumpsuit	0
ENDBLOCK
BLOCK	VeeFrontKnee	0
ENDBLOCK
BLOCK	VeeFrontLong	0
ENDBLOCK
BLOCK	VeeFrontShort	0
ENDBLOCK
BLOCK	VeeFrontWaist	0
ENDBLOCK
BLOCK	Victorian	0
ENDBLOCK
BLOCK	VictorianEmpire	0
ENDBLOCK
BLOCK	VictorianJumpsuit	0
ENDBLOCK
BLOCK	VictorianKnee	0
ENDBLOCK
BLOCK	VictorianLong	0
ENDBLOCK
BLOCK	VictorianShort	0
ENDBLOCK
BLOCK	VictorianWaist	0
ENDBLOCK
BLOCK	Waist	0
ENDBLOCK
BLOCK	Wrap	0
ENDBLOCK
BLOCK	WrapAsian	0
ENDBLOCK
BLOCK	WrapBand	0
ENDBLOCK
BLOCK	WrapBell	0
ENDBLOCK
BLOCK	WrapBoat	0
ENDBLOCK
BLOCK	WrapBuiltUp	0
ENDBLOCK
BLOCK	WrapCardigan	0
ENDBLOCK
BLOCK	WrapCowl	0
ENDBLOCK
BLOCK	WrapCrew	0
ENDBLOCK
BLOCK	WrapCurvedShelley	0
ENDBLOCK
BLOCK	WrapCurvedVee	0
ENDBLOCK
BLOCK	WrapDiagonal	0
ENDBLOCK
BLOCK	WrapDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	WrapDiamond	0
ENDBLOCK
BLOCK	WrapDoublePointed	0
ENDBLOCK
BLOCK	WrapDraped	0
ENDBLOCK
BLOCK	WrapEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	WrapFunnel	0
ENDBLOCK
BLOCK	WrapGathered	0
ENDBLOCK
BLOCK	WrapHeart	0
ENDBLOCK
BLOCK	WrapHorseshoe	0
ENDBLOCK
BLOCK	WrapInvertedTriangle	0
ENDBLOCK
BLOCK	WrapJewel	0
ENDBLOCK
BLOCK	WrapJeweledVee	0
ENDBLOCK
BLOCK	WrapKeyhole	0
ENDBLOCK
BLOCK	WrapLapel	0
ENDBLOCK
BLOCK	WrapNotchedScoop	0
ENDBLOCK
BLOCK	WrapNotchedSquare	0
ENDBLOCK
BLOCK	WrapNotchedVee	0
ENDBLOCK
BLOCK	WrapOpenSquare	0
ENDBLOCK
BLOCK	WrapOval	0
ENDBLOCK
BLOCK	WrapPetal	0
ENDBLOCK
BLOCK	WrapPleated	0
ENDBLOCK
BLOCK	WrapPleatedCowl	0
ENDBLOCK
BLOCK	WrapPlunge	0
ENDBLOCK
BLOCK	WrapPointed	0
ENDBLOCK
BLOCK	WrapPointedSweetheart	0
ENDBLOCK
BLOCK	WrapPointedUpVee	0
ENDBLOCK
BLOCK	WrapRound	0
ENDBLOCK
BLOCK	WrapRoundedSquare	0
ENDBLOCK
BLOCK	WrapSabrina	0
ENDBLOCK
BLOCK	WrapSally	0
ENDBLOCK
BLOCK	WrapScalloped	0
ENDBLOCK
BLOCK	WrapScallopedNeck	0
ENDBLOCK
BLOCK	WrapScoop	0
ENDBLOCK
BLOCK	WrapShawl	0
ENDBLOCK
BLOCK	WrapShelley	0
ENDBLOCK
BLOCK	WrapShirred	0
ENDBLOCK
BLOCK	WrapSquare	0
ENDBLOCK
BLOCK	WrapStar	0
ENDBLOCK
BLOCK	WrapStepped	0
ENDBLOCK
BLOCK	WrapStraight	0
ENDBLOCK
BLOCK	WrapStraightVee	0
ENDBLOCK
BLOCK	WrapSurplice	0
ENDBLOCK
BLOCK	WrapSurpliceNeck	0
ENDBLOCK
BLOCK	WrapSweetheart	0
ENDBLOCK
BLOCK	WrapTaj	0
ENDBLOCK
BLOCK	WrapTeardrop	0
ENDBLOCK
BLOCK	WrapTriangle	0
ENDBLOCK
BLOCK	WrapTunic	0
ENDBLOCK
BLOCK	WrapVNeck	0
ENDBLOCK
BLOCK	WrapVeeBoat	0
ENDBLOCK
BLOCK	WrapVeeFront	0
ENDBLOCK
BLOCK	WrapVictorian	0
ENDBLOCK
BLOCK	Zip	0
ENDBLOCK
BLOCK	ZipAnkle	0
ENDBLOCK
BLOCK	ZipAsian	0
ENDBLOCK
BLOCK	ZipBAsian	0
ENDBLOCK
BLOCK	ZipBBand	0
ENDBLOCK
BLOCK	ZipBBell	0
ENDBLOCK
BLOCK	ZipBBertha	0
ENDBLOCK
BLOCK	ZipBBoat	0
ENDBLOCK
BLOCK	ZipBBuiltUp	0
ENDBLOCK
BLOCK	ZipBCapelet	0
ENDBLOCK
BLOCK	ZipBCardigan	0
ENDBLOCK
BLOCK	ZipBCowl	0
ENDBLOCK
BLOCK	ZipBCrew	0
ENDBLOCK
BLOCK	ZipBCurvedShelley	0
ENDBLOCK
BLOCK	ZipBCurvedVee	0
ENDBLOCK
BLOCK	ZipBDarted	0
ENDBLOCK
BLOCK	ZipBDiagonal	0
ENDBLOCK
BLOCK	ZipBDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ZipBDiamond	0
ENDBLOCK
BLOCK	ZipBDoublePointed	0
ENDBLOCK
BLOCK	ZipBDraped	0
ENDBLOCK
BLOCK	ZipBFittedHood	0
ENDBLOCK
BLOCK	ZipBFlat	0
ENDBLOCK
BLOCK	ZipBFlounce	0
ENDBLOCK
BLOCK	ZipBFunnel	0
ENDBLOCK
BLOCK	ZipBGathered	0
ENDBLOCK
BLOCK	ZipBHeart	0
ENDBLOCK
BLOCK	ZipBHorseshoe	0
ENDBLOCK
BLOCK	ZipBInvertedTriangle	0
ENDBLOCK
BLOCK	ZipBJewel	0
ENDBLOCK
BLOCK	ZipBJeweledVee	0
ENDBLOCK
BLOCK	ZipBKeyhole	0
ENDBLOCK
BLOCK	ZipBLapel	0
ENDBLOCK
BLOCK	ZipBLooseHood	0
ENDBLOCK
BLOCK	ZipBNotchedScoop	0
ENDBLOCK
BLOCK	ZipBNotchedSquare	0
ENDBLOCK
BLOCK	ZipBNotchedVee	0
ENDBLOCK
BLOCK	ZipBOpenSquare	0
ENDBLOCK
BLOCK	ZipBOval	0
ENDBLOCK
BLOCK	ZipBPetal	0
ENDBLOCK
BLOCK	ZipBPleated	0
ENDBLOCK
BLOCK	ZipBPleatedCowl	0
ENDBLOCK
BLOCK	ZipBPlunge	0
ENDBLOCK
BLOCK	ZipBPointed	0
ENDBLOCK
BLOCK	ZipBPointedSweetheart	0
ENDBLOCK
BLOCK	ZipBPointedUpVee	0
ENDBLOCK
BLOCK	ZipBRibbing	0
ENDBLOCK
BLOCK	ZipBRound	0
ENDBLOCK
BLOCK	ZipBRoundedSquare	0
ENDBLOCK
BLOCK	ZipBRuffle	0
ENDBLOCK
BLOCK	ZipBSabrina	0
ENDBLOCK
BLOCK	ZipBSailor	0
ENDBLOCK
BLOCK	ZipBSally	0
ENDBLOCK
BLOCK	ZipBScalloped	0
ENDBLOCK
BLOCK	ZipBScoop	0
ENDBLOCK
BLOCK	ZipBShawl	0
ENDBLOCK
BLOCK	ZipBShelley	0
ENDBLOCK
BLOCK	ZipBShelleyNeck	0
ENDBLOCK
BLOCK	ZipBShirred	0
ENDBLOCK
BLOCK	ZipBSportHood	0
ENDBLOCK
BLOCK	ZipBSquare	0
ENDBLOCK
BLOCK	ZipBStand	0
ENDBLOCK
BLOCK	ZipBStar	0
ENDBLOCK
BLOCK	ZipBStepped	0
ENDBLOCK
BLOCK	ZipBStraight	0
ENDBLOCK
BLOCK	ZipBStraightVee	0
ENDBLOCK
BLOCK	ZipBSurplice	0
ENDBLOCK
BLOCK	ZipBSweetheart	0
ENDBLOCK
BLOCK	ZipBTaj	0
ENDBLOCK
BLOCK	ZipBTeardrop	0
ENDBLOCK
BLOCK	ZipBTriangle	0
ENDBLOCK
BLOCK	ZipBTunic	0
ENDBLOCK
BLOCK	ZipBTurtleNeck	0
ENDBLOCK
BLOCK	ZipBVeeBoat	0
ENDBLOCK
BLOCK	ZipBVeeFront	0
ENDBLOCK
BLOCK	ZipBVictorian	0
ENDBLOCK
BLOCK	ZipBackHenleyJewel	0
ENDBLOCK
BLOCK	ZipBackHenleyScoop	0
ENDBLOCK
BLOCK	ZipBackHenleyVee	0
ENDBLOCK
BLOCK	ZipBackRibbing	0
ENDBLOCK
BLOCK	ZipBand	0
ENDBLOCK
BLOCK	ZipBell	0
ENDBLOCK
BLOCK	ZipBermuda	0
ENDBLOCK
BLOCK	ZipBoat	0
ENDBLOCK
BLOCK	ZipBuiltUp	0
ENDBLOCK
BLOCK	ZipCapri	0
ENDBLOCK
BLOCK	ZipCardigan	0
ENDBLOCK
BLOCK	ZipCowl	0
ENDBLOCK
BLOCK	ZipCrew	0
ENDBLOCK
BLOCK	ZipCurvedShelley	0
ENDBLOCK
BLOCK	ZipCurvedVee	0
ENDBLOCK
BLOCK	ZipDiagonal	0
ENDBLOCK
BLOCK	ZipDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ZipDiamond	0
ENDBLOCK
BLOCK	ZipDoublePointed	0
ENDBLOCK
BLOCK	ZipDraped	0
ENDBLOCK
BLOCK	ZipEmpire	0
ENDBLOCK
BLOCK	ZipEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	ZipFunnel	0
ENDBLOCK
BLOCK	ZipGathered	0
ENDBLOCK
BLOCK	ZipHalterBack	0
ENDBLOCK
BLOCK	ZipHalterCollar	0
ENDBLOCK
BLOCK	ZipHeart	0
ENDBLOCK
BLOCK	ZipHipDepth	0
ENDBLOCK
BLOCK	ZipHorseshoe	0
ENDBLOCK
BLOCK	ZipInvertedTriangle	0
ENDBLOCK
BLOCK	ZipJewel	0
ENDBLOCK
BLOCK	ZipJeweledVee	0
ENDBLOCK
BLOCK	ZipJumpsuit	0
ENDBLOCK
BLOCK	ZipKeyhole	0
ENDBLOCK
BLOCK	ZipKnee	0
ENDBLOCK
BLOCK	ZipLapel	0
ENDBLOCK
BLOCK	ZipLong	0
ENDBLOCK
BLOCK	ZipNotchedScoop	0
ENDBLOCK
BLOCK	ZipNotchedSquare	0
ENDBLOCK
BLOCK	ZipNotchedVee	0
ENDBLOCK
BLOCK	ZipOpenSquare	0
ENDBLOCK
BLOCK	ZipOval	0
ENDBLOCK
BLOCK	ZipPetal	0
ENDBLOCK
BLOCK	ZipPleated	0
ENDBLOCK
BLOCK	ZipPleatedCowl	0
ENDBLOCK
BLOCK	ZipPlunge	0
ENDBLOCK
BLOCK	ZipPointed	0
ENDBLOCK
BLOCK	ZipPointedSweetheart	0
ENDBLOCK
BLOCK	ZipPointedUpVee	0
ENDBLOCK
BLOCK	ZipRacingBack	0
ENDBLOCK
BLOCK	ZipRound	0
ENDBLOCK
BLOCK	ZipRoundedSquare	0
ENDBLOCK
BLOCK	ZipSabrina	0
ENDBLOCK
BLOCK	ZipSally	0
ENDBLOCK
BLOCK	ZipScalloped	0
ENDBLOCK
BLOCK	ZipScallopedNeck	0
ENDBLOCK
BLOCK	ZipScoop	0
ENDBLOCK
BLOCK	ZipShawl	0
ENDBLOCK
BLOCK	ZipShelley	0
ENDBLOCK
BLOCK	ZipShirred	0
ENDBLOCK
BLOCK	ZipShort	0
ENDBLOCK
BLOCK	ZipShorts	0
ENDBLOCK
BLOCK	ZipSideDrape	0
ENDBLOCK
BLOCK	ZipSquare	0
ENDBLOCK
BLOCK	ZipStar	0
ENDBLOCK
BLOCK	ZipStepped	0
ENDBLOCK
BLOCK	ZipStraight	0
ENDBLOCK
BLOCK	ZipStraightVee	0
ENDBLOCK
BLOCK	ZipSurplice	0
ENDBLOCK
BLOCK	ZipSurpliceNeck	0
ENDBLOCK
BLOCK	ZipSweetheart	0
ENDBLOCK
BLOCK	ZipTaj	0
ENDBLOCK
BLOCK	ZipTeardrop	0
ENDBLOCK
BLOCK	ZipTriangle	0
ENDBLOCK
BLOCK	ZipTunic	0
ENDBLOCK
BLOCK	ZipVNeck	0
ENDBLOCK
BLOCK	ZipVeeBoat	0
ENDBLOCK
BLOCK	ZipVeeFront	0
ENDBLOCK
BLOCK	ZipVictorian	0
ENDBLOCK
