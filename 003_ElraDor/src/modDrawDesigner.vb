''' <summary>
''' Records a designer's option choices in the shared style records and then refreshes the garment
''' drawing and the summary page. UpdateDesignerStyle takes an option group name, an integer tag and
''' a display caption. It normally writes the tag into udtStyle and the caption into udtStyleText,
''' although some groups flip a flag or keep only the number. It runs a garment-specific Select on
''' giGarmentType first, then a Select on the group name alone that applies to every garment type.
''' UpdateDesignerDrawings takes no arguments and works only from the global garment type: it calls
''' the matching drawing routine, rebuilds the design-settings HTML and reloads the summary page.
''' </summary>
Module modDrawDesigner
    ''' <summary>
    ''' A ReadOnly module field is set once, when the module is first used, so a later change to
    ''' gsSystemPath does not move this path.
    ''' </summary>
    Private ReadOnly sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"

    ''' <summary>
    ''' Group names must match the literal strings below exactly; an unknown group changes nothing.
    ''' A group can match in both Selects, and then both assignments run in order.
    ''' </summary>
    Friend Sub UpdateDesignerStyle(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)

        ' Groups whose target field depends on the garment are handled here. For example, "Style"
        ' goes to UStyle for sloper, blouse, dress, jumpsuit and accessory, but to LStyle for
        ' pants and skirt.
        Select Case giGarmentType
            ' For sloper, "Front Darts" and "Waist Fit" are also matched by the general Select
            ' below, which writes the same values again, so the end result is the same.
            Case GarmentTypes.gSloper
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case Is = "Front Darts"
                        udtStyle.FDarts = iItemTag
                        udtStyleText.FDarts = sItemCaption

                    Case Is = "Waist Fit"
                        udtStyle.WaistFit = iItemTag
                        udtStyleText.WaistFit = sItemCaption
                End Select

            Case GarmentTypes.gBlouse
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case Is = "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption

                    Case Is = "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            Case GarmentTypes.gDressSkirt
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case Is = "Dress Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case Is = "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption

                    ' On a dress the front closure is one choice for both upper and lower pieces,
                    ' so the same tag and caption go into UClosure and LClosure.
                    Case Is = "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption

                    Case Is = "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            ' "Pant Leg Style" is matched here and again in the general Select, and both write the
            ' same PantLegStyle values.
            Case GarmentTypes.gJumpsuit
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case Is = "Pant Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case Is = "Pant Leg Style"
                        udtStyle.PantLegStyle = iItemTag
                        udtStyleText.PantLegStyle = sItemCaption


                    Case Is = "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption

                    ' As with the dress, the jumpsuit front closure is copied to both the upper
                    ' and lower closure fields.
                    Case Is = "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption

                    Case Is = "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption

                    Case Is = "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                End Select

            ' Pants have no upper body, so "Style" and "Closure" write only the lower fields
            ' LStyle and LClosure.
            Case GarmentTypes.gPants
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case Is = "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption

                    Case Is = "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption

                    Case Is = "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption

                    ' "Dart Style" also matches the general Select, so on pants the same tag ends
                    ' up in both LDarts and DartStyle.
                    Case Is = "Dart Style"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select

            Case GarmentTypes.gSkirt
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case Is = "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption

                    Case Is = "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                End Select

            ' An accessory has only the one garment-specific group; every other group it uses must
            ' come from the general Select.
            Case GarmentTypes.gAccessory
                Select Case sStyleGroup
                    Case Is = "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                End Select
        End Select

        ' This Select runs on every call whatever the garment type, including when the garment
        ' Select above already matched the group.
        Select Case (sStyleGroup)
            Case Is = "Bodice Length"
                udtStyle.ULength = iItemTag
                udtStyleText.ULength = sItemCaption
            Case Is = "Front Neckline"
                udtStyle.FNeckline = iItemTag
                udtStyleText.FNeckline = sItemCaption
            Case Is = "Back Neckline"
                udtStyle.BNeckline = iItemTag
                udtStyleText.BNeckline = sItemCaption
            Case Is = "Waistline"
                udtStyle.LWaist = iItemTag
                udtStyleText.LWaistline = sItemCaption
            Case Is = "Waist Fit"
                udtStyle.WaistFit = iItemTag
                udtStyleText.WaistFit = sItemCaption
            Case Is = "Hemline Sweep"
                udtStyle.HemlineSweep = iItemTag
                udtStyleText.HemlineSweep = sItemCaption

            Case Is = "Front Darts"
                udtStyle.FDarts = iItemTag
                udtStyleText.FDarts = sItemCaption
            Case Is = "Back Darts"
                udtStyle.BDarts = iItemTag
                udtStyleText.BDarts = sItemCaption
            ' Only the number is stored here; no caption is kept. On a blouse the same count is
            ' copied to the waist darts, so tag 2 gives NumFTorsoDarts = 2 and NumFWaistDarts = 2.
            Case Is = "Number Front Torso Darts"
                udtStyle.NumFTorsoDarts = iItemTag
                If giGarmentType = GarmentTypes.gBlouse Then udtStyle.NumFWaistDarts = iItemTag
            ' Same as the front: on a blouse the back torso dart count also becomes the back waist
            ' dart count.
            Case Is = "Number Back Torso Darts"
                udtStyle.NumBTorsoDarts = iItemTag
                If giGarmentType = GarmentTypes.gBlouse Then udtStyle.NumBWaistDarts = iItemTag

            Case Is = "Front Waist Style"
                udtStyle.FWaistStyle = iItemTag
                udtStyleText.FWaistStyle = sItemCaption
            Case Is = "Back Waist Style"
                udtStyle.BWaistStyle = iItemTag
                udtStyleText.BWaistStyle = sItemCaption

            ' Here the tag picks which yoke to change, and the call flips that flag instead of
            ' setting it. Two calls with tag 1 leave FYoke as it started, and any tag other than 1
            ' or 2 does nothing.
            Case Is = "Yokes"
                Select Case iItemTag
                    Case Is = 1
                        udtStyle.FYoke = Not (udtStyle.FYoke)
                    Case Is = 2
                        udtStyle.BYoke = Not (udtStyle.BYoke)
                End Select
            Case Is = "Yoke Seam"
                udtStyle.YokeSeam = iItemTag
                udtStyleText.YokeSeam = sItemCaption
            Case Is = "Yoke Style"
                udtStyle.YokeStyle = iItemTag
                udtStyleText.YokeStyle = sItemCaption
            Case Is = "Skirt Yoke Style"
                udtStyle.LYoke = iItemTag
                udtStyleText.LYoke = sItemCaption
            Case Is = "Collar Style"
                udtStyle.CollarStyle = iItemTag
                udtStyleText.CollarStyle = sItemCaption
            Case Is = "Collar Roll Type"
                udtStyle.CollarRollType = iItemTag
                udtStyleText.CollarRollType = sItemCaption
            Case Is = "Collar Style Line"
                udtStyle.CollarStyleLine = iItemTag
                udtStyleText.CollarStyleLine = sItemCaption
            Case Is = "Shawl Collar Style"
                udtStyle.ShawlType = iItemTag
                udtStyleText.ShawlType = sItemCaption
            Case Is = "Lapel Style"
                udtStyle.LapelStyle = iItemTag
                udtStyleText.LapelStyle = sItemCaption
            Case Is = "Lapel Shape"
                udtStyle.LapelShape = iItemTag
                udtStyleText.LapelShape = sItemCaption
            ' Both notch groups share one field, so whichever was picked last wins.
            Case Is = "Shawl Notch Shape", "Lapel Notch Shape"
                udtStyle.NotchShape = iItemTag
                udtStyleText.NotchShape = sItemCaption
            Case Is = "Facings and Linings"
                udtStyle.Lining = iItemTag
                udtStyleText.Lining = sItemCaption
            ' Collar Band is set, not toggled: tag 0 gives False and any other value, even a
            ' negative one, gives True. The caption is not stored.
            Case Is = "Collar Band"
                Select Case iItemTag
                    Case Is = 0 'boolean
                        udtStyle.CollarBand = False
                    Case Else
                        udtStyle.CollarBand = True
                End Select

            Case Is = "Sleeve Style"
                udtStyle.SleeveStyle = iItemTag
                udtStyleText.SleeveStyle = sItemCaption
            Case Is = "Sleeve Cuff"
                udtStyle.SleeveCuff = iItemTag
                udtStyleText.SleeveCuff = sItemCaption
            Case Is = "Sleeve Placket"
                udtStyle.SleevePlacket = iItemTag
                udtStyleText.SleevePlacket = sItemCaption
            Case Is = "Sleeve Hemline Shape"
                udtStyle.SleeveHemShape = iItemTag
                udtStyleText.SleeveHemShape = sItemCaption
            Case Is = "Sleeve Godet Style"
                udtStyle.SleeveGodetStyle = iItemTag
                udtStyleText.SleeveGodetStyle = sItemCaption
            Case Is = "Sleeve Underarm Seam"
                udtStyle.SleeveSeam = iItemTag
                udtStyleText.SleeveSeam = sItemCaption
            Case Is = "Sleeve Length"
                udtStyle.SleeveLenOption = iItemTag
                udtStyleText.SleeveLenOption = sItemCaption
            ' The tag and caption are ignored. Each call flips the flag, so calling twice for the
            ' same choice undoes it.
            Case Is = "Sleeve Gusset"
                udtStyle.SleeveGusset = Not (udtStyle.SleeveGusset)
            ' Same as the gusset: each call flips SleeveDetachable, whatever the tag.
            Case Is = "Convertible Sleeve"
                udtStyle.SleeveDetachable = Not (udtStyle.SleeveDetachable)
            Case Is = "Raglan Sleeve Style"
                udtStyle.RaglanStyle = iItemTag
                udtStyleText.RaglanStyle = sItemCaption
            Case Is = "Peplum Style"
                udtStyle.PeplumStyle = iItemTag
                udtStyleText.PeplumStyle = sItemCaption
            Case Is = "Kimono/Dolman Underarm Style"
                udtStyle.KimonoStyle = iItemTag
                udtStyleText.KimonoStyle = sItemCaption

            Case Is = "Dart Style"
                udtStyle.DartStyle = iItemTag
                udtStyleText.DartStyle = sItemCaption

            ' Midriff and belt choices share one field, so setting one replaces the other.
            Case Is = "Midriff Style", "Belt Style"
                udtStyle.MidriffStyle = iItemTag
                udtStyleText.MidriffStyle = sItemCaption

            Case Is = "Center Back Style"
                udtStyle.CbBackStyle = iItemTag
                udtStyleText.CbBackStyle = sItemCaption

            ' Both styleline groups write the same field.
            Case Is = "Strapless Styleline", "Styleline"
                udtStyle.Styleline = iItemTag
                udtStyleText.Styleline = sItemCaption
            Case Is = "Strap Style"
                udtStyle.StrapStyle = iItemTag
                udtStyleText.StrapStyle = sItemCaption
            ' Only the number is kept for the casing; udtStyleText is left unchanged.
            Case Is = "Casing Style"
                udtStyle.CasingStyle = iItemTag
            Case Is = "Crotch Cut"
                udtStyle.CrotchCut = iItemTag
                udtStyleText.CrotchCut = sItemCaption
            Case Is = "Pant Leg Style"
                udtStyle.PantLegStyle = iItemTag
                udtStyleText.PantLegStyle = sItemCaption
            Case Is = "Leotard Leg Cut"
                udtStyle.LeotardLegStyle = iItemTag
                udtStyleText.LeotardLegStyle = sItemCaption
            ' Each call flips WildCut; the tag is not read.
            Case Is = "Wild Cut"
                udtStyle.WildCut = Not (udtStyle.WildCut)
            ' Tiers, flounces and chevrons are counted in the same NumTiers field, so the group
            ' name alone tells them apart only at the time of selection.
            Case Is = "Number of Tiers", "Number of Flounces", "Number of Chevrons"
                udtStyle.NumTiers = iItemTag
                udtStyleText.NumTiers = sItemCaption
            Case Is = "Number of Gores"
                udtStyle.NumGores = iItemTag
                udtStyleText.NumGores = sItemCaption
            Case Is = "Inset Hem Style"
                udtStyle.InsetPleats = iItemTag
                udtStyleText.InsetPleats = sItemCaption
            Case Is = "Hem Shape"
                udtStyle.HemShape = iItemTag
                udtStyleText.HemShape = sItemCaption
            Case Is = "Hemline Treatment"
                udtStyle.HemlineTreatment = iItemTag
                udtStyleText.HemlineTreatment = sItemCaption
            Case Is = "Skirt Flounce Style"
                udtStyle.SkirtFlounce = iItemTag
                udtStyleText.SkirtFlounce = sItemCaption
            Case Is = "Wrap Shape"
                udtStyle.SkirtWrapShape = iItemTag
                udtStyleText.SkirtWrapShape = sItemCaption
            Case Is = "Godet Style"
                udtStyle.GodetStyle = iItemTag
                udtStyleText.GodetStyle = sItemCaption
            Case Is = "Train Style"
                udtStyle.TrainStyle = iItemTag
                udtStyleText.TrainStyle = sItemCaption
            Case Is = "Train Waist"
                udtStyle.TrainWaist = iItemTag
                udtStyleText.TrainWaist = sItemCaption
            Case Is = "Train Hem"
                udtStyle.TrainHemline = iItemTag
                udtStyleText.TrainHemline = sItemCaption

            Case Is = "Integrated Pocket"
                udtStyle.LPocket = iItemTag
                udtStyleText.LPocket = sItemCaption
            ' The tag selects one of five pleat flags, and the call flips it. For example, tag 3
            ' flips SsBoxPleat; tags outside 1 to 5 change nothing and no caption is stored.
            Case Is = "Pleats"
                Select Case iItemTag
                    Case Is = 1 'CF Pleat
                        udtStyle.CFBoxPleat = Not (udtStyle.CFBoxPleat)
                    Case Is = 2 'CB Pleat
                        udtStyle.CbBoxPleat = Not (udtStyle.CbBoxPleat)
                    Case Is = 3 'Side Seam Pleat
                        udtStyle.SsBoxPleat = Not (udtStyle.SsBoxPleat)
                    Case Is = 4 'F Kick Pleat
                        udtStyle.FKickPleat = Not (udtStyle.FKickPleat)
                    Case Is = 5 'B Kick Pleat
                        udtStyle.BKickPleat = Not (udtStyle.BKickPleat)
                End Select
            ' Tag 1 or 2 flips the front or back belted flag; other tags are ignored.
            Case Is = "Belts"
                Select Case iItemTag
                    Case Is = 1 'front
                        udtStyle.BeltedFront = Not (udtStyle.BeltedFront)
                    Case Is = 2 'back
                        udtStyle.BeltedBack = Not (udtStyle.BeltedBack)
                End Select
            ' Unlike the toggles, waist pleats are set from the tag: 0 clears the flag and any
            ' other value sets it. The same applies to the back waist pleats below.
            Case Is = "Front Waist Pleats"
                Select Case iItemTag
                    Case Is = 0 'boolean
                        udtStyle.FWaistPleats = False
                    Case Else
                        udtStyle.FWaistPleats = True
                End Select
            Case Is = "Back Waist Pleats"
                Select Case iItemTag
                    Case Is = 0 'boolean
                        udtStyle.BWaistPleats = False
                    Case Else
                        udtStyle.BWaistPleats = True
                End Select

            ' The shoulder placket and the belt loops flip on each call, with no regard to the
            ' tag.
            Case Is = "Shoulder Placket"
                udtStyle.ShoulderPlacket = Not (udtStyle.ShoulderPlacket)
            Case Is = "Belt Loops"
                udtStyle.BeltLoops = Not (udtStyle.BeltLoops)

            Case Is = "Inset Panel Style"
                udtStyle.InsetPanel = iItemTag
                udtStyleText.InsetPanel = sItemCaption
            Case Is = "Panel Style"
                udtStyle.PanelStyle = iItemTag
                udtStyleText.PanelStyle = sItemCaption
            ' Ruching, the knee pleat and the pant gusset are toggles too; the tag and caption are
            ' not used.
            Case Is = "Ruching"
                udtStyle.Ruching = Not (udtStyle.Ruching)
            Case Is = "Knee Pleat"
                udtStyle.KneePleat = Not (udtStyle.KneePleat)
            Case Is = "Pant Gusset"
                udtStyle.PantGusset = Not (udtStyle.PantGusset)
        End Select

    End Sub

    ''' <summary>
    ''' Redraws the current garment and refreshes the summary page. It reads only giGarmentType, so
    ''' it reflects whatever UpdateDesignerStyle has already written.
    ''' </summary>
    Friend Sub UpdateDesignerDrawings()

        Select Case giGarmentType
            Case GarmentTypes.gAccessory
                modDrawings.GetAccessoriesDrawing()
            Case GarmentTypes.gSloper
                modDrawings.GetSloperDrawing()
            Case GarmentTypes.gBlouse
                modDrawings.GetBlouseDrawing()
            Case GarmentTypes.gDressSkirt
                modDrawings.GetDressDrawing()
            Case GarmentTypes.gJumpsuit
                modDrawings.GetJumpsuitDrawing()
            Case GarmentTypes.gPants
                modDrawings.GetPantsDrawing()
            Case GarmentTypes.gSkirt
                modDrawings.GetSkirtDrawing()
            ' An unknown garment type draws nothing, but the HTML is still rebuilt and the summary
            ' reloaded below.
            Case Else
        End Select

        ' This runs for every garment type after the drawing step, so the summary file is
        ' regenerated on each call.
        modDesignSettingsHTML.HTMLDesignSettings()

        ' Both tests are evaluated because this uses And. The page is loaded only when the file
        ' exists and the browser control has been assigned; otherwise the summary keeps whatever
        ' it showed before.
        If IO.File.Exists(sHTMLName) And webSummary IsNot Nothing Then webSummary.Navigate(sHTMLName)

    End Sub

End Module
