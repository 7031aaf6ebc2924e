Option Explicit On
Option Strict On

Imports System.Drawing

''' <summary>
''' Numeric layer ids for pattern pieces and a drawing colour per piece. Ids run 100–176 for pieces
''' and 195–199 for slopers. The colour fields are ordinary variables because Color values cannot be
''' declared Const, so any code may reassign them at runtime.
''' </summary>
Friend Module modLayerConstantsPM

    ' Pattern Piece layer constants
    Friend Const lyUFront As Integer = 100
    ''' <summary>
    ''' Upper ids order the front as Front, CFront, SFront, SSFront (100–103) and the back as Back,
    ''' SBack, SSBack, CBack (104–107), so the C piece sits in a different position on each side.
    ''' </summary>
    Friend Const lyUCFront As Integer = 101
    Friend Const lyUSFront As Integer = 102
    Friend Const lyUSSFront As Integer = 103
    Friend Const lyUBack As Integer = 104
    Friend Const lyUSBack As Integer = 105
    Friend Const lyUSSBack As Integer = 106
    Friend Const lyUCBack As Integer = 107

    ''' <summary>
    ''' Lower ids use the order Front, SFront, SSFront, CFront, so adding 8 to an upper id gives the
    ''' matching lower piece only for Front, Back and CBack; for example lyUCFront 101 + 8 gives
    ''' 109, which is lyLSFront.
    ''' </summary>
    Friend Const lyLFront As Integer = 108
    Friend Const lyLSFront As Integer = 109
    Friend Const lyLSSFront As Integer = 110
    Friend Const lyLCFront As Integer = 111
    Friend Const lyLBack As Integer = 112
    Friend Const lyLSBack As Integer = 113
    Friend Const lyLSSBack As Integer = 114
    Friend Const lyLCBack As Integer = 115

    Friend Const lyUCollar As Integer = 116
    Friend Const lyLCollar As Integer = 117
    Friend Const lyCollarPlacket As Integer = 118

    Friend Const lySleeve As Integer = 119 ' Sleeve
    Friend Const lyUSleeve As Integer = 120
    Friend Const lyLSleeve As Integer = 121
    Friend Const lyLtSleeve As Integer = 122
    Friend Const lyRtSleeve As Integer = 123
    Friend Const lyCuff As Integer = 124
    Friend Const lyPlacket As Integer = 125
    Friend Const lySleeveShort As Integer = 126
    Friend Const lySleeveShortBack As Integer = 127
    Friend Const lySleeveGusset As Integer = 128

    Friend Const lyFacingFront As Integer = 129
    Friend Const lyFacingBack As Integer = 139

    ''' <summary>
    ''' Y pieces take 131–134, and bands, belts and the train continue consecutively up to 146
    ''' before pockets start at 147.
    ''' </summary>
    Friend Const lyYFront As Integer = 131
    Friend Const lyYBack As Integer = 132
    Friend Const lyYSFront As Integer = 133
    Friend Const lyYSBack As Integer = 134
    Friend Const lyWaistband As Integer = 135
    Friend Const lyBWaistband As Integer = 136
    Friend Const lyTieWaistband As Integer = 137
    Friend Const lyNecklineBand As Integer = 138
    Friend Const lyArmholeBand As Integer = 139
    Friend Const lyHipBand As Integer = 140
    Friend Const lyShoulderBand As Integer = 141
    Friend Const lyRuffle As Integer = 142
    Friend Const lyStraps As Integer = 143
    Friend Const lyFBelt As Integer = 144
    Friend Const lyBBelt As Integer = 145
    Friend Const lyBTrain As Integer = 146

    ' Pockets
    Friend Const lyLPocket As Integer = 147
    ''' <summary>
    ''' Single pocket ids 147–149 come before the numbered pocket series.
    ''' </summary>
    Friend Const lyLSPocket As Integer = 148
    Friend Const lyPocketBag As Integer = 149

    ''' <summary>
    ''' Numbered pockets follow lyPocketN = 149 + N, their A variants add 8 and the flaps add 16;
    ''' pocket 3 is 152, lyPocket3A is 160 and lyFlap3 is 168.
    ''' </summary>
    Friend Const lyPocket1 As Integer = 150
    Friend Const lyPocket2 As Integer = 151
    Friend Const lyPocket3 As Integer = 152
    Friend Const lyPocket4 As Integer = 153
    Friend Const lyPocket5 As Integer = 154
    Friend Const lyPocket6 As Integer = 155
    Friend Const lyPocket7 As Integer = 156
    Friend Const lyPocket8 As Integer = 157

    Friend Const lyPocket1A As Integer = 158
    Friend Const lyPocket2A As Integer = 159
    Friend Const lyPocket3A As Integer = 160
    Friend Const lyPocket4A As Integer = 161
    Friend Const lyPocket5A As Integer = 162
    Friend Const lyPocket6A As Integer = 163
    Friend Const lyPocket7A As Integer = 164
    Friend Const lyPocket8A As Integer = 165

    ' Flaps
    Friend Const lyFlap1 As Integer = 166
    Friend Const lyFlap2 As Integer = 167
    Friend Const lyFlap3 As Integer = 168
    Friend Const lyFlap4 As Integer = 169
    Friend Const lyFlap5 As Integer = 170
    Friend Const lyFlap6 As Integer = 171
    Friend Const lyFlap7 As Integer = 172
    Friend Const lyFlap8 As Integer = 173

    ''' <summary>
    ''' Trim ids are Short while the rest are Integer; they widen to Integer implicitly even under
    ''' Option Strict.
    ''' </summary>
    Friend Const lyTrim1 As Short = 174
    Friend Const lyTrim2 As Short = 175
    Friend Const lyTrim3 As Short = 176

    ' SLOPER LAYERS
    Friend Const lySloperFront As Integer = 195
    ''' <summary>
    ''' Slopers start at 195, leaving 177 to 194 unassigned in this module.
    ''' </summary>
    Friend Const lySloperBack As Integer = 196
    Friend Const lySloperLowerFront As Integer = 197
    Friend Const lySloperLowerBack As Integer = 198
    Friend Const lySloperSleeve As Integer = 199

    ''' <summary>
    ''' Colours are reused across pieces, so a colour alone does not identify a layer; DarkOrchid,
    ''' for instance, marks USBack, USSFront and several others.
    ''' </summary>
    Friend colUFront As System.Drawing.Color = Color.DarkBlue
    Friend colUBack As System.Drawing.Color = Color.DarkGreen
    Friend colUSFront As System.Drawing.Color = Color.DarkRed
    Friend colUSBack As System.Drawing.Color = Color.DarkOrchid
    Friend colUSSFront As System.Drawing.Color = Color.DarkOrchid
    Friend colUSSBack As System.Drawing.Color = Color.DarkRed
    Friend colUCFront As System.Drawing.Color = Color.DarkGoldenrod
    Friend colUCBack As System.Drawing.Color = Color.CornflowerBlue
    Friend colLCFront As System.Drawing.Color = Color.DarkGoldenrod
    Friend colLCBack As System.Drawing.Color = Color.CornflowerBlue
    ''' <summary>
    ''' Lower pieces repeat the upper palette, except that LSSFront and LSSBack take the UC colours
    ''' rather than the USS ones.
    ''' </summary>
    Friend colLFront As System.Drawing.Color = Color.DarkBlue
    Friend colLBack As System.Drawing.Color = Color.DarkGreen
    Friend colLSFront As System.Drawing.Color = Color.DarkRed
    Friend colLSBack As System.Drawing.Color = Color.DarkOrchid
    Friend colLSSFront As System.Drawing.Color = Color.DarkGoldenrod
    Friend colLSSBack As System.Drawing.Color = Color.CornflowerBlue

    Friend colYFront As System.Drawing.Color = Color.DarkOrchid
    Friend colYBack As System.Drawing.Color = Color.DarkRed
    Friend colYSFront As System.Drawing.Color = Color.DarkGoldenrod
    Friend colYSBack As System.Drawing.Color = Color.CornflowerBlue

    ''' <summary>
    ''' Several sleeve colours coincide: LSleeve, RtSleeve and SleeveShortBack are all DarkOrange.
    ''' </summary>
    Friend colUSleeve As System.Drawing.Color = Color.DarkBlue
    Friend colSleeve As System.Drawing.Color = Color.DarkGreen
    Friend colCuff As System.Drawing.Color = Color.DarkRed
    Friend colPlacket As System.Drawing.Color = Color.DarkOrchid
    Friend colSleeveShort As System.Drawing.Color = Color.DarkSalmon
    Friend colSleeveShortBack As System.Drawing.Color = Color.DarkOrange
    Friend colSleeveGusset As System.Drawing.Color = Color.DarkKhaki
    Friend colLSleeve As System.Drawing.Color = Color.DarkOrange
    Friend colLtSleeve As System.Drawing.Color = Color.DarkKhaki
    Friend colRtSleeve As System.Drawing.Color = Color.DarkOrange

    ''' <summary>
    ''' Facing, collar, waistband, Y front/back and the first two trims all use DarkOrchid for the
    ''' first piece of the pair and DarkRed for the second.
    ''' </summary>
    Friend colFacingFront As System.Drawing.Color = Color.DarkOrchid
    Friend colFacingBack As System.Drawing.Color = Color.DarkRed

    Friend colUCollar As System.Drawing.Color = Color.DarkOrchid
    Friend colLCollar As System.Drawing.Color = Color.DarkRed
    Friend colCollarPlacket As System.Drawing.Color = Color.DarkGreen

    Friend colLPocket As System.Drawing.Color = Color.DarkRed
    Friend colLSPocket As System.Drawing.Color = Color.LightBlue
    Friend colPocketBag As System.Drawing.Color = Color.DarkOrchid

    ''' <summary>
    ''' Pocket1 to Pocket8 each get a different colour.
    ''' </summary>
    Friend colPocket1 As System.Drawing.Color = Color.DarkOrchid
    Friend colPocket2 As System.Drawing.Color = Color.DarkBlue
    Friend colPocket3 As System.Drawing.Color = Color.DarkGreen
    Friend colPocket4 As System.Drawing.Color = Color.DarkSalmon
    Friend colPocket5 As System.Drawing.Color = Color.DarkSlateGray
    Friend colPocket6 As System.Drawing.Color = Color.DarkSlateBlue
    Friend colPocket7 As System.Drawing.Color = Color.DarkSeaGreen
    Friend colPocket8 As System.Drawing.Color = Color.DarkViolet

    ''' <summary>
    ''' The A series lists the pocket palette in reverse, so lyPocketNA starts with the colour of
    ''' pocket 9 − N; colPocket2A equals colPocket7.
    ''' </summary>
    Friend colPocket1A As System.Drawing.Color = Color.DarkViolet
    Friend colPocket2A As System.Drawing.Color = Color.DarkSeaGreen
    Friend colPocket3A As System.Drawing.Color = Color.DarkSlateBlue
    Friend colPocket4A As System.Drawing.Color = Color.DarkSlateGray
    Friend colPocket5A As System.Drawing.Color = Color.DarkSalmon
    Friend colPocket6A As System.Drawing.Color = Color.DarkGreen
    Friend colPocket7A As System.Drawing.Color = Color.DarkBlue
    Friend colPocket8A As System.Drawing.Color = Color.DarkOrchid

    ''' <summary>
    ''' Flap colours repeat the A series one for one, so as initialised colFlapN equals colPocketNA.
    ''' </summary>
    Friend colFlap1 As System.Drawing.Color = Color.DarkViolet
    Friend colFlap2 As System.Drawing.Color = Color.DarkSeaGreen
    Friend colFlap3 As System.Drawing.Color = Color.DarkSlateBlue
    Friend colFlap4 As System.Drawing.Color = Color.DarkSlateGray
    Friend colFlap5 As System.Drawing.Color = Color.DarkSalmon
    Friend colFlap6 As System.Drawing.Color = Color.DarkGreen
    Friend colFlap7 As System.Drawing.Color = Color.DarkBlue
    Friend colFlap8 As System.Drawing.Color = Color.DarkOrchid

    ''' <summary>
    ''' lyTieWaistband, lyNecklineBand, lyArmholeBand, lyHipBand, lyShoulderBand and lyBBelt have no
    ''' colour field in this module.
    ''' </summary>
    Friend colWaistband As System.Drawing.Color = Color.DarkOrchid
    Friend colBWaistband As System.Drawing.Color = Color.DarkRed
    Friend colRuffle As System.Drawing.Color = Color.DarkCyan
    Friend colStraps As System.Drawing.Color = Color.CornflowerBlue
    Friend colBTrain As System.Drawing.Color = Color.DarkOrchid
    Friend colFBelt As System.Drawing.Color = Color.DarkRed
    ''' <summary>
    ''' colBPeplum has no matching layer constant in this module.
    ''' </summary>
    Friend colBPeplum As System.Drawing.Color = Color.DarkOrchid
    Friend colTrim1 As System.Drawing.Color = Color.DarkOrchid
    Friend colTrim2 As System.Drawing.Color = Color.DarkRed
    Friend colTrim3 As System.Drawing.Color = Color.DarkGreen

    ''' <summary>
    ''' One colour serves all five sloper layers, 195 to 199.
    ''' </summary>
    Friend colSloper As System.Drawing.Color = Color.DeepPink

End Module
