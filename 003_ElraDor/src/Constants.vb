''' <summary>
''' Historic sleeve options used by the guide sheets.
''' </summary>
Partial Module Constants
    ''' <summary>
    ''' Values mix constants defined elsewhere with the literals 49 to 52. Two members sharing a
    ''' value could not be told apart when a stored code is read back.
    ''' </summary>
    Friend Enum Sleeve
        Puffed = PuffSlv
        Poet_Shirt = 49
        Leg_Of_Mutton = LegOMuttonSlv
        Puffed_2 = 50
        Ruffled = RuffleSlv
        Circular = CircularSlv
        Mock_Two_Piece = 51
        YokedHouppelande = 52
    End Enum
    ''' <summary>
    ''' Cuff codes run from 1 to 8 and have no zero member, so a zero-initialised value matches none
    ''' of them.
    ''' </summary>
    Friend Enum SleeveCuff
        CuffedWithFacingOverlap = 1
        InsideFacingHeavyFabric = 2
        CuffedWithFacing = 3
        WeltLike = 4
        CuffedWithFacingDoubleMitered = 5
        CuffedWithFacingSingleMitered = 6
        CuffedNoFacing = 7
        RuffleAtHem = 8
    End Enum
    Friend Enum SleeveSeam
        Dart = 1
        Dart_Tapered = 2
        Shaped = 3
    End Enum
End Module
