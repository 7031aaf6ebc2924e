''' <summary>
''' Declares project-wide Integer constants, each a fixed numeric identifier that other code refers
''' to by name. Because it is a Module, every member is Shared and can be used anywhere in the
''' project without qualification, and because each is a Const, its value is compiled into the code
''' that uses it. Names ending in "Tool" take values between 1048 and 2277. Numbered companions such
''' as AL1 to AL4 use smaller or larger ranges, and no two constants here share a value, so a new
''' entry must pick a value not already present in any group.
''' </summary>
Module modResourceConstants

    'RCTools                                                '26NOV05
    '1000-1999
    Public Const PBTool As Integer = 1060
    ''' <summary>
    ''' The values in this opening group run from 1055 to 2194 and are not in numeric order, so
    ''' check the whole module for a free value before adding one rather than relying on the
    ''' neighbouring entries.
    ''' </summary>
    Public Const SXTool As Integer = 1055
    Public Const CITool As Integer = 2033
    Public Const GCTool As Integer = 1064
    Public Const CVTool As Integer = 2039
    Public Const GPTool As Integer = 2100
    Public Const LMTool As Integer = 2124
    Public Const DCTool As Integer = 2050
    Public Const ERTool As Integer = 2070
    Public Const GXTool As Integer = 2101
    Public Const ROTool As Integer = 2194

    ''''''''''''FS SCale Icon Id Constants''''''''''''''''''''''

    Public Const GRTool As Integer = 1063                          '8-8-99
    ''' <summary>
    ''' SYM1 = 1 is far below every other value in the module, so code comparing against it cannot
    ''' confuse it with any of the other constants.
    ''' </summary>
    Public Const SYM1 As Integer = 1                               '8-8-99
    Public Const SymCreate As Integer = 1056
    Public Const SZTool As Integer = 2229

    ''' <summary>
    ''' CSTool, FITool and OWTool (1057, 1062, 1065) interleave with SXTool, SymCreate, PBTool,
    ''' PRTool, GRTool and GCTool, so the values 1055 to 1057 and 1060 to 1065 are all taken.
    ''' </summary>
    Public Const CSTool As Integer = 1057                          '30APR98
    Public Const FITool As Integer = 1062
    Public Const OWTool As Integer = 1065

    '3000
    Public Const ER1 As Integer = 3000
    ''' <summary>
    ''' ER1 to ER7 run consecutively from 3000 to 3006, so ERn equals 2999 + n; for example, ER6 is
    ''' 3005.
    ''' </summary>
    Public Const ER2 As Integer = 3001
    Public Const ER3 As Integer = 3002
    Public Const ER4 As Integer = 3003
    Public Const ER5 As Integer = 3004
    Public Const ER6 As Integer = 3005                             '4-13-00
    Public Const ER7 As Integer = 3006

    '2000-2999
    Public Const ALTool As Integer = 2001
    ''' <summary>
    ''' Numbered members of a prefix are consecutive, so ALn = 100 + n. For example, AL3 = 103, and
    ''' adding AL5 would take 105.
    ''' </summary>
    Public Const AL1 As Integer = 101
    Public Const AL2 As Integer = 102
    Public Const AL3 As Integer = 103
    Public Const AL4 As Integer = 104

    Public Const ARTool As Integer = 2004
    Public Const AR1 As Integer = 120
    Public Const AR2 As Integer = 121
    Public Const AR3 As Integer = 122

    Public Const BRTool As Integer = 2020
    Public Const BR1 As Integer = 200
    Public Const BR2 As Integer = 201
    Public Const BR3 As Integer = 202
    ''' <summary>
    ''' CI1 and CI2 (310, 311) belong with CITool, which is declared in the opening group, as are
    ''' CV1 to CV3 below with CVTool.
    ''' </summary>
    Public Const CI1 As Integer = 310
    Public Const CI2 As Integer = 311
    Public Const CLTool As Integer = 2040
    Public Const CL1 As Integer = 315
    Public Const CL2 As Integer = 316
    Public Const CATool As Integer = 2030
    Public Const COTool As Integer = 2035
    Public Const CO1 As Integer = 320
    Public Const CO2 As Integer = 321
    Public Const CO3 As Integer = 322
    Public Const CO4 As Integer = 323
    Public Const CPTool As Integer = 2034       '24JUL02
    Public Const CHTool As Integer = 2032
    Public Const CV1 As Integer = 330
    Public Const CV2 As Integer = 331
    Public Const CV3 As Integer = 332
    Public Const DTTool As Integer = 2053
    ''' <summary>
    ''' DT1 to DT9 occupy 400 to 408, and DX1 takes 410, so 409 is the only free value in this
    ''' stretch.
    ''' </summary>
    Public Const DT1 As Integer = 400
    Public Const DT2 As Integer = 401
    Public Const DT3 As Integer = 402
    Public Const DT4 As Integer = 403
    Public Const DT5 As Integer = 404
    Public Const DT6 As Integer = 405
    Public Const DT7 As Integer = 406          '18JUL02
    Public Const DT8 As Integer = 407          '15MAY03
    Public Const DT9 As Integer = 408 '10JAN04
    Public Const DXTool As Integer = 2054     '24JUL02

    Public Const DX1 As Integer = 410         '10JAN04
    Public Const FATool As Integer = 2080
    Public Const FCTool As Integer = 2081     '11Dec13
    Public Const FC1 As Integer = 610
    Public Const FHTool As Integer = 2083     'RC06 
    Public Const FMTool As Integer = 2084     'FM06
    Public Const FOTool As Integer = 2086
    Public Const FPTool As Integer = 2087
    ''' <summary>
    ''' FP1 and FP2 (10040, 10041) and FX1 (11083) lie well above every other numbered companion,
    ''' which otherwise stay below 3000.
    ''' </summary>
    Public Const FP1 As Integer = 10040      '8-3-99 
    Public Const FP2 As Integer = 10041
    Public Const FSTool As Integer = 2088
    Public Const FVTool As Integer = 2089
    Public Const FXTool As Integer = 2090
    Public Const FX1 As Integer = 11083      '2-2-03

    Public Const INTool As Integer = 2110
    Public Const IN1 As Integer = 500
    Public Const IN2 As Integer = 501
    Public Const LITool As Integer = 2120
    Public Const LI1 As Integer = 700
    Public Const LI2 As Integer = 701
    Public Const LPTool As Integer = 2121
    Public Const LP1 As Integer = 710
    Public Const LP2 As Integer = 711
    Public Const LP3 As Integer = 712
    Public Const LP4 As Integer = 713
    Public Const MATool As Integer = 2130     '3DEC03
    Public Const MA1 As Integer = 825         '3DEC03
    Public Const MA2 As Integer = 826         '3DEC03
    Public Const MA3 As Integer = 827         '28NOV05
    Public Const MDTool As Integer = 2131
    ''' <summary>
    ''' MD1 to MD7 run from 800 to 806. MI and MS then continue at 810 and 815, leaving 807 to 809
    ''' and 812 to 814 unused between these groups.
    ''' </summary>
    Public Const MD1 As Integer = 800
    Public Const MD2 As Integer = 801
    Public Const MD3 As Integer = 802
    Public Const MD4 As Integer = 803
    Public Const MD5 As Integer = 804
    Public Const MD6 As Integer = 805
    Public Const MD7 As Integer = 806
    Public Const MITool As Integer = 2133
    Public Const MI1 As Integer = 810
    Public Const MI2 As Integer = 811
    Public Const MPTool As Integer = 2135
    Public Const MP1 As Integer = 750
    Public Const MP2 As Integer = 751
    Public Const MP3 As Integer = 752
    Public Const MSTool As Integer = 2136
    Public Const MS1 As Integer = 815
    Public Const MS2 As Integer = 816
    Public Const MVTool As Integer = 2139
    Public Const OFTool As Integer = 2160
    Public Const OF1 As Integer = 900
    Public Const OF2 As Integer = 901
    Public Const OF3 As Integer = 902
    Public Const OITool As Integer = 2161
    Public Const OOTool As Integer = 2163

    ''' <summary>
    ''' PS1 = 1700 sits above every other companion in the 1000s, apart from the ER block at 3000.
    ''' </summary>
    Public Const PSTool As Integer = 2182   '10DEC10
    Public Const PS1 As Integer = 1700  '10DEC10

    ''' <summary>
    ''' PRTool = 1061 falls between PBTool (1060) and FITool (1062) from the earlier groups, so it
    ''' is the middle of that run of values.
    ''' </summary>
    Public Const PRTool As Integer = 1061

    Public Const RATool As Integer = 2190
    ''' <summary>
    ''' RE (1100 to 1101), RA (1109 to 1111), RU (1112 to 1115) and RO (1116 to 1117) together fill
    ''' 1109 to 1117 without a gap, so none of those values can be reused.
    ''' </summary>
    Public Const RA1 As Integer = 1109        '23MAR99
    Public Const RA2 As Integer = 1110        '23MAR99
    Public Const RA3 As Integer = 1111        '23MAR99
    Public Const RCTool As Integer = 2041     '4-28-02
    Public Const RC1 As Integer = 950
    Public Const RC2 As Integer = 951
    Public Const RC3 As Integer = 952         'RC08
    Public Const RC4 As Integer = 953
    Public Const RDTool As Integer = 2191     'Redraw Tool
    Public Const RETool As Integer = 2192
    Public Const RE1 As Integer = 1100
    Public Const RE2 As Integer = 1101
    Public Const RO1 As Integer = 1116
    Public Const RO2 As Integer = 1117
    Public Const RUTool As Integer = 2198
    Public Const RU1 As Integer = 1112
    Public Const RU2 As Integer = 1113
    Public Const RU3 As Integer = 1114
    Public Const RU4 As Integer = 1115

    Public Const SATool As Integer = 2210  '19JAN12
    Public Const SBTool As Integer = 2211
    Public Const SB1 As Integer = 1210
    Public Const SCTool As Integer = 2212
    Public Const SC1 As Integer = 1220
    Public Const SC2 As Integer = 1221
    Public Const SETool As Integer = 2213
    ''' <summary>
    ''' SE1 = 2000 lies directly below ALTool = 2001 and inside the range used by the Tool
    ''' constants, so the value 2000 is not free for a new Tool.
    ''' </summary>
    Public Const SE1 As Integer = 2000
    Public Const SGTool As Integer = 2215     ' 19APR11
    Public Const SG1 As Integer = 1205        ' 19APR11
    Public Const SKTool As Integer = 2218     'SK11 10MAY08
    Public Const SK1 As Integer = 1235        'SK11
    Public Const SK2 As Integer = 1236        'SK11
    Public Const SK3 As Integer = 1237        'SK11
    Public Const SMTool As Integer = 2220
    Public Const SM1 As Integer = 1270
    Public Const SSTool As Integer = 2223     '20MAR08
    Public Const SS1 As Integer = 1250         ' 20MAR08
    Public Const SS2 As Integer = 1251         ' 17APR08
    Public Const SS3 As Integer = 1252         '28APR08
    Public Const SS4 As Integer = 1253
    Public Const SS5 As Integer = 1254
    Public Const SVTool As Integer = 2226
    Public Const SV1 As Integer = 1240
    Public Const SV2 As Integer = 1241
    Public Const SV3 As Integer = 1242
    Public Const SV4 As Integer = 1243
    Public Const SV5 As Integer = 1244
    Public Const SV6 As Integer = 1245
    Public Const SQTool As Integer = 2230
    Public Const SQ1 As Integer = 1300
    Public Const SQ2 As Integer = 1301
    Public Const SQ3 As Integer = 1302
    Public Const SQ4 As Integer = 1303
    Public Const SOTool As Integer = 2221
    Public Const SO1 As Integer = 1280        '13JAN00
    Public Const SPTool As Integer = 2222
    Public Const SP1 As Integer = 1290
    Public Const SP2 As Integer = 1291
    Public Const SP3 As Integer = 1292
    ''' <summary>
    ''' SZ1 and SZ2 (1200, 1201) pair with SZTool (2229) from the opening group and sit just below
    ''' SG1 = 1205.
    ''' </summary>
    Public Const SZ1 As Integer = 1200
    Public Const SZ2 As Integer = 1201        '26OCT98
    Public Const TDTool As Integer = 2240
    Public Const TD1 As Integer = 1401
    Public Const TD2 As Integer = 1402
    Public Const TD3 As Integer = 1403
    Public Const TD4 As Integer = 1404
    Public Const TETool As Integer = 2241
    Public Const TE1 As Integer = 1405
    ''' <summary>
    ''' TEChangeTool = 1048 is the lowest value with a Tool suffix, and it sits below the 1055 to
    ''' 1065 cluster.
    ''' </summary>
    Public Const TEChangeTool As Integer = 1048  '06OCT21
    Public Const TMTool As Integer = 2242
    Public Const TM1 As Integer = 1420   '09MAY02
    Public Const TM2 As Integer = 1421
    Public Const TPTool As Integer = 2243        '24Jul02
    Public Const TP1 As Integer = 1410
    Public Const TP2 As Integer = 1411
    Public Const TP3 As Integer = 1412
    Public Const TP4 As Integer = 1413           '10OCT03-TP

    ''' <summary>
    ''' TP5 continues the TP run, so TP1 to TP5 cover 1410 to 1414, directly after TE1 = 1405 and
    ''' before TM1 = 1420.
    ''' </summary>
    Public Const TP5 As Integer = 1414           '28NOV05
    ''' <summary>
    ''' The Z Tool constants use 2270 to 2274 and 2277, so 2275 and 2276 are the only free values in
    ''' this block.
    ''' </summary>
    Public Const ZATool As Integer = 2270
    Public Const ZITool As Integer = 2271
    Public Const ZOTool As Integer = 2272
    Public Const ZPTool As Integer = 2274
    Public Const ZSTool As Integer = 2277
    Public Const ZWTool As Integer = 2273        'zw06
    ''' <summary>
    ''' ZW1 and ZW2 take 1600 and 1601, below PS1 = 1700, so each of these two companion groups has
    ''' room to grow upward without overlapping the other.
    ''' </summary>
    Public Const ZW1 As Integer = 1600           'zw06
    Public Const ZW2 As Integer = 1601           '13JUL09
End Module
