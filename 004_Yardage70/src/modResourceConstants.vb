' Integer constants giving each tool command a fixed numeric identifier, grouped under comment
' headings such as arrangements, colors, graphics, markers, shapes, text and zoom. The values fall
' in three bands: about 1048–1088, 2001–2277 and 4000–4004. The bands do not follow the headings,
' so several groups mix values from different bands; BFTool under Arrows, for instance, sits at
' 4004. Before adding or changing a constant, search the whole module for the number, because
' neighbouring lines give no reliable hint of which values are free.
Option Explicit On

''' <summary>
''' Friend keeps every constant here inside this assembly, and the one member marked Public reaches
''' no further than the module itself.
''' </summary>
Friend Module modResourceConstants
    ''' <summary>
    ''' This unheaded opening block uses the 1000 band, which other members share later under their
    ''' own headings, such as CSTool, FITool, GRTool and TEChangeTool.
    ''' </summary>
    Friend Const SizeSelectTool As Integer = 1079
    Friend Const StyleSelectTool As Integer = 1080
    Friend Const ClientSelectTool As Integer = 1081
    Friend Const ShowPlaid As Integer = 1082
    Friend Const TiltPlusTool As Integer = 1083
    Friend Const TiltMinusTool As Integer = 1084
    Friend Const ScaleUpTool As Integer = 1085
    Friend Const ScaleUDownTool As Integer = 1086
    Friend Const MarryTool As Integer = 1087
    Friend Const UnMarryTool As Integer = 1088
    Friend Const ERObjects As Integer = 1071
    Friend Const SymSelectTool As Integer = 1067
    Friend Const NGTool As Integer = 1056
    Friend Const CalcScaleTool As Integer = 1072
    Friend Const ResetObjectsTool As Integer = 1078
    Friend Const PVTool As Integer = 1055
    Friend Const SizeMgrTool As Integer = 1073
    Friend Const RePrintTool As Integer = 1068

    'Arrangements
    Friend Const ALTool As Integer = 2001
    ''' <summary>
    ''' The arrangement identifiers run 2001 to 2004, and PATool under Polygons carries the run on
    ''' at 2005.
    ''' </summary>
    Friend Const AHTool As Integer = 2002
    Friend Const AVTool As Integer = 2003
    Friend Const ARTool As Integer = 2004
    'Arrows
    Friend Const BFTool As Integer = 4004
    'Row selection
    Friend Const BRTool As Integer = 2020
    'Colors
    Friend Const CITool As Integer = 2033
    Friend Const CLTool As Integer = 2040
    Friend Const CATool As Integer = 2030
    Friend Const COTool As Integer = 2035
    Friend Const CPTool As Integer = 2034
    Friend Const CHTool As Integer = 2032

    ''' <summary>
    ''' From CSTool to ERTool the lines have no heading, and CSTool is the only one of them in the
    ''' 1000 band rather than the 2000 band.
    ''' </summary>
    Friend Const CSTool As Integer = 1069
    Friend Const CCTool As Integer = 2031
    Friend Const CVTool As Integer = 2039
    Friend Const DCTool As Integer = 2050
    Friend Const DSTool As Integer = 2052
    Friend Const DTTool As Integer = 2053
    Friend Const DXTool As Integer = 2054
    Friend Const ERTool As Integer = 2070
    'Graphics
    Friend Const FATool As Integer = 2080
    Friend Const FCTool As Integer = 2081
    Friend Const FDTool As Integer = 2082
    Friend Const FHTool As Integer = 2083
    ''' <summary>
    ''' FITool sits among the Graphics entries but takes a 1000-band value instead of one from the
    ''' 2080–2091 run around it.
    ''' </summary>
    Friend Const FITool As Integer = 1062
    Friend Const FMTool As Integer = 2084
    Friend Const FOTool As Integer = 2086
    Friend Const FPTool As Integer = 2087
    Friend Const FSTool As Integer = 2088
    Friend Const FTTool As Integer = 2091
    Friend Const FVTool As Integer = 2089
    Friend Const FXTool As Integer = 2090
    'Gluepp
    Friend Const GPTool As Integer = 2100
    Friend Const GXTool As Integer = 2101
    Friend Const GRTool As Integer = 1063
    Friend Const GVTool As Integer = 1076
    Friend Const GDTool As Integer = 1077
    'Infoboxes
    Friend Const INTool As Integer = 2110
    'Lines
    Friend Const LITool As Integer = 2120
    Friend Const LMTool As Integer = 2124
    Friend Const LPTool As Integer = 2121
    'Markers (Mark points)
    Friend Const MATool As Integer = 2130
    Friend Const MDTool As Integer = 2131
    Friend Const MITool As Integer = 2133
    Friend Const MOTool As Integer = 2134
    Friend Const MPTool As Integer = 2135
    Friend Const MSTool As Integer = 2136
    Friend Const MTTool As Integer = 2137
    Friend Const MVTool As Integer = 2139
    ''' <summary>
    ''' MV2Tool is listed under Markers, but its value falls between the Infoboxes and Lines
    ''' constants, one above INTool.
    ''' </summary>
    Friend Const MV2Tool As Integer = 2111
    Friend Const MXTool As Integer = 2138
    'Notch
    Friend Const NTTool As Integer = 2150
    'Onsel
    Friend Const OPTool As Integer = 2164
    Friend Const OFTool As Integer = 2160
    Friend Const OITool As Integer = 2161
    Friend Const OMTool As Integer = 2162
    Friend Const OOTool As Integer = 2163
    ''' <summary>
    ''' Public here still reaches only this assembly, because the enclosing module is Friend.
    ''' </summary>
    Public Const OVTool As Integer = 1057
    'Polygons
    Friend Const POTool As Integer = 2181
    Friend Const PSTool As Integer = 2182
    Friend Const PATool As Integer = 2005
    'Repeats
    Friend Const RATool As Integer = 2190
    ''' <summary>
    ''' RCTool is a Short, not an Integer, so it widens implicitly wherever it is compared with the
    ''' Integer constants.
    ''' </summary>
    Friend Const RCTool As Short = 2041
    Friend Const RDTool As Integer = 2191
    Friend Const RETool As Integer = 2192
    Friend Const RLTool As Integer = 2193
    Friend Const ROTool As Integer = 2194
    Friend Const RNTool As Integer = 2195
    Friend Const RUTool As Integer = 2198
    Friend Const RSTool As Integer = 1066
    'Shapes
    Friend Const SATool As Integer = 2210
    Friend Const SBTool As Integer = 2211
    Friend Const SCTool As Integer = 2212
    Friend Const SETool As Integer = 2213
    Friend Const SFTool As Integer = 2214
    Friend Const SGTool As Integer = 2215
    Friend Const SJTool As Integer = 2217
    Friend Const SKTool As Integer = 2218
    Friend Const SLTool As Integer = 2219
    ''' <summary>
    ''' S2Tool, at 2231, holds the highest value in the Shapes group, so the letters and numbers of
    ''' this group do not run in the same order.
    ''' </summary>
    Friend Const S2Tool As Integer = 2231 'slope
    Friend Const SMTool As Integer = 2220
    Friend Const SOTool As Integer = 2221
    Friend Const SPTool As Integer = 2222
    Friend Const SSTool As Integer = 2223
    Friend Const SYTool As Integer = 2228
    Friend Const SVTool As Integer = 2226
    Friend Const SQTool As Integer = 2230
    Friend Const SZTool As Integer = 2229
    ''' <summary>
    ''' STTool is a Long, so any expression mixing it with Integer values is evaluated as Long, and
    ''' assigning it to an Integer is a narrowing conversion.
    ''' </summary>
    Friend Const STTool As Long = 2224
    'Text
    Friend Const TDTool As Integer = 2240
    Friend Const TETool As Integer = 2241
    Friend Const TEChangeTool As Integer = 1048
    'Transforms
    Friend Const TFTool As Integer = 4000
    ''' <summary>
    ''' The Transforms group spans three bands: 4000 for TFTool, 2242–2244 for these, and 1074 for
    ''' TSTool.
    ''' </summary>
    Friend Const TMTool As Integer = 2242
    Friend Const TPTool As Integer = 2243
    Friend Const TRTool As Integer = 2244
    Friend Const TSTool As Integer = 1074
    'Uareas
    Friend Const UATool As Integer = 2260
    Friend Const UXTool As Integer = 1075
    'Welts
    Friend Const WFTool As Integer = 4002
    ''' <summary>
    ''' WFTool and YFTool share the 4000 band with BFTool under Arrows and TFTool under Transforms.
    ''' </summary>
    Friend Const YFTool As Integer = 4001
    'Zoom
    Friend Const ZATool As Integer = 2270
    Friend Const ZITool As Integer = 2271
    Friend Const ZOTool As Integer = 2272
    Friend Const ZPTool As Integer = 2274
    Friend Const ZSTool As Integer = 2277
    Friend Const ZWTool As Integer = 2273
End Module
