''' <summary>
''' All constants are Friend, so they are visible across this assembly only.
''' </summary>
Module modConstantsPMB
    'Seam Constants
    Friend Const slvSeamCutOn As Integer = 100
    ''' <summary>
    ''' Holds 100, the same as slvSeamCutOn; as a Const, the value is fixed at compile time and
    ''' copied into each place that uses it, so changing it means rebuilding every part of the
    ''' assembly that reads it.
    ''' </summary>
    Friend Const slvSeamSewnOn As Integer = 100
    Friend Const slvSeamPinnedOn As Integer = 100

    'Bodice Constants
    Friend Const USideWaistDart As Integer = 100

    'Ind Panels Constants
    Friend Const UShoulderGored As Integer = 50
    ''' <summary>
    ''' Like UShoulderGored, this and each gored and princess constant down to UCenterPrincess holds
    ''' 50, unlike the 100 held by the other groups.
    ''' </summary>
    Friend Const UArmGored As Integer = 50
    Friend Const UNeckGored As Integer = 50
    Friend Const UCenterGored As Integer = 50
    Friend Const BShoulderGored As Integer = 50
    Friend Const BArmGored As Integer = 50
    Friend Const UCenterPrincess As Integer = 50

    'Hems Constants
    Friend Const HemRoundSide As Integer = 100

    'Back Constants
    Friend Const BackButton As Integer = 100
    Friend Const BackZipper As Integer = 100

    'Necklines
    Friend Const NoNeckFacing As Integer = 100
    ''' <summary>
    ''' Every neckline constant from here down to BLaceClosure holds 100, the same as NoNeckFacing,
    ''' so comparing any two of them gives equality.
    ''' </summary>
    Friend Const NeckFacing As Integer = 100
    Friend Const NeckFacingSlit As Integer = 100
    Friend Const NeckBinding As Integer = 100
    Friend Const TraditionalLapel As Integer = 100
    Friend Const PeakedLapel As Integer = 100
    Friend Const SquaredLapel As Integer = 100
    Friend Const StraightNotch As Integer = 100
    Friend Const CloverNotch As Integer = 100
    Friend Const FLaceClosure As Integer = 100
    Friend Const FrontHooks As Integer = 100
    Friend Const FrontClasp As Integer = 100
    Friend Const BLaceClosure As Integer = 100

    'NecklineCutOn Constants
    Friend Const CutOnStandNeck As Integer = 100

    'NecklineCutOnStand Constants
    Friend Const BraTopNeck As Integer = 100
    Friend Const ElasticNeck As Integer = 100
    Friend Const BCutOnStandNeck As Integer = 100

    'Sleeves - ind panels
    Friend Const MondrianSlv As Integer = 100
    Friend Const ColorBlockSlv As Integer = 100
    Friend Const ShirtSlv As Integer = 100

    ''' <summary>
    ''' Sits outside any commented group, yet holds the same 100 as the sleeve constants above it.
    ''' </summary>
    Friend Const WaistPlacketTie As Integer = 100

    'Hemming
    Friend Const HemGores As Integer = 100

    ' Create
    Friend Const PantHemScallops As Integer = 100
    ''' <summary>
    ''' Holds 100, like PantHemScallops, so the three pant hem constants share one value.
    ''' </summary>
    Friend Const PantHemPoints As Integer = 100
    Friend Const PantHemPleats As Integer = 100

    ' Design - modDrawPant
    Friend Const dtPrincess As Integer = 100

    ' Used in Bitmap File
    Friend Const LappetSlv As Integer = 100
    Friend Const HouppelandeSlv As Integer = 100
    Friend Const KirtleSlv As Integer = 100

    ' Used in BM2
    Friend Const ShapedSlv As Integer = 100
    Friend Const TwoPcHouppelandeSlv As Integer = 100

    'PanelStyles
    Friend Const pnlPointed As Integer = 100
    ''' <summary>
    ''' Holds 100, like pnlPointed; each of the three panel style constants shares that value.
    ''' </summary>
    Friend Const pnlScalloped As Integer = 100
    Friend Const pnlSquared As Integer = 100

    ' Garment Types
    Friend Const bodDolman As Integer = 100
End Module
