''' <summary>
''' Declares named whole-number constants so code elsewhere in the assembly can use a name instead
''' of a bare literal. The values fall into three bands: 1048–1090, 2001–2277 and 4000–4004. No two
''' names share a value, so each value maps back to exactly one name. Each constant takes its type
''' from its literal: Integer, except RCTool, which is Short, and STTool, which is Long.
''' </summary>
Module modResourceConstants
    Friend Const SXTool = 1089
    Friend Const SymCreate = 1090
    Friend Const SizeSelectTool = 1079
    Friend Const StyleSelectTool = 1080
    Friend Const ClientSelectTool = 1081
    Friend Const ShowPlaid = 1082
    Friend Const TiltPlusTool = 1083
    Friend Const TiltMinusTool = 1084
    Friend Const ScaleUpTool = 1085
    Friend Const ScaleUDownTool = 1086
    Friend Const MarryTool = 1087
    Friend Const UnMarryTool = 1088
    Friend Const ERObjects = 1071
    Friend Const SymSelectTool = 1067

    'backToolStart
    'New Constants
    Friend Const NGTool = 1056
    Friend Const CalcScaleTool = 1072
    Friend Const ResetObjectsTool = 1078
    Friend Const PVTool = 1055
    Friend Const SizeMgrTool = 1073
    Friend Const RePrintTool = 1068

    ''For ALLittle Comparison
    Friend Const ALTool = 2001
    ''' <summary>
    ''' Several names declared on one line are still independent literals, so changing one value
    ''' does not affect the others.
    ''' </summary>
    Friend Const AHTool = 2002, AVTool = 2003, ARTool = 2004
    Friend Const BFTool = 4004
    Friend Const BRTool = 2020
    Friend Const CITool = 2033
    Friend Const CLTool = 2040
    ''' <summary>
    ''' CSTool is 1069, in the lower band, even though the names beside it are in the 2030s.
    ''' Position in the file says nothing about the value, so check any new value against every band
    ''' to keep values unique.
    ''' </summary>
    Friend Const CATool = 2030, COTool = 2035, CPTool = 2034, CHTool = 2032, CSTool = 1069
    Friend Const CCTool = 2031, CVTool = 2039
    Friend Const DCTool = 2050
    Friend Const DSTool = 2052
    Friend Const DTTool = 2053
    Friend Const DXTool = 2054
    Friend Const ERTool = 2070

    Friend Const FATool = 2080
    Friend Const FCTool = 2081
    Friend Const FDTool = 2082
    Friend Const FHTool = 2083
    Friend Const FITool = 1062
    Friend Const FMTool = 2084
    Friend Const FOTool = 2086, FPTool = 2087, FSTool = 2088, FTTool = 2091, FVTool = 2089, FXTool = 2090
    Friend Const GPTool = 2100, GXTool = 2101
    Friend Const GRTool = 1063, GVTool = 1076, GDTool = 1077
    Friend Const INTool = 2110
    Friend Const LITool = 2120
    Friend Const LMTool = 2124, LPTool = 2121
    Friend Const MATool = 2130, MDTool = 2131, MITool = 2133, MOTool = 2134, MPTool = 2135, MSTool = 2136,
                 MTTool = 2137, MVTool = 2139, MV2Tool = 2111, MXTool = 2138

    Friend Const NTTool = 2150
    Friend Const OPTool = 2164
    Friend Const OFTool = 2160
    Friend Const OITool = 2161, OMTool = 2162, OOTool = 2163
    ''' <summary>
    ''' The module has no access modifier, so it is Friend. Public on this member therefore makes it
    ''' no more visible than its Friend neighbours.
    ''' </summary>
    Public Const OVTool = 1057
    Friend Const POTool = 2181, PSTool = 2182
    Friend Const PATool = 2005
    Friend Const RATool = 2190
    ''' <summary>
    ''' The explicit Short type limits this constant to the range -32768 to 32767, which 2041 fits.
    ''' When it is compared with Integer values, it widens without loss.
    ''' </summary>
    Friend Const RCTool As Short = 2041
    Friend Const RDTool = 2191
    Friend Const RETool = 2192
    Friend Const RLTool = 2193
    Friend Const ROTool = 2194
    Friend Const RNTool = 2195
    Friend Const RUTool = 2198
    Friend Const SATool = 2210
    Friend Const SBTool = 2211
    Friend Const SCTool = 2212
    Friend Const SETool = 2213
    Friend Const SFTool = 2214
    Friend Const SGTool = 2215
    Friend Const SJTool = 2217
    Friend Const SKTool = 2218
    Friend Const SLTool = 2219
    Friend Const S2Tool = 2231
    Friend Const SMTool = 2220

    Friend Const SOTool = 2221, SPTool = 2222, RSTool = 1066, SSTool = 2223
    Friend Const SYTool = 2228
    Friend Const SVTool = 2226 'Operation Toggle Internal/External
    Friend Const SQTool = 2230 'Operation Square the corners of a rectangle
    Friend Const SZTool = 2229 'Operation Adjust Z length of horizontal
    ''' <summary>
    ''' The &amp; suffix makes this constant a Long. Under Option Strict, passing it where an
    ''' Integer is expected needs an explicit narrowing conversion.
    ''' </summary>
    Friend Const STTool = 2224& 'Set marker mirror
    Friend Const TDTool = 2240, TETool = 2241, TEChangeTool = 1048
    Friend Const TFTool = 4000                  'text Face
    Friend Const TMTool = 2242 'Text Mount
    Friend Const TPTool = 2243 'Text Flip
    Friend Const TRTool = 2244
    Friend Const TSTool = 1074
    Friend Const UATool = 2260
    Friend Const UXTool = 1075
    Friend Const WFTool = 4002 'Workflow
    Friend Const YFTool = 4001

    ''' <summary>
    ''' The zoom constants use 2270–2277, but 2275 and 2276 are unused. A new constant can take
    ''' those values only if they are unused elsewhere too.
    ''' </summary>
    Friend Const ZATool = 2270, ZITool = 2271  'operate/zoom In
    Friend Const ZOTool = 2272, ZPTool = 2274  'operate/zoom Out
    Friend Const ZSTool = 2277 'operate/zoom Size
    Friend Const ZWTool = 2273  'operate/zoom Window
    'backToolEnd
End Module
