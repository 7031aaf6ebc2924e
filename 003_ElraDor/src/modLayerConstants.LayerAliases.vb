''' <summary>
''' Layer names used by the drafting routines. Each is the ly layer of the piece whose col colour
''' its callers draw with, so pieces drawn under these names land on the usual layers.
''' </summary>
Partial Module modLayerConstants
    Friend Const ciUFront As Integer = lyUFront
    Friend Const ciUBack As Integer = lyUBack
    Friend Const ciUSFront As Integer = lyUSFront
    Friend Const ciUCFront As Integer = lyUCFront
    Friend Const ciUSSFront As Integer = lyUSSFront
    Friend Const ciLFront As Integer = lyLFront
    Friend Const ciUSBack As Integer = lyUSBack
    Friend Const ciPFrontBorder3 As Integer = lyYFront
    Friend Const ciBinding As Integer = lyFacingFront
    Friend Const ciSleeveL As Integer = lySleeve
    Friend Const lnFrontP As Integer = lyUFront
    Friend Const fnFrontP As Integer = lyUFront
    Friend Const lnBackP As Integer = lyUBack
    Friend Const lnUSFront As Integer = lyUSFront
    Friend Const lnSFront As Integer = lyUSSFront
    Friend Const LFrontS As Integer = lyLFront
    Friend Const LBackS As Integer = lyLBack
    Friend Const LSFrontS As Integer = lyLSFront
    Friend Const LSBackS As Integer = lyLSBack
    Friend Const LSSFrontS As Integer = lyLSSFront
    Friend Const LSSBackS As Integer = lyLSSBack
    Friend Const LUCFrontS As Integer = lyUCFront
    Friend Const LLCFrontS As Integer = lyLCFront
    Friend Const LUCBackS As Integer = lyUCBack
    Friend Const LLCBackS As Integer = lyLCBack
    Friend Const glLAY_FACING_FRONT As Integer = lyFacingFront
    Friend Const glLAY_FACING_BACK As Integer = lyFacingBack
    Friend Const LAYERSKIRTLS1_FRONT As Integer = lyLSFront
    Friend Const LAYERSKIRTLS1_BACK As Integer = lyLSBack
    Friend Const LAYERSKIRTPANEL_FRONT As Integer = lyLFront
    Friend Const LAYERSKIRTPANEL__OVERLAY As Integer = lyFacingFront
    Friend Const iMainLayer As Integer = lyUFront
    Friend Const idiamondmark As Integer = lyUSFront
    Friend Const iMirror As Integer = lyFacingFront
    Friend Const iYoke As Integer = lyYFront
    Friend Enum CAVLayers
        UFRONT = lyUFront
        UBACK = lyUBack
        UCFRONT = lyUCFront
        USFRONT = lyUSFront
    End Enum
    Friend Enum eLayers
        PocketBag = lyPocketBag
        LSPocket = lyLSPocket
        LPocket = lyLPocket
    End Enum
    Friend Enum enumLayerNames
        ucollar = lyUCollar
    End Enum
    Friend Enum CADLayerEnum
        cfBSlopeRight = lySloperBack
        cfFSlopeRight = lySloperFront
        cfSleeve = lySloperSleeve
        cfFSkirt = lySloperLowerFront
        cfBSkirt = lySloperLowerBack
    End Enum
    Friend Enum _Str
        Substrate = lyLSBack
        fabric = lyLBack
        SplitLining = lyLSSBack
        Lining = lyLFront
    End Enum
End Module
