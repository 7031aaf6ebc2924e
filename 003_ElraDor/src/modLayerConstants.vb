''' <summary>
''' Gives each pattern piece an Integer layer number and a Color to draw it in. Drafting routines
''' pass a matching pair to gActiveCAD.SetLayer and SetColor, and the same layer number to AddSeams
''' and SeparatePieces, so the layer decides which entities are seamed and moved together as one
''' piece. Layer numbers are grouped by kind of piece: bodice, skirt, collar, sleeve, band, pocket,
''' sloper and block.
''' </summary>
Module modLayerConstants
    ''' <summary>
    ''' Text has its own low layer, apart from the piece layers, which start at 100.
    ''' </summary>
    Friend Const lyText As Integer = 15
    ''' <summary>
    ''' Upper pieces use 100–107, front group first and back group second. In the back group the C
    ''' piece comes last (107) rather than second, so a piece is found by its name, not by an offset
    ''' from lyUFront.
    ''' </summary>
    Friend Const lyUFront As Integer = 100
    Friend Const lyUCFront As Integer = 101
    Friend Const lyUSFront As Integer = 102
    Friend Const lyUSSFront As Integer = 103
    Friend Const lyUBack As Integer = 104
    Friend Const lyUSBack As Integer = 105
    Friend Const lyUSSBack As Integer = 106
    Friend Const lyUCBack As Integer = 107
    ''' <summary>
    ''' Lower pieces repeat the upper layout eight numbers higher, 108–115; the knit-top skirt
    ''' pieces use lyLFront and lyLBack.
    ''' </summary>
    Friend Const lyLFront As Integer = 108
    Friend Const lyLSFront As Integer = 109
    Friend Const lyLSSFront As Integer = 110
    Friend Const lyLCFront As Integer = 111
    Friend Const lyLBack As Integer = 112
    Friend Const lyLSBack As Integer = 113
    Friend Const lyLSSBack As Integer = 114
    Friend Const lyLCBack As Integer = 115
    ''' <summary>
    ''' The pant gusset layer sits outside the consecutive runs.
    ''' </summary>
    Friend Const lyPantGusset As Integer = 180
    Friend Const lyUCollar As Integer = 116
    Friend Const lyLCollar As Integer = 117
    Friend Const lyLtCollar As Integer = 177
    Friend Const lyRtCollar As Integer = 178
    Friend Const lyCollarPlacket As Integer = 118
    ''' <summary>
    ''' Sleeve-related layers run 119–128.
    ''' </summary>
    Friend Const lySleeve As Integer = 119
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
    Friend Const lyFacingSideFront As Integer = 177
    Friend Const lyFacingSideBack As Integer = 178
    Friend Const lyFacingLowerFront As Integer = 214
    Friend Const lyFacingLowerBack As Integer = 215
    Friend Const lyYFront As Integer = 131
    Friend Const lyYBack As Integer = 132
    Friend Const lyYSFront As Integer = 133
    Friend Const lyYSBack As Integer = 134
    ''' <summary>
    ''' Waistband, band, strap, belt and train layers run 135–146; the knit-top rib inset is drawn
    ''' on lyFBelt.
    ''' </summary>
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
    Friend Const lyLPocket As Integer = 147
    Friend Const lyLSPocket As Integer = 148
    Friend Const lyPocketBag As Integer = 149
    ''' <summary>
    ''' Pockets 1–8, their A variants and flaps 1–8 each take eight consecutive numbers, so matching
    ''' members differ by 8; for example, lyPocket3 is 152, lyPocket3A is 160 and lyFlap3 is 168.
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
    Friend Const lyFlap1 As Integer = 166
    Friend Const lyFlap2 As Integer = 167
    Friend Const lyFlap3 As Integer = 168
    Friend Const lyFlap4 As Integer = 169
    Friend Const lyFlap5 As Integer = 170
    Friend Const lyFlap6 As Integer = 171
    Friend Const lyFlap7 As Integer = 172
    Friend Const lyFlap8 As Integer = 173
    ''' <summary>
    ''' The trim layers are typed Short; they widen implicitly wherever an Integer layer is
    ''' expected.
    ''' </summary>
    Friend Const lyTrim1 As Short = 174
    Friend Const lyTrim2 As Short = 175
    Friend Const lyTrim3 As Short = 176
    ''' <summary>
    ''' Sloper layers take 195–199; one shared colSloper is declared for them rather than a color
    ''' per layer.
    ''' </summary>
    Friend Const lySloperFront As Integer = 195
    Friend Const lySloperBack As Integer = 196
    Friend Const lySloperLowerFront As Integer = 197
    Friend Const lySloperLowerBack As Integer = 198
    Friend Const lySloperSleeve As Integer = 199
    ''' <summary>
    ''' Block layers run 200–213, and each has its own colBlock color, 1 through 14.
    ''' </summary>
    Friend Const lyBlock1 As Integer = 200
    Friend Const lyBlock2 As Integer = 201
    Friend Const lyBlock3 As Integer = 202
    Friend Const lyBlock4 As Integer = 203
    Friend Const lyBlock5 As Integer = 204
    Friend Const lyBlock6 As Integer = 205
    Friend Const lyBlock7 As Integer = 206
    Friend Const lyBlock8 As Integer = 207
    Friend Const lyBlock9 As Integer = 208
    Friend Const lyBlock10 As Integer = 209
    Friend Const lyBlock11 As Integer = 210
    Friend Const lyBlock12 As Integer = 211
    Friend Const lyBlock13 As Integer = 212
    Friend Const lyBlock14 As Integer = 213
    Friend Const lyPrintRect As Integer = 214

    ''' <summary>
    ''' Colors are Friend fields rather than Const, because VB allows Const only for intrinsic types
    ''' and Drawing.Color is a structure. Any code in the assembly can therefore reassign them,
    ''' which changes the color of pieces drawn afterwards.
    ''' </summary>
    Friend colUFront As Drawing.Color = Drawing.Color.DarkBlue
    Friend colUBack As Drawing.Color = Drawing.Color.DarkGreen
    Friend colUSFront As Drawing.Color = Drawing.Color.DarkRed
    Friend colUSBack As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colUSSFront As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colUSSBack As Drawing.Color = Drawing.Color.DarkRed
    Friend colUCFront As Drawing.Color = Drawing.Color.DarkGoldenrod
    Friend colUCBack As Drawing.Color = Drawing.Color.CornflowerBlue
    Friend colLCFront As Drawing.Color = Drawing.Color.DarkGoldenrod
    Friend colLCBack As Drawing.Color = Drawing.Color.CornflowerBlue
    ''' <summary>
    ''' Lower front and back use the same colors as upper front and back (DarkBlue, DarkGreen), so
    ''' these pieces are told apart by layer, not by color.
    ''' </summary>
    Friend colLFront As Drawing.Color = Drawing.Color.DarkBlue
    Friend colLBack As Drawing.Color = Drawing.Color.DarkGreen
    Friend colLSFront As Drawing.Color = Drawing.Color.DarkRed
    Friend colLSBack As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colLSSFront As Drawing.Color = Drawing.Color.DarkGoldenrod
    Friend colLSSBack As Drawing.Color = Drawing.Color.CornflowerBlue
    Friend colPantGusset As Drawing.Color = Drawing.Color.BurlyWood
    Friend colYFront As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colYBack As Drawing.Color = Drawing.Color.DarkRed
    Friend colYSFront As Drawing.Color = Drawing.Color.DarkGoldenrod
    Friend colYSBack As Drawing.Color = Drawing.Color.CornflowerBlue
    Friend colUSleeve As Drawing.Color = Drawing.Color.DarkBlue
    Friend colSleeve As Drawing.Color = Drawing.Color.DarkGreen
    Friend colCuff As Drawing.Color = Drawing.Color.DarkRed
    Friend colPlacket As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colSleeveShort As Drawing.Color = Drawing.Color.DarkSalmon
    Friend colSleeveShortBack As Drawing.Color = Drawing.Color.DarkOrange
    Friend colSleeveGusset As Drawing.Color = Drawing.Color.DarkKhaki
    Friend colLSleeve As Drawing.Color = Drawing.Color.DarkOrange
    Friend colLtSleeve As Drawing.Color = Drawing.Color.DarkKhaki
    Friend colRtSleeve As Drawing.Color = Drawing.Color.DarkOrange
    Friend colFacingFront As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colFacingBack As Drawing.Color = Drawing.Color.DarkRed
    Friend colFacingSideFront As Drawing.Color = Drawing.Color.DarkSalmon
    Friend colFacingSideBack As Drawing.Color = Drawing.Color.DarkOrange
    Friend colFacingLowerFront As Drawing.Color = Drawing.Color.DarkOliveGreen
    Friend colFacingLowerBack As Drawing.Color = Drawing.Color.DarkViolet
    Friend colUCollar As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colLCollar As Drawing.Color = Drawing.Color.DarkRed
    Friend colLtCollar As Drawing.Color = Drawing.Color.DarkKhaki
    Friend colRtCollar As Drawing.Color = Drawing.Color.DarkOrange
    Friend colCollarPlacket As Drawing.Color = Drawing.Color.DarkGreen
    Friend colLPocket As Drawing.Color = Drawing.Color.DarkRed
    Friend colLSPocket As Drawing.Color = Drawing.Color.LightBlue
    Friend colPocketBag As Drawing.Color = Drawing.Color.DarkOrchid
    ''' <summary>
    ''' Pocket A colors run in the reverse order of pocket colors, so colPocketNA equals colPocket(9
    ''' - N); for example, colPocket2 and colPocket7A are both DarkBlue.
    ''' </summary>
    Friend colPocket1 As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colPocket2 As Drawing.Color = Drawing.Color.DarkBlue
    Friend colPocket3 As Drawing.Color = Drawing.Color.DarkGreen
    Friend colPocket4 As Drawing.Color = Drawing.Color.DarkSalmon

    Friend colPocket5 As Drawing.Color = Drawing.Color.DarkSlateGray
    Friend colPocket6 As Drawing.Color = Drawing.Color.DarkSlateBlue
    Friend colPocket7 As Drawing.Color = Drawing.Color.DarkSeaGreen
    Friend colPocket8 As Drawing.Color = Drawing.Color.DarkViolet
    Friend colPocket1A As Drawing.Color = Drawing.Color.DarkViolet
    Friend colPocket2A As Drawing.Color = Drawing.Color.DarkSeaGreen
    Friend colPocket3A As Drawing.Color = Drawing.Color.DarkSlateBlue
    Friend colPocket4A As Drawing.Color = Drawing.Color.DarkSlateGray
    Friend colPocket5A As Drawing.Color = Drawing.Color.DarkSalmon
    Friend colPocket6A As Drawing.Color = Drawing.Color.DarkGreen
    Friend colPocket7A As Drawing.Color = Drawing.Color.DarkBlue
    Friend colPocket8A As Drawing.Color = Drawing.Color.DarkOrchid
    ''' <summary>
    ''' Flap colors repeat the pocket A sequence, so colFlapN equals colPocketNA; for example,
    ''' colFlap1 and colPocket1A are both DarkViolet.
    ''' </summary>
    Friend colFlap1 As Drawing.Color = Drawing.Color.DarkViolet
    Friend colFlap2 As Drawing.Color = Drawing.Color.DarkSeaGreen
    Friend colFlap3 As Drawing.Color = Drawing.Color.DarkSlateBlue
    Friend colFlap4 As Drawing.Color = Drawing.Color.DarkSlateGray
    Friend colFlap5 As Drawing.Color = Drawing.Color.DarkSalmon
    Friend colFlap6 As Drawing.Color = Drawing.Color.DarkGreen
    Friend colFlap7 As Drawing.Color = Drawing.Color.DarkBlue
    Friend colFlap8 As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colWaistband As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colBWaistband As Drawing.Color = Drawing.Color.DarkRed
    Friend colRuffle As Drawing.Color = Drawing.Color.DarkCyan
    Friend colStraps As Drawing.Color = Drawing.Color.CornflowerBlue
    Friend colBTrain As Drawing.Color = Drawing.Color.DarkOrchid
    ''' <summary>
    ''' colFBelt colors the rib inset, paired with lyFBelt.
    ''' </summary>
    Friend colFBelt As Drawing.Color = Drawing.Color.DarkRed
    Friend colBPeplum As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colTrim1 As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colTrim2 As Drawing.Color = Drawing.Color.DarkRed
    Friend colTrim3 As Drawing.Color = Drawing.Color.DarkGreen
    ''' <summary>
    ''' DeepPink appears only here, so sloper outlines stand out from the piece colors.
    ''' </summary>
    Friend colSloper As Drawing.Color = Drawing.Color.DeepPink
    Friend colBlock1 As Drawing.Color = Drawing.Color.DarkBlue
    Friend colBlock2 As Drawing.Color = Drawing.Color.DarkGreen
    Friend colBlock3 As Drawing.Color = Drawing.Color.DarkRed
    Friend colBlock4 As Drawing.Color = Drawing.Color.DarkOrchid
    Friend colBlock5 As Drawing.Color = Drawing.Color.DarkGoldenrod
    Friend colBlock6 As Drawing.Color = Drawing.Color.CornflowerBlue
    Friend colBlock7 As Drawing.Color = Drawing.Color.DarkSalmon
    Friend colBlock8 As Drawing.Color = Drawing.Color.DarkOrange
    Friend colBlock9 As Drawing.Color = Drawing.Color.DarkKhaki
    Friend colBlock10 As Drawing.Color = Drawing.Color.DarkMagenta
    Friend colBlock11 As Drawing.Color = Drawing.Color.DarkTurquoise
    Friend colBlock12 As Drawing.Color = Drawing.Color.DarkViolet
    Friend colBlock13 As Drawing.Color = Drawing.Color.DarkOliveGreen
    Friend colBlock14 As Drawing.Color = Drawing.Color.DarkSeaGreen

End Module
