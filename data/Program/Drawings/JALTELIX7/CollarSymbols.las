LAS	1
# Sketch symbols: one blank placeholder block for each symbol name that the sketch code places; the art itself does not ship.
BLOCK	Asian	0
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
BLOCK	BLooseHood	0
ENDBLOCK
BLOCK	BOpenSquare	0
ENDBLOCK
BLOCK	BOval	0
ENDBLOCK
BLOCK	BOverlap	0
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
BLOCK	BOverlapBLooseHood	0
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
BLOCK	BOverlapBoat	0
ENDBLOCK
BLOCK	BOverlapBuiltUp	0
ENDBLOCK
BLOCK	BOverlapCardigan	0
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
BLOCK	BOverlapFunnel	0
ENDBLOCK
BLOCK	BOverlapGathered	0
ENDBLOCK
BLOCK	BOverlapHeart	0
ENDBLOCK
BLOCK	BOverlapHorseshoe	0
ENDBLOCK
BLOCK	BOverlapInvertedTriangle	0
ENDBLOCK
BLOCK	BOverlapJewel	0
ENDBLOCK
BLOCK	BOverlapJeweledVee	0
ENDBLOCK
BLOCK	BOverlapKeyhole	0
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
BLOCK	BOverlapShelley	0
ENDBLOCK
BLOCK	BOverlapShirred	0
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
BLOCK	Back Tie	0
ENDBLOCK
BLOCK	Back TieJeweledVee	0
ENDBLOCK
BLOCK	Back TieVNeck	0
ENDBLOCK
BLOCK	BackAsian	0
ENDBLOCK
BLOCK	BackBAsian	0
ENDBLOCK
BLOCK	BackBBackTie	0
ENDBLOCK
BLOCK	BackBBallet	0
ENDBLOCK
BLOCK	BackBBand	0
ENDBLOCK
BLOCK	BackBBell	0
ENDBLOCK
BLOCK	BackBBertha	0
ENDBLOCK
BLOCK	BackBBinding	0
ENDBLOCK
BLOCK	BackBBoat	0
ENDBLOCK
BLOCK	BackBBoatNeck	0
ENDBLOCK
BLOCK	BackBBowTie	0
ENDBLOCK
BLOCK	BackBBuiltUp	0
ENDBLOCK
BLOCK	BackBCapelet	0
ENDBLOCK
BLOCK	BackBCardigan	0
ENDBLOCK
BLOCK	BackBConvertible	0
ENDBLOCK
BLOCK	BackBCowl	0
ENDBLOCK
BLOCK	BackBCrew	0
ENDBLOCK
BLOCK	BackBCrossover	0
ENDBLOCK
BLOCK	BackBCurvedShelley	0
ENDBLOCK
BLOCK	BackBCurvedVee	0
ENDBLOCK
BLOCK	BackBCutOnBand	0
ENDBLOCK
BLOCK	BackBCutOnStand	0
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
BLOCK	BackBDressShirt	0
ENDBLOCK
BLOCK	BackBFittedHood	0
ENDBLOCK
BLOCK	BackBFlat	0
ENDBLOCK
BLOCK	BackBFlatwithJabot	0
ENDBLOCK
BLOCK	BackBFlatwithTies	0
ENDBLOCK
BLOCK	BackBFlounce	0
ENDBLOCK
BLOCK	BackBFunnel	0
ENDBLOCK
BLOCK	BackBGathered	0
ENDBLOCK
BLOCK	BackBHeart	0
ENDBLOCK
BLOCK	BackBHenley	0
ENDBLOCK
BLOCK	BackBHorseshoe	0
ENDBLOCK
BLOCK	BackBInsetCowl	0
ENDBLOCK
BLOCK	BackBInvertedTriangle	0
ENDBLOCK
BLOCK	BackBItalian	0
ENDBLOCK
BLOCK	BackBJewel	0
ENDBLOCK
BLOCK	BackBJeweledVee	0
ENDBLOCK
BLOCK	BackBKeyhole	0
ENDBLOCK
BLOCK	BackBKnitBand	0
ENDBLOCK
BLOCK	BackBLooseHood	0
ENDBLOCK
BLOCK	BackBMandarin	0
ENDBLOCK
BLOCK	BackBMockTurtleneck	0
ENDBLOCK
BLOCK	BackBNehru	0
ENDBLOCK
BLOCK	BackBNoCollar	0
ENDBLOCK
BLOCK	BackBOpenSquare	0
ENDBLOCK
BLOCK	BackBOval	0
ENDBLOCK
BLOCK	BackBPetal	0
ENDBLOCK
BLOCK	BackBPeterPan	0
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
BLOCK	BackBSailorInset	0
ENDBLOCK
BLOCK	BackBSally	0
ENDBLOCK
BLOCK	BackBScalloped	0
ENDBLOCK
BLOCK	BackBScoop	0
ENDBLOCK
BLOCK	BackBScoopNeck	0
ENDBLOCK
BLOCK	BackBSewnOnStand	0
ENDBLOCK
BLOCK	BackBShapedHood	0
ENDBLOCK
BLOCK	BackBShelley	0
ENDBLOCK
BLOCK	BackBShelleyNeck	0
ENDBLOCK
BLOCK	BackBShirred	0
ENDBLOCK
BLOCK	BackBShirt	0
ENDBLOCK
BLOCK	BackBShoulderTies	0
ENDBLOCK
BLOCK	BackBSideDrape	0
ENDBLOCK
BLOCK	BackBSport	0
ENDBLOCK
BLOCK	BackBSportHood	0
ENDBLOCK
BLOCK	BackBSquare	0
ENDBLOCK
BLOCK	BackBSquareNeck	0
ENDBLOCK
BLOCK	BackBStand	0
ENDBLOCK
BLOCK	BackBStand/Fall	0
ENDBLOCK
BLOCK	BackBStandard	0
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
BLOCK	BackBTab	0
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
BLOCK	BackBTurtleneck	0
ENDBLOCK
BLOCK	BackBVeeBoat	0
ENDBLOCK
BLOCK	BackBVeeClover	0
ENDBLOCK
BLOCK	BackBVeeFront	0
ENDBLOCK
BLOCK	BackBVeeNeck	0
ENDBLOCK
BLOCK	BackBVeeRibbing	0
ENDBLOCK
BLOCK	BackBVeeStar	0
ENDBLOCK
BLOCK	BackBVeeWing	0
ENDBLOCK
BLOCK	BackBVeewithJabot	0
ENDBLOCK
BLOCK	BackBVeewithTies	0
ENDBLOCK
BLOCK	BackBVictorian	0
ENDBLOCK
BLOCK	BackBWing	0
ENDBLOCK
BLOCK	BackBWingTip	0
ENDBLOCK
BLOCK	BackBWrappedConvertible	0
ENDBLOCK
BLOCK	BackBWrappedFlat	0
ENDBLOCK
BLOCK	BackBWrappedTie	0
ENDBLOCK
BLOCK	BackBWrappedVee	0
ENDBLOCK
BLOCK	BackBack Tie	0
ENDBLOCK
BLOCK	BackBack TieJeweledVee	0
ENDBLOCK
BLOCK	BackBack TieVNeck	0
ENDBLOCK
BLOCK	BackBackHenleyJewel	0
ENDBLOCK
BLOCK	BackBackHenleyScoop	0
ENDBLOCK
BLOCK	BackBackHenleyVee	0
ENDBLOCK
BLOCK	BackBackRibbing	0
ENDBLOCK
BLOCK	BackBallet	0
ENDBLOCK
BLOCK	BackBalletJeweledVee	0
ENDBLOCK
BLOCK	BackBalletVNeck	0
ENDBLOCK
BLOCK	BackBand	0
ENDBLOCK
BLOCK	BackBandJeweledVee	0
ENDBLOCK
BLOCK	BackBandVNeck	0
ENDBLOCK
BLOCK	BackBell	0
ENDBLOCK
BLOCK	BackBertha	0
ENDBLOCK
BLOCK	BackBerthaJeweledVee	0
ENDBLOCK
BLOCK	BackBerthaVNeck	0
ENDBLOCK
BLOCK	BackBinding	0
ENDBLOCK
BLOCK	BackBindingJeweledVee	0
ENDBLOCK
BLOCK	BackBindingVNeck	0
ENDBLOCK
BLOCK	BackBoat	0
ENDBLOCK
BLOCK	BackBoat Neck	0
ENDBLOCK
BLOCK	BackBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	BackBoat NeckVNeck	0
ENDBLOCK
BLOCK	BackBoatNeck	0
ENDBLOCK
BLOCK	BackBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	BackBoatNeckVNeck	0
ENDBLOCK
BLOCK	BackBow Tie	0
ENDBLOCK
BLOCK	BackBow TieJeweledVee	0
ENDBLOCK
BLOCK	BackBow TieVNeck	0
ENDBLOCK
BLOCK	BackBowTie	0
ENDBLOCK
BLOCK	BackBowTieJeweledVee	0
ENDBLOCK
BLOCK	BackBowTieVNeck	0
ENDBLOCK
BLOCK	BackBuiltUp	0
ENDBLOCK
BLOCK	BackCapelet	0
ENDBLOCK
BLOCK	BackCapeletJeweledVee	0
ENDBLOCK
BLOCK	BackCapeletVNeck	0
ENDBLOCK
BLOCK	BackCardigan	0
ENDBLOCK
BLOCK	BackConvertible	0
ENDBLOCK
BLOCK	BackConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BackConvertibleVNeck	0
ENDBLOCK
BLOCK	BackCowl	0
ENDBLOCK
BLOCK	BackCowlCollar	0
ENDBLOCK
BLOCK	BackCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	BackCowlCollarVNeck	0
ENDBLOCK
BLOCK	BackCowlJeweledVee	0
ENDBLOCK
BLOCK	BackCowlVNeck	0
ENDBLOCK
BLOCK	BackCrew	0
ENDBLOCK
BLOCK	BackCrossover	0
ENDBLOCK
BLOCK	BackCrossoverJeweledVee	0
ENDBLOCK
BLOCK	BackCrossoverVNeck	0
ENDBLOCK
BLOCK	BackCurvedShelley	0
ENDBLOCK
BLOCK	BackCurvedVee	0
ENDBLOCK
BLOCK	BackCut On Band	0
ENDBLOCK
BLOCK	BackCut On BandJeweledVee	0
ENDBLOCK
BLOCK	BackCut On BandVNeck	0
ENDBLOCK
BLOCK	BackCut On Stand	0
ENDBLOCK
BLOCK	BackCut On StandJeweledVee	0
ENDBLOCK
BLOCK	BackCut On StandVNeck	0
ENDBLOCK
BLOCK	BackCutOnBand	0
ENDBLOCK
BLOCK	BackCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	BackCutOnBandVNeck	0
ENDBLOCK
BLOCK	BackDarted	0
ENDBLOCK
BLOCK	BackDartedJeweledVee	0
ENDBLOCK
BLOCK	BackDartedVNeck	0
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
BLOCK	BackDrapedJeweledVee	0
ENDBLOCK
BLOCK	BackDrapedVNeck	0
ENDBLOCK
BLOCK	BackDress Shirt	0
ENDBLOCK
BLOCK	BackDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	BackDress ShirtVNeck	0
ENDBLOCK
BLOCK	BackDressShirt	0
ENDBLOCK
BLOCK	BackDressShirtJeweledVee	0
ENDBLOCK
BLOCK	BackDressShirtVNeck	0
ENDBLOCK
BLOCK	BackFitted Hood	0
ENDBLOCK
BLOCK	BackFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	BackFitted HoodVNeck	0
ENDBLOCK
BLOCK	BackFittedHood	0
ENDBLOCK
BLOCK	BackFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	BackFittedHoodVNeck	0
ENDBLOCK
BLOCK	BackFlat	0
ENDBLOCK
BLOCK	BackFlat with Jabot	0
ENDBLOCK
BLOCK	BackFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	BackFlat with JabotVNeck	0
ENDBLOCK
BLOCK	BackFlat with Ties	0
ENDBLOCK
BLOCK	BackFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	BackFlat with TiesVNeck	0
ENDBLOCK
BLOCK	BackFlatJeweledVee	0
ENDBLOCK
BLOCK	BackFlatVNeck	0
ENDBLOCK
BLOCK	BackFlounce	0
ENDBLOCK
BLOCK	BackFlounceJeweledVee	0
ENDBLOCK
BLOCK	BackFlounceVNeck	0
ENDBLOCK
BLOCK	BackFor	0
ENDBLOCK
BLOCK	BackForAsian	0
ENDBLOCK
BLOCK	BackForBand	0
ENDBLOCK
BLOCK	BackForBell	0
ENDBLOCK
BLOCK	BackForBoat	0
ENDBLOCK
BLOCK	BackForBuiltUp	0
ENDBLOCK
BLOCK	BackForCardigan	0
ENDBLOCK
BLOCK	BackForCowl	0
ENDBLOCK
BLOCK	BackForCrew	0
ENDBLOCK
BLOCK	BackForCurvedShelley	0
ENDBLOCK
BLOCK	BackForCurvedVee	0
ENDBLOCK
BLOCK	BackForDiagonal	0
ENDBLOCK
BLOCK	BackForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BackForDiamond	0
ENDBLOCK
BLOCK	BackForDoublePointed	0
ENDBLOCK
BLOCK	BackForDraped	0
ENDBLOCK
BLOCK	BackForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BackForFunnel	0
ENDBLOCK
BLOCK	BackForGathered	0
ENDBLOCK
BLOCK	BackForHeart	0
ENDBLOCK
BLOCK	BackForHorseshoe	0
ENDBLOCK
BLOCK	BackForInvertedTriangle	0
ENDBLOCK
BLOCK	BackForJewel	0
ENDBLOCK
BLOCK	BackForJeweled	0
ENDBLOCK
BLOCK	BackForJeweledBack Tie	0
ENDBLOCK
BLOCK	BackForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBallet	0
ENDBLOCK
BLOCK	BackForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBand	0
ENDBLOCK
BLOCK	BackForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBertha	0
ENDBLOCK
BLOCK	BackForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBinding	0
ENDBLOCK
BLOCK	BackForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBoat Neck	0
ENDBLOCK
BLOCK	BackForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBoatNeck	0
ENDBLOCK
BLOCK	BackForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBow Tie	0
ENDBLOCK
BLOCK	BackForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	BackForJeweledBowTie	0
ENDBLOCK
BLOCK	BackForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCapelet	0
ENDBLOCK
BLOCK	BackForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	BackForJeweledConvertible	0
ENDBLOCK
BLOCK	BackForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCowl	0
ENDBLOCK
BLOCK	BackForJeweledCowlCollar	0
ENDBLOCK
BLOCK	BackForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCrossover	0
ENDBLOCK
BLOCK	BackForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCut On Band	0
ENDBLOCK
BLOCK	BackForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCut On Stand	0
ENDBLOCK
BLOCK	BackForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledCutOnBand	0
ENDBLOCK
BLOCK	BackForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledDarted	0
ENDBLOCK
BLOCK	BackForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledDraped	0
ENDBLOCK
BLOCK	BackForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledDress Shirt	0
ENDBLOCK
BLOCK	BackForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	BackForJeweledDressShirt	0
ENDBLOCK
BLOCK	BackForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFitted Hood	0
ENDBLOCK
BLOCK	BackForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFittedHood	0
ENDBLOCK
BLOCK	BackForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFlat	0
ENDBLOCK
BLOCK	BackForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	BackForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	BackForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFlounce	0
ENDBLOCK
BLOCK	BackForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	BackForJeweledFor	0
ENDBLOCK
BLOCK	BackForJeweledForAsian	0
ENDBLOCK
BLOCK	BackForJeweledForBand	0
ENDBLOCK
BLOCK	BackForJeweledForBell	0
ENDBLOCK
BLOCK	BackForJeweledForBoat	0
ENDBLOCK
BLOCK	BackForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	BackForJeweledForCardigan	0
ENDBLOCK
BLOCK	BackForJeweledForCowl	0
ENDBLOCK
BLOCK	BackForJeweledForCrew	0
ENDBLOCK
BLOCK	BackForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	BackForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	BackForJeweledForDiagonal	0
ENDBLOCK
BLOCK	BackForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BackForJeweledForDiamond	0
ENDBLOCK
BLOCK	BackForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	BackForJeweledForDraped	0
ENDBLOCK
BLOCK	BackForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BackForJeweledForFunnel	0
ENDBLOCK
BLOCK	BackForJeweledForGathered	0
ENDBLOCK
BLOCK	BackForJeweledForHeart	0
ENDBLOCK
BLOCK	BackForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	BackForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	BackForJeweledForJewel	0
ENDBLOCK
BLOCK	BackForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledForKeyhole	0
ENDBLOCK
BLOCK	BackForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	BackForJeweledForOval	0
ENDBLOCK
BLOCK	BackForJeweledForPetal	0
ENDBLOCK
BLOCK	BackForJeweledForPleated	0
ENDBLOCK
BLOCK	BackForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	BackForJeweledForPlunge	0
ENDBLOCK
BLOCK	BackForJeweledForPointed	0
ENDBLOCK
BLOCK	BackForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	BackForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	BackForJeweledForRound	0
ENDBLOCK
BLOCK	BackForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	BackForJeweledForSabrina	0
ENDBLOCK
BLOCK	BackForJeweledForSally	0
ENDBLOCK
BLOCK	BackForJeweledForScalloped	0
ENDBLOCK
BLOCK	BackForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	BackForJeweledForScoop	0
ENDBLOCK
BLOCK	BackForJeweledForShelley	0
ENDBLOCK
BLOCK	BackForJeweledForShirred	0
ENDBLOCK
BLOCK	BackForJeweledForSquare	0
ENDBLOCK
BLOCK	BackForJeweledForStar	0
ENDBLOCK
BLOCK	BackForJeweledForStepped	0
ENDBLOCK
BLOCK	BackForJeweledForStraight	0
ENDBLOCK
BLOCK	BackForJeweledForStraightVee	0
ENDBLOCK
BLOCK	BackForJeweledForSurplice	0
ENDBLOCK
BLOCK	BackForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	BackForJeweledForSweetheart	0
ENDBLOCK
BLOCK	BackForJeweledForTaj	0
ENDBLOCK
BLOCK	BackForJeweledForTeardrop	0
ENDBLOCK
BLOCK	BackForJeweledForTriangle	0
ENDBLOCK
BLOCK	BackForJeweledForTunic	0
ENDBLOCK
BLOCK	BackForJeweledForVNeck	0
ENDBLOCK
BLOCK	BackForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	BackForJeweledForVeeFront	0
ENDBLOCK
BLOCK	BackForJeweledForVictorian	0
ENDBLOCK
BLOCK	BackForJeweledGathered	0
ENDBLOCK
BLOCK	BackForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	BackForJeweledHenley	0
ENDBLOCK
BLOCK	BackForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	BackForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	BackForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	BackForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	BackForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	BackForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	BackForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledInset Cowl	0
ENDBLOCK
BLOCK	BackForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledInsetCowl	0
ENDBLOCK
BLOCK	BackForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	BackForJeweledInsetSailor	0
ENDBLOCK
BLOCK	BackForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	BackForJeweledItalian	0
ENDBLOCK
BLOCK	BackForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	BackForJeweledJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledKnit Band	0
ENDBLOCK
BLOCK	BackForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledKnitBand	0
ENDBLOCK
BLOCK	BackForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledLoose Hood	0
ENDBLOCK
BLOCK	BackForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledLooseHood	0
ENDBLOCK
BLOCK	BackForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledMandarin	0
ENDBLOCK
BLOCK	BackForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	BackForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	BackForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	BackForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledNehru	0
ENDBLOCK
BLOCK	BackForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	BackForJeweledNo Collar	0
ENDBLOCK
BLOCK	BackForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	BackForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledPeter Pan	0
ENDBLOCK
BLOCK	BackForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	BackForJeweledPeterPan	0
ENDBLOCK
BLOCK	BackForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	BackForJeweledPleated	0
ENDBLOCK
BLOCK	BackForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRibbing	0
ENDBLOCK
BLOCK	BackForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	BackForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRound	0
ENDBLOCK
BLOCK	BackForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	BackForJeweledRuffle	0
ENDBLOCK
BLOCK	BackForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSailor	0
ENDBLOCK
BLOCK	BackForJeweledSailor Inset	0
ENDBLOCK
BLOCK	BackForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	BackForJeweledScalloped	0
ENDBLOCK
BLOCK	BackForJeweledScallopedBand	0
ENDBLOCK
BLOCK	BackForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	BackForJeweledScoop Neck	0
ENDBLOCK
BLOCK	BackForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledScoopNeck	0
ENDBLOCK
BLOCK	BackForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	BackForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledShaped Hood	0
ENDBLOCK
BLOCK	BackForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledShirt	0
ENDBLOCK
BLOCK	BackForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	BackForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	BackForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSide Drape	0
ENDBLOCK
BLOCK	BackForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSport	0
ENDBLOCK
BLOCK	BackForJeweledSport Hood	0
ENDBLOCK
BLOCK	BackForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSportHood	0
ENDBLOCK
BLOCK	BackForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSportVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquare	0
ENDBLOCK
BLOCK	BackForJeweledSquare Neck	0
ENDBLOCK
BLOCK	BackForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquareCollar	0
ENDBLOCK
BLOCK	BackForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSquareNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	BackForJeweledStand	0
ENDBLOCK
BLOCK	BackForJeweledStand/Fall	0
ENDBLOCK
BLOCK	BackForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	BackForJeweledStandFall	0
ENDBLOCK
BLOCK	BackForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	BackForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledStandVNeck	0
ENDBLOCK
BLOCK	BackForJeweledStandard	0
ENDBLOCK
BLOCK	BackForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	BackForJeweledTab	0
ENDBLOCK
BLOCK	BackForJeweledTabCollar	0
ENDBLOCK
BLOCK	BackForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledTabVNeck	0
ENDBLOCK
BLOCK	BackForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	BackForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	BackForJeweledTurtleneck	0
ENDBLOCK
BLOCK	BackForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee Clover	0
ENDBLOCK
BLOCK	BackForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee Neck	0
ENDBLOCK
BLOCK	BackForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	BackForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee Star	0
ENDBLOCK
BLOCK	BackForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee Wing	0
ENDBLOCK
BLOCK	BackForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	BackForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVee with Ties	0
ENDBLOCK
BLOCK	BackForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeClover	0
ENDBLOCK
BLOCK	BackForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	BackForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeStar	0
ENDBLOCK
BLOCK	BackForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	BackForJeweledVeeWing	0
ENDBLOCK
BLOCK	BackForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWing	0
ENDBLOCK
BLOCK	BackForJeweledWing Tip	0
ENDBLOCK
BLOCK	BackForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWingTip	0
ENDBLOCK
BLOCK	BackForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWingVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	BackForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	BackForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	BackForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	BackForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTie	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	BackForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	BackForKeyhole	0
ENDBLOCK
BLOCK	BackForOpenSquare	0
ENDBLOCK
BLOCK	BackForOval	0
ENDBLOCK
BLOCK	BackForPetal	0
ENDBLOCK
BLOCK	BackForPleated	0
ENDBLOCK
BLOCK	BackForPleatedCowl	0
ENDBLOCK
BLOCK	BackForPlunge	0
ENDBLOCK
BLOCK	BackForPointed	0
ENDBLOCK
BLOCK	BackForPointedSweetheart	0
ENDBLOCK
BLOCK	BackForPointedUpVee	0
ENDBLOCK
BLOCK	BackForRound	0
ENDBLOCK
BLOCK	BackForRoundedSquare	0
ENDBLOCK
BLOCK	BackForSabrina	0
ENDBLOCK
BLOCK	BackForSally	0
ENDBLOCK
BLOCK	BackForScalloped	0
ENDBLOCK
BLOCK	BackForScallopedNeck	0
ENDBLOCK
BLOCK	BackForScoop	0
ENDBLOCK
BLOCK	BackForShelley	0
ENDBLOCK
BLOCK	BackForShirred	0
ENDBLOCK
BLOCK	BackForSquare	0
ENDBLOCK
BLOCK	BackForStar	0
ENDBLOCK
BLOCK	BackForStepped	0
ENDBLOCK
BLOCK	BackForStraight	0
ENDBLOCK
BLOCK	BackForStraightVee	0
ENDBLOCK
BLOCK	BackForSurplice	0
ENDBLOCK
BLOCK	BackForSurpliceNeck	0
ENDBLOCK
BLOCK	BackForSweetheart	0
ENDBLOCK
BLOCK	BackForTaj	0
ENDBLOCK
BLOCK	BackForTeardrop	0
ENDBLOCK
BLOCK	BackForTriangle	0
ENDBLOCK
BLOCK	BackForTunic	0
ENDBLOCK
BLOCK	BackForVNeck	0
ENDBLOCK
BLOCK	BackForVeeBoat	0
ENDBLOCK
BLOCK	BackForVeeFront	0
ENDBLOCK
BLOCK	BackForVictorian	0
ENDBLOCK
BLOCK	BackFunnel	0
ENDBLOCK
BLOCK	BackGathered	0
ENDBLOCK
BLOCK	BackGatheredJeweledVee	0
ENDBLOCK
BLOCK	BackGatheredVNeck	0
ENDBLOCK
BLOCK	BackHeart	0
ENDBLOCK
BLOCK	BackHenley	0
ENDBLOCK
BLOCK	BackHenleyCurvedVee	0
ENDBLOCK
BLOCK	BackHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	BackHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	BackHenleyJewel	0
ENDBLOCK
BLOCK	BackHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	BackHenleyJewelVNeck	0
ENDBLOCK
BLOCK	BackHenleyJeweledVee	0
ENDBLOCK
BLOCK	BackHenleyScoop	0
ENDBLOCK
BLOCK	BackHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	BackHenleyScoopVNeck	0
ENDBLOCK
BLOCK	BackHenleyVNeck	0
ENDBLOCK
BLOCK	BackHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	BackHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	BackHenleyVee	0
ENDBLOCK
BLOCK	BackHorseshoe	0
ENDBLOCK
BLOCK	BackInset Cowl	0
ENDBLOCK
BLOCK	BackInset CowlJeweledVee	0
ENDBLOCK
BLOCK	BackInset CowlVNeck	0
ENDBLOCK
BLOCK	BackInsetCowl	0
ENDBLOCK
BLOCK	BackInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	BackInsetCowlVNeck	0
ENDBLOCK
BLOCK	BackInsetSailor	0
ENDBLOCK
BLOCK	BackInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	BackInsetSailorVNeck	0
ENDBLOCK
BLOCK	BackInvertedTriangle	0
ENDBLOCK
BLOCK	BackItalian	0
ENDBLOCK
BLOCK	BackItalianJeweledVee	0
ENDBLOCK
BLOCK	BackItalianVNeck	0
ENDBLOCK
BLOCK	BackJewel	0
ENDBLOCK
BLOCK	BackJeweledVee	0
ENDBLOCK
BLOCK	BackKeyhole	0
ENDBLOCK
BLOCK	BackKnit Band	0
ENDBLOCK
BLOCK	BackKnit BandJeweledVee	0
ENDBLOCK
BLOCK	BackKnit BandVNeck	0
ENDBLOCK
BLOCK	BackKnitBand	0
ENDBLOCK
BLOCK	BackKnitBandJeweledVee	0
ENDBLOCK
BLOCK	BackKnitBandVNeck	0
ENDBLOCK
BLOCK	BackLoose Hood	0
ENDBLOCK
BLOCK	BackLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	BackLoose HoodVNeck	0
ENDBLOCK
BLOCK	BackLooseHood	0
ENDBLOCK
BLOCK	BackLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	BackLooseHoodVNeck	0
ENDBLOCK
BLOCK	BackMandarin	0
ENDBLOCK
BLOCK	BackMandarinJeweledVee	0
ENDBLOCK
BLOCK	BackMandarinVNeck	0
ENDBLOCK
BLOCK	BackMock Turtleneck	0
ENDBLOCK
BLOCK	BackMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	BackMockTurtleneck	0
ENDBLOCK
BLOCK	BackMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	BackNehru	0
ENDBLOCK
BLOCK	BackNehruJeweledVee	0
ENDBLOCK
BLOCK	BackNehruVNeck	0
ENDBLOCK
BLOCK	BackNo Collar	0
ENDBLOCK
BLOCK	BackNo CollarJeweledVee	0
ENDBLOCK
BLOCK	BackNo CollarVNeck	0
ENDBLOCK
BLOCK	BackOffShoulderCollar	0
ENDBLOCK
BLOCK	BackOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	BackOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	BackOpenSquare	0
ENDBLOCK
BLOCK	BackOval	0
ENDBLOCK
BLOCK	BackPetal	0
ENDBLOCK
BLOCK	BackPeter Pan	0
ENDBLOCK
BLOCK	BackPeter PanJeweledVee	0
ENDBLOCK
BLOCK	BackPeter PanVNeck	0
ENDBLOCK
BLOCK	BackPeterPan	0
ENDBLOCK
BLOCK	BackPeterPanJeweledVee	0
ENDBLOCK
BLOCK	BackPeterPanVNeck	0
ENDBLOCK
BLOCK	BackPleated	0
ENDBLOCK
BLOCK	BackPleatedCowl	0
ENDBLOCK
BLOCK	BackPleatedJeweledVee	0
ENDBLOCK
BLOCK	BackPleatedVNeck	0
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
BLOCK	BackRibbingJeweledVee	0
ENDBLOCK
BLOCK	BackRibbingScoop	0
ENDBLOCK
BLOCK	BackRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	BackRibbingScoopVNeck	0
ENDBLOCK
BLOCK	BackRibbingVNeck	0
ENDBLOCK
BLOCK	BackRound	0
ENDBLOCK
BLOCK	BackRoundJeweledVee	0
ENDBLOCK
BLOCK	BackRoundVNeck	0
ENDBLOCK
BLOCK	BackRoundedSquare	0
ENDBLOCK
BLOCK	BackRuffle	0
ENDBLOCK
BLOCK	BackRuffleJeweledVee	0
ENDBLOCK
BLOCK	BackRuffleVNeck	0
ENDBLOCK
BLOCK	BackSabrina	0
ENDBLOCK
BLOCK	BackSailor	0
ENDBLOCK
BLOCK	BackSailor Inset	0
ENDBLOCK
BLOCK	BackSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	BackSailor InsetVNeck	0
ENDBLOCK
BLOCK	BackSailorJeweledVee	0
ENDBLOCK
BLOCK	BackSailorVNeck	0
ENDBLOCK
BLOCK	BackSally	0
ENDBLOCK
BLOCK	BackScalloped	0
ENDBLOCK
BLOCK	BackScallopedBand	0
ENDBLOCK
BLOCK	BackScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	BackScallopedBandVNeck	0
ENDBLOCK
BLOCK	BackScallopedJeweledVee	0
ENDBLOCK
BLOCK	BackScallopedNeck	0
ENDBLOCK
BLOCK	BackScallopedVNeck	0
ENDBLOCK
BLOCK	BackScoop	0
ENDBLOCK
BLOCK	BackScoop Neck	0
ENDBLOCK
BLOCK	BackScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	BackScoop NeckVNeck	0
ENDBLOCK
BLOCK	BackScoopNeck	0
ENDBLOCK
BLOCK	BackScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	BackScoopNeckVNeck	0
ENDBLOCK
BLOCK	BackSewn On Stand	0
ENDBLOCK
BLOCK	BackSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	BackSewn On StandVNeck	0
ENDBLOCK
BLOCK	BackShaped Hood	0
ENDBLOCK
BLOCK	BackShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	BackShaped HoodVNeck	0
ENDBLOCK
BLOCK	BackShelley	0
ENDBLOCK
BLOCK	BackShirred	0
ENDBLOCK
BLOCK	BackShirt	0
ENDBLOCK
BLOCK	BackShirtJeweledVee	0
ENDBLOCK
BLOCK	BackShirtVNeck	0
ENDBLOCK
BLOCK	BackShoulder Ties	0
ENDBLOCK
BLOCK	BackShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	BackShoulder TiesVNeck	0
ENDBLOCK
BLOCK	BackSide Drape	0
ENDBLOCK
BLOCK	BackSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	BackSide DrapeVNeck	0
ENDBLOCK
BLOCK	BackSideDrape	0
ENDBLOCK
BLOCK	BackSport	0
ENDBLOCK
BLOCK	BackSport Hood	0
ENDBLOCK
BLOCK	BackSport HoodJeweledVee	0
ENDBLOCK
BLOCK	BackSport HoodVNeck	0
ENDBLOCK
BLOCK	BackSportHood	0
ENDBLOCK
BLOCK	BackSportHoodJeweledVee	0
ENDBLOCK
BLOCK	BackSportHoodVNeck	0
ENDBLOCK
BLOCK	BackSportJeweledVee	0
ENDBLOCK
BLOCK	BackSportVNeck	0
ENDBLOCK
BLOCK	BackSquare	0
ENDBLOCK
BLOCK	BackSquare Neck	0
ENDBLOCK
BLOCK	BackSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	BackSquare NeckVNeck	0
ENDBLOCK
BLOCK	BackSquareCollar	0
ENDBLOCK
BLOCK	BackSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	BackSquareCollarVNeck	0
ENDBLOCK
BLOCK	BackSquareJeweledVee	0
ENDBLOCK
BLOCK	BackSquareNeck	0
ENDBLOCK
BLOCK	BackSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	BackSquareNeckVNeck	0
ENDBLOCK
BLOCK	BackSquareVNeck	0
ENDBLOCK
BLOCK	BackStand	0
ENDBLOCK
BLOCK	BackStand/Fall	0
ENDBLOCK
BLOCK	BackStand/FallJeweledVee	0
ENDBLOCK
BLOCK	BackStand/FallVNeck	0
ENDBLOCK
BLOCK	BackStandFall	0
ENDBLOCK
BLOCK	BackStandFallJeweledVee	0
ENDBLOCK
BLOCK	BackStandFallVNeck	0
ENDBLOCK
BLOCK	BackStandJeweledVee	0
ENDBLOCK
BLOCK	BackStandVNeck	0
ENDBLOCK
BLOCK	BackStandard	0
ENDBLOCK
BLOCK	BackStandardJeweledVee	0
ENDBLOCK
BLOCK	BackStandardVNeck	0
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
BLOCK	BackSweetheart	0
ENDBLOCK
BLOCK	BackTab	0
ENDBLOCK
BLOCK	BackTabCollar	0
ENDBLOCK
BLOCK	BackTabCollarJeweledVee	0
ENDBLOCK
BLOCK	BackTabCollarVNeck	0
ENDBLOCK
BLOCK	BackTabJeweledVee	0
ENDBLOCK
BLOCK	BackTabVNeck	0
ENDBLOCK
BLOCK	BackTaj	0
ENDBLOCK
BLOCK	BackTeardrop	0
ENDBLOCK
BLOCK	BackTie	0
ENDBLOCK
BLOCK	BackTriangle	0
ENDBLOCK
BLOCK	BackTriangleDrape	0
ENDBLOCK
BLOCK	BackTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	BackTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	BackTunic	0
ENDBLOCK
BLOCK	BackTurtleneck	0
ENDBLOCK
BLOCK	BackTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BackTurtleneckVNeck	0
ENDBLOCK
BLOCK	BackVNeck	0
ENDBLOCK
BLOCK	BackVee Clover	0
ENDBLOCK
BLOCK	BackVee CloverJeweledVee	0
ENDBLOCK
BLOCK	BackVee CloverVNeck	0
ENDBLOCK
BLOCK	BackVee Neck	0
ENDBLOCK
BLOCK	BackVee NeckJeweledVee	0
ENDBLOCK
BLOCK	BackVee NeckVNeck	0
ENDBLOCK
BLOCK	BackVee Ribbing	0
ENDBLOCK
BLOCK	BackVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	BackVee RibbingVNeck	0
ENDBLOCK
BLOCK	BackVee Star	0
ENDBLOCK
BLOCK	BackVee StarJeweledVee	0
ENDBLOCK
BLOCK	BackVee StarVNeck	0
ENDBLOCK
BLOCK	BackVee Wing	0
ENDBLOCK
BLOCK	BackVee WingJeweledVee	0
ENDBLOCK
BLOCK	BackVee WingVNeck	0
ENDBLOCK
BLOCK	BackVee with Jabot	0
ENDBLOCK
BLOCK	BackVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	BackVee with JabotVNeck	0
ENDBLOCK
BLOCK	BackVee with Ties	0
ENDBLOCK
BLOCK	BackVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	BackVee with TiesVNeck	0
ENDBLOCK
BLOCK	BackVeeBoat	0
ENDBLOCK
BLOCK	BackVeeClover	0
ENDBLOCK
BLOCK	BackVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	BackVeeCloverVNeck	0
ENDBLOCK
BLOCK	BackVeeFront	0
ENDBLOCK
BLOCK	BackVeeNeck	0
ENDBLOCK
BLOCK	BackVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	BackVeeNeckVNeck	0
ENDBLOCK
BLOCK	BackVeeRibbing	0
ENDBLOCK
BLOCK	BackVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	BackVeeRibbingVNeck	0
ENDBLOCK
BLOCK	BackVeeStar	0
ENDBLOCK
BLOCK	BackVeeStarJeweledVee	0
ENDBLOCK
BLOCK	BackVeeStarVNeck	0
ENDBLOCK
BLOCK	BackVeeWing	0
ENDBLOCK
BLOCK	BackVeeWingJeweledVee	0
ENDBLOCK
BLOCK	BackVeeWingVNeck	0
ENDBLOCK
BLOCK	BackVictorian	0
ENDBLOCK
BLOCK	BackWing	0
ENDBLOCK
BLOCK	BackWing Tip	0
ENDBLOCK
BLOCK	BackWing TipJeweledVee	0
ENDBLOCK
BLOCK	BackWing TipVNeck	0
ENDBLOCK
BLOCK	BackWingJeweledVee	0
ENDBLOCK
BLOCK	BackWingTip	0
ENDBLOCK
BLOCK	BackWingTipJeweledVee	0
ENDBLOCK
BLOCK	BackWingTipVNeck	0
ENDBLOCK
BLOCK	BackWingVNeck	0
ENDBLOCK
BLOCK	BackWrapped Convertible	0
ENDBLOCK
BLOCK	BackWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BackWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	BackWrapped Flat	0
ENDBLOCK
BLOCK	BackWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	BackWrapped FlatVNeck	0
ENDBLOCK
BLOCK	BackWrapped Tie	0
ENDBLOCK
BLOCK	BackWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	BackWrapped TieVNeck	0
ENDBLOCK
BLOCK	BackWrapped Vee	0
ENDBLOCK
BLOCK	BackWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	BackWrapped VeeVNeck	0
ENDBLOCK
BLOCK	BackWrappedTie	0
ENDBLOCK
BLOCK	BackWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	BackWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	BackWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	BackWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	BackWrappedTieVNeck	0
ENDBLOCK
BLOCK	Ballet	0
ENDBLOCK
BLOCK	BalletJeweledVee	0
ENDBLOCK
BLOCK	BalletVNeck	0
ENDBLOCK
BLOCK	Band	0
ENDBLOCK
BLOCK	BandJeweledVee	0
ENDBLOCK
BLOCK	BandVNeck	0
ENDBLOCK
BLOCK	Bell	0
ENDBLOCK
BLOCK	Bertha	0
ENDBLOCK
BLOCK	BerthaJeweledVee	0
ENDBLOCK
BLOCK	BerthaVNeck	0
ENDBLOCK
BLOCK	Binding	0
ENDBLOCK
BLOCK	BindingJeweledVee	0
ENDBLOCK
BLOCK	BindingVNeck	0
ENDBLOCK
BLOCK	Boat	0
ENDBLOCK
BLOCK	Boat Neck	0
ENDBLOCK
BLOCK	Boat NeckJeweledVee	0
ENDBLOCK
BLOCK	Boat NeckVNeck	0
ENDBLOCK
BLOCK	BoatNeck	0
ENDBLOCK
BLOCK	BoatNeckJeweledVee	0
ENDBLOCK
BLOCK	BoatNeckVNeck	0
ENDBLOCK
BLOCK	Bow Tie	0
ENDBLOCK
BLOCK	Bow TieJeweledVee	0
ENDBLOCK
BLOCK	Bow TieVNeck	0
ENDBLOCK
BLOCK	BowTie	0
ENDBLOCK
BLOCK	BowTieJeweledVee	0
ENDBLOCK
BLOCK	BowTieVNeck	0
ENDBLOCK
BLOCK	Bp	0
ENDBLOCK
BLOCK	BpBack Tie	0
ENDBLOCK
BLOCK	BpBack TieJeweledVee	0
ENDBLOCK
BLOCK	BpBack TieVNeck	0
ENDBLOCK
BLOCK	BpBallet	0
ENDBLOCK
BLOCK	BpBalletJeweledVee	0
ENDBLOCK
BLOCK	BpBalletVNeck	0
ENDBLOCK
BLOCK	BpBand	0
ENDBLOCK
BLOCK	BpBandJeweledVee	0
ENDBLOCK
BLOCK	BpBandVNeck	0
ENDBLOCK
BLOCK	BpBertha	0
ENDBLOCK
BLOCK	BpBerthaJeweledVee	0
ENDBLOCK
BLOCK	BpBerthaVNeck	0
ENDBLOCK
BLOCK	BpBinding	0
ENDBLOCK
BLOCK	BpBindingJeweledVee	0
ENDBLOCK
BLOCK	BpBindingVNeck	0
ENDBLOCK
BLOCK	BpBoat Neck	0
ENDBLOCK
BLOCK	BpBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	BpBoat NeckVNeck	0
ENDBLOCK
BLOCK	BpBoatNeck	0
ENDBLOCK
BLOCK	BpBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	BpBoatNeckVNeck	0
ENDBLOCK
BLOCK	BpBow Tie	0
ENDBLOCK
BLOCK	BpBow TieJeweledVee	0
ENDBLOCK
BLOCK	BpBow TieVNeck	0
ENDBLOCK
BLOCK	BpBowTie	0
ENDBLOCK
BLOCK	BpBowTieJeweledVee	0
ENDBLOCK
BLOCK	BpBowTieVNeck	0
ENDBLOCK
BLOCK	BpCapelet	0
ENDBLOCK
BLOCK	BpCapeletJeweledVee	0
ENDBLOCK
BLOCK	BpCapeletVNeck	0
ENDBLOCK
BLOCK	BpConvertible	0
ENDBLOCK
BLOCK	BpConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BpConvertibleVNeck	0
ENDBLOCK
BLOCK	BpCowl	0
ENDBLOCK
BLOCK	BpCowlCollar	0
ENDBLOCK
BLOCK	BpCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	BpCowlCollarVNeck	0
ENDBLOCK
BLOCK	BpCowlJeweledVee	0
ENDBLOCK
BLOCK	BpCowlVNeck	0
ENDBLOCK
BLOCK	BpCrossover	0
ENDBLOCK
BLOCK	BpCrossoverJeweledVee	0
ENDBLOCK
BLOCK	BpCrossoverVNeck	0
ENDBLOCK
BLOCK	BpCut On Band	0
ENDBLOCK
BLOCK	BpCut On BandJeweledVee	0
ENDBLOCK
BLOCK	BpCut On BandVNeck	0
ENDBLOCK
BLOCK	BpCut On Stand	0
ENDBLOCK
BLOCK	BpCut On StandJeweledVee	0
ENDBLOCK
BLOCK	BpCut On StandVNeck	0
ENDBLOCK
BLOCK	BpCutOnBand	0
ENDBLOCK
BLOCK	BpCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	BpCutOnBandVNeck	0
ENDBLOCK
BLOCK	BpDarted	0
ENDBLOCK
BLOCK	BpDartedJeweledVee	0
ENDBLOCK
BLOCK	BpDartedVNeck	0
ENDBLOCK
BLOCK	BpDraped	0
ENDBLOCK
BLOCK	BpDrapedJeweledVee	0
ENDBLOCK
BLOCK	BpDrapedVNeck	0
ENDBLOCK
BLOCK	BpDress Shirt	0
ENDBLOCK
BLOCK	BpDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	BpDress ShirtVNeck	0
ENDBLOCK
BLOCK	BpDressShirt	0
ENDBLOCK
BLOCK	BpDressShirtJeweledVee	0
ENDBLOCK
BLOCK	BpDressShirtVNeck	0
ENDBLOCK
BLOCK	BpFitted Hood	0
ENDBLOCK
BLOCK	BpFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	BpFitted HoodVNeck	0
ENDBLOCK
BLOCK	BpFittedHood	0
ENDBLOCK
BLOCK	BpFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	BpFittedHoodVNeck	0
ENDBLOCK
BLOCK	BpFlat	0
ENDBLOCK
BLOCK	BpFlat with Jabot	0
ENDBLOCK
BLOCK	BpFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	BpFlat with JabotVNeck	0
ENDBLOCK
BLOCK	BpFlat with Ties	0
ENDBLOCK
BLOCK	BpFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	BpFlat with TiesVNeck	0
ENDBLOCK
BLOCK	BpFlatJeweledVee	0
ENDBLOCK
BLOCK	BpFlatVNeck	0
ENDBLOCK
BLOCK	BpFlounce	0
ENDBLOCK
BLOCK	BpFlounceJeweledVee	0
ENDBLOCK
BLOCK	BpFlounceVNeck	0
ENDBLOCK
BLOCK	BpFor	0
ENDBLOCK
BLOCK	BpForAsian	0
ENDBLOCK
BLOCK	BpForBand	0
ENDBLOCK
BLOCK	BpForBell	0
ENDBLOCK
BLOCK	BpForBoat	0
ENDBLOCK
BLOCK	BpForBuiltUp	0
ENDBLOCK
BLOCK	BpForCardigan	0
ENDBLOCK
BLOCK	BpForCowl	0
ENDBLOCK
BLOCK	BpForCrew	0
ENDBLOCK
BLOCK	BpForCurvedShelley	0
ENDBLOCK
BLOCK	BpForCurvedVee	0
ENDBLOCK
BLOCK	BpForDiagonal	0
ENDBLOCK
BLOCK	BpForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BpForDiamond	0
ENDBLOCK
BLOCK	BpForDoublePointed	0
ENDBLOCK
BLOCK	BpForDraped	0
ENDBLOCK
BLOCK	BpForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BpForFunnel	0
ENDBLOCK
BLOCK	BpForGathered	0
ENDBLOCK
BLOCK	BpForHeart	0
ENDBLOCK
BLOCK	BpForHorseshoe	0
ENDBLOCK
BLOCK	BpForInvertedTriangle	0
ENDBLOCK
BLOCK	BpForJewel	0
ENDBLOCK
BLOCK	BpForJeweled	0
ENDBLOCK
BLOCK	BpForJeweledBack Tie	0
ENDBLOCK
BLOCK	BpForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBallet	0
ENDBLOCK
BLOCK	BpForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBand	0
ENDBLOCK
BLOCK	BpForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBertha	0
ENDBLOCK
BLOCK	BpForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBinding	0
ENDBLOCK
BLOCK	BpForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBoat Neck	0
ENDBLOCK
BLOCK	BpForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBoatNeck	0
ENDBLOCK
BLOCK	BpForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBow Tie	0
ENDBLOCK
BLOCK	BpForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	BpForJeweledBowTie	0
ENDBLOCK
BLOCK	BpForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCapelet	0
ENDBLOCK
BLOCK	BpForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	BpForJeweledConvertible	0
ENDBLOCK
BLOCK	BpForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCowl	0
ENDBLOCK
BLOCK	BpForJeweledCowlCollar	0
ENDBLOCK
BLOCK	BpForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCrossover	0
ENDBLOCK
BLOCK	BpForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCut On Band	0
ENDBLOCK
BLOCK	BpForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCut On Stand	0
ENDBLOCK
BLOCK	BpForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledCutOnBand	0
ENDBLOCK
BLOCK	BpForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledDarted	0
ENDBLOCK
BLOCK	BpForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledDraped	0
ENDBLOCK
BLOCK	BpForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledDress Shirt	0
ENDBLOCK
BLOCK	BpForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	BpForJeweledDressShirt	0
ENDBLOCK
BLOCK	BpForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFitted Hood	0
ENDBLOCK
BLOCK	BpForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFittedHood	0
ENDBLOCK
BLOCK	BpForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFlat	0
ENDBLOCK
BLOCK	BpForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	BpForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	BpForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFlounce	0
ENDBLOCK
BLOCK	BpForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	BpForJeweledFor	0
ENDBLOCK
BLOCK	BpForJeweledForAsian	0
ENDBLOCK
BLOCK	BpForJeweledForBand	0
ENDBLOCK
BLOCK	BpForJeweledForBell	0
ENDBLOCK
BLOCK	BpForJeweledForBoat	0
ENDBLOCK
BLOCK	BpForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	BpForJeweledForCardigan	0
ENDBLOCK
BLOCK	BpForJeweledForCowl	0
ENDBLOCK
BLOCK	BpForJeweledForCrew	0
ENDBLOCK
BLOCK	BpForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	BpForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	BpForJeweledForDiagonal	0
ENDBLOCK
BLOCK	BpForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	BpForJeweledForDiamond	0
ENDBLOCK
BLOCK	BpForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	BpForJeweledForDraped	0
ENDBLOCK
BLOCK	BpForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	BpForJeweledForFunnel	0
ENDBLOCK
BLOCK	BpForJeweledForGathered	0
ENDBLOCK
BLOCK	BpForJeweledForHeart	0
ENDBLOCK
BLOCK	BpForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	BpForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	BpForJeweledForJewel	0
ENDBLOCK
BLOCK	BpForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledForKeyhole	0
ENDBLOCK
BLOCK	BpForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	BpForJeweledForOval	0
ENDBLOCK
BLOCK	BpForJeweledForPetal	0
ENDBLOCK
BLOCK	BpForJeweledForPleated	0
ENDBLOCK
BLOCK	BpForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	BpForJeweledForPlunge	0
ENDBLOCK
BLOCK	BpForJeweledForPointed	0
ENDBLOCK
BLOCK	BpForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	BpForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	BpForJeweledForRound	0
ENDBLOCK
BLOCK	BpForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	BpForJeweledForSabrina	0
ENDBLOCK
BLOCK	BpForJeweledForSally	0
ENDBLOCK
BLOCK	BpForJeweledForScalloped	0
ENDBLOCK
BLOCK	BpForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	BpForJeweledForScoop	0
ENDBLOCK
BLOCK	BpForJeweledForShelley	0
ENDBLOCK
BLOCK	BpForJeweledForShirred	0
ENDBLOCK
BLOCK	BpForJeweledForSquare	0
ENDBLOCK
BLOCK	BpForJeweledForStar	0
ENDBLOCK
BLOCK	BpForJeweledForStepped	0
ENDBLOCK
BLOCK	BpForJeweledForStraight	0
ENDBLOCK
BLOCK	BpForJeweledForStraightVee	0
ENDBLOCK
BLOCK	BpForJeweledForSurplice	0
ENDBLOCK
BLOCK	BpForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	BpForJeweledForSweetheart	0
ENDBLOCK
BLOCK	BpForJeweledForTaj	0
ENDBLOCK
BLOCK	BpForJeweledForTeardrop	0
ENDBLOCK
BLOCK	BpForJeweledForTriangle	0
ENDBLOCK
BLOCK	BpForJeweledForTunic	0
ENDBLOCK
BLOCK	BpForJeweledForVNeck	0
ENDBLOCK
BLOCK	BpForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	BpForJeweledForVeeFront	0
ENDBLOCK
BLOCK	BpForJeweledForVictorian	0
ENDBLOCK
BLOCK	BpForJeweledGathered	0
ENDBLOCK
BLOCK	BpForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	BpForJeweledHenley	0
ENDBLOCK
BLOCK	BpForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	BpForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	BpForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	BpForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	BpForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	BpForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	BpForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledInset Cowl	0
ENDBLOCK
BLOCK	BpForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledInsetCowl	0
ENDBLOCK
BLOCK	BpForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	BpForJeweledInsetSailor	0
ENDBLOCK
BLOCK	BpForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	BpForJeweledItalian	0
ENDBLOCK
BLOCK	BpForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	BpForJeweledJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledKnit Band	0
ENDBLOCK
BLOCK	BpForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledKnitBand	0
ENDBLOCK
BLOCK	BpForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledLoose Hood	0
ENDBLOCK
BLOCK	BpForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledLooseHood	0
ENDBLOCK
BLOCK	BpForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledMandarin	0
ENDBLOCK
BLOCK	BpForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	BpForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	BpForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	BpForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledNehru	0
ENDBLOCK
BLOCK	BpForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	BpForJeweledNo Collar	0
ENDBLOCK
BLOCK	BpForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	BpForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledPeter Pan	0
ENDBLOCK
BLOCK	BpForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	BpForJeweledPeterPan	0
ENDBLOCK
BLOCK	BpForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	BpForJeweledPleated	0
ENDBLOCK
BLOCK	BpForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRibbing	0
ENDBLOCK
BLOCK	BpForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	BpForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRound	0
ENDBLOCK
BLOCK	BpForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	BpForJeweledRuffle	0
ENDBLOCK
BLOCK	BpForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSailor	0
ENDBLOCK
BLOCK	BpForJeweledSailor Inset	0
ENDBLOCK
BLOCK	BpForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	BpForJeweledScalloped	0
ENDBLOCK
BLOCK	BpForJeweledScallopedBand	0
ENDBLOCK
BLOCK	BpForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	BpForJeweledScoop Neck	0
ENDBLOCK
BLOCK	BpForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledScoopNeck	0
ENDBLOCK
BLOCK	BpForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	BpForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledShaped Hood	0
ENDBLOCK
BLOCK	BpForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledShirt	0
ENDBLOCK
BLOCK	BpForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	BpForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	BpForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSide Drape	0
ENDBLOCK
BLOCK	BpForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSport	0
ENDBLOCK
BLOCK	BpForJeweledSport Hood	0
ENDBLOCK
BLOCK	BpForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSportHood	0
ENDBLOCK
BLOCK	BpForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSportVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquare	0
ENDBLOCK
BLOCK	BpForJeweledSquare Neck	0
ENDBLOCK
BLOCK	BpForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquareCollar	0
ENDBLOCK
BLOCK	BpForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSquareNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	BpForJeweledStand	0
ENDBLOCK
BLOCK	BpForJeweledStand/Fall	0
ENDBLOCK
BLOCK	BpForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	BpForJeweledStandFall	0
ENDBLOCK
BLOCK	BpForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	BpForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledStandVNeck	0
ENDBLOCK
BLOCK	BpForJeweledStandard	0
ENDBLOCK
BLOCK	BpForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	BpForJeweledTab	0
ENDBLOCK
BLOCK	BpForJeweledTabCollar	0
ENDBLOCK
BLOCK	BpForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledTabVNeck	0
ENDBLOCK
BLOCK	BpForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	BpForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	BpForJeweledTurtleneck	0
ENDBLOCK
BLOCK	BpForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee Clover	0
ENDBLOCK
BLOCK	BpForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee Neck	0
ENDBLOCK
BLOCK	BpForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	BpForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee Star	0
ENDBLOCK
BLOCK	BpForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee Wing	0
ENDBLOCK
BLOCK	BpForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	BpForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVee with Ties	0
ENDBLOCK
BLOCK	BpForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeClover	0
ENDBLOCK
BLOCK	BpForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	BpForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeStar	0
ENDBLOCK
BLOCK	BpForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	BpForJeweledVeeWing	0
ENDBLOCK
BLOCK	BpForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWing	0
ENDBLOCK
BLOCK	BpForJeweledWing Tip	0
ENDBLOCK
BLOCK	BpForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWingTip	0
ENDBLOCK
BLOCK	BpForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWingVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	BpForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	BpForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	BpForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	BpForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTie	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	BpForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	BpForKeyhole	0
ENDBLOCK
BLOCK	BpForOpenSquare	0
ENDBLOCK
BLOCK	BpForOval	0
ENDBLOCK
BLOCK	BpForPetal	0
ENDBLOCK
BLOCK	BpForPleated	0
ENDBLOCK
BLOCK	BpForPleatedCowl	0
ENDBLOCK
BLOCK	BpForPlunge	0
ENDBLOCK
BLOCK	BpForPointed	0
ENDBLOCK
BLOCK	BpForPointedSweetheart	0
ENDBLOCK
BLOCK	BpForPointedUpVee	0
ENDBLOCK
BLOCK	BpForRound	0
ENDBLOCK
BLOCK	BpForRoundedSquare	0
ENDBLOCK
BLOCK	BpForSabrina	0
ENDBLOCK
BLOCK	BpForSally	0
ENDBLOCK
BLOCK	BpForScalloped	0
ENDBLOCK
BLOCK	BpForScallopedNeck	0
ENDBLOCK
BLOCK	BpForScoop	0
ENDBLOCK
BLOCK	BpForShelley	0
ENDBLOCK
BLOCK	BpForShirred	0
ENDBLOCK
BLOCK	BpForSquare	0
ENDBLOCK
BLOCK	BpForStar	0
ENDBLOCK
BLOCK	BpForStepped	0
ENDBLOCK
BLOCK	BpForStraight	0
ENDBLOCK
BLOCK	BpForStraightVee	0
ENDBLOCK
BLOCK	BpForSurplice	0
ENDBLOCK
BLOCK	BpForSurpliceNeck	0
ENDBLOCK
BLOCK	BpForSweetheart	0
ENDBLOCK
BLOCK	BpForTaj	0
ENDBLOCK
BLOCK	BpForTeardrop	0
ENDBLOCK
BLOCK	BpForTriangle	0
ENDBLOCK
BLOCK	BpForTunic	0
ENDBLOCK
BLOCK	BpForVNeck	0
ENDBLOCK
BLOCK	BpForVeeBoat	0
ENDBLOCK
BLOCK	BpForVeeFront	0
ENDBLOCK
BLOCK	BpForVictorian	0
ENDBLOCK
BLOCK	BpGathered	0
ENDBLOCK
BLOCK	BpGatheredJeweledVee	0
ENDBLOCK
BLOCK	BpGatheredVNeck	0
ENDBLOCK
BLOCK	BpHenley	0
ENDBLOCK
BLOCK	BpHenleyCurvedVee	0
ENDBLOCK
BLOCK	BpHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	BpHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	BpHenleyJewel	0
ENDBLOCK
BLOCK	BpHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	BpHenleyJewelVNeck	0
ENDBLOCK
BLOCK	BpHenleyJeweledVee	0
ENDBLOCK
BLOCK	BpHenleyScoop	0
ENDBLOCK
BLOCK	BpHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	BpHenleyScoopVNeck	0
ENDBLOCK
BLOCK	BpHenleyVNeck	0
ENDBLOCK
BLOCK	BpHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	BpHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	BpInset Cowl	0
ENDBLOCK
BLOCK	BpInset CowlJeweledVee	0
ENDBLOCK
BLOCK	BpInset CowlVNeck	0
ENDBLOCK
BLOCK	BpInsetCowl	0
ENDBLOCK
BLOCK	BpInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	BpInsetCowlVNeck	0
ENDBLOCK
BLOCK	BpInsetSailor	0
ENDBLOCK
BLOCK	BpInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	BpInsetSailorVNeck	0
ENDBLOCK
BLOCK	BpItalian	0
ENDBLOCK
BLOCK	BpItalianJeweledVee	0
ENDBLOCK
BLOCK	BpItalianVNeck	0
ENDBLOCK
BLOCK	BpJeweledVee	0
ENDBLOCK
BLOCK	BpKnit Band	0
ENDBLOCK
BLOCK	BpKnit BandJeweledVee	0
ENDBLOCK
BLOCK	BpKnit BandVNeck	0
ENDBLOCK
BLOCK	BpKnitBand	0
ENDBLOCK
BLOCK	BpKnitBandJeweledVee	0
ENDBLOCK
BLOCK	BpKnitBandVNeck	0
ENDBLOCK
BLOCK	BpLoose Hood	0
ENDBLOCK
BLOCK	BpLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	BpLoose HoodVNeck	0
ENDBLOCK
BLOCK	BpLooseHood	0
ENDBLOCK
BLOCK	BpLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	BpLooseHoodVNeck	0
ENDBLOCK
BLOCK	BpMandarin	0
ENDBLOCK
BLOCK	BpMandarinJeweledVee	0
ENDBLOCK
BLOCK	BpMandarinVNeck	0
ENDBLOCK
BLOCK	BpMock Turtleneck	0
ENDBLOCK
BLOCK	BpMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	BpMockTurtleneck	0
ENDBLOCK
BLOCK	BpMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	BpNehru	0
ENDBLOCK
BLOCK	BpNehruJeweledVee	0
ENDBLOCK
BLOCK	BpNehruVNeck	0
ENDBLOCK
BLOCK	BpNo Collar	0
ENDBLOCK
BLOCK	BpNo CollarJeweledVee	0
ENDBLOCK
BLOCK	BpNo CollarVNeck	0
ENDBLOCK
BLOCK	BpOffShoulderCollar	0
ENDBLOCK
BLOCK	BpOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	BpOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	BpPeter Pan	0
ENDBLOCK
BLOCK	BpPeter PanJeweledVee	0
ENDBLOCK
BLOCK	BpPeter PanVNeck	0
ENDBLOCK
BLOCK	BpPeterPan	0
ENDBLOCK
BLOCK	BpPeterPanJeweledVee	0
ENDBLOCK
BLOCK	BpPeterPanVNeck	0
ENDBLOCK
BLOCK	BpPleated	0
ENDBLOCK
BLOCK	BpPleatedJeweledVee	0
ENDBLOCK
BLOCK	BpPleatedVNeck	0
ENDBLOCK
BLOCK	BpRibbing	0
ENDBLOCK
BLOCK	BpRibbingJeweledVee	0
ENDBLOCK
BLOCK	BpRibbingScoop	0
ENDBLOCK
BLOCK	BpRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	BpRibbingScoopVNeck	0
ENDBLOCK
BLOCK	BpRibbingVNeck	0
ENDBLOCK
BLOCK	BpRound	0
ENDBLOCK
BLOCK	BpRoundJeweledVee	0
ENDBLOCK
BLOCK	BpRoundVNeck	0
ENDBLOCK
BLOCK	BpRuffle	0
ENDBLOCK
BLOCK	BpRuffleJeweledVee	0
ENDBLOCK
BLOCK	BpRuffleVNeck	0
ENDBLOCK
BLOCK	BpSailor	0
ENDBLOCK
BLOCK	BpSailor Inset	0
ENDBLOCK
BLOCK	BpSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	BpSailor InsetVNeck	0
ENDBLOCK
BLOCK	BpSailorJeweledVee	0
ENDBLOCK
BLOCK	BpSailorVNeck	0
ENDBLOCK
BLOCK	BpScalloped	0
ENDBLOCK
BLOCK	BpScallopedBand	0
ENDBLOCK
BLOCK	BpScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	BpScallopedBandVNeck	0
ENDBLOCK
BLOCK	BpScallopedJeweledVee	0
ENDBLOCK
BLOCK	BpScallopedVNeck	0
ENDBLOCK
BLOCK	BpScoop Neck	0
ENDBLOCK
BLOCK	BpScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	BpScoop NeckVNeck	0
ENDBLOCK
BLOCK	BpScoopNeck	0
ENDBLOCK
BLOCK	BpScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	BpScoopNeckVNeck	0
ENDBLOCK
BLOCK	BpSewn On Stand	0
ENDBLOCK
BLOCK	BpSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	BpSewn On StandVNeck	0
ENDBLOCK
BLOCK	BpShaped Hood	0
ENDBLOCK
BLOCK	BpShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	BpShaped HoodVNeck	0
ENDBLOCK
BLOCK	BpShirt	0
ENDBLOCK
BLOCK	BpShirtJeweledVee	0
ENDBLOCK
BLOCK	BpShirtVNeck	0
ENDBLOCK
BLOCK	BpShoulder Ties	0
ENDBLOCK
BLOCK	BpShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	BpShoulder TiesVNeck	0
ENDBLOCK
BLOCK	BpSide Drape	0
ENDBLOCK
BLOCK	BpSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	BpSide DrapeVNeck	0
ENDBLOCK
BLOCK	BpSport	0
ENDBLOCK
BLOCK	BpSport Hood	0
ENDBLOCK
BLOCK	BpSport HoodJeweledVee	0
ENDBLOCK
BLOCK	BpSport HoodVNeck	0
ENDBLOCK
BLOCK	BpSportHood	0
ENDBLOCK
BLOCK	BpSportHoodJeweledVee	0
ENDBLOCK
BLOCK	BpSportHoodVNeck	0
ENDBLOCK
BLOCK	BpSportJeweledVee	0
ENDBLOCK
BLOCK	BpSportVNeck	0
ENDBLOCK
BLOCK	BpSquare	0
ENDBLOCK
BLOCK	BpSquare Neck	0
ENDBLOCK
BLOCK	BpSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	BpSquare NeckVNeck	0
ENDBLOCK
BLOCK	BpSquareCollar	0
ENDBLOCK
BLOCK	BpSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	BpSquareCollarVNeck	0
ENDBLOCK
BLOCK	BpSquareJeweledVee	0
ENDBLOCK
BLOCK	BpSquareNeck	0
ENDBLOCK
BLOCK	BpSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	BpSquareNeckVNeck	0
ENDBLOCK
BLOCK	BpSquareVNeck	0
ENDBLOCK
BLOCK	BpStand	0
ENDBLOCK
BLOCK	BpStand/Fall	0
ENDBLOCK
BLOCK	BpStand/FallJeweledVee	0
ENDBLOCK
BLOCK	BpStand/FallVNeck	0
ENDBLOCK
BLOCK	BpStandFall	0
ENDBLOCK
BLOCK	BpStandFallJeweledVee	0
ENDBLOCK
BLOCK	BpStandFallVNeck	0
ENDBLOCK
BLOCK	BpStandJeweledVee	0
ENDBLOCK
BLOCK	BpStandVNeck	0
ENDBLOCK
BLOCK	BpStandard	0
ENDBLOCK
BLOCK	BpStandardJeweledVee	0
ENDBLOCK
BLOCK	BpStandardVNeck	0
ENDBLOCK
BLOCK	BpTab	0
ENDBLOCK
BLOCK	BpTabCollar	0
ENDBLOCK
BLOCK	BpTabCollarJeweledVee	0
ENDBLOCK
BLOCK	BpTabCollarVNeck	0
ENDBLOCK
BLOCK	BpTabJeweledVee	0
ENDBLOCK
BLOCK	BpTabVNeck	0
ENDBLOCK
BLOCK	BpTriangleDrape	0
ENDBLOCK
BLOCK	BpTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	BpTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	BpTurtleneck	0
ENDBLOCK
BLOCK	BpTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	BpTurtleneckVNeck	0
ENDBLOCK
BLOCK	BpVNeck	0
ENDBLOCK
BLOCK	BpVee Clover	0
ENDBLOCK
BLOCK	BpVee CloverJeweledVee	0
ENDBLOCK
BLOCK	BpVee CloverVNeck	0
ENDBLOCK
BLOCK	BpVee Neck	0
ENDBLOCK
BLOCK	BpVee NeckJeweledVee	0
ENDBLOCK
BLOCK	BpVee NeckVNeck	0
ENDBLOCK
BLOCK	BpVee Ribbing	0
ENDBLOCK
BLOCK	BpVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	BpVee RibbingVNeck	0
ENDBLOCK
BLOCK	BpVee Star	0
ENDBLOCK
BLOCK	BpVee StarJeweledVee	0
ENDBLOCK
BLOCK	BpVee StarVNeck	0
ENDBLOCK
BLOCK	BpVee Wing	0
ENDBLOCK
BLOCK	BpVee WingJeweledVee	0
ENDBLOCK
BLOCK	BpVee WingVNeck	0
ENDBLOCK
BLOCK	BpVee with Jabot	0
ENDBLOCK
BLOCK	BpVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	BpVee with JabotVNeck	0
ENDBLOCK
BLOCK	BpVee with Ties	0
ENDBLOCK
BLOCK	BpVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	BpVee with TiesVNeck	0
ENDBLOCK
BLOCK	BpVeeClover	0
ENDBLOCK
BLOCK	BpVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	BpVeeCloverVNeck	0
ENDBLOCK
BLOCK	BpVeeNeck	0
ENDBLOCK
BLOCK	BpVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	BpVeeNeckVNeck	0
ENDBLOCK
BLOCK	BpVeeRibbing	0
ENDBLOCK
BLOCK	BpVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	BpVeeRibbingVNeck	0
ENDBLOCK
BLOCK	BpVeeStar	0
ENDBLOCK
BLOCK	BpVeeStarJeweledVee	0
ENDBLOCK
BLOCK	BpVeeStarVNeck	0
ENDBLOCK
BLOCK	BpVeeWing	0
ENDBLOCK
BLOCK	BpVeeWingJeweledVee	0
ENDBLOCK
BLOCK	BpVeeWingVNeck	0
ENDBLOCK
BLOCK	BpWing	0
ENDBLOCK
BLOCK	BpWing Tip	0
ENDBLOCK
BLOCK	BpWing TipJeweledVee	0
ENDBLOCK
BLOCK	BpWing TipVNeck	0
ENDBLOCK
BLOCK	BpWingJeweledVee	0
ENDBLOCK
BLOCK	BpWingTip	0
ENDBLOCK
BLOCK	BpWingTipJeweledVee	0
ENDBLOCK
BLOCK	BpWingTipVNeck	0
ENDBLOCK
BLOCK	BpWingVNeck	0
ENDBLOCK
BLOCK	BpWrapped Convertible	0
ENDBLOCK
BLOCK	BpWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	BpWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	BpWrapped Flat	0
ENDBLOCK
BLOCK	BpWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	BpWrapped FlatVNeck	0
ENDBLOCK
BLOCK	BpWrapped Tie	0
ENDBLOCK
BLOCK	BpWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	BpWrapped TieVNeck	0
ENDBLOCK
BLOCK	BpWrapped Vee	0
ENDBLOCK
BLOCK	BpWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	BpWrapped VeeVNeck	0
ENDBLOCK
BLOCK	BpWrappedTie	0
ENDBLOCK
BLOCK	BpWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	BpWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	BpWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	BpWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	BpWrappedTieVNeck	0
ENDBLOCK
BLOCK	BuiltUp	0
ENDBLOCK
BLOCK	Capelet	0
ENDBLOCK
BLOCK	CapeletJeweledVee	0
ENDBLOCK
BLOCK	CapeletVNeck	0
ENDBLOCK
BLOCK	Cardigan	0
ENDBLOCK
BLOCK	CfPleatForJeweled	0
ENDBLOCK
BLOCK	ClosedNeckCollar	0
ENDBLOCK
BLOCK	Convertible	0
ENDBLOCK
BLOCK	ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ConvertibleVNeck	0
ENDBLOCK
BLOCK	Cowl	0
ENDBLOCK
BLOCK	CowlCollar	0
ENDBLOCK
BLOCK	CowlCollarJeweledVee	0
ENDBLOCK
BLOCK	CowlCollarVNeck	0
ENDBLOCK
BLOCK	CowlJeweledVee	0
ENDBLOCK
BLOCK	CowlVNeck	0
ENDBLOCK
BLOCK	Crew	0
ENDBLOCK
BLOCK	Crossover	0
ENDBLOCK
BLOCK	CrossoverJeweledVee	0
ENDBLOCK
BLOCK	CrossoverVNeck	0
ENDBLOCK
BLOCK	CurvedShelley	0
ENDBLOCK
BLOCK	CurvedVee	0
ENDBLOCK
BLOCK	Cut On Band	0
ENDBLOCK
BLOCK	Cut On BandJeweledVee	0
ENDBLOCK
BLOCK	Cut On BandVNeck	0
ENDBLOCK
BLOCK	Cut On Stand	0
ENDBLOCK
BLOCK	Cut On StandJeweledVee	0
ENDBLOCK
BLOCK	Cut On StandVNeck	0
ENDBLOCK
BLOCK	CutOnBand	0
ENDBLOCK
BLOCK	CutOnBandJeweledVee	0
ENDBLOCK
BLOCK	CutOnBandVNeck	0
ENDBLOCK
BLOCK	Darted	0
ENDBLOCK
BLOCK	DartedJeweledVee	0
ENDBLOCK
BLOCK	DartedVNeck	0
ENDBLOCK
BLOCK	Dbl	0
ENDBLOCK
BLOCK	DblBack Tie	0
ENDBLOCK
BLOCK	DblBack TieJeweledVee	0
ENDBLOCK
BLOCK	DblBack TieVNeck	0
ENDBLOCK
BLOCK	DblBallet	0
ENDBLOCK
BLOCK	DblBalletJeweledVee	0
ENDBLOCK
BLOCK	DblBalletVNeck	0
ENDBLOCK
BLOCK	DblBand	0
ENDBLOCK
BLOCK	DblBandJeweledVee	0
ENDBLOCK
BLOCK	DblBandVNeck	0
ENDBLOCK
BLOCK	DblBertha	0
ENDBLOCK
BLOCK	DblBerthaJeweledVee	0
ENDBLOCK
BLOCK	DblBerthaVNeck	0
ENDBLOCK
BLOCK	DblBinding	0
ENDBLOCK
BLOCK	DblBindingJeweledVee	0
ENDBLOCK
BLOCK	DblBindingVNeck	0
ENDBLOCK
BLOCK	DblBoat Neck	0
ENDBLOCK
BLOCK	DblBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	DblBoat NeckVNeck	0
ENDBLOCK
BLOCK	DblBoatNeck	0
ENDBLOCK
BLOCK	DblBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	DblBoatNeckVNeck	0
ENDBLOCK
BLOCK	DblBow Tie	0
ENDBLOCK
BLOCK	DblBow TieJeweledVee	0
ENDBLOCK
BLOCK	DblBow TieVNeck	0
ENDBLOCK
BLOCK	DblBowTie	0
ENDBLOCK
BLOCK	DblBowTieJeweledVee	0
ENDBLOCK
BLOCK	DblBowTieVNeck	0
ENDBLOCK
BLOCK	DblCapelet	0
ENDBLOCK
BLOCK	DblCapeletJeweledVee	0
ENDBLOCK
BLOCK	DblCapeletVNeck	0
ENDBLOCK
BLOCK	DblConvertible	0
ENDBLOCK
BLOCK	DblConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DblConvertibleVNeck	0
ENDBLOCK
BLOCK	DblCowl	0
ENDBLOCK
BLOCK	DblCowlCollar	0
ENDBLOCK
BLOCK	DblCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	DblCowlCollarVNeck	0
ENDBLOCK
BLOCK	DblCowlJeweledVee	0
ENDBLOCK
BLOCK	DblCowlVNeck	0
ENDBLOCK
BLOCK	DblCrossover	0
ENDBLOCK
BLOCK	DblCrossoverJeweledVee	0
ENDBLOCK
BLOCK	DblCrossoverVNeck	0
ENDBLOCK
BLOCK	DblCut On Band	0
ENDBLOCK
BLOCK	DblCut On BandJeweledVee	0
ENDBLOCK
BLOCK	DblCut On BandVNeck	0
ENDBLOCK
BLOCK	DblCut On Stand	0
ENDBLOCK
BLOCK	DblCut On StandJeweledVee	0
ENDBLOCK
BLOCK	DblCut On StandVNeck	0
ENDBLOCK
BLOCK	DblCutOnBand	0
ENDBLOCK
BLOCK	DblCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	DblCutOnBandVNeck	0
ENDBLOCK
BLOCK	DblDarted	0
ENDBLOCK
BLOCK	DblDartedJeweledVee	0
ENDBLOCK
BLOCK	DblDartedVNeck	0
ENDBLOCK
BLOCK	DblDraped	0
ENDBLOCK
BLOCK	DblDrapedJeweledVee	0
ENDBLOCK
BLOCK	DblDrapedVNeck	0
ENDBLOCK
BLOCK	DblDress Shirt	0
ENDBLOCK
BLOCK	DblDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	DblDress ShirtVNeck	0
ENDBLOCK
BLOCK	DblDressShirt	0
ENDBLOCK
BLOCK	DblDressShirtJeweledVee	0
ENDBLOCK
BLOCK	DblDressShirtVNeck	0
ENDBLOCK
BLOCK	DblFitted Hood	0
ENDBLOCK
BLOCK	DblFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	DblFitted HoodVNeck	0
ENDBLOCK
BLOCK	DblFittedHood	0
ENDBLOCK
BLOCK	DblFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	DblFittedHoodVNeck	0
ENDBLOCK
BLOCK	DblFlat	0
ENDBLOCK
BLOCK	DblFlat with Jabot	0
ENDBLOCK
BLOCK	DblFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	DblFlat with JabotVNeck	0
ENDBLOCK
BLOCK	DblFlat with Ties	0
ENDBLOCK
BLOCK	DblFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	DblFlat with TiesVNeck	0
ENDBLOCK
BLOCK	DblFlatJeweledVee	0
ENDBLOCK
BLOCK	DblFlatVNeck	0
ENDBLOCK
BLOCK	DblFlounce	0
ENDBLOCK
BLOCK	DblFlounceJeweledVee	0
ENDBLOCK
BLOCK	DblFlounceVNeck	0
ENDBLOCK
BLOCK	DblFor	0
ENDBLOCK
BLOCK	DblForAsian	0
ENDBLOCK
BLOCK	DblForBand	0
ENDBLOCK
BLOCK	DblForBell	0
ENDBLOCK
BLOCK	DblForBoat	0
ENDBLOCK
BLOCK	DblForBuiltUp	0
ENDBLOCK
BLOCK	DblForCardigan	0
ENDBLOCK
BLOCK	DblForCowl	0
ENDBLOCK
BLOCK	DblForCrew	0
ENDBLOCK
BLOCK	DblForCurvedShelley	0
ENDBLOCK
BLOCK	DblForCurvedVee	0
ENDBLOCK
BLOCK	DblForDiagonal	0
ENDBLOCK
BLOCK	DblForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DblForDiamond	0
ENDBLOCK
BLOCK	DblForDoublePointed	0
ENDBLOCK
BLOCK	DblForDraped	0
ENDBLOCK
BLOCK	DblForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DblForFunnel	0
ENDBLOCK
BLOCK	DblForGathered	0
ENDBLOCK
BLOCK	DblForHeart	0
ENDBLOCK
BLOCK	DblForHorseshoe	0
ENDBLOCK
BLOCK	DblForInvertedTriangle	0
ENDBLOCK
BLOCK	DblForJewel	0
ENDBLOCK
BLOCK	DblForJeweled	0
ENDBLOCK
BLOCK	DblForJeweledBack Tie	0
ENDBLOCK
BLOCK	DblForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBallet	0
ENDBLOCK
BLOCK	DblForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBand	0
ENDBLOCK
BLOCK	DblForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBertha	0
ENDBLOCK
BLOCK	DblForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBinding	0
ENDBLOCK
BLOCK	DblForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBoat Neck	0
ENDBLOCK
BLOCK	DblForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBoatNeck	0
ENDBLOCK
BLOCK	DblForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBow Tie	0
ENDBLOCK
BLOCK	DblForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	DblForJeweledBowTie	0
ENDBLOCK
BLOCK	DblForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCapelet	0
ENDBLOCK
BLOCK	DblForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	DblForJeweledConvertible	0
ENDBLOCK
BLOCK	DblForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCowl	0
ENDBLOCK
BLOCK	DblForJeweledCowlCollar	0
ENDBLOCK
BLOCK	DblForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCrossover	0
ENDBLOCK
BLOCK	DblForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCut On Band	0
ENDBLOCK
BLOCK	DblForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCut On Stand	0
ENDBLOCK
BLOCK	DblForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledCutOnBand	0
ENDBLOCK
BLOCK	DblForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledDarted	0
ENDBLOCK
BLOCK	DblForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledDraped	0
ENDBLOCK
BLOCK	DblForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledDress Shirt	0
ENDBLOCK
BLOCK	DblForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	DblForJeweledDressShirt	0
ENDBLOCK
BLOCK	DblForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFitted Hood	0
ENDBLOCK
BLOCK	DblForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFittedHood	0
ENDBLOCK
BLOCK	DblForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFlat	0
ENDBLOCK
BLOCK	DblForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	DblForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	DblForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFlounce	0
ENDBLOCK
BLOCK	DblForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	DblForJeweledFor	0
ENDBLOCK
BLOCK	DblForJeweledForAsian	0
ENDBLOCK
BLOCK	DblForJeweledForBand	0
ENDBLOCK
BLOCK	DblForJeweledForBell	0
ENDBLOCK
BLOCK	DblForJeweledForBoat	0
ENDBLOCK
BLOCK	DblForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	DblForJeweledForCardigan	0
ENDBLOCK
BLOCK	DblForJeweledForCowl	0
ENDBLOCK
BLOCK	DblForJeweledForCrew	0
ENDBLOCK
BLOCK	DblForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	DblForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	DblForJeweledForDiagonal	0
ENDBLOCK
BLOCK	DblForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DblForJeweledForDiamond	0
ENDBLOCK
BLOCK	DblForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	DblForJeweledForDraped	0
ENDBLOCK
BLOCK	DblForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DblForJeweledForFunnel	0
ENDBLOCK
BLOCK	DblForJeweledForGathered	0
ENDBLOCK
BLOCK	DblForJeweledForHeart	0
ENDBLOCK
BLOCK	DblForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	DblForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	DblForJeweledForJewel	0
ENDBLOCK
BLOCK	DblForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledForKeyhole	0
ENDBLOCK
BLOCK	DblForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	DblForJeweledForOval	0
ENDBLOCK
BLOCK	DblForJeweledForPetal	0
ENDBLOCK
BLOCK	DblForJeweledForPleated	0
ENDBLOCK
BLOCK	DblForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	DblForJeweledForPlunge	0
ENDBLOCK
BLOCK	DblForJeweledForPointed	0
ENDBLOCK
BLOCK	DblForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	DblForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	DblForJeweledForRound	0
ENDBLOCK
BLOCK	DblForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	DblForJeweledForSabrina	0
ENDBLOCK
BLOCK	DblForJeweledForSally	0
ENDBLOCK
BLOCK	DblForJeweledForScalloped	0
ENDBLOCK
BLOCK	DblForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	DblForJeweledForScoop	0
ENDBLOCK
BLOCK	DblForJeweledForShelley	0
ENDBLOCK
BLOCK	DblForJeweledForShirred	0
ENDBLOCK
BLOCK	DblForJeweledForSquare	0
ENDBLOCK
BLOCK	DblForJeweledForStar	0
ENDBLOCK
BLOCK	DblForJeweledForStepped	0
ENDBLOCK
BLOCK	DblForJeweledForStraight	0
ENDBLOCK
BLOCK	DblForJeweledForStraightVee	0
ENDBLOCK
BLOCK	DblForJeweledForSurplice	0
ENDBLOCK
BLOCK	DblForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	DblForJeweledForSweetheart	0
ENDBLOCK
BLOCK	DblForJeweledForTaj	0
ENDBLOCK
BLOCK	DblForJeweledForTeardrop	0
ENDBLOCK
BLOCK	DblForJeweledForTriangle	0
ENDBLOCK
BLOCK	DblForJeweledForTunic	0
ENDBLOCK
BLOCK	DblForJeweledForVNeck	0
ENDBLOCK
BLOCK	DblForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	DblForJeweledForVeeFront	0
ENDBLOCK
BLOCK	DblForJeweledForVictorian	0
ENDBLOCK
BLOCK	DblForJeweledGathered	0
ENDBLOCK
BLOCK	DblForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	DblForJeweledHenley	0
ENDBLOCK
BLOCK	DblForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	DblForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	DblForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	DblForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	DblForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	DblForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	DblForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledInset Cowl	0
ENDBLOCK
BLOCK	DblForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledInsetCowl	0
ENDBLOCK
BLOCK	DblForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	DblForJeweledInsetSailor	0
ENDBLOCK
BLOCK	DblForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	DblForJeweledItalian	0
ENDBLOCK
BLOCK	DblForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	DblForJeweledJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledKnit Band	0
ENDBLOCK
BLOCK	DblForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledKnitBand	0
ENDBLOCK
BLOCK	DblForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledLoose Hood	0
ENDBLOCK
BLOCK	DblForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledLooseHood	0
ENDBLOCK
BLOCK	DblForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledMandarin	0
ENDBLOCK
BLOCK	DblForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	DblForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	DblForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	DblForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledNehru	0
ENDBLOCK
BLOCK	DblForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	DblForJeweledNo Collar	0
ENDBLOCK
BLOCK	DblForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	DblForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledPeter Pan	0
ENDBLOCK
BLOCK	DblForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	DblForJeweledPeterPan	0
ENDBLOCK
BLOCK	DblForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	DblForJeweledPleated	0
ENDBLOCK
BLOCK	DblForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRibbing	0
ENDBLOCK
BLOCK	DblForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	DblForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRound	0
ENDBLOCK
BLOCK	DblForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	DblForJeweledRuffle	0
ENDBLOCK
BLOCK	DblForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSailor	0
ENDBLOCK
BLOCK	DblForJeweledSailor Inset	0
ENDBLOCK
BLOCK	DblForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	DblForJeweledScalloped	0
ENDBLOCK
BLOCK	DblForJeweledScallopedBand	0
ENDBLOCK
BLOCK	DblForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	DblForJeweledScoop Neck	0
ENDBLOCK
BLOCK	DblForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledScoopNeck	0
ENDBLOCK
BLOCK	DblForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	DblForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledShaped Hood	0
ENDBLOCK
BLOCK	DblForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledShirt	0
ENDBLOCK
BLOCK	DblForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	DblForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	DblForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSide Drape	0
ENDBLOCK
BLOCK	DblForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSport	0
ENDBLOCK
BLOCK	DblForJeweledSport Hood	0
ENDBLOCK
BLOCK	DblForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSportHood	0
ENDBLOCK
BLOCK	DblForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSportVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquare	0
ENDBLOCK
BLOCK	DblForJeweledSquare Neck	0
ENDBLOCK
BLOCK	DblForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquareCollar	0
ENDBLOCK
BLOCK	DblForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSquareNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	DblForJeweledStand	0
ENDBLOCK
BLOCK	DblForJeweledStand/Fall	0
ENDBLOCK
BLOCK	DblForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	DblForJeweledStandFall	0
ENDBLOCK
BLOCK	DblForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	DblForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledStandVNeck	0
ENDBLOCK
BLOCK	DblForJeweledStandard	0
ENDBLOCK
BLOCK	DblForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	DblForJeweledTab	0
ENDBLOCK
BLOCK	DblForJeweledTabCollar	0
ENDBLOCK
BLOCK	DblForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledTabVNeck	0
ENDBLOCK
BLOCK	DblForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	DblForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	DblForJeweledTurtleneck	0
ENDBLOCK
BLOCK	DblForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee Clover	0
ENDBLOCK
BLOCK	DblForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee Neck	0
ENDBLOCK
BLOCK	DblForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	DblForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee Star	0
ENDBLOCK
BLOCK	DblForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee Wing	0
ENDBLOCK
BLOCK	DblForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	DblForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVee with Ties	0
ENDBLOCK
BLOCK	DblForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeClover	0
ENDBLOCK
BLOCK	DblForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	DblForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeStar	0
ENDBLOCK
BLOCK	DblForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	DblForJeweledVeeWing	0
ENDBLOCK
BLOCK	DblForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWing	0
ENDBLOCK
BLOCK	DblForJeweledWing Tip	0
ENDBLOCK
BLOCK	DblForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWingTip	0
ENDBLOCK
BLOCK	DblForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWingVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	DblForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	DblForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	DblForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	DblForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTie	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	DblForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	DblForKeyhole	0
ENDBLOCK
BLOCK	DblForOpenSquare	0
ENDBLOCK
BLOCK	DblForOval	0
ENDBLOCK
BLOCK	DblForPetal	0
ENDBLOCK
BLOCK	DblForPleated	0
ENDBLOCK
BLOCK	DblForPleatedCowl	0
ENDBLOCK
BLOCK	DblForPlunge	0
ENDBLOCK
BLOCK	DblForPointed	0
ENDBLOCK
BLOCK	DblForPointedSweetheart	0
ENDBLOCK
BLOCK	DblForPointedUpVee	0
ENDBLOCK
BLOCK	DblForRound	0
ENDBLOCK
BLOCK	DblForRoundedSquare	0
ENDBLOCK
BLOCK	DblForSabrina	0
ENDBLOCK
BLOCK	DblForSally	0
ENDBLOCK
BLOCK	DblForScalloped	0
ENDBLOCK
BLOCK	DblForScallopedNeck	0
ENDBLOCK
BLOCK	DblForScoop	0
ENDBLOCK
BLOCK	DblForShelley	0
ENDBLOCK
BLOCK	DblForShirred	0
ENDBLOCK
BLOCK	DblForSquare	0
ENDBLOCK
BLOCK	DblForStar	0
ENDBLOCK
BLOCK	DblForStepped	0
ENDBLOCK
BLOCK	DblForStraight	0
ENDBLOCK
BLOCK	DblForStraightVee	0
ENDBLOCK
BLOCK	DblForSurplice	0
ENDBLOCK
BLOCK	DblForSurpliceNeck	0
ENDBLOCK
BLOCK	DblForSweetheart	0
ENDBLOCK
BLOCK	DblForTaj	0
ENDBLOCK
BLOCK	DblForTeardrop	0
ENDBLOCK
BLOCK	DblForTriangle	0
ENDBLOCK
BLOCK	DblForTunic	0
ENDBLOCK
BLOCK	DblForVNeck	0
ENDBLOCK
BLOCK	DblForVeeBoat	0
ENDBLOCK
BLOCK	DblForVeeFront	0
ENDBLOCK
BLOCK	DblForVictorian	0
ENDBLOCK
BLOCK	DblGathered	0
ENDBLOCK
BLOCK	DblGatheredJeweledVee	0
ENDBLOCK
BLOCK	DblGatheredVNeck	0
ENDBLOCK
BLOCK	DblHenley	0
ENDBLOCK
BLOCK	DblHenleyCurvedVee	0
ENDBLOCK
BLOCK	DblHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	DblHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	DblHenleyJewel	0
ENDBLOCK
BLOCK	DblHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	DblHenleyJewelVNeck	0
ENDBLOCK
BLOCK	DblHenleyJeweledVee	0
ENDBLOCK
BLOCK	DblHenleyScoop	0
ENDBLOCK
BLOCK	DblHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	DblHenleyScoopVNeck	0
ENDBLOCK
BLOCK	DblHenleyVNeck	0
ENDBLOCK
BLOCK	DblHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	DblHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	DblInset Cowl	0
ENDBLOCK
BLOCK	DblInset CowlJeweledVee	0
ENDBLOCK
BLOCK	DblInset CowlVNeck	0
ENDBLOCK
BLOCK	DblInsetCowl	0
ENDBLOCK
BLOCK	DblInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	DblInsetCowlVNeck	0
ENDBLOCK
BLOCK	DblInsetSailor	0
ENDBLOCK
BLOCK	DblInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	DblInsetSailorVNeck	0
ENDBLOCK
BLOCK	DblItalian	0
ENDBLOCK
BLOCK	DblItalianJeweledVee	0
ENDBLOCK
BLOCK	DblItalianVNeck	0
ENDBLOCK
BLOCK	DblJeweledVee	0
ENDBLOCK
BLOCK	DblKnit Band	0
ENDBLOCK
BLOCK	DblKnit BandJeweledVee	0
ENDBLOCK
BLOCK	DblKnit BandVNeck	0
ENDBLOCK
BLOCK	DblKnitBand	0
ENDBLOCK
BLOCK	DblKnitBandJeweledVee	0
ENDBLOCK
BLOCK	DblKnitBandVNeck	0
ENDBLOCK
BLOCK	DblLoose Hood	0
ENDBLOCK
BLOCK	DblLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	DblLoose HoodVNeck	0
ENDBLOCK
BLOCK	DblLooseHood	0
ENDBLOCK
BLOCK	DblLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	DblLooseHoodVNeck	0
ENDBLOCK
BLOCK	DblMandarin	0
ENDBLOCK
BLOCK	DblMandarinJeweledVee	0
ENDBLOCK
BLOCK	DblMandarinVNeck	0
ENDBLOCK
BLOCK	DblMock Turtleneck	0
ENDBLOCK
BLOCK	DblMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	DblMockTurtleneck	0
ENDBLOCK
BLOCK	DblMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	DblNehru	0
ENDBLOCK
BLOCK	DblNehruJeweledVee	0
ENDBLOCK
BLOCK	DblNehruVNeck	0
ENDBLOCK
BLOCK	DblNo Collar	0
ENDBLOCK
BLOCK	DblNo CollarJeweledVee	0
ENDBLOCK
BLOCK	DblNo CollarVNeck	0
ENDBLOCK
BLOCK	DblOffShoulderCollar	0
ENDBLOCK
BLOCK	DblOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	DblOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	DblPeter Pan	0
ENDBLOCK
BLOCK	DblPeter PanJeweledVee	0
ENDBLOCK
BLOCK	DblPeter PanVNeck	0
ENDBLOCK
BLOCK	DblPeterPan	0
ENDBLOCK
BLOCK	DblPeterPanJeweledVee	0
ENDBLOCK
BLOCK	DblPeterPanVNeck	0
ENDBLOCK
BLOCK	DblPleated	0
ENDBLOCK
BLOCK	DblPleatedJeweledVee	0
ENDBLOCK
BLOCK	DblPleatedVNeck	0
ENDBLOCK
BLOCK	DblRibbing	0
ENDBLOCK
BLOCK	DblRibbingJeweledVee	0
ENDBLOCK
BLOCK	DblRibbingScoop	0
ENDBLOCK
BLOCK	DblRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	DblRibbingScoopVNeck	0
ENDBLOCK
BLOCK	DblRibbingVNeck	0
ENDBLOCK
BLOCK	DblRound	0
ENDBLOCK
BLOCK	DblRoundJeweledVee	0
ENDBLOCK
BLOCK	DblRoundVNeck	0
ENDBLOCK
BLOCK	DblRuffle	0
ENDBLOCK
BLOCK	DblRuffleJeweledVee	0
ENDBLOCK
BLOCK	DblRuffleVNeck	0
ENDBLOCK
BLOCK	DblSailor	0
ENDBLOCK
BLOCK	DblSailor Inset	0
ENDBLOCK
BLOCK	DblSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	DblSailor InsetVNeck	0
ENDBLOCK
BLOCK	DblSailorJeweledVee	0
ENDBLOCK
BLOCK	DblSailorVNeck	0
ENDBLOCK
BLOCK	DblScalloped	0
ENDBLOCK
BLOCK	DblScallopedBand	0
ENDBLOCK
BLOCK	DblScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	DblScallopedBandVNeck	0
ENDBLOCK
BLOCK	DblScallopedJeweledVee	0
ENDBLOCK
BLOCK	DblScallopedVNeck	0
ENDBLOCK
BLOCK	DblScoop Neck	0
ENDBLOCK
BLOCK	DblScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	DblScoop NeckVNeck	0
ENDBLOCK
BLOCK	DblScoopNeck	0
ENDBLOCK
BLOCK	DblScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	DblScoopNeckVNeck	0
ENDBLOCK
BLOCK	DblSewn On Stand	0
ENDBLOCK
BLOCK	DblSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	DblSewn On StandVNeck	0
ENDBLOCK
BLOCK	DblShaped Hood	0
ENDBLOCK
BLOCK	DblShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	DblShaped HoodVNeck	0
ENDBLOCK
BLOCK	DblShirt	0
ENDBLOCK
BLOCK	DblShirtJeweledVee	0
ENDBLOCK
BLOCK	DblShirtVNeck	0
ENDBLOCK
BLOCK	DblShoulder Ties	0
ENDBLOCK
BLOCK	DblShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	DblShoulder TiesVNeck	0
ENDBLOCK
BLOCK	DblSide Drape	0
ENDBLOCK
BLOCK	DblSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	DblSide DrapeVNeck	0
ENDBLOCK
BLOCK	DblSport	0
ENDBLOCK
BLOCK	DblSport Hood	0
ENDBLOCK
BLOCK	DblSport HoodJeweledVee	0
ENDBLOCK
BLOCK	DblSport HoodVNeck	0
ENDBLOCK
BLOCK	DblSportHood	0
ENDBLOCK
BLOCK	DblSportHoodJeweledVee	0
ENDBLOCK
BLOCK	DblSportHoodVNeck	0
ENDBLOCK
BLOCK	DblSportJeweledVee	0
ENDBLOCK
BLOCK	DblSportVNeck	0
ENDBLOCK
BLOCK	DblSquare	0
ENDBLOCK
BLOCK	DblSquare Neck	0
ENDBLOCK
BLOCK	DblSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	DblSquare NeckVNeck	0
ENDBLOCK
BLOCK	DblSquareCollar	0
ENDBLOCK
BLOCK	DblSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	DblSquareCollarVNeck	0
ENDBLOCK
BLOCK	DblSquareJeweledVee	0
ENDBLOCK
BLOCK	DblSquareNeck	0
ENDBLOCK
BLOCK	DblSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	DblSquareNeckVNeck	0
ENDBLOCK
BLOCK	DblSquareVNeck	0
ENDBLOCK
BLOCK	DblStand	0
ENDBLOCK
BLOCK	DblStand/Fall	0
ENDBLOCK
BLOCK	DblStand/FallJeweledVee	0
ENDBLOCK
BLOCK	DblStand/FallVNeck	0
ENDBLOCK
BLOCK	DblStandFall	0
ENDBLOCK
BLOCK	DblStandFallJeweledVee	0
ENDBLOCK
BLOCK	DblStandFallVNeck	0
ENDBLOCK
BLOCK	DblStandJeweledVee	0
ENDBLOCK
BLOCK	DblStandVNeck	0
ENDBLOCK
BLOCK	DblStandard	0
ENDBLOCK
BLOCK	DblStandardJeweledVee	0
ENDBLOCK
BLOCK	DblStandardVNeck	0
ENDBLOCK
BLOCK	DblTab	0
ENDBLOCK
BLOCK	DblTabCollar	0
ENDBLOCK
BLOCK	DblTabCollarJeweledVee	0
ENDBLOCK
BLOCK	DblTabCollarVNeck	0
ENDBLOCK
BLOCK	DblTabJeweledVee	0
ENDBLOCK
BLOCK	DblTabVNeck	0
ENDBLOCK
BLOCK	DblTriangleDrape	0
ENDBLOCK
BLOCK	DblTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	DblTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	DblTurtleneck	0
ENDBLOCK
BLOCK	DblTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DblTurtleneckVNeck	0
ENDBLOCK
BLOCK	DblVNeck	0
ENDBLOCK
BLOCK	DblVee Clover	0
ENDBLOCK
BLOCK	DblVee CloverJeweledVee	0
ENDBLOCK
BLOCK	DblVee CloverVNeck	0
ENDBLOCK
BLOCK	DblVee Neck	0
ENDBLOCK
BLOCK	DblVee NeckJeweledVee	0
ENDBLOCK
BLOCK	DblVee NeckVNeck	0
ENDBLOCK
BLOCK	DblVee Ribbing	0
ENDBLOCK
BLOCK	DblVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	DblVee RibbingVNeck	0
ENDBLOCK
BLOCK	DblVee Star	0
ENDBLOCK
BLOCK	DblVee StarJeweledVee	0
ENDBLOCK
BLOCK	DblVee StarVNeck	0
ENDBLOCK
BLOCK	DblVee Wing	0
ENDBLOCK
BLOCK	DblVee WingJeweledVee	0
ENDBLOCK
BLOCK	DblVee WingVNeck	0
ENDBLOCK
BLOCK	DblVee with Jabot	0
ENDBLOCK
BLOCK	DblVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	DblVee with JabotVNeck	0
ENDBLOCK
BLOCK	DblVee with Ties	0
ENDBLOCK
BLOCK	DblVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	DblVee with TiesVNeck	0
ENDBLOCK
BLOCK	DblVeeClover	0
ENDBLOCK
BLOCK	DblVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	DblVeeCloverVNeck	0
ENDBLOCK
BLOCK	DblVeeNeck	0
ENDBLOCK
BLOCK	DblVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	DblVeeNeckVNeck	0
ENDBLOCK
BLOCK	DblVeeRibbing	0
ENDBLOCK
BLOCK	DblVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	DblVeeRibbingVNeck	0
ENDBLOCK
BLOCK	DblVeeStar	0
ENDBLOCK
BLOCK	DblVeeStarJeweledVee	0
ENDBLOCK
BLOCK	DblVeeStarVNeck	0
ENDBLOCK
BLOCK	DblVeeWing	0
ENDBLOCK
BLOCK	DblVeeWingJeweledVee	0
ENDBLOCK
BLOCK	DblVeeWingVNeck	0
ENDBLOCK
BLOCK	DblWing	0
ENDBLOCK
BLOCK	DblWing Tip	0
ENDBLOCK
BLOCK	DblWing TipJeweledVee	0
ENDBLOCK
BLOCK	DblWing TipVNeck	0
ENDBLOCK
BLOCK	DblWingJeweledVee	0
ENDBLOCK
BLOCK	DblWingTip	0
ENDBLOCK
BLOCK	DblWingTipJeweledVee	0
ENDBLOCK
BLOCK	DblWingTipVNeck	0
ENDBLOCK
BLOCK	DblWingVNeck	0
ENDBLOCK
BLOCK	DblWrapped Convertible	0
ENDBLOCK
BLOCK	DblWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DblWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	DblWrapped Flat	0
ENDBLOCK
BLOCK	DblWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	DblWrapped FlatVNeck	0
ENDBLOCK
BLOCK	DblWrapped Tie	0
ENDBLOCK
BLOCK	DblWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	DblWrapped TieVNeck	0
ENDBLOCK
BLOCK	DblWrapped Vee	0
ENDBLOCK
BLOCK	DblWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	DblWrapped VeeVNeck	0
ENDBLOCK
BLOCK	DblWrappedTie	0
ENDBLOCK
BLOCK	DblWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	DblWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	DblWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	DblWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	DblWrappedTieVNeck	0
ENDBLOCK
BLOCK	Dia	0
ENDBLOCK
BLOCK	DiaBack Tie	0
ENDBLOCK
BLOCK	DiaBack TieJeweledVee	0
ENDBLOCK
BLOCK	DiaBack TieVNeck	0
ENDBLOCK
BLOCK	DiaBallet	0
ENDBLOCK
BLOCK	DiaBalletJeweledVee	0
ENDBLOCK
BLOCK	DiaBalletVNeck	0
ENDBLOCK
BLOCK	DiaBand	0
ENDBLOCK
BLOCK	DiaBandJeweledVee	0
ENDBLOCK
BLOCK	DiaBandVNeck	0
ENDBLOCK
BLOCK	DiaBertha	0
ENDBLOCK
BLOCK	DiaBerthaJeweledVee	0
ENDBLOCK
BLOCK	DiaBerthaVNeck	0
ENDBLOCK
BLOCK	DiaBinding	0
ENDBLOCK
BLOCK	DiaBindingJeweledVee	0
ENDBLOCK
BLOCK	DiaBindingVNeck	0
ENDBLOCK
BLOCK	DiaBoat Neck	0
ENDBLOCK
BLOCK	DiaBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaBoat NeckVNeck	0
ENDBLOCK
BLOCK	DiaBoatNeck	0
ENDBLOCK
BLOCK	DiaBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaBoatNeckVNeck	0
ENDBLOCK
BLOCK	DiaBow Tie	0
ENDBLOCK
BLOCK	DiaBow TieJeweledVee	0
ENDBLOCK
BLOCK	DiaBow TieVNeck	0
ENDBLOCK
BLOCK	DiaBowTie	0
ENDBLOCK
BLOCK	DiaBowTieJeweledVee	0
ENDBLOCK
BLOCK	DiaBowTieVNeck	0
ENDBLOCK
BLOCK	DiaCapelet	0
ENDBLOCK
BLOCK	DiaCapeletJeweledVee	0
ENDBLOCK
BLOCK	DiaCapeletVNeck	0
ENDBLOCK
BLOCK	DiaConvertible	0
ENDBLOCK
BLOCK	DiaConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DiaConvertibleVNeck	0
ENDBLOCK
BLOCK	DiaCowl	0
ENDBLOCK
BLOCK	DiaCowlCollar	0
ENDBLOCK
BLOCK	DiaCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaCowlCollarVNeck	0
ENDBLOCK
BLOCK	DiaCowlJeweledVee	0
ENDBLOCK
BLOCK	DiaCowlVNeck	0
ENDBLOCK
BLOCK	DiaCrossover	0
ENDBLOCK
BLOCK	DiaCrossoverJeweledVee	0
ENDBLOCK
BLOCK	DiaCrossoverVNeck	0
ENDBLOCK
BLOCK	DiaCut On Band	0
ENDBLOCK
BLOCK	DiaCut On BandJeweledVee	0
ENDBLOCK
BLOCK	DiaCut On BandVNeck	0
ENDBLOCK
BLOCK	DiaCut On Stand	0
ENDBLOCK
BLOCK	DiaCut On StandJeweledVee	0
ENDBLOCK
BLOCK	DiaCut On StandVNeck	0
ENDBLOCK
BLOCK	DiaCutOnBand	0
ENDBLOCK
BLOCK	DiaCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	DiaCutOnBandVNeck	0
ENDBLOCK
BLOCK	DiaDarted	0
ENDBLOCK
BLOCK	DiaDartedJeweledVee	0
ENDBLOCK
BLOCK	DiaDartedVNeck	0
ENDBLOCK
BLOCK	DiaDraped	0
ENDBLOCK
BLOCK	DiaDrapedJeweledVee	0
ENDBLOCK
BLOCK	DiaDrapedVNeck	0
ENDBLOCK
BLOCK	DiaDress Shirt	0
ENDBLOCK
BLOCK	DiaDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaDress ShirtVNeck	0
ENDBLOCK
BLOCK	DiaDressShirt	0
ENDBLOCK
BLOCK	DiaDressShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaDressShirtVNeck	0
ENDBLOCK
BLOCK	DiaFitted Hood	0
ENDBLOCK
BLOCK	DiaFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaFitted HoodVNeck	0
ENDBLOCK
BLOCK	DiaFittedHood	0
ENDBLOCK
BLOCK	DiaFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaFittedHoodVNeck	0
ENDBLOCK
BLOCK	DiaFlat	0
ENDBLOCK
BLOCK	DiaFlat with Jabot	0
ENDBLOCK
BLOCK	DiaFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	DiaFlat with JabotVNeck	0
ENDBLOCK
BLOCK	DiaFlat with Ties	0
ENDBLOCK
BLOCK	DiaFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaFlat with TiesVNeck	0
ENDBLOCK
BLOCK	DiaFlatJeweledVee	0
ENDBLOCK
BLOCK	DiaFlatVNeck	0
ENDBLOCK
BLOCK	DiaFlounce	0
ENDBLOCK
BLOCK	DiaFlounceJeweledVee	0
ENDBLOCK
BLOCK	DiaFlounceVNeck	0
ENDBLOCK
BLOCK	DiaFor	0
ENDBLOCK
BLOCK	DiaForAsian	0
ENDBLOCK
BLOCK	DiaForBand	0
ENDBLOCK
BLOCK	DiaForBell	0
ENDBLOCK
BLOCK	DiaForBoat	0
ENDBLOCK
BLOCK	DiaForBuiltUp	0
ENDBLOCK
BLOCK	DiaForCardigan	0
ENDBLOCK
BLOCK	DiaForCowl	0
ENDBLOCK
BLOCK	DiaForCrew	0
ENDBLOCK
BLOCK	DiaForCurvedShelley	0
ENDBLOCK
BLOCK	DiaForCurvedVee	0
ENDBLOCK
BLOCK	DiaForDiagonal	0
ENDBLOCK
BLOCK	DiaForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DiaForDiamond	0
ENDBLOCK
BLOCK	DiaForDoublePointed	0
ENDBLOCK
BLOCK	DiaForDraped	0
ENDBLOCK
BLOCK	DiaForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DiaForFunnel	0
ENDBLOCK
BLOCK	DiaForGathered	0
ENDBLOCK
BLOCK	DiaForHeart	0
ENDBLOCK
BLOCK	DiaForHorseshoe	0
ENDBLOCK
BLOCK	DiaForInvertedTriangle	0
ENDBLOCK
BLOCK	DiaForJewel	0
ENDBLOCK
BLOCK	DiaForJeweled	0
ENDBLOCK
BLOCK	DiaForJeweledBack Tie	0
ENDBLOCK
BLOCK	DiaForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBallet	0
ENDBLOCK
BLOCK	DiaForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBand	0
ENDBLOCK
BLOCK	DiaForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBertha	0
ENDBLOCK
BLOCK	DiaForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBinding	0
ENDBLOCK
BLOCK	DiaForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBoat Neck	0
ENDBLOCK
BLOCK	DiaForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBoatNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBow Tie	0
ENDBLOCK
BLOCK	DiaForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledBowTie	0
ENDBLOCK
BLOCK	DiaForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCapelet	0
ENDBLOCK
BLOCK	DiaForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledConvertible	0
ENDBLOCK
BLOCK	DiaForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCowl	0
ENDBLOCK
BLOCK	DiaForJeweledCowlCollar	0
ENDBLOCK
BLOCK	DiaForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCrossover	0
ENDBLOCK
BLOCK	DiaForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCut On Band	0
ENDBLOCK
BLOCK	DiaForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCut On Stand	0
ENDBLOCK
BLOCK	DiaForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledCutOnBand	0
ENDBLOCK
BLOCK	DiaForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledDarted	0
ENDBLOCK
BLOCK	DiaForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledDraped	0
ENDBLOCK
BLOCK	DiaForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledDress Shirt	0
ENDBLOCK
BLOCK	DiaForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledDressShirt	0
ENDBLOCK
BLOCK	DiaForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFitted Hood	0
ENDBLOCK
BLOCK	DiaForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFittedHood	0
ENDBLOCK
BLOCK	DiaForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFlat	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFlounce	0
ENDBLOCK
BLOCK	DiaForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledFor	0
ENDBLOCK
BLOCK	DiaForJeweledForAsian	0
ENDBLOCK
BLOCK	DiaForJeweledForBand	0
ENDBLOCK
BLOCK	DiaForJeweledForBell	0
ENDBLOCK
BLOCK	DiaForJeweledForBoat	0
ENDBLOCK
BLOCK	DiaForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	DiaForJeweledForCardigan	0
ENDBLOCK
BLOCK	DiaForJeweledForCowl	0
ENDBLOCK
BLOCK	DiaForJeweledForCrew	0
ENDBLOCK
BLOCK	DiaForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	DiaForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	DiaForJeweledForDiagonal	0
ENDBLOCK
BLOCK	DiaForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DiaForJeweledForDiamond	0
ENDBLOCK
BLOCK	DiaForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	DiaForJeweledForDraped	0
ENDBLOCK
BLOCK	DiaForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	DiaForJeweledForFunnel	0
ENDBLOCK
BLOCK	DiaForJeweledForGathered	0
ENDBLOCK
BLOCK	DiaForJeweledForHeart	0
ENDBLOCK
BLOCK	DiaForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	DiaForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	DiaForJeweledForJewel	0
ENDBLOCK
BLOCK	DiaForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledForKeyhole	0
ENDBLOCK
BLOCK	DiaForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	DiaForJeweledForOval	0
ENDBLOCK
BLOCK	DiaForJeweledForPetal	0
ENDBLOCK
BLOCK	DiaForJeweledForPleated	0
ENDBLOCK
BLOCK	DiaForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	DiaForJeweledForPlunge	0
ENDBLOCK
BLOCK	DiaForJeweledForPointed	0
ENDBLOCK
BLOCK	DiaForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	DiaForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	DiaForJeweledForRound	0
ENDBLOCK
BLOCK	DiaForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	DiaForJeweledForSabrina	0
ENDBLOCK
BLOCK	DiaForJeweledForSally	0
ENDBLOCK
BLOCK	DiaForJeweledForScalloped	0
ENDBLOCK
BLOCK	DiaForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	DiaForJeweledForScoop	0
ENDBLOCK
BLOCK	DiaForJeweledForShelley	0
ENDBLOCK
BLOCK	DiaForJeweledForShirred	0
ENDBLOCK
BLOCK	DiaForJeweledForSquare	0
ENDBLOCK
BLOCK	DiaForJeweledForStar	0
ENDBLOCK
BLOCK	DiaForJeweledForStepped	0
ENDBLOCK
BLOCK	DiaForJeweledForStraight	0
ENDBLOCK
BLOCK	DiaForJeweledForStraightVee	0
ENDBLOCK
BLOCK	DiaForJeweledForSurplice	0
ENDBLOCK
BLOCK	DiaForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	DiaForJeweledForSweetheart	0
ENDBLOCK
BLOCK	DiaForJeweledForTaj	0
ENDBLOCK
BLOCK	DiaForJeweledForTeardrop	0
ENDBLOCK
BLOCK	DiaForJeweledForTriangle	0
ENDBLOCK
BLOCK	DiaForJeweledForTunic	0
ENDBLOCK
BLOCK	DiaForJeweledForVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	DiaForJeweledForVeeFront	0
ENDBLOCK
BLOCK	DiaForJeweledForVictorian	0
ENDBLOCK
BLOCK	DiaForJeweledGathered	0
ENDBLOCK
BLOCK	DiaForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledHenley	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledInset Cowl	0
ENDBLOCK
BLOCK	DiaForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledInsetCowl	0
ENDBLOCK
BLOCK	DiaForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledInsetSailor	0
ENDBLOCK
BLOCK	DiaForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledItalian	0
ENDBLOCK
BLOCK	DiaForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledKnit Band	0
ENDBLOCK
BLOCK	DiaForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledKnitBand	0
ENDBLOCK
BLOCK	DiaForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledLoose Hood	0
ENDBLOCK
BLOCK	DiaForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledLooseHood	0
ENDBLOCK
BLOCK	DiaForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledMandarin	0
ENDBLOCK
BLOCK	DiaForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	DiaForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	DiaForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledNehru	0
ENDBLOCK
BLOCK	DiaForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledNo Collar	0
ENDBLOCK
BLOCK	DiaForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	DiaForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledPeter Pan	0
ENDBLOCK
BLOCK	DiaForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledPeterPan	0
ENDBLOCK
BLOCK	DiaForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledPleated	0
ENDBLOCK
BLOCK	DiaForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRibbing	0
ENDBLOCK
BLOCK	DiaForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	DiaForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRound	0
ENDBLOCK
BLOCK	DiaForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledRuffle	0
ENDBLOCK
BLOCK	DiaForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSailor	0
ENDBLOCK
BLOCK	DiaForJeweledSailor Inset	0
ENDBLOCK
BLOCK	DiaForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScalloped	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedBand	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScoop Neck	0
ENDBLOCK
BLOCK	DiaForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScoopNeck	0
ENDBLOCK
BLOCK	DiaForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	DiaForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledShaped Hood	0
ENDBLOCK
BLOCK	DiaForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledShirt	0
ENDBLOCK
BLOCK	DiaForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	DiaForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSide Drape	0
ENDBLOCK
BLOCK	DiaForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSport	0
ENDBLOCK
BLOCK	DiaForJeweledSport Hood	0
ENDBLOCK
BLOCK	DiaForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSportHood	0
ENDBLOCK
BLOCK	DiaForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSportVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquare	0
ENDBLOCK
BLOCK	DiaForJeweledSquare Neck	0
ENDBLOCK
BLOCK	DiaForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquareCollar	0
ENDBLOCK
BLOCK	DiaForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledStand	0
ENDBLOCK
BLOCK	DiaForJeweledStand/Fall	0
ENDBLOCK
BLOCK	DiaForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledStandFall	0
ENDBLOCK
BLOCK	DiaForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledStandVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledStandard	0
ENDBLOCK
BLOCK	DiaForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledTab	0
ENDBLOCK
BLOCK	DiaForJeweledTabCollar	0
ENDBLOCK
BLOCK	DiaForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledTabVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	DiaForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledTurtleneck	0
ENDBLOCK
BLOCK	DiaForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee Clover	0
ENDBLOCK
BLOCK	DiaForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee Neck	0
ENDBLOCK
BLOCK	DiaForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	DiaForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee Star	0
ENDBLOCK
BLOCK	DiaForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee Wing	0
ENDBLOCK
BLOCK	DiaForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	DiaForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVee with Ties	0
ENDBLOCK
BLOCK	DiaForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeClover	0
ENDBLOCK
BLOCK	DiaForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	DiaForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeStar	0
ENDBLOCK
BLOCK	DiaForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledVeeWing	0
ENDBLOCK
BLOCK	DiaForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWing	0
ENDBLOCK
BLOCK	DiaForJeweledWing Tip	0
ENDBLOCK
BLOCK	DiaForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWingTip	0
ENDBLOCK
BLOCK	DiaForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWingVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTie	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	DiaForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	DiaForKeyhole	0
ENDBLOCK
BLOCK	DiaForOpenSquare	0
ENDBLOCK
BLOCK	DiaForOval	0
ENDBLOCK
BLOCK	DiaForPetal	0
ENDBLOCK
BLOCK	DiaForPleated	0
ENDBLOCK
BLOCK	DiaForPleatedCowl	0
ENDBLOCK
BLOCK	DiaForPlunge	0
ENDBLOCK
BLOCK	DiaForPointed	0
ENDBLOCK
BLOCK	DiaForPointedSweetheart	0
ENDBLOCK
BLOCK	DiaForPointedUpVee	0
ENDBLOCK
BLOCK	DiaForRound	0
ENDBLOCK
BLOCK	DiaForRoundedSquare	0
ENDBLOCK
BLOCK	DiaForSabrina	0
ENDBLOCK
BLOCK	DiaForSally	0
ENDBLOCK
BLOCK	DiaForScalloped	0
ENDBLOCK
BLOCK	DiaForScallopedNeck	0
ENDBLOCK
BLOCK	DiaForScoop	0
ENDBLOCK
BLOCK	DiaForShelley	0
ENDBLOCK
BLOCK	DiaForShirred	0
ENDBLOCK
BLOCK	DiaForSquare	0
ENDBLOCK
BLOCK	DiaForStar	0
ENDBLOCK
BLOCK	DiaForStepped	0
ENDBLOCK
BLOCK	DiaForStraight	0
ENDBLOCK
BLOCK	DiaForStraightVee	0
ENDBLOCK
BLOCK	DiaForSurplice	0
ENDBLOCK
BLOCK	DiaForSurpliceNeck	0
ENDBLOCK
BLOCK	DiaForSweetheart	0
ENDBLOCK
BLOCK	DiaForTaj	0
ENDBLOCK
BLOCK	DiaForTeardrop	0
ENDBLOCK
BLOCK	DiaForTriangle	0
ENDBLOCK
BLOCK	DiaForTunic	0
ENDBLOCK
BLOCK	DiaForVNeck	0
ENDBLOCK
BLOCK	DiaForVeeBoat	0
ENDBLOCK
BLOCK	DiaForVeeFront	0
ENDBLOCK
BLOCK	DiaForVictorian	0
ENDBLOCK
BLOCK	DiaGathered	0
ENDBLOCK
BLOCK	DiaGatheredJeweledVee	0
ENDBLOCK
BLOCK	DiaGatheredVNeck	0
ENDBLOCK
BLOCK	DiaHenley	0
ENDBLOCK
BLOCK	DiaHenleyCurvedVee	0
ENDBLOCK
BLOCK	DiaHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	DiaHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	DiaHenleyJewel	0
ENDBLOCK
BLOCK	DiaHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	DiaHenleyJewelVNeck	0
ENDBLOCK
BLOCK	DiaHenleyJeweledVee	0
ENDBLOCK
BLOCK	DiaHenleyScoop	0
ENDBLOCK
BLOCK	DiaHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	DiaHenleyScoopVNeck	0
ENDBLOCK
BLOCK	DiaHenleyVNeck	0
ENDBLOCK
BLOCK	DiaHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	DiaInset Cowl	0
ENDBLOCK
BLOCK	DiaInset CowlJeweledVee	0
ENDBLOCK
BLOCK	DiaInset CowlVNeck	0
ENDBLOCK
BLOCK	DiaInsetCowl	0
ENDBLOCK
BLOCK	DiaInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	DiaInsetCowlVNeck	0
ENDBLOCK
BLOCK	DiaInsetSailor	0
ENDBLOCK
BLOCK	DiaInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	DiaInsetSailorVNeck	0
ENDBLOCK
BLOCK	DiaItalian	0
ENDBLOCK
BLOCK	DiaItalianJeweledVee	0
ENDBLOCK
BLOCK	DiaItalianVNeck	0
ENDBLOCK
BLOCK	DiaJeweledVee	0
ENDBLOCK
BLOCK	DiaKnit Band	0
ENDBLOCK
BLOCK	DiaKnit BandJeweledVee	0
ENDBLOCK
BLOCK	DiaKnit BandVNeck	0
ENDBLOCK
BLOCK	DiaKnitBand	0
ENDBLOCK
BLOCK	DiaKnitBandJeweledVee	0
ENDBLOCK
BLOCK	DiaKnitBandVNeck	0
ENDBLOCK
BLOCK	DiaLoose Hood	0
ENDBLOCK
BLOCK	DiaLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaLoose HoodVNeck	0
ENDBLOCK
BLOCK	DiaLooseHood	0
ENDBLOCK
BLOCK	DiaLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaLooseHoodVNeck	0
ENDBLOCK
BLOCK	DiaMandarin	0
ENDBLOCK
BLOCK	DiaMandarinJeweledVee	0
ENDBLOCK
BLOCK	DiaMandarinVNeck	0
ENDBLOCK
BLOCK	DiaMock Turtleneck	0
ENDBLOCK
BLOCK	DiaMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaMockTurtleneck	0
ENDBLOCK
BLOCK	DiaMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaNehru	0
ENDBLOCK
BLOCK	DiaNehruJeweledVee	0
ENDBLOCK
BLOCK	DiaNehruVNeck	0
ENDBLOCK
BLOCK	DiaNo Collar	0
ENDBLOCK
BLOCK	DiaNo CollarJeweledVee	0
ENDBLOCK
BLOCK	DiaNo CollarVNeck	0
ENDBLOCK
BLOCK	DiaOffShoulderCollar	0
ENDBLOCK
BLOCK	DiaOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	DiaPeter Pan	0
ENDBLOCK
BLOCK	DiaPeter PanJeweledVee	0
ENDBLOCK
BLOCK	DiaPeter PanVNeck	0
ENDBLOCK
BLOCK	DiaPeterPan	0
ENDBLOCK
BLOCK	DiaPeterPanJeweledVee	0
ENDBLOCK
BLOCK	DiaPeterPanVNeck	0
ENDBLOCK
BLOCK	DiaPleated	0
ENDBLOCK
BLOCK	DiaPleatedJeweledVee	0
ENDBLOCK
BLOCK	DiaPleatedVNeck	0
ENDBLOCK
BLOCK	DiaRibbing	0
ENDBLOCK
BLOCK	DiaRibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaRibbingScoop	0
ENDBLOCK
BLOCK	DiaRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	DiaRibbingScoopVNeck	0
ENDBLOCK
BLOCK	DiaRibbingVNeck	0
ENDBLOCK
BLOCK	DiaRound	0
ENDBLOCK
BLOCK	DiaRoundJeweledVee	0
ENDBLOCK
BLOCK	DiaRoundVNeck	0
ENDBLOCK
BLOCK	DiaRuffle	0
ENDBLOCK
BLOCK	DiaRuffleJeweledVee	0
ENDBLOCK
BLOCK	DiaRuffleVNeck	0
ENDBLOCK
BLOCK	DiaSailor	0
ENDBLOCK
BLOCK	DiaSailor Inset	0
ENDBLOCK
BLOCK	DiaSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	DiaSailor InsetVNeck	0
ENDBLOCK
BLOCK	DiaSailorJeweledVee	0
ENDBLOCK
BLOCK	DiaSailorVNeck	0
ENDBLOCK
BLOCK	DiaScalloped	0
ENDBLOCK
BLOCK	DiaScallopedBand	0
ENDBLOCK
BLOCK	DiaScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	DiaScallopedBandVNeck	0
ENDBLOCK
BLOCK	DiaScallopedJeweledVee	0
ENDBLOCK
BLOCK	DiaScallopedVNeck	0
ENDBLOCK
BLOCK	DiaScoop Neck	0
ENDBLOCK
BLOCK	DiaScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaScoop NeckVNeck	0
ENDBLOCK
BLOCK	DiaScoopNeck	0
ENDBLOCK
BLOCK	DiaScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaScoopNeckVNeck	0
ENDBLOCK
BLOCK	DiaSewn On Stand	0
ENDBLOCK
BLOCK	DiaSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	DiaSewn On StandVNeck	0
ENDBLOCK
BLOCK	DiaShaped Hood	0
ENDBLOCK
BLOCK	DiaShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaShaped HoodVNeck	0
ENDBLOCK
BLOCK	DiaShirt	0
ENDBLOCK
BLOCK	DiaShirtJeweledVee	0
ENDBLOCK
BLOCK	DiaShirtVNeck	0
ENDBLOCK
BLOCK	DiaShoulder Ties	0
ENDBLOCK
BLOCK	DiaShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaShoulder TiesVNeck	0
ENDBLOCK
BLOCK	DiaSide Drape	0
ENDBLOCK
BLOCK	DiaSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	DiaSide DrapeVNeck	0
ENDBLOCK
BLOCK	DiaSport	0
ENDBLOCK
BLOCK	DiaSport Hood	0
ENDBLOCK
BLOCK	DiaSport HoodJeweledVee	0
ENDBLOCK
BLOCK	DiaSport HoodVNeck	0
ENDBLOCK
BLOCK	DiaSportHood	0
ENDBLOCK
BLOCK	DiaSportHoodJeweledVee	0
ENDBLOCK
BLOCK	DiaSportHoodVNeck	0
ENDBLOCK
BLOCK	DiaSportJeweledVee	0
ENDBLOCK
BLOCK	DiaSportVNeck	0
ENDBLOCK
BLOCK	DiaSquare	0
ENDBLOCK
BLOCK	DiaSquare Neck	0
ENDBLOCK
BLOCK	DiaSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaSquare NeckVNeck	0
ENDBLOCK
BLOCK	DiaSquareCollar	0
ENDBLOCK
BLOCK	DiaSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaSquareCollarVNeck	0
ENDBLOCK
BLOCK	DiaSquareJeweledVee	0
ENDBLOCK
BLOCK	DiaSquareNeck	0
ENDBLOCK
BLOCK	DiaSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaSquareNeckVNeck	0
ENDBLOCK
BLOCK	DiaSquareVNeck	0
ENDBLOCK
BLOCK	DiaStand	0
ENDBLOCK
BLOCK	DiaStand/Fall	0
ENDBLOCK
BLOCK	DiaStand/FallJeweledVee	0
ENDBLOCK
BLOCK	DiaStand/FallVNeck	0
ENDBLOCK
BLOCK	DiaStandFall	0
ENDBLOCK
BLOCK	DiaStandFallJeweledVee	0
ENDBLOCK
BLOCK	DiaStandFallVNeck	0
ENDBLOCK
BLOCK	DiaStandJeweledVee	0
ENDBLOCK
BLOCK	DiaStandVNeck	0
ENDBLOCK
BLOCK	DiaStandard	0
ENDBLOCK
BLOCK	DiaStandardJeweledVee	0
ENDBLOCK
BLOCK	DiaStandardVNeck	0
ENDBLOCK
BLOCK	DiaTab	0
ENDBLOCK
BLOCK	DiaTabCollar	0
ENDBLOCK
BLOCK	DiaTabCollarJeweledVee	0
ENDBLOCK
BLOCK	DiaTabCollarVNeck	0
ENDBLOCK
BLOCK	DiaTabJeweledVee	0
ENDBLOCK
BLOCK	DiaTabVNeck	0
ENDBLOCK
BLOCK	DiaTriangleDrape	0
ENDBLOCK
BLOCK	DiaTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	DiaTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	DiaTurtleneck	0
ENDBLOCK
BLOCK	DiaTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	DiaTurtleneckVNeck	0
ENDBLOCK
BLOCK	DiaVNeck	0
ENDBLOCK
BLOCK	DiaVee Clover	0
ENDBLOCK
BLOCK	DiaVee CloverJeweledVee	0
ENDBLOCK
BLOCK	DiaVee CloverVNeck	0
ENDBLOCK
BLOCK	DiaVee Neck	0
ENDBLOCK
BLOCK	DiaVee NeckJeweledVee	0
ENDBLOCK
BLOCK	DiaVee NeckVNeck	0
ENDBLOCK
BLOCK	DiaVee Ribbing	0
ENDBLOCK
BLOCK	DiaVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaVee RibbingVNeck	0
ENDBLOCK
BLOCK	DiaVee Star	0
ENDBLOCK
BLOCK	DiaVee StarJeweledVee	0
ENDBLOCK
BLOCK	DiaVee StarVNeck	0
ENDBLOCK
BLOCK	DiaVee Wing	0
ENDBLOCK
BLOCK	DiaVee WingJeweledVee	0
ENDBLOCK
BLOCK	DiaVee WingVNeck	0
ENDBLOCK
BLOCK	DiaVee with Jabot	0
ENDBLOCK
BLOCK	DiaVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	DiaVee with JabotVNeck	0
ENDBLOCK
BLOCK	DiaVee with Ties	0
ENDBLOCK
BLOCK	DiaVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	DiaVee with TiesVNeck	0
ENDBLOCK
BLOCK	DiaVeeClover	0
ENDBLOCK
BLOCK	DiaVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeCloverVNeck	0
ENDBLOCK
BLOCK	DiaVeeNeck	0
ENDBLOCK
BLOCK	DiaVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeNeckVNeck	0
ENDBLOCK
BLOCK	DiaVeeRibbing	0
ENDBLOCK
BLOCK	DiaVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeRibbingVNeck	0
ENDBLOCK
BLOCK	DiaVeeStar	0
ENDBLOCK
BLOCK	DiaVeeStarJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeStarVNeck	0
ENDBLOCK
BLOCK	DiaVeeWing	0
ENDBLOCK
BLOCK	DiaVeeWingJeweledVee	0
ENDBLOCK
BLOCK	DiaVeeWingVNeck	0
ENDBLOCK
BLOCK	DiaWing	0
ENDBLOCK
BLOCK	DiaWing Tip	0
ENDBLOCK
BLOCK	DiaWing TipJeweledVee	0
ENDBLOCK
BLOCK	DiaWing TipVNeck	0
ENDBLOCK
BLOCK	DiaWingJeweledVee	0
ENDBLOCK
BLOCK	DiaWingTip	0
ENDBLOCK
BLOCK	DiaWingTipJeweledVee	0
ENDBLOCK
BLOCK	DiaWingTipVNeck	0
ENDBLOCK
BLOCK	DiaWingVNeck	0
ENDBLOCK
BLOCK	DiaWrapped Convertible	0
ENDBLOCK
BLOCK	DiaWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	DiaWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	DiaWrapped Flat	0
ENDBLOCK
BLOCK	DiaWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	DiaWrapped FlatVNeck	0
ENDBLOCK
BLOCK	DiaWrapped Tie	0
ENDBLOCK
BLOCK	DiaWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	DiaWrapped TieVNeck	0
ENDBLOCK
BLOCK	DiaWrapped Vee	0
ENDBLOCK
BLOCK	DiaWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	DiaWrapped VeeVNeck	0
ENDBLOCK
BLOCK	DiaWrappedTie	0
ENDBLOCK
BLOCK	DiaWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	DiaWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	DiaWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	DiaWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	DiaWrappedTieVNeck	0
ENDBLOCK
BLOCK	Diagonal	0
ENDBLOCK
BLOCK	DiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	DiagonalEmpire	0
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
BLOCK	DoublePointed	0
ENDBLOCK
BLOCK	Draped	0
ENDBLOCK
BLOCK	DrapedJeweledVee	0
ENDBLOCK
BLOCK	DrapedVNeck	0
ENDBLOCK
BLOCK	Dress Shirt	0
ENDBLOCK
BLOCK	Dress ShirtJeweledVee	0
ENDBLOCK
BLOCK	Dress ShirtVNeck	0
ENDBLOCK
BLOCK	DressShirt	0
ENDBLOCK
BLOCK	DressShirtJeweledVee	0
ENDBLOCK
BLOCK	DressShirtVNeck	0
ENDBLOCK
BLOCK	FOpenAsian	0
ENDBLOCK
BLOCK	FOpenBand	0
ENDBLOCK
BLOCK	FOpenBell	0
ENDBLOCK
BLOCK	FOpenBoat	0
ENDBLOCK
BLOCK	FOpenBuilt Up	0
ENDBLOCK
BLOCK	FOpenCardigan	0
ENDBLOCK
BLOCK	FOpenCowl	0
ENDBLOCK
BLOCK	FOpenCrew	0
ENDBLOCK
BLOCK	FOpenCurved Shelley	0
ENDBLOCK
BLOCK	FOpenCurved Vee	0
ENDBLOCK
BLOCK	FOpenDiagonal	0
ENDBLOCK
BLOCK	FOpenDiagonalClosure Keyhole	0
ENDBLOCK
BLOCK	FOpenDiamond	0
ENDBLOCK
BLOCK	FOpenDouble Pointed	0
ENDBLOCK
BLOCK	FOpenDraped	0
ENDBLOCK
BLOCK	FOpenFunnel	0
ENDBLOCK
BLOCK	FOpenGathered	0
ENDBLOCK
BLOCK	FOpenHeart	0
ENDBLOCK
BLOCK	FOpenHorseshoe	0
ENDBLOCK
BLOCK	FOpenInverted Triangle	0
ENDBLOCK
BLOCK	FOpenJewel	0
ENDBLOCK
BLOCK	FOpenJeweled Vee	0
ENDBLOCK
BLOCK	FOpenKeyhole	0
ENDBLOCK
BLOCK	FOpenOpen Square	0
ENDBLOCK
BLOCK	FOpenOval	0
ENDBLOCK
BLOCK	FOpenPetal	0
ENDBLOCK
BLOCK	FOpenPleated	0
ENDBLOCK
BLOCK	FOpenPleated Cowl	0
ENDBLOCK
BLOCK	FOpenPlunge	0
ENDBLOCK
BLOCK	FOpenPointed	0
ENDBLOCK
BLOCK	FOpenPointed Sweetheart	0
ENDBLOCK
BLOCK	FOpenPointed Up Vee	0
ENDBLOCK
BLOCK	FOpenRound	0
ENDBLOCK
BLOCK	FOpenRounded Square	0
ENDBLOCK
BLOCK	FOpenSabrina	0
ENDBLOCK
BLOCK	FOpenSally	0
ENDBLOCK
BLOCK	FOpenScalloped	0
ENDBLOCK
BLOCK	FOpenScoop	0
ENDBLOCK
BLOCK	FOpenShelley	0
ENDBLOCK
BLOCK	FOpenShirred	0
ENDBLOCK
BLOCK	FOpenSquare	0
ENDBLOCK
BLOCK	FOpenStar	0
ENDBLOCK
BLOCK	FOpenStepped	0
ENDBLOCK
BLOCK	FOpenStraight	0
ENDBLOCK
BLOCK	FOpenStraight Vee	0
ENDBLOCK
BLOCK	FOpenSurplice	0
ENDBLOCK
BLOCK	FOpenSweetheart	0
ENDBLOCK
BLOCK	FOpenTaj	0
ENDBLOCK
BLOCK	FOpenTeardrop	0
ENDBLOCK
BLOCK	FOpenTriangle	0
ENDBLOCK
BLOCK	FOpenTriangleExtForBand	0
ENDBLOCK
BLOCK	FOpenTriangleExtForDarted	0
ENDBLOCK
BLOCK	FOpenTriangleExtForHood	0
ENDBLOCK
BLOCK	FOpenTriangleExtForShirt	0
ENDBLOCK
BLOCK	FOpenTunic	0
ENDBLOCK
BLOCK	FOpenVee Boat	0
ENDBLOCK
BLOCK	FOpenVee Front	0
ENDBLOCK
BLOCK	FOpenVictorian	0
ENDBLOCK
BLOCK	Fitted Hood	0
ENDBLOCK
BLOCK	Fitted HoodJeweledVee	0
ENDBLOCK
BLOCK	Fitted HoodVNeck	0
ENDBLOCK
BLOCK	FittedHood	0
ENDBLOCK
BLOCK	FittedHoodJeweledVee	0
ENDBLOCK
BLOCK	FittedHoodVNeck	0
ENDBLOCK
BLOCK	Flat	0
ENDBLOCK
BLOCK	Flat with Jabot	0
ENDBLOCK
BLOCK	Flat with JabotJeweledVee	0
ENDBLOCK
BLOCK	Flat with JabotVNeck	0
ENDBLOCK
BLOCK	Flat with Ties	0
ENDBLOCK
BLOCK	Flat with TiesJeweledVee	0
ENDBLOCK
BLOCK	Flat with TiesVNeck	0
ENDBLOCK
BLOCK	FlatCollarSeam	0
ENDBLOCK
BLOCK	FlatJeweledVee	0
ENDBLOCK
BLOCK	FlatVNeck	0
ENDBLOCK
BLOCK	Flounce	0
ENDBLOCK
BLOCK	FlounceJeweledVee	0
ENDBLOCK
BLOCK	FlounceVNeck	0
ENDBLOCK
BLOCK	For	0
ENDBLOCK
BLOCK	ForAsian	0
ENDBLOCK
BLOCK	ForBand	0
ENDBLOCK
BLOCK	ForBell	0
ENDBLOCK
BLOCK	ForBoat	0
ENDBLOCK
BLOCK	ForBuiltUp	0
ENDBLOCK
BLOCK	ForCardigan	0
ENDBLOCK
BLOCK	ForCowl	0
ENDBLOCK
BLOCK	ForCrew	0
ENDBLOCK
BLOCK	ForCurvedShelley	0
ENDBLOCK
BLOCK	ForCurvedVee	0
ENDBLOCK
BLOCK	ForDiagonal	0
ENDBLOCK
BLOCK	ForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ForDiamond	0
ENDBLOCK
BLOCK	ForDoublePointed	0
ENDBLOCK
BLOCK	ForDraped	0
ENDBLOCK
BLOCK	ForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	ForFunnel	0
ENDBLOCK
BLOCK	ForGathered	0
ENDBLOCK
BLOCK	ForHeart	0
ENDBLOCK
BLOCK	ForHorseshoe	0
ENDBLOCK
BLOCK	ForInvertedTriangle	0
ENDBLOCK
BLOCK	ForJewel	0
ENDBLOCK
BLOCK	ForJeweled	0
ENDBLOCK
BLOCK	ForJeweledBack Tie	0
ENDBLOCK
BLOCK	ForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	ForJeweledBallet	0
ENDBLOCK
BLOCK	ForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	ForJeweledBand	0
ENDBLOCK
BLOCK	ForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBandVNeck	0
ENDBLOCK
BLOCK	ForJeweledBertha	0
ENDBLOCK
BLOCK	ForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	ForJeweledBinding	0
ENDBLOCK
BLOCK	ForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	ForJeweledBoat Neck	0
ENDBLOCK
BLOCK	ForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledBoatNeck	0
ENDBLOCK
BLOCK	ForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledBow Tie	0
ENDBLOCK
BLOCK	ForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	ForJeweledBowTie	0
ENDBLOCK
BLOCK	ForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	ForJeweledCapelet	0
ENDBLOCK
BLOCK	ForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	ForJeweledConvertible	0
ENDBLOCK
BLOCK	ForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	ForJeweledCowl	0
ENDBLOCK
BLOCK	ForJeweledCowlCollar	0
ENDBLOCK
BLOCK	ForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	ForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	ForJeweledCrossover	0
ENDBLOCK
BLOCK	ForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	ForJeweledCut On Band	0
ENDBLOCK
BLOCK	ForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	ForJeweledCut On Stand	0
ENDBLOCK
BLOCK	ForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	ForJeweledCutOnBand	0
ENDBLOCK
BLOCK	ForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	ForJeweledDarted	0
ENDBLOCK
BLOCK	ForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	ForJeweledDraped	0
ENDBLOCK
BLOCK	ForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	ForJeweledDress Shirt	0
ENDBLOCK
BLOCK	ForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	ForJeweledDressShirt	0
ENDBLOCK
BLOCK	ForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	ForJeweledFitted Hood	0
ENDBLOCK
BLOCK	ForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledFittedHood	0
ENDBLOCK
BLOCK	ForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledFlat	0
ENDBLOCK
BLOCK	ForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	ForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	ForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	ForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	ForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	ForJeweledFlounce	0
ENDBLOCK
BLOCK	ForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	ForJeweledFor	0
ENDBLOCK
BLOCK	ForJeweledForAsian	0
ENDBLOCK
BLOCK	ForJeweledForBand	0
ENDBLOCK
BLOCK	ForJeweledForBell	0
ENDBLOCK
BLOCK	ForJeweledForBoat	0
ENDBLOCK
BLOCK	ForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	ForJeweledForCardigan	0
ENDBLOCK
BLOCK	ForJeweledForCowl	0
ENDBLOCK
BLOCK	ForJeweledForCrew	0
ENDBLOCK
BLOCK	ForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	ForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	ForJeweledForDiagonal	0
ENDBLOCK
BLOCK	ForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ForJeweledForDiamond	0
ENDBLOCK
BLOCK	ForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	ForJeweledForDraped	0
ENDBLOCK
BLOCK	ForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	ForJeweledForFunnel	0
ENDBLOCK
BLOCK	ForJeweledForGathered	0
ENDBLOCK
BLOCK	ForJeweledForHeart	0
ENDBLOCK
BLOCK	ForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	ForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	ForJeweledForJewel	0
ENDBLOCK
BLOCK	ForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledForKeyhole	0
ENDBLOCK
BLOCK	ForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	ForJeweledForOval	0
ENDBLOCK
BLOCK	ForJeweledForPetal	0
ENDBLOCK
BLOCK	ForJeweledForPleated	0
ENDBLOCK
BLOCK	ForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	ForJeweledForPlunge	0
ENDBLOCK
BLOCK	ForJeweledForPointed	0
ENDBLOCK
BLOCK	ForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	ForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	ForJeweledForRound	0
ENDBLOCK
BLOCK	ForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	ForJeweledForSabrina	0
ENDBLOCK
BLOCK	ForJeweledForSally	0
ENDBLOCK
BLOCK	ForJeweledForScalloped	0
ENDBLOCK
BLOCK	ForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	ForJeweledForScoop	0
ENDBLOCK
BLOCK	ForJeweledForShelley	0
ENDBLOCK
BLOCK	ForJeweledForShirred	0
ENDBLOCK
BLOCK	ForJeweledForSquare	0
ENDBLOCK
BLOCK	ForJeweledForStar	0
ENDBLOCK
BLOCK	ForJeweledForStepped	0
ENDBLOCK
BLOCK	ForJeweledForStraight	0
ENDBLOCK
BLOCK	ForJeweledForStraightVee	0
ENDBLOCK
BLOCK	ForJeweledForSurplice	0
ENDBLOCK
BLOCK	ForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	ForJeweledForSweetheart	0
ENDBLOCK
BLOCK	ForJeweledForTaj	0
ENDBLOCK
BLOCK	ForJeweledForTeardrop	0
ENDBLOCK
BLOCK	ForJeweledForTriangle	0
ENDBLOCK
BLOCK	ForJeweledForTunic	0
ENDBLOCK
BLOCK	ForJeweledForVNeck	0
ENDBLOCK
BLOCK	ForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	ForJeweledForVeeFront	0
ENDBLOCK
BLOCK	ForJeweledForVictorian	0
ENDBLOCK
BLOCK	ForJeweledGathered	0
ENDBLOCK
BLOCK	ForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	ForJeweledHenley	0
ENDBLOCK
BLOCK	ForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	ForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	ForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	ForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	ForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	ForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	ForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledInset Cowl	0
ENDBLOCK
BLOCK	ForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	ForJeweledInsetCowl	0
ENDBLOCK
BLOCK	ForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	ForJeweledInsetSailor	0
ENDBLOCK
BLOCK	ForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	ForJeweledItalian	0
ENDBLOCK
BLOCK	ForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	ForJeweledJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledKnit Band	0
ENDBLOCK
BLOCK	ForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	ForJeweledKnitBand	0
ENDBLOCK
BLOCK	ForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	ForJeweledLoose Hood	0
ENDBLOCK
BLOCK	ForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledLooseHood	0
ENDBLOCK
BLOCK	ForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledMandarin	0
ENDBLOCK
BLOCK	ForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	ForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	ForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	ForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	ForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	ForJeweledNehru	0
ENDBLOCK
BLOCK	ForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	ForJeweledNo Collar	0
ENDBLOCK
BLOCK	ForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	ForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	ForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	ForJeweledPeter Pan	0
ENDBLOCK
BLOCK	ForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	ForJeweledPeterPan	0
ENDBLOCK
BLOCK	ForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	ForJeweledPleated	0
ENDBLOCK
BLOCK	ForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	ForJeweledRibbing	0
ENDBLOCK
BLOCK	ForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	ForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	ForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	ForJeweledRound	0
ENDBLOCK
BLOCK	ForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	ForJeweledRuffle	0
ENDBLOCK
BLOCK	ForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	ForJeweledSailor	0
ENDBLOCK
BLOCK	ForJeweledSailor Inset	0
ENDBLOCK
BLOCK	ForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	ForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	ForJeweledScalloped	0
ENDBLOCK
BLOCK	ForJeweledScallopedBand	0
ENDBLOCK
BLOCK	ForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	ForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	ForJeweledScoop Neck	0
ENDBLOCK
BLOCK	ForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledScoopNeck	0
ENDBLOCK
BLOCK	ForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	ForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	ForJeweledShaped Hood	0
ENDBLOCK
BLOCK	ForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledShirt	0
ENDBLOCK
BLOCK	ForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	ForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	ForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	ForJeweledSide Drape	0
ENDBLOCK
BLOCK	ForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	ForJeweledSport	0
ENDBLOCK
BLOCK	ForJeweledSport Hood	0
ENDBLOCK
BLOCK	ForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledSportHood	0
ENDBLOCK
BLOCK	ForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	ForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSportVNeck	0
ENDBLOCK
BLOCK	ForJeweledSquare	0
ENDBLOCK
BLOCK	ForJeweledSquare Neck	0
ENDBLOCK
BLOCK	ForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledSquareCollar	0
ENDBLOCK
BLOCK	ForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	ForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSquareNeck	0
ENDBLOCK
BLOCK	ForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	ForJeweledStand	0
ENDBLOCK
BLOCK	ForJeweledStand/Fall	0
ENDBLOCK
BLOCK	ForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	ForJeweledStandFall	0
ENDBLOCK
BLOCK	ForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	ForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledStandVNeck	0
ENDBLOCK
BLOCK	ForJeweledStandard	0
ENDBLOCK
BLOCK	ForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	ForJeweledTab	0
ENDBLOCK
BLOCK	ForJeweledTabCollar	0
ENDBLOCK
BLOCK	ForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	ForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledTabVNeck	0
ENDBLOCK
BLOCK	ForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	ForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	ForJeweledTurtleneck	0
ENDBLOCK
BLOCK	ForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	ForJeweledVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee Clover	0
ENDBLOCK
BLOCK	ForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee Neck	0
ENDBLOCK
BLOCK	ForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	ForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee Star	0
ENDBLOCK
BLOCK	ForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee Wing	0
ENDBLOCK
BLOCK	ForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	ForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	ForJeweledVee with Ties	0
ENDBLOCK
BLOCK	ForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeClover	0
ENDBLOCK
BLOCK	ForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	ForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeStar	0
ENDBLOCK
BLOCK	ForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	ForJeweledVeeWing	0
ENDBLOCK
BLOCK	ForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	ForJeweledWing	0
ENDBLOCK
BLOCK	ForJeweledWing Tip	0
ENDBLOCK
BLOCK	ForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	ForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWingTip	0
ENDBLOCK
BLOCK	ForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	ForJeweledWingVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	ForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	ForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	ForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	ForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrappedTie	0
ENDBLOCK
BLOCK	ForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	ForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	ForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	ForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	ForKeyhole	0
ENDBLOCK
BLOCK	ForOpenSquare	0
ENDBLOCK
BLOCK	ForOval	0
ENDBLOCK
BLOCK	ForPetal	0
ENDBLOCK
BLOCK	ForPleated	0
ENDBLOCK
BLOCK	ForPleatedCowl	0
ENDBLOCK
BLOCK	ForPlunge	0
ENDBLOCK
BLOCK	ForPointed	0
ENDBLOCK
BLOCK	ForPointedSweetheart	0
ENDBLOCK
BLOCK	ForPointedUpVee	0
ENDBLOCK
BLOCK	ForRound	0
ENDBLOCK
BLOCK	ForRoundedSquare	0
ENDBLOCK
BLOCK	ForSabrina	0
ENDBLOCK
BLOCK	ForSally	0
ENDBLOCK
BLOCK	ForScalloped	0
ENDBLOCK
BLOCK	ForScallopedNeck	0
ENDBLOCK
BLOCK	ForScoop	0
ENDBLOCK
BLOCK	ForShelley	0
ENDBLOCK
BLOCK	ForShirred	0
ENDBLOCK
BLOCK	ForSquare	0
ENDBLOCK
BLOCK	ForStar	0
ENDBLOCK
BLOCK	ForStepped	0
ENDBLOCK
BLOCK	ForStraight	0
ENDBLOCK
BLOCK	ForStraightVee	0
ENDBLOCK
BLOCK	ForSurplice	0
ENDBLOCK
BLOCK	ForSurpliceNeck	0
ENDBLOCK
BLOCK	ForSweetheart	0
ENDBLOCK
BLOCK	ForTaj	0
ENDBLOCK
BLOCK	ForTeardrop	0
ENDBLOCK
BLOCK	ForTriangle	0
ENDBLOCK
BLOCK	ForTunic	0
ENDBLOCK
BLOCK	ForVNeck	0
ENDBLOCK
BLOCK	ForVeeBoat	0
ENDBLOCK
BLOCK	ForVeeFront	0
ENDBLOCK
BLOCK	ForVictorian	0
ENDBLOCK
BLOCK	Funnel	0
ENDBLOCK
BLOCK	Gathered	0
ENDBLOCK
BLOCK	GatheredJeweledVee	0
ENDBLOCK
BLOCK	GatheredVNeck	0
ENDBLOCK
BLOCK	Heart	0
ENDBLOCK
BLOCK	Henley	0
ENDBLOCK
BLOCK	HenleyCurvedVee	0
ENDBLOCK
BLOCK	HenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	HenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	HenleyJewel	0
ENDBLOCK
BLOCK	HenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	HenleyJewelVNeck	0
ENDBLOCK
BLOCK	HenleyJeweledVee	0
ENDBLOCK
BLOCK	HenleyScoop	0
ENDBLOCK
BLOCK	HenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	HenleyScoopVNeck	0
ENDBLOCK
BLOCK	HenleyVNeck	0
ENDBLOCK
BLOCK	HenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	HenleyVNeckVNeck	0
ENDBLOCK
BLOCK	Hid	0
ENDBLOCK
BLOCK	HidBack Tie	0
ENDBLOCK
BLOCK	HidBack TieJeweledVee	0
ENDBLOCK
BLOCK	HidBack TieVNeck	0
ENDBLOCK
BLOCK	HidBallet	0
ENDBLOCK
BLOCK	HidBalletJeweledVee	0
ENDBLOCK
BLOCK	HidBalletVNeck	0
ENDBLOCK
BLOCK	HidBand	0
ENDBLOCK
BLOCK	HidBandJeweledVee	0
ENDBLOCK
BLOCK	HidBandVNeck	0
ENDBLOCK
BLOCK	HidBertha	0
ENDBLOCK
BLOCK	HidBerthaJeweledVee	0
ENDBLOCK
BLOCK	HidBerthaVNeck	0
ENDBLOCK
BLOCK	HidBinding	0
ENDBLOCK
BLOCK	HidBindingJeweledVee	0
ENDBLOCK
BLOCK	HidBindingVNeck	0
ENDBLOCK
BLOCK	HidBoat Neck	0
ENDBLOCK
BLOCK	HidBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	HidBoat NeckVNeck	0
ENDBLOCK
BLOCK	HidBoatNeck	0
ENDBLOCK
BLOCK	HidBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	HidBoatNeckVNeck	0
ENDBLOCK
BLOCK	HidBow Tie	0
ENDBLOCK
BLOCK	HidBow TieJeweledVee	0
ENDBLOCK
BLOCK	HidBow TieVNeck	0
ENDBLOCK
BLOCK	HidBowTie	0
ENDBLOCK
BLOCK	HidBowTieJeweledVee	0
ENDBLOCK
BLOCK	HidBowTieVNeck	0
ENDBLOCK
BLOCK	HidCapelet	0
ENDBLOCK
BLOCK	HidCapeletJeweledVee	0
ENDBLOCK
BLOCK	HidCapeletVNeck	0
ENDBLOCK
BLOCK	HidConvertible	0
ENDBLOCK
BLOCK	HidConvertibleJeweledVee	0
ENDBLOCK
BLOCK	HidConvertibleVNeck	0
ENDBLOCK
BLOCK	HidCowl	0
ENDBLOCK
BLOCK	HidCowlCollar	0
ENDBLOCK
BLOCK	HidCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	HidCowlCollarVNeck	0
ENDBLOCK
BLOCK	HidCowlJeweledVee	0
ENDBLOCK
BLOCK	HidCowlVNeck	0
ENDBLOCK
BLOCK	HidCrossover	0
ENDBLOCK
BLOCK	HidCrossoverJeweledVee	0
ENDBLOCK
BLOCK	HidCrossoverVNeck	0
ENDBLOCK
BLOCK	HidCut On Band	0
ENDBLOCK
BLOCK	HidCut On BandJeweledVee	0
ENDBLOCK
BLOCK	HidCut On BandVNeck	0
ENDBLOCK
BLOCK	HidCut On Stand	0
ENDBLOCK
BLOCK	HidCut On StandJeweledVee	0
ENDBLOCK
BLOCK	HidCut On StandVNeck	0
ENDBLOCK
BLOCK	HidCutOnBand	0
ENDBLOCK
BLOCK	HidCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	HidCutOnBandVNeck	0
ENDBLOCK
BLOCK	HidDarted	0
ENDBLOCK
BLOCK	HidDartedJeweledVee	0
ENDBLOCK
BLOCK	HidDartedVNeck	0
ENDBLOCK
BLOCK	HidDraped	0
ENDBLOCK
BLOCK	HidDrapedJeweledVee	0
ENDBLOCK
BLOCK	HidDrapedVNeck	0
ENDBLOCK
BLOCK	HidDress Shirt	0
ENDBLOCK
BLOCK	HidDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	HidDress ShirtVNeck	0
ENDBLOCK
BLOCK	HidDressShirt	0
ENDBLOCK
BLOCK	HidDressShirtJeweledVee	0
ENDBLOCK
BLOCK	HidDressShirtVNeck	0
ENDBLOCK
BLOCK	HidFitted Hood	0
ENDBLOCK
BLOCK	HidFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	HidFitted HoodVNeck	0
ENDBLOCK
BLOCK	HidFittedHood	0
ENDBLOCK
BLOCK	HidFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	HidFittedHoodVNeck	0
ENDBLOCK
BLOCK	HidFlat	0
ENDBLOCK
BLOCK	HidFlat with Jabot	0
ENDBLOCK
BLOCK	HidFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	HidFlat with JabotVNeck	0
ENDBLOCK
BLOCK	HidFlat with Ties	0
ENDBLOCK
BLOCK	HidFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	HidFlat with TiesVNeck	0
ENDBLOCK
BLOCK	HidFlatJeweledVee	0
ENDBLOCK
BLOCK	HidFlatVNeck	0
ENDBLOCK
BLOCK	HidFlounce	0
ENDBLOCK
BLOCK	HidFlounceJeweledVee	0
ENDBLOCK
BLOCK	HidFlounceVNeck	0
ENDBLOCK
BLOCK	HidFor	0
ENDBLOCK
BLOCK	HidForAsian	0
ENDBLOCK
BLOCK	HidForBand	0
ENDBLOCK
BLOCK	HidForBell	0
ENDBLOCK
BLOCK	HidForBoat	0
ENDBLOCK
BLOCK	HidForBuiltUp	0
ENDBLOCK
BLOCK	HidForCardigan	0
ENDBLOCK
BLOCK	HidForCowl	0
ENDBLOCK
BLOCK	HidForCrew	0
ENDBLOCK
BLOCK	HidForCurvedShelley	0
ENDBLOCK
BLOCK	HidForCurvedVee	0
ENDBLOCK
BLOCK	HidForDiagonal	0
ENDBLOCK
BLOCK	HidForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	HidForDiamond	0
ENDBLOCK
BLOCK	HidForDoublePointed	0
ENDBLOCK
BLOCK	HidForDraped	0
ENDBLOCK
BLOCK	HidForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	HidForFunnel	0
ENDBLOCK
BLOCK	HidForGathered	0
ENDBLOCK
BLOCK	HidForHeart	0
ENDBLOCK
BLOCK	HidForHorseshoe	0
ENDBLOCK
BLOCK	HidForInvertedTriangle	0
ENDBLOCK
BLOCK	HidForJewel	0
ENDBLOCK
BLOCK	HidForJeweled	0
ENDBLOCK
BLOCK	HidForJeweledBack Tie	0
ENDBLOCK
BLOCK	HidForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBallet	0
ENDBLOCK
BLOCK	HidForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBand	0
ENDBLOCK
BLOCK	HidForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBertha	0
ENDBLOCK
BLOCK	HidForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBinding	0
ENDBLOCK
BLOCK	HidForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBoat Neck	0
ENDBLOCK
BLOCK	HidForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBoatNeck	0
ENDBLOCK
BLOCK	HidForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBow Tie	0
ENDBLOCK
BLOCK	HidForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	HidForJeweledBowTie	0
ENDBLOCK
BLOCK	HidForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCapelet	0
ENDBLOCK
BLOCK	HidForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	HidForJeweledConvertible	0
ENDBLOCK
BLOCK	HidForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCowl	0
ENDBLOCK
BLOCK	HidForJeweledCowlCollar	0
ENDBLOCK
BLOCK	HidForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCrossover	0
ENDBLOCK
BLOCK	HidForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCut On Band	0
ENDBLOCK
BLOCK	HidForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCut On Stand	0
ENDBLOCK
BLOCK	HidForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledCutOnBand	0
ENDBLOCK
BLOCK	HidForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledDarted	0
ENDBLOCK
BLOCK	HidForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledDraped	0
ENDBLOCK
BLOCK	HidForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledDress Shirt	0
ENDBLOCK
BLOCK	HidForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	HidForJeweledDressShirt	0
ENDBLOCK
BLOCK	HidForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFitted Hood	0
ENDBLOCK
BLOCK	HidForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFittedHood	0
ENDBLOCK
BLOCK	HidForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFlat	0
ENDBLOCK
BLOCK	HidForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	HidForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	HidForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFlounce	0
ENDBLOCK
BLOCK	HidForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	HidForJeweledFor	0
ENDBLOCK
BLOCK	HidForJeweledForAsian	0
ENDBLOCK
BLOCK	HidForJeweledForBand	0
ENDBLOCK
BLOCK	HidForJeweledForBell	0
ENDBLOCK
BLOCK	HidForJeweledForBoat	0
ENDBLOCK
BLOCK	HidForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	HidForJeweledForCardigan	0
ENDBLOCK
BLOCK	HidForJeweledForCowl	0
ENDBLOCK
BLOCK	HidForJeweledForCrew	0
ENDBLOCK
BLOCK	HidForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	HidForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	HidForJeweledForDiagonal	0
ENDBLOCK
BLOCK	HidForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	HidForJeweledForDiamond	0
ENDBLOCK
BLOCK	HidForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	HidForJeweledForDraped	0
ENDBLOCK
BLOCK	HidForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	HidForJeweledForFunnel	0
ENDBLOCK
BLOCK	HidForJeweledForGathered	0
ENDBLOCK
BLOCK	HidForJeweledForHeart	0
ENDBLOCK
BLOCK	HidForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	HidForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	HidForJeweledForJewel	0
ENDBLOCK
BLOCK	HidForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledForKeyhole	0
ENDBLOCK
BLOCK	HidForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	HidForJeweledForOval	0
ENDBLOCK
BLOCK	HidForJeweledForPetal	0
ENDBLOCK
BLOCK	HidForJeweledForPleated	0
ENDBLOCK
BLOCK	HidForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	HidForJeweledForPlunge	0
ENDBLOCK
BLOCK	HidForJeweledForPointed	0
ENDBLOCK
BLOCK	HidForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	HidForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	HidForJeweledForRound	0
ENDBLOCK
BLOCK	HidForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	HidForJeweledForSabrina	0
ENDBLOCK
BLOCK	HidForJeweledForSally	0
ENDBLOCK
BLOCK	HidForJeweledForScalloped	0
ENDBLOCK
BLOCK	HidForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	HidForJeweledForScoop	0
ENDBLOCK
BLOCK	HidForJeweledForShelley	0
ENDBLOCK
BLOCK	HidForJeweledForShirred	0
ENDBLOCK
BLOCK	HidForJeweledForSquare	0
ENDBLOCK
BLOCK	HidForJeweledForStar	0
ENDBLOCK
BLOCK	HidForJeweledForStepped	0
ENDBLOCK
BLOCK	HidForJeweledForStraight	0
ENDBLOCK
BLOCK	HidForJeweledForStraightVee	0
ENDBLOCK
BLOCK	HidForJeweledForSurplice	0
ENDBLOCK
BLOCK	HidForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	HidForJeweledForSweetheart	0
ENDBLOCK
BLOCK	HidForJeweledForTaj	0
ENDBLOCK
BLOCK	HidForJeweledForTeardrop	0
ENDBLOCK
BLOCK	HidForJeweledForTriangle	0
ENDBLOCK
BLOCK	HidForJeweledForTunic	0
ENDBLOCK
BLOCK	HidForJeweledForVNeck	0
ENDBLOCK
BLOCK	HidForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	HidForJeweledForVeeFront	0
ENDBLOCK
BLOCK	HidForJeweledForVictorian	0
ENDBLOCK
BLOCK	HidForJeweledGathered	0
ENDBLOCK
BLOCK	HidForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	HidForJeweledHenley	0
ENDBLOCK
BLOCK	HidForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	HidForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	HidForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	HidForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	HidForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	HidForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	HidForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledInset Cowl	0
ENDBLOCK
BLOCK	HidForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledInsetCowl	0
ENDBLOCK
BLOCK	HidForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	HidForJeweledInsetSailor	0
ENDBLOCK
BLOCK	HidForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	HidForJeweledItalian	0
ENDBLOCK
BLOCK	HidForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	HidForJeweledJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledKnit Band	0
ENDBLOCK
BLOCK	HidForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledKnitBand	0
ENDBLOCK
BLOCK	HidForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledLoose Hood	0
ENDBLOCK
BLOCK	HidForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledLooseHood	0
ENDBLOCK
BLOCK	HidForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledMandarin	0
ENDBLOCK
BLOCK	HidForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	HidForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	HidForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	HidForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledNehru	0
ENDBLOCK
BLOCK	HidForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	HidForJeweledNo Collar	0
ENDBLOCK
BLOCK	HidForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	HidForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledPeter Pan	0
ENDBLOCK
BLOCK	HidForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	HidForJeweledPeterPan	0
ENDBLOCK
BLOCK	HidForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	HidForJeweledPleated	0
ENDBLOCK
BLOCK	HidForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRibbing	0
ENDBLOCK
BLOCK	HidForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	HidForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRound	0
ENDBLOCK
BLOCK	HidForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	HidForJeweledRuffle	0
ENDBLOCK
BLOCK	HidForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSailor	0
ENDBLOCK
BLOCK	HidForJeweledSailor Inset	0
ENDBLOCK
BLOCK	HidForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	HidForJeweledScalloped	0
ENDBLOCK
BLOCK	HidForJeweledScallopedBand	0
ENDBLOCK
BLOCK	HidForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	HidForJeweledScoop Neck	0
ENDBLOCK
BLOCK	HidForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledScoopNeck	0
ENDBLOCK
BLOCK	HidForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	HidForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledShaped Hood	0
ENDBLOCK
BLOCK	HidForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledShirt	0
ENDBLOCK
BLOCK	HidForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	HidForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	HidForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSide Drape	0
ENDBLOCK
BLOCK	HidForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSport	0
ENDBLOCK
BLOCK	HidForJeweledSport Hood	0
ENDBLOCK
BLOCK	HidForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSportHood	0
ENDBLOCK
BLOCK	HidForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSportVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquare	0
ENDBLOCK
BLOCK	HidForJeweledSquare Neck	0
ENDBLOCK
BLOCK	HidForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquareCollar	0
ENDBLOCK
BLOCK	HidForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSquareNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	HidForJeweledStand	0
ENDBLOCK
BLOCK	HidForJeweledStand/Fall	0
ENDBLOCK
BLOCK	HidForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	HidForJeweledStandFall	0
ENDBLOCK
BLOCK	HidForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	HidForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledStandVNeck	0
ENDBLOCK
BLOCK	HidForJeweledStandard	0
ENDBLOCK
BLOCK	HidForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	HidForJeweledTab	0
ENDBLOCK
BLOCK	HidForJeweledTabCollar	0
ENDBLOCK
BLOCK	HidForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledTabVNeck	0
ENDBLOCK
BLOCK	HidForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	HidForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	HidForJeweledTurtleneck	0
ENDBLOCK
BLOCK	HidForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee Clover	0
ENDBLOCK
BLOCK	HidForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee Neck	0
ENDBLOCK
BLOCK	HidForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	HidForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee Star	0
ENDBLOCK
BLOCK	HidForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee Wing	0
ENDBLOCK
BLOCK	HidForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	HidForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVee with Ties	0
ENDBLOCK
BLOCK	HidForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeClover	0
ENDBLOCK
BLOCK	HidForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	HidForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeStar	0
ENDBLOCK
BLOCK	HidForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	HidForJeweledVeeWing	0
ENDBLOCK
BLOCK	HidForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWing	0
ENDBLOCK
BLOCK	HidForJeweledWing Tip	0
ENDBLOCK
BLOCK	HidForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWingTip	0
ENDBLOCK
BLOCK	HidForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWingVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	HidForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	HidForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	HidForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	HidForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTie	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	HidForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	HidForKeyhole	0
ENDBLOCK
BLOCK	HidForOpenSquare	0
ENDBLOCK
BLOCK	HidForOval	0
ENDBLOCK
BLOCK	HidForPetal	0
ENDBLOCK
BLOCK	HidForPleated	0
ENDBLOCK
BLOCK	HidForPleatedCowl	0
ENDBLOCK
BLOCK	HidForPlunge	0
ENDBLOCK
BLOCK	HidForPointed	0
ENDBLOCK
BLOCK	HidForPointedSweetheart	0
ENDBLOCK
BLOCK	HidForPointedUpVee	0
ENDBLOCK
BLOCK	HidForRound	0
ENDBLOCK
BLOCK	HidForRoundedSquare	0
ENDBLOCK
BLOCK	HidForSabrina	0
ENDBLOCK
BLOCK	HidForSally	0
ENDBLOCK
BLOCK	HidForScalloped	0
ENDBLOCK
BLOCK	HidForScallopedNeck	0
ENDBLOCK
BLOCK	HidForScoop	0
ENDBLOCK
BLOCK	HidForShelley	0
ENDBLOCK
BLOCK	HidForShirred	0
ENDBLOCK
BLOCK	HidForSquare	0
ENDBLOCK
BLOCK	HidForStar	0
ENDBLOCK
BLOCK	HidForStepped	0
ENDBLOCK
BLOCK	HidForStraight	0
ENDBLOCK
BLOCK	HidForStraightVee	0
ENDBLOCK
BLOCK	HidForSurplice	0
ENDBLOCK
BLOCK	HidForSurpliceNeck	0
ENDBLOCK
BLOCK	HidForSweetheart	0
ENDBLOCK
BLOCK	HidForTaj	0
ENDBLOCK
BLOCK	HidForTeardrop	0
ENDBLOCK
BLOCK	HidForTriangle	0
ENDBLOCK
BLOCK	HidForTunic	0
ENDBLOCK
BLOCK	HidForVNeck	0
ENDBLOCK
BLOCK	HidForVeeBoat	0
ENDBLOCK
BLOCK	HidForVeeFront	0
ENDBLOCK
BLOCK	HidForVictorian	0
ENDBLOCK
BLOCK	HidGathered	0
ENDBLOCK
BLOCK	HidGatheredJeweledVee	0
ENDBLOCK
BLOCK	HidGatheredVNeck	0
ENDBLOCK
BLOCK	HidHenley	0
ENDBLOCK
BLOCK	HidHenleyCurvedVee	0
ENDBLOCK
BLOCK	HidHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	HidHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	HidHenleyJewel	0
ENDBLOCK
BLOCK	HidHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	HidHenleyJewelVNeck	0
ENDBLOCK
BLOCK	HidHenleyJeweledVee	0
ENDBLOCK
BLOCK	HidHenleyScoop	0
ENDBLOCK
BLOCK	HidHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	HidHenleyScoopVNeck	0
ENDBLOCK
BLOCK	HidHenleyVNeck	0
ENDBLOCK
BLOCK	HidHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	HidHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	HidInset Cowl	0
ENDBLOCK
BLOCK	HidInset CowlJeweledVee	0
ENDBLOCK
BLOCK	HidInset CowlVNeck	0
ENDBLOCK
BLOCK	HidInsetCowl	0
ENDBLOCK
BLOCK	HidInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	HidInsetCowlVNeck	0
ENDBLOCK
BLOCK	HidInsetSailor	0
ENDBLOCK
BLOCK	HidInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	HidInsetSailorVNeck	0
ENDBLOCK
BLOCK	HidItalian	0
ENDBLOCK
BLOCK	HidItalianJeweledVee	0
ENDBLOCK
BLOCK	HidItalianVNeck	0
ENDBLOCK
BLOCK	HidJeweledVee	0
ENDBLOCK
BLOCK	HidKnit Band	0
ENDBLOCK
BLOCK	HidKnit BandJeweledVee	0
ENDBLOCK
BLOCK	HidKnit BandVNeck	0
ENDBLOCK
BLOCK	HidKnitBand	0
ENDBLOCK
BLOCK	HidKnitBandJeweledVee	0
ENDBLOCK
BLOCK	HidKnitBandVNeck	0
ENDBLOCK
BLOCK	HidLoose Hood	0
ENDBLOCK
BLOCK	HidLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	HidLoose HoodVNeck	0
ENDBLOCK
BLOCK	HidLooseHood	0
ENDBLOCK
BLOCK	HidLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	HidLooseHoodVNeck	0
ENDBLOCK
BLOCK	HidMandarin	0
ENDBLOCK
BLOCK	HidMandarinJeweledVee	0
ENDBLOCK
BLOCK	HidMandarinVNeck	0
ENDBLOCK
BLOCK	HidMock Turtleneck	0
ENDBLOCK
BLOCK	HidMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	HidMockTurtleneck	0
ENDBLOCK
BLOCK	HidMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	HidNehru	0
ENDBLOCK
BLOCK	HidNehruJeweledVee	0
ENDBLOCK
BLOCK	HidNehruVNeck	0
ENDBLOCK
BLOCK	HidNo Collar	0
ENDBLOCK
BLOCK	HidNo CollarJeweledVee	0
ENDBLOCK
BLOCK	HidNo CollarVNeck	0
ENDBLOCK
BLOCK	HidOffShoulderCollar	0
ENDBLOCK
BLOCK	HidOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	HidOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	HidPeter Pan	0
ENDBLOCK
BLOCK	HidPeter PanJeweledVee	0
ENDBLOCK
BLOCK	HidPeter PanVNeck	0
ENDBLOCK
BLOCK	HidPeterPan	0
ENDBLOCK
BLOCK	HidPeterPanJeweledVee	0
ENDBLOCK
BLOCK	HidPeterPanVNeck	0
ENDBLOCK
BLOCK	HidPleated	0
ENDBLOCK
BLOCK	HidPleatedJeweledVee	0
ENDBLOCK
BLOCK	HidPleatedVNeck	0
ENDBLOCK
BLOCK	HidRibbing	0
ENDBLOCK
BLOCK	HidRibbingJeweledVee	0
ENDBLOCK
BLOCK	HidRibbingScoop	0
ENDBLOCK
BLOCK	HidRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	HidRibbingScoopVNeck	0
ENDBLOCK
BLOCK	HidRibbingVNeck	0
ENDBLOCK
BLOCK	HidRound	0
ENDBLOCK
BLOCK	HidRoundJeweledVee	0
ENDBLOCK
BLOCK	HidRoundVNeck	0
ENDBLOCK
BLOCK	HidRuffle	0
ENDBLOCK
BLOCK	HidRuffleJeweledVee	0
ENDBLOCK
BLOCK	HidRuffleVNeck	0
ENDBLOCK
BLOCK	HidSailor	0
ENDBLOCK
BLOCK	HidSailor Inset	0
ENDBLOCK
BLOCK	HidSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	HidSailor InsetVNeck	0
ENDBLOCK
BLOCK	HidSailorJeweledVee	0
ENDBLOCK
BLOCK	HidSailorVNeck	0
ENDBLOCK
BLOCK	HidScalloped	0
ENDBLOCK
BLOCK	HidScallopedBand	0
ENDBLOCK
BLOCK	HidScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	HidScallopedBandVNeck	0
ENDBLOCK
BLOCK	HidScallopedJeweledVee	0
ENDBLOCK
BLOCK	HidScallopedVNeck	0
ENDBLOCK
BLOCK	HidScoop Neck	0
ENDBLOCK
BLOCK	HidScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	HidScoop NeckVNeck	0
ENDBLOCK
BLOCK	HidScoopNeck	0
ENDBLOCK
BLOCK	HidScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	HidScoopNeckVNeck	0
ENDBLOCK
BLOCK	HidSewn On Stand	0
ENDBLOCK
BLOCK	HidSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	HidSewn On StandVNeck	0
ENDBLOCK
BLOCK	HidShaped Hood	0
ENDBLOCK
BLOCK	HidShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	HidShaped HoodVNeck	0
ENDBLOCK
BLOCK	HidShirt	0
ENDBLOCK
BLOCK	HidShirtJeweledVee	0
ENDBLOCK
BLOCK	HidShirtVNeck	0
ENDBLOCK
BLOCK	HidShoulder Ties	0
ENDBLOCK
BLOCK	HidShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	HidShoulder TiesVNeck	0
ENDBLOCK
BLOCK	HidSide Drape	0
ENDBLOCK
BLOCK	HidSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	HidSide DrapeVNeck	0
ENDBLOCK
BLOCK	HidSport	0
ENDBLOCK
BLOCK	HidSport Hood	0
ENDBLOCK
BLOCK	HidSport HoodJeweledVee	0
ENDBLOCK
BLOCK	HidSport HoodVNeck	0
ENDBLOCK
BLOCK	HidSportHood	0
ENDBLOCK
BLOCK	HidSportHoodJeweledVee	0
ENDBLOCK
BLOCK	HidSportHoodVNeck	0
ENDBLOCK
BLOCK	HidSportJeweledVee	0
ENDBLOCK
BLOCK	HidSportVNeck	0
ENDBLOCK
BLOCK	HidSquare	0
ENDBLOCK
BLOCK	HidSquare Neck	0
ENDBLOCK
BLOCK	HidSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	HidSquare NeckVNeck	0
ENDBLOCK
BLOCK	HidSquareCollar	0
ENDBLOCK
BLOCK	HidSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	HidSquareCollarVNeck	0
ENDBLOCK
BLOCK	HidSquareJeweledVee	0
ENDBLOCK
BLOCK	HidSquareNeck	0
ENDBLOCK
BLOCK	HidSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	HidSquareNeckVNeck	0
ENDBLOCK
BLOCK	HidSquareVNeck	0
ENDBLOCK
BLOCK	HidStand	0
ENDBLOCK
BLOCK	HidStand/Fall	0
ENDBLOCK
BLOCK	HidStand/FallJeweledVee	0
ENDBLOCK
BLOCK	HidStand/FallVNeck	0
ENDBLOCK
BLOCK	HidStandFall	0
ENDBLOCK
BLOCK	HidStandFallJeweledVee	0
ENDBLOCK
BLOCK	HidStandFallVNeck	0
ENDBLOCK
BLOCK	HidStandJeweledVee	0
ENDBLOCK
BLOCK	HidStandVNeck	0
ENDBLOCK
BLOCK	HidStandard	0
ENDBLOCK
BLOCK	HidStandardJeweledVee	0
ENDBLOCK
BLOCK	HidStandardVNeck	0
ENDBLOCK
BLOCK	HidTab	0
ENDBLOCK
BLOCK	HidTabCollar	0
ENDBLOCK
BLOCK	HidTabCollarJeweledVee	0
ENDBLOCK
BLOCK	HidTabCollarVNeck	0
ENDBLOCK
BLOCK	HidTabJeweledVee	0
ENDBLOCK
BLOCK	HidTabVNeck	0
ENDBLOCK
BLOCK	HidTriangleDrape	0
ENDBLOCK
BLOCK	HidTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	HidTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	HidTurtleneck	0
ENDBLOCK
BLOCK	HidTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	HidTurtleneckVNeck	0
ENDBLOCK
BLOCK	HidVNeck	0
ENDBLOCK
BLOCK	HidVee Clover	0
ENDBLOCK
BLOCK	HidVee CloverJeweledVee	0
ENDBLOCK
BLOCK	HidVee CloverVNeck	0
ENDBLOCK
BLOCK	HidVee Neck	0
ENDBLOCK
BLOCK	HidVee NeckJeweledVee	0
ENDBLOCK
BLOCK	HidVee NeckVNeck	0
ENDBLOCK
BLOCK	HidVee Ribbing	0
ENDBLOCK
BLOCK	HidVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	HidVee RibbingVNeck	0
ENDBLOCK
BLOCK	HidVee Star	0
ENDBLOCK
BLOCK	HidVee StarJeweledVee	0
ENDBLOCK
BLOCK	HidVee StarVNeck	0
ENDBLOCK
BLOCK	HidVee Wing	0
ENDBLOCK
BLOCK	HidVee WingJeweledVee	0
ENDBLOCK
BLOCK	HidVee WingVNeck	0
ENDBLOCK
BLOCK	HidVee with Jabot	0
ENDBLOCK
BLOCK	HidVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	HidVee with JabotVNeck	0
ENDBLOCK
BLOCK	HidVee with Ties	0
ENDBLOCK
BLOCK	HidVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	HidVee with TiesVNeck	0
ENDBLOCK
BLOCK	HidVeeClover	0
ENDBLOCK
BLOCK	HidVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	HidVeeCloverVNeck	0
ENDBLOCK
BLOCK	HidVeeNeck	0
ENDBLOCK
BLOCK	HidVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	HidVeeNeckVNeck	0
ENDBLOCK
BLOCK	HidVeeRibbing	0
ENDBLOCK
BLOCK	HidVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	HidVeeRibbingVNeck	0
ENDBLOCK
BLOCK	HidVeeStar	0
ENDBLOCK
BLOCK	HidVeeStarJeweledVee	0
ENDBLOCK
BLOCK	HidVeeStarVNeck	0
ENDBLOCK
BLOCK	HidVeeWing	0
ENDBLOCK
BLOCK	HidVeeWingJeweledVee	0
ENDBLOCK
BLOCK	HidVeeWingVNeck	0
ENDBLOCK
BLOCK	HidWing	0
ENDBLOCK
BLOCK	HidWing Tip	0
ENDBLOCK
BLOCK	HidWing TipJeweledVee	0
ENDBLOCK
BLOCK	HidWing TipVNeck	0
ENDBLOCK
BLOCK	HidWingJeweledVee	0
ENDBLOCK
BLOCK	HidWingTip	0
ENDBLOCK
BLOCK	HidWingTipJeweledVee	0
ENDBLOCK
BLOCK	HidWingTipVNeck	0
ENDBLOCK
BLOCK	HidWingVNeck	0
ENDBLOCK
BLOCK	HidWrapped Convertible	0
ENDBLOCK
BLOCK	HidWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	HidWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	HidWrapped Flat	0
ENDBLOCK
BLOCK	HidWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	HidWrapped FlatVNeck	0
ENDBLOCK
BLOCK	HidWrapped Tie	0
ENDBLOCK
BLOCK	HidWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	HidWrapped TieVNeck	0
ENDBLOCK
BLOCK	HidWrapped Vee	0
ENDBLOCK
BLOCK	HidWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	HidWrapped VeeVNeck	0
ENDBLOCK
BLOCK	HidWrappedTie	0
ENDBLOCK
BLOCK	HidWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	HidWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	HidWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	HidWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	HidWrappedTieVNeck	0
ENDBLOCK
BLOCK	Horseshoe	0
ENDBLOCK
BLOCK	Inset Cowl	0
ENDBLOCK
BLOCK	Inset CowlJeweledVee	0
ENDBLOCK
BLOCK	Inset CowlVNeck	0
ENDBLOCK
BLOCK	InsetCowl	0
ENDBLOCK
BLOCK	InsetCowlJeweledVee	0
ENDBLOCK
BLOCK	InsetCowlVNeck	0
ENDBLOCK
BLOCK	InsetSailor	0
ENDBLOCK
BLOCK	InsetSailorJeweledVee	0
ENDBLOCK
BLOCK	InsetSailorVNeck	0
ENDBLOCK
BLOCK	InvertedTriangle	0
ENDBLOCK
BLOCK	Italian	0
ENDBLOCK
BLOCK	ItalianJeweledVee	0
ENDBLOCK
BLOCK	ItalianVNeck	0
ENDBLOCK
BLOCK	Jewel	0
ENDBLOCK
BLOCK	JewelBoxPleatKnee	0
ENDBLOCK
BLOCK	JewelBoxPleatLong	0
ENDBLOCK
BLOCK	JewelBoxPleatShort	0
ENDBLOCK
BLOCK	JewelForJewel	0
ENDBLOCK
BLOCK	JeweledVee	0
ENDBLOCK
BLOCK	Keyhole	0
ENDBLOCK
BLOCK	Knit Band	0
ENDBLOCK
BLOCK	Knit BandJeweledVee	0
ENDBLOCK
BLOCK	Knit BandVNeck	0
ENDBLOCK
BLOCK	KnitBand	0
ENDBLOCK
BLOCK	KnitBandJeweledVee	0
ENDBLOCK
BLOCK	KnitBandVNeck	0
ENDBLOCK
BLOCK	Loose Hood	0
ENDBLOCK
BLOCK	Loose HoodJeweledVee	0
ENDBLOCK
BLOCK	Loose HoodVNeck	0
ENDBLOCK
BLOCK	LooseHood	0
ENDBLOCK
BLOCK	LooseHoodJeweledVee	0
ENDBLOCK
BLOCK	LooseHoodVNeck	0
ENDBLOCK
BLOCK	Mandarin	0
ENDBLOCK
BLOCK	MandarinJeweledVee	0
ENDBLOCK
BLOCK	MandarinVNeck	0
ENDBLOCK
BLOCK	Mock Turtleneck	0
ENDBLOCK
BLOCK	Mock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	Mock TurtleneckVNeck	0
ENDBLOCK
BLOCK	MockTurtleneck	0
ENDBLOCK
BLOCK	MockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	MockTurtleneckVNeck	0
ENDBLOCK
BLOCK	Nehru	0
ENDBLOCK
BLOCK	NehruJeweledVee	0
ENDBLOCK
BLOCK	NehruVNeck	0
ENDBLOCK
BLOCK	No Collar	0
ENDBLOCK
BLOCK	No CollarJeweledVee	0
ENDBLOCK
BLOCK	No CollarVNeck	0
ENDBLOCK
BLOCK	OffShoulderCollar	0
ENDBLOCK
BLOCK	OffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	OffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	Open	0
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
BLOCK	OpenBLooseHood	0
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
BLOCK	OpenBoat	0
ENDBLOCK
BLOCK	OpenBuiltUp	0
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
BLOCK	OpenFunnel	0
ENDBLOCK
BLOCK	OpenGathered	0
ENDBLOCK
BLOCK	OpenHeart	0
ENDBLOCK
BLOCK	OpenHorseshoe	0
ENDBLOCK
BLOCK	OpenInvertedTriangle	0
ENDBLOCK
BLOCK	OpenJewel	0
ENDBLOCK
BLOCK	OpenJeweledVee	0
ENDBLOCK
BLOCK	OpenKeyhole	0
ENDBLOCK
BLOCK	OpenNeckBackTie	0
ENDBLOCK
BLOCK	OpenNeckBallet	0
ENDBLOCK
BLOCK	OpenNeckBand	0
ENDBLOCK
BLOCK	OpenNeckBertha	0
ENDBLOCK
BLOCK	OpenNeckBinding	0
ENDBLOCK
BLOCK	OpenNeckBoatNeck	0
ENDBLOCK
BLOCK	OpenNeckBowTie	0
ENDBLOCK
BLOCK	OpenNeckCapelet	0
ENDBLOCK
BLOCK	OpenNeckCollar	0
ENDBLOCK
BLOCK	OpenNeckConvertible	0
ENDBLOCK
BLOCK	OpenNeckCowl	0
ENDBLOCK
BLOCK	OpenNeckCrossover	0
ENDBLOCK
BLOCK	OpenNeckCutOnBand	0
ENDBLOCK
BLOCK	OpenNeckCutOnStand	0
ENDBLOCK
BLOCK	OpenNeckDarted	0
ENDBLOCK
BLOCK	OpenNeckDraped	0
ENDBLOCK
BLOCK	OpenNeckDressShirt	0
ENDBLOCK
BLOCK	OpenNeckFittedHood	0
ENDBLOCK
BLOCK	OpenNeckFlat	0
ENDBLOCK
BLOCK	OpenNeckFlatwithJabot	0
ENDBLOCK
BLOCK	OpenNeckFlatwithTies	0
ENDBLOCK
BLOCK	OpenNeckFlounce	0
ENDBLOCK
BLOCK	OpenNeckGathered	0
ENDBLOCK
BLOCK	OpenNeckHenley	0
ENDBLOCK
BLOCK	OpenNeckInsetCowl	0
ENDBLOCK
BLOCK	OpenNeckItalian	0
ENDBLOCK
BLOCK	OpenNeckKnitBand	0
ENDBLOCK
BLOCK	OpenNeckLooseHood	0
ENDBLOCK
BLOCK	OpenNeckMandarin	0
ENDBLOCK
BLOCK	OpenNeckMockTurtleneck	0
ENDBLOCK
BLOCK	OpenNeckNehru	0
ENDBLOCK
BLOCK	OpenNeckNoCollar	0
ENDBLOCK
BLOCK	OpenNeckPeterPan	0
ENDBLOCK
BLOCK	OpenNeckPleated	0
ENDBLOCK
BLOCK	OpenNeckRibbing	0
ENDBLOCK
BLOCK	OpenNeckRound	0
ENDBLOCK
BLOCK	OpenNeckRuffle	0
ENDBLOCK
BLOCK	OpenNeckSailor	0
ENDBLOCK
BLOCK	OpenNeckSailorInset	0
ENDBLOCK
BLOCK	OpenNeckScalloped	0
ENDBLOCK
BLOCK	OpenNeckScoopNeck	0
ENDBLOCK
BLOCK	OpenNeckSewnOnStand	0
ENDBLOCK
BLOCK	OpenNeckShapedHood	0
ENDBLOCK
BLOCK	OpenNeckShirt	0
ENDBLOCK
BLOCK	OpenNeckShoulderTies	0
ENDBLOCK
BLOCK	OpenNeckSideDrape	0
ENDBLOCK
BLOCK	OpenNeckSport	0
ENDBLOCK
BLOCK	OpenNeckSportHood	0
ENDBLOCK
BLOCK	OpenNeckSquare	0
ENDBLOCK
BLOCK	OpenNeckSquareNeck	0
ENDBLOCK
BLOCK	OpenNeckStand	0
ENDBLOCK
BLOCK	OpenNeckStand/Fall	0
ENDBLOCK
BLOCK	OpenNeckStandard	0
ENDBLOCK
BLOCK	OpenNeckTab	0
ENDBLOCK
BLOCK	OpenNeckTurtleneck	0
ENDBLOCK
BLOCK	OpenNeckVeeClover	0
ENDBLOCK
BLOCK	OpenNeckVeeNeck	0
ENDBLOCK
BLOCK	OpenNeckVeeRibbing	0
ENDBLOCK
BLOCK	OpenNeckVeeStar	0
ENDBLOCK
BLOCK	OpenNeckVeeWing	0
ENDBLOCK
BLOCK	OpenNeckVeewithJabot	0
ENDBLOCK
BLOCK	OpenNeckVeewithTies	0
ENDBLOCK
BLOCK	OpenNeckWing	0
ENDBLOCK
BLOCK	OpenNeckWingTip	0
ENDBLOCK
BLOCK	OpenNeckWrappedConvertible	0
ENDBLOCK
BLOCK	OpenNeckWrappedFlat	0
ENDBLOCK
BLOCK	OpenNeckWrappedTie	0
ENDBLOCK
BLOCK	OpenNeckWrappedVee	0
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
BLOCK	OpenShelley	0
ENDBLOCK
BLOCK	OpenShirred	0
ENDBLOCK
BLOCK	OpenSideDrape	0
ENDBLOCK
BLOCK	OpenSquare	0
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
BLOCK	Petal	0
ENDBLOCK
BLOCK	Peter Pan	0
ENDBLOCK
BLOCK	Peter PanJeweledVee	0
ENDBLOCK
BLOCK	Peter PanVNeck	0
ENDBLOCK
BLOCK	PeterPan	0
ENDBLOCK
BLOCK	PeterPanJeweledVee	0
ENDBLOCK
BLOCK	PeterPanVNeck	0
ENDBLOCK
BLOCK	Pleated	0
ENDBLOCK
BLOCK	PleatedCowl	0
ENDBLOCK
BLOCK	PleatedJeweledVee	0
ENDBLOCK
BLOCK	PleatedVNeck	0
ENDBLOCK
BLOCK	Plunge	0
ENDBLOCK
BLOCK	Pointed	0
ENDBLOCK
BLOCK	PointedSweetheart	0
ENDBLOCK
BLOCK	PointedUpVee	0
ENDBLOCK
BLOCK	RacingBack	0
ENDBLOCK
BLOCK	Ribbing	0
ENDBLOCK
BLOCK	RibbingJeweledVee	0
ENDBLOCK
BLOCK	RibbingScoop	0
ENDBLOCK
BLOCK	RibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	RibbingScoopVNeck	0
ENDBLOCK
BLOCK	RibbingVNeck	0
ENDBLOCK
BLOCK	Round	0
ENDBLOCK
BLOCK	RoundJeweledVee	0
ENDBLOCK
BLOCK	RoundVNeck	0
ENDBLOCK
BLOCK	RoundedSquare	0
ENDBLOCK
BLOCK	Ruffle	0
ENDBLOCK
BLOCK	RuffleJeweledVee	0
ENDBLOCK
BLOCK	RuffleVNeck	0
ENDBLOCK
BLOCK	Sabrina	0
ENDBLOCK
BLOCK	Sailor	0
ENDBLOCK
BLOCK	Sailor Inset	0
ENDBLOCK
BLOCK	Sailor InsetJeweledVee	0
ENDBLOCK
BLOCK	Sailor InsetVNeck	0
ENDBLOCK
BLOCK	SailorJeweledVee	0
ENDBLOCK
BLOCK	SailorVNeck	0
ENDBLOCK
BLOCK	Sally	0
ENDBLOCK
BLOCK	Scalloped	0
ENDBLOCK
BLOCK	ScallopedBand	0
ENDBLOCK
BLOCK	ScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	ScallopedBandVNeck	0
ENDBLOCK
BLOCK	ScallopedJeweledVee	0
ENDBLOCK
BLOCK	ScallopedNeck	0
ENDBLOCK
BLOCK	ScallopedVNeck	0
ENDBLOCK
BLOCK	Scoop	0
ENDBLOCK
BLOCK	Scoop Neck	0
ENDBLOCK
BLOCK	Scoop NeckJeweledVee	0
ENDBLOCK
BLOCK	Scoop NeckVNeck	0
ENDBLOCK
BLOCK	ScoopNeck	0
ENDBLOCK
BLOCK	ScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	ScoopNeckVNeck	0
ENDBLOCK
BLOCK	Sewn On Stand	0
ENDBLOCK
BLOCK	Sewn On StandJeweledVee	0
ENDBLOCK
BLOCK	Sewn On StandVNeck	0
ENDBLOCK
BLOCK	Shaped Hood	0
ENDBLOCK
BLOCK	Shaped HoodJeweledVee	0
ENDBLOCK
BLOCK	Shaped HoodVNeck	0
ENDBLOCK
BLOCK	Shelley	0
ENDBLOCK
BLOCK	Shirred	0
ENDBLOCK
BLOCK	Shirt	0
ENDBLOCK
BLOCK	ShirtJeweledVee	0
ENDBLOCK
BLOCK	ShirtVNeck	0
ENDBLOCK
BLOCK	Shoulder Ties	0
ENDBLOCK
BLOCK	Shoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	Shoulder TiesVNeck	0
ENDBLOCK
BLOCK	Side Drape	0
ENDBLOCK
BLOCK	Side DrapeJeweledVee	0
ENDBLOCK
BLOCK	Side DrapeVNeck	0
ENDBLOCK
BLOCK	SideDrape	0
ENDBLOCK
BLOCK	Sng	0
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
BLOCK	SngBLooseHood	0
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
BLOCK	SngBack Tie	0
ENDBLOCK
BLOCK	SngBack TieJeweledVee	0
ENDBLOCK
BLOCK	SngBack TieVNeck	0
ENDBLOCK
BLOCK	SngBackHenleyJewel	0
ENDBLOCK
BLOCK	SngBackHenleyScoop	0
ENDBLOCK
BLOCK	SngBackHenleyVee	0
ENDBLOCK
BLOCK	SngBackRibbing	0
ENDBLOCK
BLOCK	SngBallet	0
ENDBLOCK
BLOCK	SngBalletJeweledVee	0
ENDBLOCK
BLOCK	SngBalletVNeck	0
ENDBLOCK
BLOCK	SngBand	0
ENDBLOCK
BLOCK	SngBandJeweledVee	0
ENDBLOCK
BLOCK	SngBandVNeck	0
ENDBLOCK
BLOCK	SngBell	0
ENDBLOCK
BLOCK	SngBertha	0
ENDBLOCK
BLOCK	SngBerthaJeweledVee	0
ENDBLOCK
BLOCK	SngBerthaVNeck	0
ENDBLOCK
BLOCK	SngBinding	0
ENDBLOCK
BLOCK	SngBindingJeweledVee	0
ENDBLOCK
BLOCK	SngBindingVNeck	0
ENDBLOCK
BLOCK	SngBoat	0
ENDBLOCK
BLOCK	SngBoat Neck	0
ENDBLOCK
BLOCK	SngBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	SngBoat NeckVNeck	0
ENDBLOCK
BLOCK	SngBoatNeck	0
ENDBLOCK
BLOCK	SngBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	SngBoatNeckVNeck	0
ENDBLOCK
BLOCK	SngBow Tie	0
ENDBLOCK
BLOCK	SngBow TieJeweledVee	0
ENDBLOCK
BLOCK	SngBow TieVNeck	0
ENDBLOCK
BLOCK	SngBowTie	0
ENDBLOCK
BLOCK	SngBowTieJeweledVee	0
ENDBLOCK
BLOCK	SngBowTieVNeck	0
ENDBLOCK
BLOCK	SngBuiltUp	0
ENDBLOCK
BLOCK	SngCapelet	0
ENDBLOCK
BLOCK	SngCapeletJeweledVee	0
ENDBLOCK
BLOCK	SngCapeletVNeck	0
ENDBLOCK
BLOCK	SngCardigan	0
ENDBLOCK
BLOCK	SngConvertible	0
ENDBLOCK
BLOCK	SngConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SngConvertibleVNeck	0
ENDBLOCK
BLOCK	SngCowl	0
ENDBLOCK
BLOCK	SngCowlCollar	0
ENDBLOCK
BLOCK	SngCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	SngCowlCollarVNeck	0
ENDBLOCK
BLOCK	SngCowlJeweledVee	0
ENDBLOCK
BLOCK	SngCowlVNeck	0
ENDBLOCK
BLOCK	SngCrew	0
ENDBLOCK
BLOCK	SngCrossover	0
ENDBLOCK
BLOCK	SngCrossoverJeweledVee	0
ENDBLOCK
BLOCK	SngCrossoverVNeck	0
ENDBLOCK
BLOCK	SngCurvedShelley	0
ENDBLOCK
BLOCK	SngCurvedVee	0
ENDBLOCK
BLOCK	SngCut On Band	0
ENDBLOCK
BLOCK	SngCut On BandJeweledVee	0
ENDBLOCK
BLOCK	SngCut On BandVNeck	0
ENDBLOCK
BLOCK	SngCut On Stand	0
ENDBLOCK
BLOCK	SngCut On StandJeweledVee	0
ENDBLOCK
BLOCK	SngCut On StandVNeck	0
ENDBLOCK
BLOCK	SngCutOnBand	0
ENDBLOCK
BLOCK	SngCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	SngCutOnBandVNeck	0
ENDBLOCK
BLOCK	SngDarted	0
ENDBLOCK
BLOCK	SngDartedJeweledVee	0
ENDBLOCK
BLOCK	SngDartedVNeck	0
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
BLOCK	SngDrapedJeweledVee	0
ENDBLOCK
BLOCK	SngDrapedVNeck	0
ENDBLOCK
BLOCK	SngDress Shirt	0
ENDBLOCK
BLOCK	SngDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	SngDress ShirtVNeck	0
ENDBLOCK
BLOCK	SngDressShirt	0
ENDBLOCK
BLOCK	SngDressShirtJeweledVee	0
ENDBLOCK
BLOCK	SngDressShirtVNeck	0
ENDBLOCK
BLOCK	SngFitted Hood	0
ENDBLOCK
BLOCK	SngFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	SngFitted HoodVNeck	0
ENDBLOCK
BLOCK	SngFittedHood	0
ENDBLOCK
BLOCK	SngFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	SngFittedHoodVNeck	0
ENDBLOCK
BLOCK	SngFlat	0
ENDBLOCK
BLOCK	SngFlat with Jabot	0
ENDBLOCK
BLOCK	SngFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	SngFlat with JabotVNeck	0
ENDBLOCK
BLOCK	SngFlat with Ties	0
ENDBLOCK
BLOCK	SngFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	SngFlat with TiesVNeck	0
ENDBLOCK
BLOCK	SngFlatJeweledVee	0
ENDBLOCK
BLOCK	SngFlatVNeck	0
ENDBLOCK
BLOCK	SngFlounce	0
ENDBLOCK
BLOCK	SngFlounceJeweledVee	0
ENDBLOCK
BLOCK	SngFlounceVNeck	0
ENDBLOCK
BLOCK	SngFor	0
ENDBLOCK
BLOCK	SngForAsian	0
ENDBLOCK
BLOCK	SngForBand	0
ENDBLOCK
BLOCK	SngForBell	0
ENDBLOCK
BLOCK	SngForBoat	0
ENDBLOCK
BLOCK	SngForBuiltUp	0
ENDBLOCK
BLOCK	SngForCardigan	0
ENDBLOCK
BLOCK	SngForCowl	0
ENDBLOCK
BLOCK	SngForCrew	0
ENDBLOCK
BLOCK	SngForCurvedShelley	0
ENDBLOCK
BLOCK	SngForCurvedVee	0
ENDBLOCK
BLOCK	SngForDiagonal	0
ENDBLOCK
BLOCK	SngForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SngForDiamond	0
ENDBLOCK
BLOCK	SngForDoublePointed	0
ENDBLOCK
BLOCK	SngForDraped	0
ENDBLOCK
BLOCK	SngForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SngForFunnel	0
ENDBLOCK
BLOCK	SngForGathered	0
ENDBLOCK
BLOCK	SngForHeart	0
ENDBLOCK
BLOCK	SngForHorseshoe	0
ENDBLOCK
BLOCK	SngForInvertedTriangle	0
ENDBLOCK
BLOCK	SngForJewel	0
ENDBLOCK
BLOCK	SngForJeweled	0
ENDBLOCK
BLOCK	SngForJeweledBack Tie	0
ENDBLOCK
BLOCK	SngForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBallet	0
ENDBLOCK
BLOCK	SngForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBand	0
ENDBLOCK
BLOCK	SngForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBertha	0
ENDBLOCK
BLOCK	SngForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBinding	0
ENDBLOCK
BLOCK	SngForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBoat Neck	0
ENDBLOCK
BLOCK	SngForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBoatNeck	0
ENDBLOCK
BLOCK	SngForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBow Tie	0
ENDBLOCK
BLOCK	SngForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	SngForJeweledBowTie	0
ENDBLOCK
BLOCK	SngForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCapelet	0
ENDBLOCK
BLOCK	SngForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	SngForJeweledConvertible	0
ENDBLOCK
BLOCK	SngForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCowl	0
ENDBLOCK
BLOCK	SngForJeweledCowlCollar	0
ENDBLOCK
BLOCK	SngForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCrossover	0
ENDBLOCK
BLOCK	SngForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCut On Band	0
ENDBLOCK
BLOCK	SngForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCut On Stand	0
ENDBLOCK
BLOCK	SngForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledCutOnBand	0
ENDBLOCK
BLOCK	SngForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledDarted	0
ENDBLOCK
BLOCK	SngForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledDraped	0
ENDBLOCK
BLOCK	SngForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledDress Shirt	0
ENDBLOCK
BLOCK	SngForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	SngForJeweledDressShirt	0
ENDBLOCK
BLOCK	SngForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFitted Hood	0
ENDBLOCK
BLOCK	SngForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFittedHood	0
ENDBLOCK
BLOCK	SngForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFlat	0
ENDBLOCK
BLOCK	SngForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	SngForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	SngForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFlounce	0
ENDBLOCK
BLOCK	SngForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	SngForJeweledFor	0
ENDBLOCK
BLOCK	SngForJeweledForAsian	0
ENDBLOCK
BLOCK	SngForJeweledForBand	0
ENDBLOCK
BLOCK	SngForJeweledForBell	0
ENDBLOCK
BLOCK	SngForJeweledForBoat	0
ENDBLOCK
BLOCK	SngForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	SngForJeweledForCardigan	0
ENDBLOCK
BLOCK	SngForJeweledForCowl	0
ENDBLOCK
BLOCK	SngForJeweledForCrew	0
ENDBLOCK
BLOCK	SngForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	SngForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	SngForJeweledForDiagonal	0
ENDBLOCK
BLOCK	SngForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SngForJeweledForDiamond	0
ENDBLOCK
BLOCK	SngForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	SngForJeweledForDraped	0
ENDBLOCK
BLOCK	SngForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SngForJeweledForFunnel	0
ENDBLOCK
BLOCK	SngForJeweledForGathered	0
ENDBLOCK
BLOCK	SngForJeweledForHeart	0
ENDBLOCK
BLOCK	SngForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	SngForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	SngForJeweledForJewel	0
ENDBLOCK
BLOCK	SngForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledForKeyhole	0
ENDBLOCK
BLOCK	SngForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	SngForJeweledForOval	0
ENDBLOCK
BLOCK	SngForJeweledForPetal	0
ENDBLOCK
BLOCK	SngForJeweledForPleated	0
ENDBLOCK
BLOCK	SngForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	SngForJeweledForPlunge	0
ENDBLOCK
BLOCK	SngForJeweledForPointed	0
ENDBLOCK
BLOCK	SngForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	SngForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	SngForJeweledForRound	0
ENDBLOCK
BLOCK	SngForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	SngForJeweledForSabrina	0
ENDBLOCK
BLOCK	SngForJeweledForSally	0
ENDBLOCK
BLOCK	SngForJeweledForScalloped	0
ENDBLOCK
BLOCK	SngForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	SngForJeweledForScoop	0
ENDBLOCK
BLOCK	SngForJeweledForShelley	0
ENDBLOCK
BLOCK	SngForJeweledForShirred	0
ENDBLOCK
BLOCK	SngForJeweledForSquare	0
ENDBLOCK
BLOCK	SngForJeweledForStar	0
ENDBLOCK
BLOCK	SngForJeweledForStepped	0
ENDBLOCK
BLOCK	SngForJeweledForStraight	0
ENDBLOCK
BLOCK	SngForJeweledForStraightVee	0
ENDBLOCK
BLOCK	SngForJeweledForSurplice	0
ENDBLOCK
BLOCK	SngForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	SngForJeweledForSweetheart	0
ENDBLOCK
BLOCK	SngForJeweledForTaj	0
ENDBLOCK
BLOCK	SngForJeweledForTeardrop	0
ENDBLOCK
BLOCK	SngForJeweledForTriangle	0
ENDBLOCK
BLOCK	SngForJeweledForTunic	0
ENDBLOCK
BLOCK	SngForJeweledForVNeck	0
ENDBLOCK
BLOCK	SngForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	SngForJeweledForVeeFront	0
ENDBLOCK
BLOCK	SngForJeweledForVictorian	0
ENDBLOCK
BLOCK	SngForJeweledGathered	0
ENDBLOCK
BLOCK	SngForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	SngForJeweledHenley	0
ENDBLOCK
BLOCK	SngForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	SngForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	SngForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	SngForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	SngForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	SngForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	SngForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledInset Cowl	0
ENDBLOCK
BLOCK	SngForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledInsetCowl	0
ENDBLOCK
BLOCK	SngForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	SngForJeweledInsetSailor	0
ENDBLOCK
BLOCK	SngForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	SngForJeweledItalian	0
ENDBLOCK
BLOCK	SngForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	SngForJeweledJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledKnit Band	0
ENDBLOCK
BLOCK	SngForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledKnitBand	0
ENDBLOCK
BLOCK	SngForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledLoose Hood	0
ENDBLOCK
BLOCK	SngForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledLooseHood	0
ENDBLOCK
BLOCK	SngForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledMandarin	0
ENDBLOCK
BLOCK	SngForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	SngForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	SngForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	SngForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledNehru	0
ENDBLOCK
BLOCK	SngForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	SngForJeweledNo Collar	0
ENDBLOCK
BLOCK	SngForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	SngForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledPeter Pan	0
ENDBLOCK
BLOCK	SngForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	SngForJeweledPeterPan	0
ENDBLOCK
BLOCK	SngForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	SngForJeweledPleated	0
ENDBLOCK
BLOCK	SngForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRibbing	0
ENDBLOCK
BLOCK	SngForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	SngForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRound	0
ENDBLOCK
BLOCK	SngForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	SngForJeweledRuffle	0
ENDBLOCK
BLOCK	SngForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSailor	0
ENDBLOCK
BLOCK	SngForJeweledSailor Inset	0
ENDBLOCK
BLOCK	SngForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	SngForJeweledScalloped	0
ENDBLOCK
BLOCK	SngForJeweledScallopedBand	0
ENDBLOCK
BLOCK	SngForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	SngForJeweledScoop Neck	0
ENDBLOCK
BLOCK	SngForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledScoopNeck	0
ENDBLOCK
BLOCK	SngForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	SngForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledShaped Hood	0
ENDBLOCK
BLOCK	SngForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledShirt	0
ENDBLOCK
BLOCK	SngForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	SngForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	SngForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSide Drape	0
ENDBLOCK
BLOCK	SngForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSport	0
ENDBLOCK
BLOCK	SngForJeweledSport Hood	0
ENDBLOCK
BLOCK	SngForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSportHood	0
ENDBLOCK
BLOCK	SngForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSportVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquare	0
ENDBLOCK
BLOCK	SngForJeweledSquare Neck	0
ENDBLOCK
BLOCK	SngForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquareCollar	0
ENDBLOCK
BLOCK	SngForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSquareNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	SngForJeweledStand	0
ENDBLOCK
BLOCK	SngForJeweledStand/Fall	0
ENDBLOCK
BLOCK	SngForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	SngForJeweledStandFall	0
ENDBLOCK
BLOCK	SngForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	SngForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledStandVNeck	0
ENDBLOCK
BLOCK	SngForJeweledStandard	0
ENDBLOCK
BLOCK	SngForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	SngForJeweledTab	0
ENDBLOCK
BLOCK	SngForJeweledTabCollar	0
ENDBLOCK
BLOCK	SngForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledTabVNeck	0
ENDBLOCK
BLOCK	SngForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	SngForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	SngForJeweledTurtleneck	0
ENDBLOCK
BLOCK	SngForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee Clover	0
ENDBLOCK
BLOCK	SngForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee Neck	0
ENDBLOCK
BLOCK	SngForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	SngForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee Star	0
ENDBLOCK
BLOCK	SngForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee Wing	0
ENDBLOCK
BLOCK	SngForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	SngForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVee with Ties	0
ENDBLOCK
BLOCK	SngForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeClover	0
ENDBLOCK
BLOCK	SngForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	SngForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeStar	0
ENDBLOCK
BLOCK	SngForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	SngForJeweledVeeWing	0
ENDBLOCK
BLOCK	SngForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWing	0
ENDBLOCK
BLOCK	SngForJeweledWing Tip	0
ENDBLOCK
BLOCK	SngForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWingTip	0
ENDBLOCK
BLOCK	SngForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWingVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	SngForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	SngForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	SngForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	SngForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTie	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	SngForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	SngForKeyhole	0
ENDBLOCK
BLOCK	SngForOpenSquare	0
ENDBLOCK
BLOCK	SngForOval	0
ENDBLOCK
BLOCK	SngForPetal	0
ENDBLOCK
BLOCK	SngForPleated	0
ENDBLOCK
BLOCK	SngForPleatedCowl	0
ENDBLOCK
BLOCK	SngForPlunge	0
ENDBLOCK
BLOCK	SngForPointed	0
ENDBLOCK
BLOCK	SngForPointedSweetheart	0
ENDBLOCK
BLOCK	SngForPointedUpVee	0
ENDBLOCK
BLOCK	SngForRound	0
ENDBLOCK
BLOCK	SngForRoundedSquare	0
ENDBLOCK
BLOCK	SngForSabrina	0
ENDBLOCK
BLOCK	SngForSally	0
ENDBLOCK
BLOCK	SngForScalloped	0
ENDBLOCK
BLOCK	SngForScallopedNeck	0
ENDBLOCK
BLOCK	SngForScoop	0
ENDBLOCK
BLOCK	SngForShelley	0
ENDBLOCK
BLOCK	SngForShirred	0
ENDBLOCK
BLOCK	SngForSquare	0
ENDBLOCK
BLOCK	SngForStar	0
ENDBLOCK
BLOCK	SngForStepped	0
ENDBLOCK
BLOCK	SngForStraight	0
ENDBLOCK
BLOCK	SngForStraightVee	0
ENDBLOCK
BLOCK	SngForSurplice	0
ENDBLOCK
BLOCK	SngForSurpliceNeck	0
ENDBLOCK
BLOCK	SngForSweetheart	0
ENDBLOCK
BLOCK	SngForTaj	0
ENDBLOCK
BLOCK	SngForTeardrop	0
ENDBLOCK
BLOCK	SngForTriangle	0
ENDBLOCK
BLOCK	SngForTunic	0
ENDBLOCK
BLOCK	SngForVNeck	0
ENDBLOCK
BLOCK	SngForVeeBoat	0
ENDBLOCK
BLOCK	SngForVeeFront	0
ENDBLOCK
BLOCK	SngForVictorian	0
ENDBLOCK
BLOCK	SngFunnel	0
ENDBLOCK
BLOCK	SngGathered	0
ENDBLOCK
BLOCK	SngGatheredJeweledVee	0
ENDBLOCK
BLOCK	SngGatheredVNeck	0
ENDBLOCK
BLOCK	SngHeart	0
ENDBLOCK
BLOCK	SngHenley	0
ENDBLOCK
BLOCK	SngHenleyCurvedVee	0
ENDBLOCK
BLOCK	SngHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	SngHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	SngHenleyJewel	0
ENDBLOCK
BLOCK	SngHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	SngHenleyJewelVNeck	0
ENDBLOCK
BLOCK	SngHenleyJeweledVee	0
ENDBLOCK
BLOCK	SngHenleyScoop	0
ENDBLOCK
BLOCK	SngHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	SngHenleyScoopVNeck	0
ENDBLOCK
BLOCK	SngHenleyVNeck	0
ENDBLOCK
BLOCK	SngHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	SngHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	SngHorseshoe	0
ENDBLOCK
BLOCK	SngInset Cowl	0
ENDBLOCK
BLOCK	SngInset CowlJeweledVee	0
ENDBLOCK
BLOCK	SngInset CowlVNeck	0
ENDBLOCK
BLOCK	SngInsetCowl	0
ENDBLOCK
BLOCK	SngInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	SngInsetCowlVNeck	0
ENDBLOCK
BLOCK	SngInsetSailor	0
ENDBLOCK
BLOCK	SngInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	SngInsetSailorVNeck	0
ENDBLOCK
BLOCK	SngInvertedTriangle	0
ENDBLOCK
BLOCK	SngItalian	0
ENDBLOCK
BLOCK	SngItalianJeweledVee	0
ENDBLOCK
BLOCK	SngItalianVNeck	0
ENDBLOCK
BLOCK	SngJewel	0
ENDBLOCK
BLOCK	SngJeweledVee	0
ENDBLOCK
BLOCK	SngKeyhole	0
ENDBLOCK
BLOCK	SngKnit Band	0
ENDBLOCK
BLOCK	SngKnit BandJeweledVee	0
ENDBLOCK
BLOCK	SngKnit BandVNeck	0
ENDBLOCK
BLOCK	SngKnitBand	0
ENDBLOCK
BLOCK	SngKnitBandJeweledVee	0
ENDBLOCK
BLOCK	SngKnitBandVNeck	0
ENDBLOCK
BLOCK	SngLoose Hood	0
ENDBLOCK
BLOCK	SngLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	SngLoose HoodVNeck	0
ENDBLOCK
BLOCK	SngLooseHood	0
ENDBLOCK
BLOCK	SngLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	SngLooseHoodVNeck	0
ENDBLOCK
BLOCK	SngMandarin	0
ENDBLOCK
BLOCK	SngMandarinJeweledVee	0
ENDBLOCK
BLOCK	SngMandarinVNeck	0
ENDBLOCK
BLOCK	SngMock Turtleneck	0
ENDBLOCK
BLOCK	SngMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	SngMockTurtleneck	0
ENDBLOCK
BLOCK	SngMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	SngNehru	0
ENDBLOCK
BLOCK	SngNehruJeweledVee	0
ENDBLOCK
BLOCK	SngNehruVNeck	0
ENDBLOCK
BLOCK	SngNo Collar	0
ENDBLOCK
BLOCK	SngNo CollarJeweledVee	0
ENDBLOCK
BLOCK	SngNo CollarVNeck	0
ENDBLOCK
BLOCK	SngOffShoulderCollar	0
ENDBLOCK
BLOCK	SngOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	SngOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	SngOpenSquare	0
ENDBLOCK
BLOCK	SngOval	0
ENDBLOCK
BLOCK	SngPetal	0
ENDBLOCK
BLOCK	SngPeter Pan	0
ENDBLOCK
BLOCK	SngPeter PanJeweledVee	0
ENDBLOCK
BLOCK	SngPeter PanVNeck	0
ENDBLOCK
BLOCK	SngPeterPan	0
ENDBLOCK
BLOCK	SngPeterPanJeweledVee	0
ENDBLOCK
BLOCK	SngPeterPanVNeck	0
ENDBLOCK
BLOCK	SngPleated	0
ENDBLOCK
BLOCK	SngPleatedCowl	0
ENDBLOCK
BLOCK	SngPleatedJeweledVee	0
ENDBLOCK
BLOCK	SngPleatedVNeck	0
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
BLOCK	SngRibbing	0
ENDBLOCK
BLOCK	SngRibbingJeweledVee	0
ENDBLOCK
BLOCK	SngRibbingScoop	0
ENDBLOCK
BLOCK	SngRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	SngRibbingScoopVNeck	0
ENDBLOCK
BLOCK	SngRibbingVNeck	0
ENDBLOCK
BLOCK	SngRound	0
ENDBLOCK
BLOCK	SngRoundJeweledVee	0
ENDBLOCK
BLOCK	SngRoundVNeck	0
ENDBLOCK
BLOCK	SngRoundedSquare	0
ENDBLOCK
BLOCK	SngRuffle	0
ENDBLOCK
BLOCK	SngRuffleJeweledVee	0
ENDBLOCK
BLOCK	SngRuffleVNeck	0
ENDBLOCK
BLOCK	SngSabrina	0
ENDBLOCK
BLOCK	SngSailor	0
ENDBLOCK
BLOCK	SngSailor Inset	0
ENDBLOCK
BLOCK	SngSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	SngSailor InsetVNeck	0
ENDBLOCK
BLOCK	SngSailorJeweledVee	0
ENDBLOCK
BLOCK	SngSailorVNeck	0
ENDBLOCK
BLOCK	SngSally	0
ENDBLOCK
BLOCK	SngScalloped	0
ENDBLOCK
BLOCK	SngScallopedBand	0
ENDBLOCK
BLOCK	SngScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	SngScallopedBandVNeck	0
ENDBLOCK
BLOCK	SngScallopedJeweledVee	0
ENDBLOCK
BLOCK	SngScallopedNeck	0
ENDBLOCK
BLOCK	SngScallopedVNeck	0
ENDBLOCK
BLOCK	SngScoop	0
ENDBLOCK
BLOCK	SngScoop Neck	0
ENDBLOCK
BLOCK	SngScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	SngScoop NeckVNeck	0
ENDBLOCK
BLOCK	SngScoopNeck	0
ENDBLOCK
BLOCK	SngScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	SngScoopNeckVNeck	0
ENDBLOCK
BLOCK	SngSewn On Stand	0
ENDBLOCK
BLOCK	SngSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	SngSewn On StandVNeck	0
ENDBLOCK
BLOCK	SngShaped Hood	0
ENDBLOCK
BLOCK	SngShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	SngShaped HoodVNeck	0
ENDBLOCK
BLOCK	SngShelley	0
ENDBLOCK
BLOCK	SngShirred	0
ENDBLOCK
BLOCK	SngShirt	0
ENDBLOCK
BLOCK	SngShirtJeweledVee	0
ENDBLOCK
BLOCK	SngShirtVNeck	0
ENDBLOCK
BLOCK	SngShoulder Ties	0
ENDBLOCK
BLOCK	SngShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	SngShoulder TiesVNeck	0
ENDBLOCK
BLOCK	SngSide Drape	0
ENDBLOCK
BLOCK	SngSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	SngSide DrapeVNeck	0
ENDBLOCK
BLOCK	SngSideDrape	0
ENDBLOCK
BLOCK	SngSport	0
ENDBLOCK
BLOCK	SngSport Hood	0
ENDBLOCK
BLOCK	SngSport HoodJeweledVee	0
ENDBLOCK
BLOCK	SngSport HoodVNeck	0
ENDBLOCK
BLOCK	SngSportHood	0
ENDBLOCK
BLOCK	SngSportHoodJeweledVee	0
ENDBLOCK
BLOCK	SngSportHoodVNeck	0
ENDBLOCK
BLOCK	SngSportJeweledVee	0
ENDBLOCK
BLOCK	SngSportVNeck	0
ENDBLOCK
BLOCK	SngSquare	0
ENDBLOCK
BLOCK	SngSquare Neck	0
ENDBLOCK
BLOCK	SngSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	SngSquare NeckVNeck	0
ENDBLOCK
BLOCK	SngSquareCollar	0
ENDBLOCK
BLOCK	SngSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	SngSquareCollarVNeck	0
ENDBLOCK
BLOCK	SngSquareJeweledVee	0
ENDBLOCK
BLOCK	SngSquareNeck	0
ENDBLOCK
BLOCK	SngSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	SngSquareNeckVNeck	0
ENDBLOCK
BLOCK	SngSquareVNeck	0
ENDBLOCK
BLOCK	SngStand	0
ENDBLOCK
BLOCK	SngStand/Fall	0
ENDBLOCK
BLOCK	SngStand/FallJeweledVee	0
ENDBLOCK
BLOCK	SngStand/FallVNeck	0
ENDBLOCK
BLOCK	SngStandFall	0
ENDBLOCK
BLOCK	SngStandFallJeweledVee	0
ENDBLOCK
BLOCK	SngStandFallVNeck	0
ENDBLOCK
BLOCK	SngStandJeweledVee	0
ENDBLOCK
BLOCK	SngStandVNeck	0
ENDBLOCK
BLOCK	SngStandard	0
ENDBLOCK
BLOCK	SngStandardJeweledVee	0
ENDBLOCK
BLOCK	SngStandardVNeck	0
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
BLOCK	SngSweetheart	0
ENDBLOCK
BLOCK	SngTab	0
ENDBLOCK
BLOCK	SngTabCollar	0
ENDBLOCK
BLOCK	SngTabCollarJeweledVee	0
ENDBLOCK
BLOCK	SngTabCollarVNeck	0
ENDBLOCK
BLOCK	SngTabJeweledVee	0
ENDBLOCK
BLOCK	SngTabVNeck	0
ENDBLOCK
BLOCK	SngTaj	0
ENDBLOCK
BLOCK	SngTeardrop	0
ENDBLOCK
BLOCK	SngTriangle	0
ENDBLOCK
BLOCK	SngTriangleDrape	0
ENDBLOCK
BLOCK	SngTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	SngTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	SngTunic	0
ENDBLOCK
BLOCK	SngTurtleneck	0
ENDBLOCK
BLOCK	SngTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SngTurtleneckVNeck	0
ENDBLOCK
BLOCK	SngVNeck	0
ENDBLOCK
BLOCK	SngVee Clover	0
ENDBLOCK
BLOCK	SngVee CloverJeweledVee	0
ENDBLOCK
BLOCK	SngVee CloverVNeck	0
ENDBLOCK
BLOCK	SngVee Neck	0
ENDBLOCK
BLOCK	SngVee NeckJeweledVee	0
ENDBLOCK
BLOCK	SngVee NeckVNeck	0
ENDBLOCK
BLOCK	SngVee Ribbing	0
ENDBLOCK
BLOCK	SngVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	SngVee RibbingVNeck	0
ENDBLOCK
BLOCK	SngVee Star	0
ENDBLOCK
BLOCK	SngVee StarJeweledVee	0
ENDBLOCK
BLOCK	SngVee StarVNeck	0
ENDBLOCK
BLOCK	SngVee Wing	0
ENDBLOCK
BLOCK	SngVee WingJeweledVee	0
ENDBLOCK
BLOCK	SngVee WingVNeck	0
ENDBLOCK
BLOCK	SngVee with Jabot	0
ENDBLOCK
BLOCK	SngVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	SngVee with JabotVNeck	0
ENDBLOCK
BLOCK	SngVee with Ties	0
ENDBLOCK
BLOCK	SngVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	SngVee with TiesVNeck	0
ENDBLOCK
BLOCK	SngVeeBoat	0
ENDBLOCK
BLOCK	SngVeeClover	0
ENDBLOCK
BLOCK	SngVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	SngVeeCloverVNeck	0
ENDBLOCK
BLOCK	SngVeeFront	0
ENDBLOCK
BLOCK	SngVeeNeck	0
ENDBLOCK
BLOCK	SngVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	SngVeeNeckVNeck	0
ENDBLOCK
BLOCK	SngVeeRibbing	0
ENDBLOCK
BLOCK	SngVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	SngVeeRibbingVNeck	0
ENDBLOCK
BLOCK	SngVeeStar	0
ENDBLOCK
BLOCK	SngVeeStarJeweledVee	0
ENDBLOCK
BLOCK	SngVeeStarVNeck	0
ENDBLOCK
BLOCK	SngVeeWing	0
ENDBLOCK
BLOCK	SngVeeWingJeweledVee	0
ENDBLOCK
BLOCK	SngVeeWingVNeck	0
ENDBLOCK
BLOCK	SngVictorian	0
ENDBLOCK
BLOCK	SngWing	0
ENDBLOCK
BLOCK	SngWing Tip	0
ENDBLOCK
BLOCK	SngWing TipJeweledVee	0
ENDBLOCK
BLOCK	SngWing TipVNeck	0
ENDBLOCK
BLOCK	SngWingJeweledVee	0
ENDBLOCK
BLOCK	SngWingTip	0
ENDBLOCK
BLOCK	SngWingTipJeweledVee	0
ENDBLOCK
BLOCK	SngWingTipVNeck	0
ENDBLOCK
BLOCK	SngWingVNeck	0
ENDBLOCK
BLOCK	SngWrapped Convertible	0
ENDBLOCK
BLOCK	SngWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SngWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	SngWrapped Flat	0
ENDBLOCK
BLOCK	SngWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	SngWrapped FlatVNeck	0
ENDBLOCK
BLOCK	SngWrapped Tie	0
ENDBLOCK
BLOCK	SngWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	SngWrapped TieVNeck	0
ENDBLOCK
BLOCK	SngWrapped Vee	0
ENDBLOCK
BLOCK	SngWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	SngWrapped VeeVNeck	0
ENDBLOCK
BLOCK	SngWrappedTie	0
ENDBLOCK
BLOCK	SngWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	SngWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	SngWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	SngWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	SngWrappedTieVNeck	0
ENDBLOCK
BLOCK	Sport	0
ENDBLOCK
BLOCK	Sport Hood	0
ENDBLOCK
BLOCK	Sport HoodJeweledVee	0
ENDBLOCK
BLOCK	Sport HoodVNeck	0
ENDBLOCK
BLOCK	SportHood	0
ENDBLOCK
BLOCK	SportHoodJeweledVee	0
ENDBLOCK
BLOCK	SportHoodVNeck	0
ENDBLOCK
BLOCK	SportJeweledVee	0
ENDBLOCK
BLOCK	SportVNeck	0
ENDBLOCK
BLOCK	Square	0
ENDBLOCK
BLOCK	Square Neck	0
ENDBLOCK
BLOCK	Square NeckJeweledVee	0
ENDBLOCK
BLOCK	Square NeckVNeck	0
ENDBLOCK
BLOCK	SquareCollar	0
ENDBLOCK
BLOCK	SquareCollarJeweledVee	0
ENDBLOCK
BLOCK	SquareCollarVNeck	0
ENDBLOCK
BLOCK	SquareJeweledVee	0
ENDBLOCK
BLOCK	SquareNeck	0
ENDBLOCK
BLOCK	SquareNeckJeweledVee	0
ENDBLOCK
BLOCK	SquareNeckVNeck	0
ENDBLOCK
BLOCK	SquareVNeck	0
ENDBLOCK
BLOCK	Stand	0
ENDBLOCK
BLOCK	Stand/Fall	0
ENDBLOCK
BLOCK	Stand/FallJeweledVee	0
ENDBLOCK
BLOCK	Stand/FallVNeck	0
ENDBLOCK
BLOCK	StandCollarSeam	0
ENDBLOCK
BLOCK	StandFall	0
ENDBLOCK
BLOCK	StandFallJeweledVee	0
ENDBLOCK
BLOCK	StandFallVNeck	0
ENDBLOCK
BLOCK	StandJeweledVee	0
ENDBLOCK
BLOCK	StandVNeck	0
ENDBLOCK
BLOCK	Standard	0
ENDBLOCK
BLOCK	StandardJeweledVee	0
ENDBLOCK
BLOCK	StandardVNeck	0
ENDBLOCK
BLOCK	Star	0
ENDBLOCK
BLOCK	Stepped	0
ENDBLOCK
BLOCK	Straight	0
ENDBLOCK
BLOCK	StraightVee	0
ENDBLOCK
BLOCK	Surplice	0
ENDBLOCK
BLOCK	SurpliceBack Tie	0
ENDBLOCK
BLOCK	SurpliceBack TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBack TieVNeck	0
ENDBLOCK
BLOCK	SurpliceBallet	0
ENDBLOCK
BLOCK	SurpliceBalletJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBalletVNeck	0
ENDBLOCK
BLOCK	SurpliceBand	0
ENDBLOCK
BLOCK	SurpliceBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBandVNeck	0
ENDBLOCK
BLOCK	SurpliceBertha	0
ENDBLOCK
BLOCK	SurpliceBerthaJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBerthaVNeck	0
ENDBLOCK
BLOCK	SurpliceBinding	0
ENDBLOCK
BLOCK	SurpliceBindingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBindingVNeck	0
ENDBLOCK
BLOCK	SurpliceBoat Neck	0
ENDBLOCK
BLOCK	SurpliceBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBoat NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceBoatNeck	0
ENDBLOCK
BLOCK	SurpliceBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBoatNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceBow Tie	0
ENDBLOCK
BLOCK	SurpliceBow TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBow TieVNeck	0
ENDBLOCK
BLOCK	SurpliceBowTie	0
ENDBLOCK
BLOCK	SurpliceBowTieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceBowTieVNeck	0
ENDBLOCK
BLOCK	SurpliceCapelet	0
ENDBLOCK
BLOCK	SurpliceCapeletJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCapeletVNeck	0
ENDBLOCK
BLOCK	SurpliceConvertible	0
ENDBLOCK
BLOCK	SurpliceConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceConvertibleVNeck	0
ENDBLOCK
BLOCK	SurpliceCowl	0
ENDBLOCK
BLOCK	SurpliceCowlCollar	0
ENDBLOCK
BLOCK	SurpliceCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCowlCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceCowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCowlVNeck	0
ENDBLOCK
BLOCK	SurpliceCrossover	0
ENDBLOCK
BLOCK	SurpliceCrossoverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCrossoverVNeck	0
ENDBLOCK
BLOCK	SurpliceCut On Band	0
ENDBLOCK
BLOCK	SurpliceCut On BandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCut On BandVNeck	0
ENDBLOCK
BLOCK	SurpliceCut On Stand	0
ENDBLOCK
BLOCK	SurpliceCut On StandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCut On StandVNeck	0
ENDBLOCK
BLOCK	SurpliceCutOnBand	0
ENDBLOCK
BLOCK	SurpliceCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceCutOnBandVNeck	0
ENDBLOCK
BLOCK	SurpliceDarted	0
ENDBLOCK
BLOCK	SurpliceDartedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceDartedVNeck	0
ENDBLOCK
BLOCK	SurpliceDraped	0
ENDBLOCK
BLOCK	SurpliceDrapedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceDrapedVNeck	0
ENDBLOCK
BLOCK	SurpliceDress Shirt	0
ENDBLOCK
BLOCK	SurpliceDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceDress ShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceDressShirt	0
ENDBLOCK
BLOCK	SurpliceDressShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceDressShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceFitted Hood	0
ENDBLOCK
BLOCK	SurpliceFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFitted HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceFittedHood	0
ENDBLOCK
BLOCK	SurpliceFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFittedHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceFlat	0
ENDBLOCK
BLOCK	SurpliceFlat with Jabot	0
ENDBLOCK
BLOCK	SurpliceFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFlat with JabotVNeck	0
ENDBLOCK
BLOCK	SurpliceFlat with Ties	0
ENDBLOCK
BLOCK	SurpliceFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFlat with TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceFlatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFlatVNeck	0
ENDBLOCK
BLOCK	SurpliceFlounce	0
ENDBLOCK
BLOCK	SurpliceFlounceJeweledVee	0
ENDBLOCK
BLOCK	SurpliceFlounceVNeck	0
ENDBLOCK
BLOCK	SurpliceFor	0
ENDBLOCK
BLOCK	SurpliceForAsian	0
ENDBLOCK
BLOCK	SurpliceForBand	0
ENDBLOCK
BLOCK	SurpliceForBell	0
ENDBLOCK
BLOCK	SurpliceForBoat	0
ENDBLOCK
BLOCK	SurpliceForBuiltUp	0
ENDBLOCK
BLOCK	SurpliceForCardigan	0
ENDBLOCK
BLOCK	SurpliceForCowl	0
ENDBLOCK
BLOCK	SurpliceForCrew	0
ENDBLOCK
BLOCK	SurpliceForCurvedShelley	0
ENDBLOCK
BLOCK	SurpliceForCurvedVee	0
ENDBLOCK
BLOCK	SurpliceForDiagonal	0
ENDBLOCK
BLOCK	SurpliceForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SurpliceForDiamond	0
ENDBLOCK
BLOCK	SurpliceForDoublePointed	0
ENDBLOCK
BLOCK	SurpliceForDraped	0
ENDBLOCK
BLOCK	SurpliceForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceForFunnel	0
ENDBLOCK
BLOCK	SurpliceForGathered	0
ENDBLOCK
BLOCK	SurpliceForHeart	0
ENDBLOCK
BLOCK	SurpliceForHorseshoe	0
ENDBLOCK
BLOCK	SurpliceForInvertedTriangle	0
ENDBLOCK
BLOCK	SurpliceForJewel	0
ENDBLOCK
BLOCK	SurpliceForJeweled	0
ENDBLOCK
BLOCK	SurpliceForJeweledBack Tie	0
ENDBLOCK
BLOCK	SurpliceForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBallet	0
ENDBLOCK
BLOCK	SurpliceForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBand	0
ENDBLOCK
BLOCK	SurpliceForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBertha	0
ENDBLOCK
BLOCK	SurpliceForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBinding	0
ENDBLOCK
BLOCK	SurpliceForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoat Neck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoatNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBow Tie	0
ENDBLOCK
BLOCK	SurpliceForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledBowTie	0
ENDBLOCK
BLOCK	SurpliceForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCapelet	0
ENDBLOCK
BLOCK	SurpliceForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledConvertible	0
ENDBLOCK
BLOCK	SurpliceForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowl	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowlCollar	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCrossover	0
ENDBLOCK
BLOCK	SurpliceForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On Band	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On Stand	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledCutOnBand	0
ENDBLOCK
BLOCK	SurpliceForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledDarted	0
ENDBLOCK
BLOCK	SurpliceForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledDraped	0
ENDBLOCK
BLOCK	SurpliceForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledDress Shirt	0
ENDBLOCK
BLOCK	SurpliceForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledDressShirt	0
ENDBLOCK
BLOCK	SurpliceForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFitted Hood	0
ENDBLOCK
BLOCK	SurpliceForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFittedHood	0
ENDBLOCK
BLOCK	SurpliceForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlounce	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledFor	0
ENDBLOCK
BLOCK	SurpliceForJeweledForAsian	0
ENDBLOCK
BLOCK	SurpliceForJeweledForBand	0
ENDBLOCK
BLOCK	SurpliceForJeweledForBell	0
ENDBLOCK
BLOCK	SurpliceForJeweledForBoat	0
ENDBLOCK
BLOCK	SurpliceForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	SurpliceForJeweledForCardigan	0
ENDBLOCK
BLOCK	SurpliceForJeweledForCowl	0
ENDBLOCK
BLOCK	SurpliceForJeweledForCrew	0
ENDBLOCK
BLOCK	SurpliceForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	SurpliceForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledForDiagonal	0
ENDBLOCK
BLOCK	SurpliceForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	SurpliceForJeweledForDiamond	0
ENDBLOCK
BLOCK	SurpliceForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	SurpliceForJeweledForDraped	0
ENDBLOCK
BLOCK	SurpliceForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledForFunnel	0
ENDBLOCK
BLOCK	SurpliceForJeweledForGathered	0
ENDBLOCK
BLOCK	SurpliceForJeweledForHeart	0
ENDBLOCK
BLOCK	SurpliceForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	SurpliceForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	SurpliceForJeweledForJewel	0
ENDBLOCK
BLOCK	SurpliceForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledForKeyhole	0
ENDBLOCK
BLOCK	SurpliceForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	SurpliceForJeweledForOval	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPetal	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPleated	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPlunge	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPointed	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	SurpliceForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledForRound	0
ENDBLOCK
BLOCK	SurpliceForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSabrina	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSally	0
ENDBLOCK
BLOCK	SurpliceForJeweledForScalloped	0
ENDBLOCK
BLOCK	SurpliceForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledForScoop	0
ENDBLOCK
BLOCK	SurpliceForJeweledForShelley	0
ENDBLOCK
BLOCK	SurpliceForJeweledForShirred	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSquare	0
ENDBLOCK
BLOCK	SurpliceForJeweledForStar	0
ENDBLOCK
BLOCK	SurpliceForJeweledForStepped	0
ENDBLOCK
BLOCK	SurpliceForJeweledForStraight	0
ENDBLOCK
BLOCK	SurpliceForJeweledForStraightVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSurplice	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledForSweetheart	0
ENDBLOCK
BLOCK	SurpliceForJeweledForTaj	0
ENDBLOCK
BLOCK	SurpliceForJeweledForTeardrop	0
ENDBLOCK
BLOCK	SurpliceForJeweledForTriangle	0
ENDBLOCK
BLOCK	SurpliceForJeweledForTunic	0
ENDBLOCK
BLOCK	SurpliceForJeweledForVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	SurpliceForJeweledForVeeFront	0
ENDBLOCK
BLOCK	SurpliceForJeweledForVictorian	0
ENDBLOCK
BLOCK	SurpliceForJeweledGathered	0
ENDBLOCK
BLOCK	SurpliceForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenley	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledInset Cowl	0
ENDBLOCK
BLOCK	SurpliceForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetCowl	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetSailor	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledItalian	0
ENDBLOCK
BLOCK	SurpliceForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnit Band	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnitBand	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledLoose Hood	0
ENDBLOCK
BLOCK	SurpliceForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledLooseHood	0
ENDBLOCK
BLOCK	SurpliceForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledMandarin	0
ENDBLOCK
BLOCK	SurpliceForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	SurpliceForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	SurpliceForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledNehru	0
ENDBLOCK
BLOCK	SurpliceForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledNo Collar	0
ENDBLOCK
BLOCK	SurpliceForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	SurpliceForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeter Pan	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeterPan	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledPleated	0
ENDBLOCK
BLOCK	SurpliceForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbing	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRound	0
ENDBLOCK
BLOCK	SurpliceForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledRuffle	0
ENDBLOCK
BLOCK	SurpliceForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailor	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailor Inset	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScalloped	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedBand	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoop Neck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoopNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	SurpliceForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledShaped Hood	0
ENDBLOCK
BLOCK	SurpliceForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledShirt	0
ENDBLOCK
BLOCK	SurpliceForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	SurpliceForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSide Drape	0
ENDBLOCK
BLOCK	SurpliceForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSport	0
ENDBLOCK
BLOCK	SurpliceForJeweledSport Hood	0
ENDBLOCK
BLOCK	SurpliceForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSportHood	0
ENDBLOCK
BLOCK	SurpliceForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSportVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquare	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquare Neck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareCollar	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledStand	0
ENDBLOCK
BLOCK	SurpliceForJeweledStand/Fall	0
ENDBLOCK
BLOCK	SurpliceForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandFall	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandard	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledTab	0
ENDBLOCK
BLOCK	SurpliceForJeweledTabCollar	0
ENDBLOCK
BLOCK	SurpliceForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledTabVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	SurpliceForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledTurtleneck	0
ENDBLOCK
BLOCK	SurpliceForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Clover	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Neck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Star	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee Wing	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with Ties	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeClover	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeStar	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeWing	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWing	0
ENDBLOCK
BLOCK	SurpliceForJeweledWing Tip	0
ENDBLOCK
BLOCK	SurpliceForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingTip	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWingVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTie	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	SurpliceForKeyhole	0
ENDBLOCK
BLOCK	SurpliceForOpenSquare	0
ENDBLOCK
BLOCK	SurpliceForOval	0
ENDBLOCK
BLOCK	SurpliceForPetal	0
ENDBLOCK
BLOCK	SurpliceForPleated	0
ENDBLOCK
BLOCK	SurpliceForPleatedCowl	0
ENDBLOCK
BLOCK	SurpliceForPlunge	0
ENDBLOCK
BLOCK	SurpliceForPointed	0
ENDBLOCK
BLOCK	SurpliceForPointedSweetheart	0
ENDBLOCK
BLOCK	SurpliceForPointedUpVee	0
ENDBLOCK
BLOCK	SurpliceForRound	0
ENDBLOCK
BLOCK	SurpliceForRoundedSquare	0
ENDBLOCK
BLOCK	SurpliceForSabrina	0
ENDBLOCK
BLOCK	SurpliceForSally	0
ENDBLOCK
BLOCK	SurpliceForScalloped	0
ENDBLOCK
BLOCK	SurpliceForScallopedNeck	0
ENDBLOCK
BLOCK	SurpliceForScoop	0
ENDBLOCK
BLOCK	SurpliceForShelley	0
ENDBLOCK
BLOCK	SurpliceForShirred	0
ENDBLOCK
BLOCK	SurpliceForSquare	0
ENDBLOCK
BLOCK	SurpliceForStar	0
ENDBLOCK
BLOCK	SurpliceForStepped	0
ENDBLOCK
BLOCK	SurpliceForStraight	0
ENDBLOCK
BLOCK	SurpliceForStraightVee	0
ENDBLOCK
BLOCK	SurpliceForSurplice	0
ENDBLOCK
BLOCK	SurpliceForSurpliceNeck	0
ENDBLOCK
BLOCK	SurpliceForSweetheart	0
ENDBLOCK
BLOCK	SurpliceForTaj	0
ENDBLOCK
BLOCK	SurpliceForTeardrop	0
ENDBLOCK
BLOCK	SurpliceForTriangle	0
ENDBLOCK
BLOCK	SurpliceForTunic	0
ENDBLOCK
BLOCK	SurpliceForVNeck	0
ENDBLOCK
BLOCK	SurpliceForVeeBoat	0
ENDBLOCK
BLOCK	SurpliceForVeeFront	0
ENDBLOCK
BLOCK	SurpliceForVictorian	0
ENDBLOCK
BLOCK	SurpliceGathered	0
ENDBLOCK
BLOCK	SurpliceGatheredJeweledVee	0
ENDBLOCK
BLOCK	SurpliceGatheredVNeck	0
ENDBLOCK
BLOCK	SurpliceHenley	0
ENDBLOCK
BLOCK	SurpliceHenleyCurvedVee	0
ENDBLOCK
BLOCK	SurpliceHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	SurpliceHenleyJewel	0
ENDBLOCK
BLOCK	SurpliceHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	SurpliceHenleyJewelVNeck	0
ENDBLOCK
BLOCK	SurpliceHenleyJeweledVee	0
ENDBLOCK
BLOCK	SurpliceHenleyScoop	0
ENDBLOCK
BLOCK	SurpliceHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	SurpliceHenleyScoopVNeck	0
ENDBLOCK
BLOCK	SurpliceHenleyVNeck	0
ENDBLOCK
BLOCK	SurpliceHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceInset Cowl	0
ENDBLOCK
BLOCK	SurpliceInset CowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceInset CowlVNeck	0
ENDBLOCK
BLOCK	SurpliceInsetCowl	0
ENDBLOCK
BLOCK	SurpliceInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	SurpliceInsetCowlVNeck	0
ENDBLOCK
BLOCK	SurpliceInsetSailor	0
ENDBLOCK
BLOCK	SurpliceInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	SurpliceInsetSailorVNeck	0
ENDBLOCK
BLOCK	SurpliceItalian	0
ENDBLOCK
BLOCK	SurpliceItalianJeweledVee	0
ENDBLOCK
BLOCK	SurpliceItalianVNeck	0
ENDBLOCK
BLOCK	SurpliceJeweledVee	0
ENDBLOCK
BLOCK	SurpliceKnit Band	0
ENDBLOCK
BLOCK	SurpliceKnit BandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceKnit BandVNeck	0
ENDBLOCK
BLOCK	SurpliceKnitBand	0
ENDBLOCK
BLOCK	SurpliceKnitBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceKnitBandVNeck	0
ENDBLOCK
BLOCK	SurpliceLoose Hood	0
ENDBLOCK
BLOCK	SurpliceLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceLoose HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceLooseHood	0
ENDBLOCK
BLOCK	SurpliceLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceLooseHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceMandarin	0
ENDBLOCK
BLOCK	SurpliceMandarinJeweledVee	0
ENDBLOCK
BLOCK	SurpliceMandarinVNeck	0
ENDBLOCK
BLOCK	SurpliceMock Turtleneck	0
ENDBLOCK
BLOCK	SurpliceMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceMockTurtleneck	0
ENDBLOCK
BLOCK	SurpliceMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceNehru	0
ENDBLOCK
BLOCK	SurpliceNehruJeweledVee	0
ENDBLOCK
BLOCK	SurpliceNehruVNeck	0
ENDBLOCK
BLOCK	SurpliceNo Collar	0
ENDBLOCK
BLOCK	SurpliceNo CollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceNo CollarVNeck	0
ENDBLOCK
BLOCK	SurpliceOffShoulderCollar	0
ENDBLOCK
BLOCK	SurpliceOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	SurplicePeter Pan	0
ENDBLOCK
BLOCK	SurplicePeter PanJeweledVee	0
ENDBLOCK
BLOCK	SurplicePeter PanVNeck	0
ENDBLOCK
BLOCK	SurplicePeterPan	0
ENDBLOCK
BLOCK	SurplicePeterPanJeweledVee	0
ENDBLOCK
BLOCK	SurplicePeterPanVNeck	0
ENDBLOCK
BLOCK	SurplicePleated	0
ENDBLOCK
BLOCK	SurplicePleatedJeweledVee	0
ENDBLOCK
BLOCK	SurplicePleatedVNeck	0
ENDBLOCK
BLOCK	SurpliceRibbing	0
ENDBLOCK
BLOCK	SurpliceRibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRibbingScoop	0
ENDBLOCK
BLOCK	SurpliceRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRibbingScoopVNeck	0
ENDBLOCK
BLOCK	SurpliceRibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceRound	0
ENDBLOCK
BLOCK	SurpliceRoundJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRoundVNeck	0
ENDBLOCK
BLOCK	SurpliceRuffle	0
ENDBLOCK
BLOCK	SurpliceRuffleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceRuffleVNeck	0
ENDBLOCK
BLOCK	SurpliceSailor	0
ENDBLOCK
BLOCK	SurpliceSailor Inset	0
ENDBLOCK
BLOCK	SurpliceSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSailor InsetVNeck	0
ENDBLOCK
BLOCK	SurpliceSailorJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSailorVNeck	0
ENDBLOCK
BLOCK	SurpliceScalloped	0
ENDBLOCK
BLOCK	SurpliceScallopedBand	0
ENDBLOCK
BLOCK	SurpliceScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceScallopedBandVNeck	0
ENDBLOCK
BLOCK	SurpliceScallopedJeweledVee	0
ENDBLOCK
BLOCK	SurpliceScallopedVNeck	0
ENDBLOCK
BLOCK	SurpliceScoop Neck	0
ENDBLOCK
BLOCK	SurpliceScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceScoop NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceScoopNeck	0
ENDBLOCK
BLOCK	SurpliceScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceScoopNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceSewn On Stand	0
ENDBLOCK
BLOCK	SurpliceSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSewn On StandVNeck	0
ENDBLOCK
BLOCK	SurpliceShaped Hood	0
ENDBLOCK
BLOCK	SurpliceShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceShaped HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceShirt	0
ENDBLOCK
BLOCK	SurpliceShirtJeweledVee	0
ENDBLOCK
BLOCK	SurpliceShirtVNeck	0
ENDBLOCK
BLOCK	SurpliceShoulder Ties	0
ENDBLOCK
BLOCK	SurpliceShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceShoulder TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceSide Drape	0
ENDBLOCK
BLOCK	SurpliceSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSide DrapeVNeck	0
ENDBLOCK
BLOCK	SurpliceSport	0
ENDBLOCK
BLOCK	SurpliceSport Hood	0
ENDBLOCK
BLOCK	SurpliceSport HoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSport HoodVNeck	0
ENDBLOCK
BLOCK	SurpliceSportHood	0
ENDBLOCK
BLOCK	SurpliceSportHoodJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSportHoodVNeck	0
ENDBLOCK
BLOCK	SurpliceSportJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSportVNeck	0
ENDBLOCK
BLOCK	SurpliceSquare	0
ENDBLOCK
BLOCK	SurpliceSquare Neck	0
ENDBLOCK
BLOCK	SurpliceSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSquare NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceSquareCollar	0
ENDBLOCK
BLOCK	SurpliceSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSquareCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceSquareJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSquareNeck	0
ENDBLOCK
BLOCK	SurpliceSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceSquareNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceSquareVNeck	0
ENDBLOCK
BLOCK	SurpliceStand	0
ENDBLOCK
BLOCK	SurpliceStand/Fall	0
ENDBLOCK
BLOCK	SurpliceStand/FallJeweledVee	0
ENDBLOCK
BLOCK	SurpliceStand/FallVNeck	0
ENDBLOCK
BLOCK	SurpliceStandFall	0
ENDBLOCK
BLOCK	SurpliceStandFallJeweledVee	0
ENDBLOCK
BLOCK	SurpliceStandFallVNeck	0
ENDBLOCK
BLOCK	SurpliceStandJeweledVee	0
ENDBLOCK
BLOCK	SurpliceStandVNeck	0
ENDBLOCK
BLOCK	SurpliceStandard	0
ENDBLOCK
BLOCK	SurpliceStandardJeweledVee	0
ENDBLOCK
BLOCK	SurpliceStandardVNeck	0
ENDBLOCK
BLOCK	SurpliceTab	0
ENDBLOCK
BLOCK	SurpliceTabCollar	0
ENDBLOCK
BLOCK	SurpliceTabCollarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceTabCollarVNeck	0
ENDBLOCK
BLOCK	SurpliceTabJeweledVee	0
ENDBLOCK
BLOCK	SurpliceTabVNeck	0
ENDBLOCK
BLOCK	SurpliceTriangleDrape	0
ENDBLOCK
BLOCK	SurpliceTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	SurpliceTurtleneck	0
ENDBLOCK
BLOCK	SurpliceTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceTurtleneckVNeck	0
ENDBLOCK
BLOCK	SurpliceVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Clover	0
ENDBLOCK
BLOCK	SurpliceVee CloverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee CloverVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Neck	0
ENDBLOCK
BLOCK	SurpliceVee NeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee NeckVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Ribbing	0
ENDBLOCK
BLOCK	SurpliceVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee RibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Star	0
ENDBLOCK
BLOCK	SurpliceVee StarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee StarVNeck	0
ENDBLOCK
BLOCK	SurpliceVee Wing	0
ENDBLOCK
BLOCK	SurpliceVee WingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee WingVNeck	0
ENDBLOCK
BLOCK	SurpliceVee with Jabot	0
ENDBLOCK
BLOCK	SurpliceVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee with JabotVNeck	0
ENDBLOCK
BLOCK	SurpliceVee with Ties	0
ENDBLOCK
BLOCK	SurpliceVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVee with TiesVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeClover	0
ENDBLOCK
BLOCK	SurpliceVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeCloverVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeNeck	0
ENDBLOCK
BLOCK	SurpliceVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeNeckVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeRibbing	0
ENDBLOCK
BLOCK	SurpliceVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeRibbingVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeStar	0
ENDBLOCK
BLOCK	SurpliceVeeStarJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeStarVNeck	0
ENDBLOCK
BLOCK	SurpliceVeeWing	0
ENDBLOCK
BLOCK	SurpliceVeeWingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceVeeWingVNeck	0
ENDBLOCK
BLOCK	SurpliceWing	0
ENDBLOCK
BLOCK	SurpliceWing Tip	0
ENDBLOCK
BLOCK	SurpliceWing TipJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWing TipVNeck	0
ENDBLOCK
BLOCK	SurpliceWingJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWingTip	0
ENDBLOCK
BLOCK	SurpliceWingTipJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWingTipVNeck	0
ENDBLOCK
BLOCK	SurpliceWingVNeck	0
ENDBLOCK
BLOCK	SurpliceWrapped Convertible	0
ENDBLOCK
BLOCK	SurpliceWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	SurpliceWrapped Flat	0
ENDBLOCK
BLOCK	SurpliceWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrapped FlatVNeck	0
ENDBLOCK
BLOCK	SurpliceWrapped Tie	0
ENDBLOCK
BLOCK	SurpliceWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrapped TieVNeck	0
ENDBLOCK
BLOCK	SurpliceWrapped Vee	0
ENDBLOCK
BLOCK	SurpliceWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrapped VeeVNeck	0
ENDBLOCK
BLOCK	SurpliceWrappedTie	0
ENDBLOCK
BLOCK	SurpliceWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	SurpliceWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	SurpliceWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	SurpliceWrappedTieVNeck	0
ENDBLOCK
BLOCK	Sweetheart	0
ENDBLOCK
BLOCK	Tab	0
ENDBLOCK
BLOCK	TabCollar	0
ENDBLOCK
BLOCK	TabCollarJeweledVee	0
ENDBLOCK
BLOCK	TabCollarVNeck	0
ENDBLOCK
BLOCK	TabJeweledVee	0
ENDBLOCK
BLOCK	TabVNeck	0
ENDBLOCK
BLOCK	Taj	0
ENDBLOCK
BLOCK	Teardrop	0
ENDBLOCK
BLOCK	Triangle	0
ENDBLOCK
BLOCK	TriangleDrape	0
ENDBLOCK
BLOCK	TriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	TriangleDrapeVNeck	0
ENDBLOCK
BLOCK	TriangleExtForBand	0
ENDBLOCK
BLOCK	TriangleExtForDarted	0
ENDBLOCK
BLOCK	TriangleExtForHood	0
ENDBLOCK
BLOCK	TriangleExtForShirt	0
ENDBLOCK
BLOCK	Tunic	0
ENDBLOCK
BLOCK	Turtleneck	0
ENDBLOCK
BLOCK	TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	TurtleneckVNeck	0
ENDBLOCK
BLOCK	VNeck	0
ENDBLOCK
BLOCK	Vee Clover	0
ENDBLOCK
BLOCK	Vee CloverJeweledVee	0
ENDBLOCK
BLOCK	Vee CloverVNeck	0
ENDBLOCK
BLOCK	Vee Neck	0
ENDBLOCK
BLOCK	Vee NeckJeweledVee	0
ENDBLOCK
BLOCK	Vee NeckVNeck	0
ENDBLOCK
BLOCK	Vee Ribbing	0
ENDBLOCK
BLOCK	Vee RibbingJeweledVee	0
ENDBLOCK
BLOCK	Vee RibbingVNeck	0
ENDBLOCK
BLOCK	Vee Star	0
ENDBLOCK
BLOCK	Vee StarJeweledVee	0
ENDBLOCK
BLOCK	Vee StarVNeck	0
ENDBLOCK
BLOCK	Vee Wing	0
ENDBLOCK
BLOCK	Vee WingJeweledVee	0
ENDBLOCK
BLOCK	Vee WingVNeck	0
ENDBLOCK
BLOCK	Vee with Jabot	0
ENDBLOCK
BLOCK	Vee with JabotJeweledVee	0
ENDBLOCK
BLOCK	Vee with JabotVNeck	0
ENDBLOCK
BLOCK	Vee with Ties	0
ENDBLOCK
BLOCK	Vee with TiesJeweledVee	0
ENDBLOCK
BLOCK	Vee with TiesVNeck	0
ENDBLOCK
BLOCK	VeeBoat	0
ENDBLOCK
BLOCK	VeeClover	0
ENDBLOCK
BLOCK	VeeCloverJeweledVee	0
ENDBLOCK
BLOCK	VeeCloverVNeck	0
ENDBLOCK
BLOCK	VeeFront	0
ENDBLOCK
BLOCK	VeeNeck	0
ENDBLOCK
BLOCK	VeeNeckJeweledVee	0
ENDBLOCK
BLOCK	VeeNeckVNeck	0
ENDBLOCK
BLOCK	VeeRibbing	0
ENDBLOCK
BLOCK	VeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	VeeRibbingVNeck	0
ENDBLOCK
BLOCK	VeeStar	0
ENDBLOCK
BLOCK	VeeStarJeweledVee	0
ENDBLOCK
BLOCK	VeeStarVNeck	0
ENDBLOCK
BLOCK	VeeWing	0
ENDBLOCK
BLOCK	VeeWingJeweledVee	0
ENDBLOCK
BLOCK	VeeWingVNeck	0
ENDBLOCK
BLOCK	Victorian	0
ENDBLOCK
BLOCK	Wing	0
ENDBLOCK
BLOCK	Wing Tip	0
ENDBLOCK
BLOCK	Wing TipJeweledVee	0
ENDBLOCK
BLOCK	Wing TipVNeck	0
ENDBLOCK
BLOCK	WingJeweledVee	0
ENDBLOCK
BLOCK	WingTip	0
ENDBLOCK
BLOCK	WingTipJeweledVee	0
ENDBLOCK
BLOCK	WingTipVNeck	0
ENDBLOCK
BLOCK	WingVNeck	0
ENDBLOCK
BLOCK	Wrapped Convertible	0
ENDBLOCK
BLOCK	Wrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	Wrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	Wrapped Flat	0
ENDBLOCK
BLOCK	Wrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	Wrapped FlatVNeck	0
ENDBLOCK
BLOCK	Wrapped Tie	0
ENDBLOCK
BLOCK	Wrapped TieJeweledVee	0
ENDBLOCK
BLOCK	Wrapped TieVNeck	0
ENDBLOCK
BLOCK	Wrapped Vee	0
ENDBLOCK
BLOCK	Wrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	Wrapped VeeVNeck	0
ENDBLOCK
BLOCK	WrappedTie	0
ENDBLOCK
BLOCK	WrappedTieBoxPleat	0
ENDBLOCK
BLOCK	WrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	WrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	WrappedTieJeweledVee	0
ENDBLOCK
BLOCK	WrappedTieVNeck	0
ENDBLOCK
BLOCK	Zip	0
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
BLOCK	ZipBLooseHood	0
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
BLOCK	ZipBack Tie	0
ENDBLOCK
BLOCK	ZipBack TieJeweledVee	0
ENDBLOCK
BLOCK	ZipBack TieVNeck	0
ENDBLOCK
BLOCK	ZipBackHenleyJewel	0
ENDBLOCK
BLOCK	ZipBackHenleyScoop	0
ENDBLOCK
BLOCK	ZipBackHenleyVee	0
ENDBLOCK
BLOCK	ZipBackRibbing	0
ENDBLOCK
BLOCK	ZipBallet	0
ENDBLOCK
BLOCK	ZipBalletJeweledVee	0
ENDBLOCK
BLOCK	ZipBalletVNeck	0
ENDBLOCK
BLOCK	ZipBand	0
ENDBLOCK
BLOCK	ZipBandJeweledVee	0
ENDBLOCK
BLOCK	ZipBandVNeck	0
ENDBLOCK
BLOCK	ZipBell	0
ENDBLOCK
BLOCK	ZipBertha	0
ENDBLOCK
BLOCK	ZipBerthaJeweledVee	0
ENDBLOCK
BLOCK	ZipBerthaVNeck	0
ENDBLOCK
BLOCK	ZipBinding	0
ENDBLOCK
BLOCK	ZipBindingJeweledVee	0
ENDBLOCK
BLOCK	ZipBindingVNeck	0
ENDBLOCK
BLOCK	ZipBoat	0
ENDBLOCK
BLOCK	ZipBoat Neck	0
ENDBLOCK
BLOCK	ZipBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipBoat NeckVNeck	0
ENDBLOCK
BLOCK	ZipBoatNeck	0
ENDBLOCK
BLOCK	ZipBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipBoatNeckVNeck	0
ENDBLOCK
BLOCK	ZipBow Tie	0
ENDBLOCK
BLOCK	ZipBow TieJeweledVee	0
ENDBLOCK
BLOCK	ZipBow TieVNeck	0
ENDBLOCK
BLOCK	ZipBowTie	0
ENDBLOCK
BLOCK	ZipBowTieJeweledVee	0
ENDBLOCK
BLOCK	ZipBowTieVNeck	0
ENDBLOCK
BLOCK	ZipBuiltUp	0
ENDBLOCK
BLOCK	ZipCapelet	0
ENDBLOCK
BLOCK	ZipCapeletJeweledVee	0
ENDBLOCK
BLOCK	ZipCapeletVNeck	0
ENDBLOCK
BLOCK	ZipCardigan	0
ENDBLOCK
BLOCK	ZipConvertible	0
ENDBLOCK
BLOCK	ZipConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ZipConvertibleVNeck	0
ENDBLOCK
BLOCK	ZipCowl	0
ENDBLOCK
BLOCK	ZipCowlCollar	0
ENDBLOCK
BLOCK	ZipCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipCowlCollarVNeck	0
ENDBLOCK
BLOCK	ZipCowlJeweledVee	0
ENDBLOCK
BLOCK	ZipCowlVNeck	0
ENDBLOCK
BLOCK	ZipCrew	0
ENDBLOCK
BLOCK	ZipCrossover	0
ENDBLOCK
BLOCK	ZipCrossoverJeweledVee	0
ENDBLOCK
BLOCK	ZipCrossoverVNeck	0
ENDBLOCK
BLOCK	ZipCurvedShelley	0
ENDBLOCK
BLOCK	ZipCurvedVee	0
ENDBLOCK
BLOCK	ZipCut On Band	0
ENDBLOCK
BLOCK	ZipCut On BandJeweledVee	0
ENDBLOCK
BLOCK	ZipCut On BandVNeck	0
ENDBLOCK
BLOCK	ZipCut On Stand	0
ENDBLOCK
BLOCK	ZipCut On StandJeweledVee	0
ENDBLOCK
BLOCK	ZipCut On StandVNeck	0
ENDBLOCK
BLOCK	ZipCutOnBand	0
ENDBLOCK
BLOCK	ZipCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	ZipCutOnBandVNeck	0
ENDBLOCK
BLOCK	ZipDarted	0
ENDBLOCK
BLOCK	ZipDartedJeweledVee	0
ENDBLOCK
BLOCK	ZipDartedVNeck	0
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
BLOCK	ZipDrapedJeweledVee	0
ENDBLOCK
BLOCK	ZipDrapedVNeck	0
ENDBLOCK
BLOCK	ZipDress Shirt	0
ENDBLOCK
BLOCK	ZipDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipDress ShirtVNeck	0
ENDBLOCK
BLOCK	ZipDressShirt	0
ENDBLOCK
BLOCK	ZipDressShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipDressShirtVNeck	0
ENDBLOCK
BLOCK	ZipFitted Hood	0
ENDBLOCK
BLOCK	ZipFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipFitted HoodVNeck	0
ENDBLOCK
BLOCK	ZipFittedHood	0
ENDBLOCK
BLOCK	ZipFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipFittedHoodVNeck	0
ENDBLOCK
BLOCK	ZipFlat	0
ENDBLOCK
BLOCK	ZipFlat with Jabot	0
ENDBLOCK
BLOCK	ZipFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	ZipFlat with JabotVNeck	0
ENDBLOCK
BLOCK	ZipFlat with Ties	0
ENDBLOCK
BLOCK	ZipFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipFlat with TiesVNeck	0
ENDBLOCK
BLOCK	ZipFlatJeweledVee	0
ENDBLOCK
BLOCK	ZipFlatVNeck	0
ENDBLOCK
BLOCK	ZipFlounce	0
ENDBLOCK
BLOCK	ZipFlounceJeweledVee	0
ENDBLOCK
BLOCK	ZipFlounceVNeck	0
ENDBLOCK
BLOCK	ZipFor	0
ENDBLOCK
BLOCK	ZipForAsian	0
ENDBLOCK
BLOCK	ZipForBand	0
ENDBLOCK
BLOCK	ZipForBell	0
ENDBLOCK
BLOCK	ZipForBoat	0
ENDBLOCK
BLOCK	ZipForBuiltUp	0
ENDBLOCK
BLOCK	ZipForCardigan	0
ENDBLOCK
BLOCK	ZipForCowl	0
ENDBLOCK
BLOCK	ZipForCrew	0
ENDBLOCK
BLOCK	ZipForCurvedShelley	0
ENDBLOCK
BLOCK	ZipForCurvedVee	0
ENDBLOCK
BLOCK	ZipForDiagonal	0
ENDBLOCK
BLOCK	ZipForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ZipForDiamond	0
ENDBLOCK
BLOCK	ZipForDoublePointed	0
ENDBLOCK
BLOCK	ZipForDraped	0
ENDBLOCK
BLOCK	ZipForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	ZipForFunnel	0
ENDBLOCK
BLOCK	ZipForGathered	0
ENDBLOCK
BLOCK	ZipForHeart	0
ENDBLOCK
BLOCK	ZipForHorseshoe	0
ENDBLOCK
BLOCK	ZipForInvertedTriangle	0
ENDBLOCK
BLOCK	ZipForJewel	0
ENDBLOCK
BLOCK	ZipForJeweled	0
ENDBLOCK
BLOCK	ZipForJeweledBack Tie	0
ENDBLOCK
BLOCK	ZipForJeweledBack TieJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBack TieVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBallet	0
ENDBLOCK
BLOCK	ZipForJeweledBalletJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBalletVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBand	0
ENDBLOCK
BLOCK	ZipForJeweledBandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBertha	0
ENDBLOCK
BLOCK	ZipForJeweledBerthaJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBerthaVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBinding	0
ENDBLOCK
BLOCK	ZipForJeweledBindingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBindingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBoat Neck	0
ENDBLOCK
BLOCK	ZipForJeweledBoat NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBoat NeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBoatNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBoatNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBoatNeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBow Tie	0
ENDBLOCK
BLOCK	ZipForJeweledBow TieJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBow TieVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledBowTie	0
ENDBLOCK
BLOCK	ZipForJeweledBowTieJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledBowTieVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCapelet	0
ENDBLOCK
BLOCK	ZipForJeweledCapeletJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCapeletVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledConvertible	0
ENDBLOCK
BLOCK	ZipForJeweledConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledConvertibleVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCowl	0
ENDBLOCK
BLOCK	ZipForJeweledCowlCollar	0
ENDBLOCK
BLOCK	ZipForJeweledCowlCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCowlCollarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCowlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCowlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCrossover	0
ENDBLOCK
BLOCK	ZipForJeweledCrossoverJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCrossoverVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCut On Band	0
ENDBLOCK
BLOCK	ZipForJeweledCut On BandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCut On BandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCut On Stand	0
ENDBLOCK
BLOCK	ZipForJeweledCut On StandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCut On StandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledCutOnBand	0
ENDBLOCK
BLOCK	ZipForJeweledCutOnBandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledCutOnBandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledDarted	0
ENDBLOCK
BLOCK	ZipForJeweledDartedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledDartedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledDraped	0
ENDBLOCK
BLOCK	ZipForJeweledDrapedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledDrapedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledDress Shirt	0
ENDBLOCK
BLOCK	ZipForJeweledDress ShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledDress ShirtVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledDressShirt	0
ENDBLOCK
BLOCK	ZipForJeweledDressShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledDressShirtVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFitted Hood	0
ENDBLOCK
BLOCK	ZipForJeweledFitted HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFitted HoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFittedHood	0
ENDBLOCK
BLOCK	ZipForJeweledFittedHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFittedHoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFlat	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with Jabot	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with JabotJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with JabotVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with Ties	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFlat with TiesVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFlatJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFlatVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFlounce	0
ENDBLOCK
BLOCK	ZipForJeweledFlounceJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledFlounceVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledFor	0
ENDBLOCK
BLOCK	ZipForJeweledForAsian	0
ENDBLOCK
BLOCK	ZipForJeweledForBand	0
ENDBLOCK
BLOCK	ZipForJeweledForBell	0
ENDBLOCK
BLOCK	ZipForJeweledForBoat	0
ENDBLOCK
BLOCK	ZipForJeweledForBuiltUp	0
ENDBLOCK
BLOCK	ZipForJeweledForCardigan	0
ENDBLOCK
BLOCK	ZipForJeweledForCowl	0
ENDBLOCK
BLOCK	ZipForJeweledForCrew	0
ENDBLOCK
BLOCK	ZipForJeweledForCurvedShelley	0
ENDBLOCK
BLOCK	ZipForJeweledForCurvedVee	0
ENDBLOCK
BLOCK	ZipForJeweledForDiagonal	0
ENDBLOCK
BLOCK	ZipForJeweledForDiagonalClosureKeyhole	0
ENDBLOCK
BLOCK	ZipForJeweledForDiamond	0
ENDBLOCK
BLOCK	ZipForJeweledForDoublePointed	0
ENDBLOCK
BLOCK	ZipForJeweledForDraped	0
ENDBLOCK
BLOCK	ZipForJeweledForEmpireSurpliceNeck	0
ENDBLOCK
BLOCK	ZipForJeweledForFunnel	0
ENDBLOCK
BLOCK	ZipForJeweledForGathered	0
ENDBLOCK
BLOCK	ZipForJeweledForHeart	0
ENDBLOCK
BLOCK	ZipForJeweledForHorseshoe	0
ENDBLOCK
BLOCK	ZipForJeweledForInvertedTriangle	0
ENDBLOCK
BLOCK	ZipForJeweledForJewel	0
ENDBLOCK
BLOCK	ZipForJeweledForJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledForKeyhole	0
ENDBLOCK
BLOCK	ZipForJeweledForOpenSquare	0
ENDBLOCK
BLOCK	ZipForJeweledForOval	0
ENDBLOCK
BLOCK	ZipForJeweledForPetal	0
ENDBLOCK
BLOCK	ZipForJeweledForPleated	0
ENDBLOCK
BLOCK	ZipForJeweledForPleatedCowl	0
ENDBLOCK
BLOCK	ZipForJeweledForPlunge	0
ENDBLOCK
BLOCK	ZipForJeweledForPointed	0
ENDBLOCK
BLOCK	ZipForJeweledForPointedSweetheart	0
ENDBLOCK
BLOCK	ZipForJeweledForPointedUpVee	0
ENDBLOCK
BLOCK	ZipForJeweledForRound	0
ENDBLOCK
BLOCK	ZipForJeweledForRoundedSquare	0
ENDBLOCK
BLOCK	ZipForJeweledForSabrina	0
ENDBLOCK
BLOCK	ZipForJeweledForSally	0
ENDBLOCK
BLOCK	ZipForJeweledForScalloped	0
ENDBLOCK
BLOCK	ZipForJeweledForScallopedNeck	0
ENDBLOCK
BLOCK	ZipForJeweledForScoop	0
ENDBLOCK
BLOCK	ZipForJeweledForShelley	0
ENDBLOCK
BLOCK	ZipForJeweledForShirred	0
ENDBLOCK
BLOCK	ZipForJeweledForSquare	0
ENDBLOCK
BLOCK	ZipForJeweledForStar	0
ENDBLOCK
BLOCK	ZipForJeweledForStepped	0
ENDBLOCK
BLOCK	ZipForJeweledForStraight	0
ENDBLOCK
BLOCK	ZipForJeweledForStraightVee	0
ENDBLOCK
BLOCK	ZipForJeweledForSurplice	0
ENDBLOCK
BLOCK	ZipForJeweledForSurpliceNeck	0
ENDBLOCK
BLOCK	ZipForJeweledForSweetheart	0
ENDBLOCK
BLOCK	ZipForJeweledForTaj	0
ENDBLOCK
BLOCK	ZipForJeweledForTeardrop	0
ENDBLOCK
BLOCK	ZipForJeweledForTriangle	0
ENDBLOCK
BLOCK	ZipForJeweledForTunic	0
ENDBLOCK
BLOCK	ZipForJeweledForVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledForVeeBoat	0
ENDBLOCK
BLOCK	ZipForJeweledForVeeFront	0
ENDBLOCK
BLOCK	ZipForJeweledForVictorian	0
ENDBLOCK
BLOCK	ZipForJeweledGathered	0
ENDBLOCK
BLOCK	ZipForJeweledGatheredJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledGatheredVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledHenley	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyCurvedVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyJewel	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyJewelVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyScoop	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyScoopVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledInset Cowl	0
ENDBLOCK
BLOCK	ZipForJeweledInset CowlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledInset CowlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledInsetCowl	0
ENDBLOCK
BLOCK	ZipForJeweledInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledInsetCowlVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledInsetSailor	0
ENDBLOCK
BLOCK	ZipForJeweledInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledInsetSailorVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledItalian	0
ENDBLOCK
BLOCK	ZipForJeweledItalianJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledItalianVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledKnit Band	0
ENDBLOCK
BLOCK	ZipForJeweledKnit BandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledKnit BandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledKnitBand	0
ENDBLOCK
BLOCK	ZipForJeweledKnitBandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledKnitBandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledLoose Hood	0
ENDBLOCK
BLOCK	ZipForJeweledLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledLoose HoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledLooseHood	0
ENDBLOCK
BLOCK	ZipForJeweledLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledLooseHoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledMandarin	0
ENDBLOCK
BLOCK	ZipForJeweledMandarinJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledMandarinVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledMock Turtleneck	0
ENDBLOCK
BLOCK	ZipForJeweledMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledMockTurtleneck	0
ENDBLOCK
BLOCK	ZipForJeweledMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledNehru	0
ENDBLOCK
BLOCK	ZipForJeweledNehruJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledNehruVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledNo Collar	0
ENDBLOCK
BLOCK	ZipForJeweledNo CollarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledNo CollarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledOffShoulderCollar	0
ENDBLOCK
BLOCK	ZipForJeweledOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledPeter Pan	0
ENDBLOCK
BLOCK	ZipForJeweledPeter PanJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledPeter PanVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledPeterPan	0
ENDBLOCK
BLOCK	ZipForJeweledPeterPanJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledPeterPanVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledPleated	0
ENDBLOCK
BLOCK	ZipForJeweledPleatedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledPleatedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRibbing	0
ENDBLOCK
BLOCK	ZipForJeweledRibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRibbingScoop	0
ENDBLOCK
BLOCK	ZipForJeweledRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRibbingScoopVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRibbingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRound	0
ENDBLOCK
BLOCK	ZipForJeweledRoundJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRoundVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledRuffle	0
ENDBLOCK
BLOCK	ZipForJeweledRuffleJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledRuffleVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSailor	0
ENDBLOCK
BLOCK	ZipForJeweledSailor Inset	0
ENDBLOCK
BLOCK	ZipForJeweledSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSailor InsetVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSailorJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSailorVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScalloped	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedBand	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedBandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledScallopedVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScoop Neck	0
ENDBLOCK
BLOCK	ZipForJeweledScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledScoop NeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScoopNeck	0
ENDBLOCK
BLOCK	ZipForJeweledScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledScoopNeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSewn On Stand	0
ENDBLOCK
BLOCK	ZipForJeweledSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSewn On StandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledShaped Hood	0
ENDBLOCK
BLOCK	ZipForJeweledShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledShaped HoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledShirt	0
ENDBLOCK
BLOCK	ZipForJeweledShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledShirtVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledShoulder Ties	0
ENDBLOCK
BLOCK	ZipForJeweledShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledShoulder TiesVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSide Drape	0
ENDBLOCK
BLOCK	ZipForJeweledSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSide DrapeVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSport	0
ENDBLOCK
BLOCK	ZipForJeweledSport Hood	0
ENDBLOCK
BLOCK	ZipForJeweledSport HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSport HoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSportHood	0
ENDBLOCK
BLOCK	ZipForJeweledSportHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSportHoodVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSportJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSportVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquare	0
ENDBLOCK
BLOCK	ZipForJeweledSquare Neck	0
ENDBLOCK
BLOCK	ZipForJeweledSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSquare NeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquareCollar	0
ENDBLOCK
BLOCK	ZipForJeweledSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSquareCollarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquareJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledSquareNeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledSquareVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledStand	0
ENDBLOCK
BLOCK	ZipForJeweledStand/Fall	0
ENDBLOCK
BLOCK	ZipForJeweledStand/FallJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledStand/FallVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledStandFall	0
ENDBLOCK
BLOCK	ZipForJeweledStandFallJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledStandFallVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledStandJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledStandVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledStandard	0
ENDBLOCK
BLOCK	ZipForJeweledStandardJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledStandardVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledTab	0
ENDBLOCK
BLOCK	ZipForJeweledTabCollar	0
ENDBLOCK
BLOCK	ZipForJeweledTabCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledTabCollarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledTabJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledTabVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledTriangleDrape	0
ENDBLOCK
BLOCK	ZipForJeweledTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledTurtleneck	0
ENDBLOCK
BLOCK	ZipForJeweledTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledTurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee Clover	0
ENDBLOCK
BLOCK	ZipForJeweledVee CloverJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee CloverVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee Neck	0
ENDBLOCK
BLOCK	ZipForJeweledVee NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee NeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee Ribbing	0
ENDBLOCK
BLOCK	ZipForJeweledVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee RibbingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee Star	0
ENDBLOCK
BLOCK	ZipForJeweledVee StarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee StarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee Wing	0
ENDBLOCK
BLOCK	ZipForJeweledVee WingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee WingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee with Jabot	0
ENDBLOCK
BLOCK	ZipForJeweledVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee with JabotVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVee with Ties	0
ENDBLOCK
BLOCK	ZipForJeweledVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVee with TiesVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeClover	0
ENDBLOCK
BLOCK	ZipForJeweledVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeCloverVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeNeckVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeRibbing	0
ENDBLOCK
BLOCK	ZipForJeweledVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeRibbingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeStar	0
ENDBLOCK
BLOCK	ZipForJeweledVeeStarJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeStarVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledVeeWing	0
ENDBLOCK
BLOCK	ZipForJeweledVeeWingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledVeeWingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWing	0
ENDBLOCK
BLOCK	ZipForJeweledWing Tip	0
ENDBLOCK
BLOCK	ZipForJeweledWing TipJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWing TipVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWingJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWingTip	0
ENDBLOCK
BLOCK	ZipForJeweledWingTipJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWingTipVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWingVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped Convertible	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped Flat	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped FlatVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped Tie	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped TieVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped Vee	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrapped VeeVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTie	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	ZipForJeweledWrappedTieVNeck	0
ENDBLOCK
BLOCK	ZipForKeyhole	0
ENDBLOCK
BLOCK	ZipForOpenSquare	0
ENDBLOCK
BLOCK	ZipForOval	0
ENDBLOCK
BLOCK	ZipForPetal	0
ENDBLOCK
BLOCK	ZipForPleated	0
ENDBLOCK
BLOCK	ZipForPleatedCowl	0
ENDBLOCK
BLOCK	ZipForPlunge	0
ENDBLOCK
BLOCK	ZipForPointed	0
ENDBLOCK
BLOCK	ZipForPointedSweetheart	0
ENDBLOCK
BLOCK	ZipForPointedUpVee	0
ENDBLOCK
BLOCK	ZipForRound	0
ENDBLOCK
BLOCK	ZipForRoundedSquare	0
ENDBLOCK
BLOCK	ZipForSabrina	0
ENDBLOCK
BLOCK	ZipForSally	0
ENDBLOCK
BLOCK	ZipForScalloped	0
ENDBLOCK
BLOCK	ZipForScallopedNeck	0
ENDBLOCK
BLOCK	ZipForScoop	0
ENDBLOCK
BLOCK	ZipForShelley	0
ENDBLOCK
BLOCK	ZipForShirred	0
ENDBLOCK
BLOCK	ZipForSquare	0
ENDBLOCK
BLOCK	ZipForStar	0
ENDBLOCK
BLOCK	ZipForStepped	0
ENDBLOCK
BLOCK	ZipForStraight	0
ENDBLOCK
BLOCK	ZipForStraightVee	0
ENDBLOCK
BLOCK	ZipForSurplice	0
ENDBLOCK
BLOCK	ZipForSurpliceNeck	0
ENDBLOCK
BLOCK	ZipForSweetheart	0
ENDBLOCK
BLOCK	ZipForTaj	0
ENDBLOCK
BLOCK	ZipForTeardrop	0
ENDBLOCK
BLOCK	ZipForTriangle	0
ENDBLOCK
BLOCK	ZipForTunic	0
ENDBLOCK
BLOCK	ZipForVNeck	0
ENDBLOCK
BLOCK	ZipForVeeBoat	0
ENDBLOCK
BLOCK	ZipForVeeFront	0
ENDBLOCK
BLOCK	ZipForVictorian	0
ENDBLOCK
BLOCK	ZipFunnel	0
ENDBLOCK
BLOCK	ZipGathered	0
ENDBLOCK
BLOCK	ZipGatheredJeweledVee	0
ENDBLOCK
BLOCK	ZipGatheredVNeck	0
ENDBLOCK
BLOCK	ZipHeart	0
ENDBLOCK
BLOCK	ZipHenley	0
ENDBLOCK
BLOCK	ZipHenleyCurvedVee	0
ENDBLOCK
BLOCK	ZipHenleyCurvedVeeJeweledVee	0
ENDBLOCK
BLOCK	ZipHenleyCurvedVeeVNeck	0
ENDBLOCK
BLOCK	ZipHenleyJewel	0
ENDBLOCK
BLOCK	ZipHenleyJewelJeweledVee	0
ENDBLOCK
BLOCK	ZipHenleyJewelVNeck	0
ENDBLOCK
BLOCK	ZipHenleyJeweledVee	0
ENDBLOCK
BLOCK	ZipHenleyScoop	0
ENDBLOCK
BLOCK	ZipHenleyScoopJeweledVee	0
ENDBLOCK
BLOCK	ZipHenleyScoopVNeck	0
ENDBLOCK
BLOCK	ZipHenleyVNeck	0
ENDBLOCK
BLOCK	ZipHenleyVNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipHenleyVNeckVNeck	0
ENDBLOCK
BLOCK	ZipHorseshoe	0
ENDBLOCK
BLOCK	ZipInset Cowl	0
ENDBLOCK
BLOCK	ZipInset CowlJeweledVee	0
ENDBLOCK
BLOCK	ZipInset CowlVNeck	0
ENDBLOCK
BLOCK	ZipInsetCowl	0
ENDBLOCK
BLOCK	ZipInsetCowlJeweledVee	0
ENDBLOCK
BLOCK	ZipInsetCowlVNeck	0
ENDBLOCK
BLOCK	ZipInsetSailor	0
ENDBLOCK
BLOCK	ZipInsetSailorJeweledVee	0
ENDBLOCK
BLOCK	ZipInsetSailorVNeck	0
ENDBLOCK
BLOCK	ZipInvertedTriangle	0
ENDBLOCK
BLOCK	ZipItalian	0
ENDBLOCK
BLOCK	ZipItalianJeweledVee	0
ENDBLOCK
BLOCK	ZipItalianVNeck	0
ENDBLOCK
BLOCK	ZipJewel	0
ENDBLOCK
BLOCK	ZipJeweledVee	0
ENDBLOCK
BLOCK	ZipKeyhole	0
ENDBLOCK
BLOCK	ZipKnit Band	0
ENDBLOCK
BLOCK	ZipKnit BandJeweledVee	0
ENDBLOCK
BLOCK	ZipKnit BandVNeck	0
ENDBLOCK
BLOCK	ZipKnitBand	0
ENDBLOCK
BLOCK	ZipKnitBandJeweledVee	0
ENDBLOCK
BLOCK	ZipKnitBandVNeck	0
ENDBLOCK
BLOCK	ZipLoose Hood	0
ENDBLOCK
BLOCK	ZipLoose HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipLoose HoodVNeck	0
ENDBLOCK
BLOCK	ZipLooseHood	0
ENDBLOCK
BLOCK	ZipLooseHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipLooseHoodVNeck	0
ENDBLOCK
BLOCK	ZipMandarin	0
ENDBLOCK
BLOCK	ZipMandarinJeweledVee	0
ENDBLOCK
BLOCK	ZipMandarinVNeck	0
ENDBLOCK
BLOCK	ZipMock Turtleneck	0
ENDBLOCK
BLOCK	ZipMock TurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipMock TurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipMockTurtleneck	0
ENDBLOCK
BLOCK	ZipMockTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipMockTurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipNehru	0
ENDBLOCK
BLOCK	ZipNehruJeweledVee	0
ENDBLOCK
BLOCK	ZipNehruVNeck	0
ENDBLOCK
BLOCK	ZipNo Collar	0
ENDBLOCK
BLOCK	ZipNo CollarJeweledVee	0
ENDBLOCK
BLOCK	ZipNo CollarVNeck	0
ENDBLOCK
BLOCK	ZipOffShoulderCollar	0
ENDBLOCK
BLOCK	ZipOffShoulderCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipOffShoulderCollarVNeck	0
ENDBLOCK
BLOCK	ZipOpenSquare	0
ENDBLOCK
BLOCK	ZipOval	0
ENDBLOCK
BLOCK	ZipPetal	0
ENDBLOCK
BLOCK	ZipPeter Pan	0
ENDBLOCK
BLOCK	ZipPeter PanJeweledVee	0
ENDBLOCK
BLOCK	ZipPeter PanVNeck	0
ENDBLOCK
BLOCK	ZipPeterPan	0
ENDBLOCK
BLOCK	ZipPeterPanJeweledVee	0
ENDBLOCK
BLOCK	ZipPeterPanVNeck	0
ENDBLOCK
BLOCK	ZipPleated	0
ENDBLOCK
BLOCK	ZipPleatedCowl	0
ENDBLOCK
BLOCK	ZipPleatedJeweledVee	0
ENDBLOCK
BLOCK	ZipPleatedVNeck	0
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
BLOCK	ZipRibbing	0
ENDBLOCK
BLOCK	ZipRibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipRibbingScoop	0
ENDBLOCK
BLOCK	ZipRibbingScoopJeweledVee	0
ENDBLOCK
BLOCK	ZipRibbingScoopVNeck	0
ENDBLOCK
BLOCK	ZipRibbingVNeck	0
ENDBLOCK
BLOCK	ZipRound	0
ENDBLOCK
BLOCK	ZipRoundJeweledVee	0
ENDBLOCK
BLOCK	ZipRoundVNeck	0
ENDBLOCK
BLOCK	ZipRoundedSquare	0
ENDBLOCK
BLOCK	ZipRuffle	0
ENDBLOCK
BLOCK	ZipRuffleJeweledVee	0
ENDBLOCK
BLOCK	ZipRuffleVNeck	0
ENDBLOCK
BLOCK	ZipSabrina	0
ENDBLOCK
BLOCK	ZipSailor	0
ENDBLOCK
BLOCK	ZipSailor Inset	0
ENDBLOCK
BLOCK	ZipSailor InsetJeweledVee	0
ENDBLOCK
BLOCK	ZipSailor InsetVNeck	0
ENDBLOCK
BLOCK	ZipSailorJeweledVee	0
ENDBLOCK
BLOCK	ZipSailorVNeck	0
ENDBLOCK
BLOCK	ZipSally	0
ENDBLOCK
BLOCK	ZipScalloped	0
ENDBLOCK
BLOCK	ZipScallopedBand	0
ENDBLOCK
BLOCK	ZipScallopedBandJeweledVee	0
ENDBLOCK
BLOCK	ZipScallopedBandVNeck	0
ENDBLOCK
BLOCK	ZipScallopedJeweledVee	0
ENDBLOCK
BLOCK	ZipScallopedNeck	0
ENDBLOCK
BLOCK	ZipScallopedVNeck	0
ENDBLOCK
BLOCK	ZipScoop	0
ENDBLOCK
BLOCK	ZipScoop Neck	0
ENDBLOCK
BLOCK	ZipScoop NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipScoop NeckVNeck	0
ENDBLOCK
BLOCK	ZipScoopNeck	0
ENDBLOCK
BLOCK	ZipScoopNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipScoopNeckVNeck	0
ENDBLOCK
BLOCK	ZipSewn On Stand	0
ENDBLOCK
BLOCK	ZipSewn On StandJeweledVee	0
ENDBLOCK
BLOCK	ZipSewn On StandVNeck	0
ENDBLOCK
BLOCK	ZipShaped Hood	0
ENDBLOCK
BLOCK	ZipShaped HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipShaped HoodVNeck	0
ENDBLOCK
BLOCK	ZipShelley	0
ENDBLOCK
BLOCK	ZipShirred	0
ENDBLOCK
BLOCK	ZipShirt	0
ENDBLOCK
BLOCK	ZipShirtJeweledVee	0
ENDBLOCK
BLOCK	ZipShirtVNeck	0
ENDBLOCK
BLOCK	ZipShoulder Ties	0
ENDBLOCK
BLOCK	ZipShoulder TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipShoulder TiesVNeck	0
ENDBLOCK
BLOCK	ZipSide Drape	0
ENDBLOCK
BLOCK	ZipSide DrapeJeweledVee	0
ENDBLOCK
BLOCK	ZipSide DrapeVNeck	0
ENDBLOCK
BLOCK	ZipSideDrape	0
ENDBLOCK
BLOCK	ZipSport	0
ENDBLOCK
BLOCK	ZipSport Hood	0
ENDBLOCK
BLOCK	ZipSport HoodJeweledVee	0
ENDBLOCK
BLOCK	ZipSport HoodVNeck	0
ENDBLOCK
BLOCK	ZipSportHood	0
ENDBLOCK
BLOCK	ZipSportHoodJeweledVee	0
ENDBLOCK
BLOCK	ZipSportHoodVNeck	0
ENDBLOCK
BLOCK	ZipSportJeweledVee	0
ENDBLOCK
BLOCK	ZipSportVNeck	0
ENDBLOCK
BLOCK	ZipSquare	0
ENDBLOCK
BLOCK	ZipSquare Neck	0
ENDBLOCK
BLOCK	ZipSquare NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipSquare NeckVNeck	0
ENDBLOCK
BLOCK	ZipSquareCollar	0
ENDBLOCK
BLOCK	ZipSquareCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipSquareCollarVNeck	0
ENDBLOCK
BLOCK	ZipSquareJeweledVee	0
ENDBLOCK
BLOCK	ZipSquareNeck	0
ENDBLOCK
BLOCK	ZipSquareNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipSquareNeckVNeck	0
ENDBLOCK
BLOCK	ZipSquareVNeck	0
ENDBLOCK
BLOCK	ZipStand	0
ENDBLOCK
BLOCK	ZipStand/Fall	0
ENDBLOCK
BLOCK	ZipStand/FallJeweledVee	0
ENDBLOCK
BLOCK	ZipStand/FallVNeck	0
ENDBLOCK
BLOCK	ZipStandFall	0
ENDBLOCK
BLOCK	ZipStandFallJeweledVee	0
ENDBLOCK
BLOCK	ZipStandFallVNeck	0
ENDBLOCK
BLOCK	ZipStandJeweledVee	0
ENDBLOCK
BLOCK	ZipStandVNeck	0
ENDBLOCK
BLOCK	ZipStandard	0
ENDBLOCK
BLOCK	ZipStandardJeweledVee	0
ENDBLOCK
BLOCK	ZipStandardVNeck	0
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
BLOCK	ZipSweetheart	0
ENDBLOCK
BLOCK	ZipTab	0
ENDBLOCK
BLOCK	ZipTabCollar	0
ENDBLOCK
BLOCK	ZipTabCollarJeweledVee	0
ENDBLOCK
BLOCK	ZipTabCollarVNeck	0
ENDBLOCK
BLOCK	ZipTabJeweledVee	0
ENDBLOCK
BLOCK	ZipTabVNeck	0
ENDBLOCK
BLOCK	ZipTaj	0
ENDBLOCK
BLOCK	ZipTeardrop	0
ENDBLOCK
BLOCK	ZipTriangle	0
ENDBLOCK
BLOCK	ZipTriangleDrape	0
ENDBLOCK
BLOCK	ZipTriangleDrapeJeweledVee	0
ENDBLOCK
BLOCK	ZipTriangleDrapeVNeck	0
ENDBLOCK
BLOCK	ZipTunic	0
ENDBLOCK
BLOCK	ZipTurtleneck	0
ENDBLOCK
BLOCK	ZipTurtleneckJeweledVee	0
ENDBLOCK
BLOCK	ZipTurtleneckVNeck	0
ENDBLOCK
BLOCK	ZipVNeck	0
ENDBLOCK
BLOCK	ZipVee Clover	0
ENDBLOCK
BLOCK	ZipVee CloverJeweledVee	0
ENDBLOCK
BLOCK	ZipVee CloverVNeck	0
ENDBLOCK
BLOCK	ZipVee Neck	0
ENDBLOCK
BLOCK	ZipVee NeckJeweledVee	0
ENDBLOCK
BLOCK	ZipVee NeckVNeck	0
ENDBLOCK
BLOCK	ZipVee Ribbing	0
ENDBLOCK
BLOCK	ZipVee RibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipVee RibbingVNeck	0
ENDBLOCK
BLOCK	ZipVee Star	0
ENDBLOCK
BLOCK	ZipVee StarJeweledVee	0
ENDBLOCK
BLOCK	ZipVee StarVNeck	0
ENDBLOCK
BLOCK	ZipVee Wing	0
ENDBLOCK
BLOCK	ZipVee WingJeweledVee	0
ENDBLOCK
BLOCK	ZipVee WingVNeck	0
ENDBLOCK
BLOCK	ZipVee with Jabot	0
ENDBLOCK
BLOCK	ZipVee with JabotJeweledVee	0
ENDBLOCK
BLOCK	ZipVee with JabotVNeck	0
ENDBLOCK
BLOCK	ZipVee with Ties	0
ENDBLOCK
BLOCK	ZipVee with TiesJeweledVee	0
ENDBLOCK
BLOCK	ZipVee with TiesVNeck	0
ENDBLOCK
BLOCK	ZipVeeBoat	0
ENDBLOCK
BLOCK	ZipVeeClover	0
ENDBLOCK
BLOCK	ZipVeeCloverJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeCloverVNeck	0
ENDBLOCK
BLOCK	ZipVeeFront	0
ENDBLOCK
BLOCK	ZipVeeNeck	0
ENDBLOCK
BLOCK	ZipVeeNeckJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeNeckVNeck	0
ENDBLOCK
BLOCK	ZipVeeRibbing	0
ENDBLOCK
BLOCK	ZipVeeRibbingJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeRibbingVNeck	0
ENDBLOCK
BLOCK	ZipVeeStar	0
ENDBLOCK
BLOCK	ZipVeeStarJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeStarVNeck	0
ENDBLOCK
BLOCK	ZipVeeWing	0
ENDBLOCK
BLOCK	ZipVeeWingJeweledVee	0
ENDBLOCK
BLOCK	ZipVeeWingVNeck	0
ENDBLOCK
BLOCK	ZipVictorian	0
ENDBLOCK
BLOCK	ZipWing	0
ENDBLOCK
BLOCK	ZipWing Tip	0
ENDBLOCK
BLOCK	ZipWing TipJeweledVee	0
ENDBLOCK
BLOCK	ZipWing TipVNeck	0
ENDBLOCK
BLOCK	ZipWingJeweledVee	0
ENDBLOCK
BLOCK	ZipWingTip	0
ENDBLOCK
BLOCK	ZipWingTipJeweledVee	0
ENDBLOCK
BLOCK	ZipWingTipVNeck	0
ENDBLOCK
BLOCK	ZipWingVNeck	0
ENDBLOCK
BLOCK	ZipWrapped Convertible	0
ENDBLOCK
BLOCK	ZipWrapped ConvertibleJeweledVee	0
ENDBLOCK
BLOCK	ZipWrapped ConvertibleVNeck	0
ENDBLOCK
BLOCK	ZipWrapped Flat	0
ENDBLOCK
BLOCK	ZipWrapped FlatJeweledVee	0
ENDBLOCK
BLOCK	ZipWrapped FlatVNeck	0
ENDBLOCK
BLOCK	ZipWrapped Tie	0
ENDBLOCK
BLOCK	ZipWrapped TieJeweledVee	0
ENDBLOCK
BLOCK	ZipWrapped TieVNeck	0
ENDBLOCK
BLOCK	ZipWrapped Vee	0
ENDBLOCK
BLOCK	ZipWrapped VeeJeweledVee	0
ENDBLOCK
BLOCK	ZipWrapped VeeVNeck	0
ENDBLOCK
BLOCK	ZipWrappedTie	0
ENDBLOCK
BLOCK	ZipWrappedTieBoxPleat	0
ENDBLOCK
BLOCK	ZipWrappedTieBoxPleatJeweledVee	0
ENDBLOCK
BLOCK	ZipWrappedTieBoxPleatVNeck	0
ENDBLOCK
BLOCK	ZipWrappedTieJeweledVee	0
ENDBLOCK
BLOCK	ZipWrappedTieVNeck	0
ENDBLOCK
