' Sets the factory starting values for a new design, many of them derived from body measurements,
' in the shared udtSetting, udtStyle, udtStyleText and udtDefault records.
' LoadFactoryDesignDefaultSettings is the entry point. It fills in missing measurements, writes
' the working settings and mirrors most of them into udtDefault. It then runs the pant, sleeve,
' general, sheath and skirt loaders and the length lookups, and finally picks the starting sheath
' and skirt length options. The smaller loaders depend on values the entry point has already
' written, so they are meant to run from it in the order shown.
Option Explicit On
Imports System.Math
Imports ElraDor.modStructures
Imports ElraDor.modDefaultStructures
Imports ElraDor.modGlobals

Friend Module modDesignDefaultSettings
    ''' <summary>
    ''' Fills in missing body measurements, then writes factory values into the shared working
    ''' records (udtSetting, udtStyle, udtStyleText) and their saved copies in udtDefault. Order
    ''' matters: later loaders read udtSetting.KneeDepth, SleeveElbowDepth and HipDepth, so those
    ''' must be set first. The garment-type switch at the end copies sheath lengths that
    ''' LoadSheathFactoryDefaultSettings has only just computed.
    ''' </summary>
    Friend Sub LoadFactoryDesignDefaultSettings()
        modDraw.GetTummyAdjustment()
        udtDefault.Notes = ""

        If Not gbLoadStyle Then
            DefaultBustCupAdjustment(udtSetting.BustCupAdj)
        End If

        udtSetting.CollarBandWidth = 1
        udtSetting.CollarBandHeight = 0.5
        udtSetting.YokeGathers = 0
        ' Both records are put on stretch type 0 before GetStretchReduction and
        ' GetDefaultStretchReduction run.
        udtDefault.StretchType = 0
        udtSetting.StretchType = udtDefault.StretchType
        GetStretchReduction()
        GetDefaultStretchReduction()
        udtSetting.ZipperType = 0
        ' Only zero measurements are replaced, so entered values survive; a height of 64 gives a
        ' shoulder-to-wrist of 22.4, and a height of 64 with a Cb of 16 gives a side seam of 40.
        If gdShWrist = 0 Then gdShWrist = udtMeas.Height * 0.35
        If gdSideseam = 0 Then gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        If gdWristCir = 0 Then gdWristCir = 8
        udtSetting.SeamAll = 0.625
        udtSetting.FacingWidth = 2
        udtSetting.HemWidth = 2
        udtSetting.Blousing = 0
        udtSetting.RaiseWaist = 3
        udtSetting.BeltWidth = 2
        udtSetting.SleeveHemCir = 9
        udtSetting.SleeveHemWidth = 2
        udtSetting.SleeveElbowDepth = CInt(gdShWrist / 3)
        udtSetting.SleeveElbowCir = 10
        udtSetting.SleeveFlare = 4
        udtSetting.SleeveCuffWidth = 2
        udtSetting.SleeveCuffLength = gdWristCir + 1.5
        udtSetting.SleeveCapHeight = 0
        udtSetting.SleeveGathers = 3
        udtStyle.SleeveLenOption = 4
        udtSetting.CollarWidth = 2
        udtSetting.LFDartLength = 3
        udtSetting.LBDartLength = 6
        udtSetting.UFDartLength = 1
        udtSetting.UBDartLength = 1
        udtSetting.FDartPosition = 3
        udtSetting.BDartPosition = 3
        udtSetting.BTorsoDartPosition = 3
        udtSetting.BShoulderDartLength = 3
        udtStyle.NumFTorsoDarts = 0
        udtStyle.NumBTorsoDarts = 0
        udtStyle.NumFWaistDarts = 0
        udtStyle.NumBWaistDarts = 0
        udtStyle.BDarts = 0
        udtSetting.WaistbandWidth = 1
        ' Later read by LoadSheathFactoryDefaultSettings and LoadSkirtFactoryDefaultSettings; a
        ' side seam of 40 gives 23.
        udtSetting.KneeDepth = gdSideseam / 2 + 3
        udtSetting.KneeCir = 0.5
        udtSetting.PantFlare = 4
        udtStyle.PantLenOption = 5
        udtSetting.HemFlare = 5
        udtSetting.FlareDepth = 0
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        udtSetting.GodetWidth = 5
        udtSetting.GodetHeight = 5
        udtSetting.StrapWidth = 2
        udtSetting.FrontHemDepth = 3
        udtSetting.TrainLength = 20
        udtSetting.UPocketHeight = 4
        udtSetting.UPocketWidth = 3
        udtSetting.LPocketHeight = 4
        udtSetting.LPocketWidth = 3
        udtSetting.UFLapHeight = 2
        udtSetting.UFlapWidth = 3
        udtSetting.PktOpen = 1
        ' Depends on udtSetting.HipDepth already holding a value; a HipDepth of 8 gives PktDepth 7
        ' and BagDepth 6.
        udtSetting.PktDepth = udtSetting.HipDepth - 1
        If udtSetting.HipDepth - 1 < 4 Then udtSetting.BagDepth = 3 Else udtSetting.BagDepth = CInt(14 - udtSetting.HipDepth)
        ' From here the factory values are repeated into udtDefault so they can be restored later.
        udtDefault.SeamAll = 0.625
        udtDefault.FacingWidth = 2
        udtDefault.HemWidth = 2
        udtDefault.SleeveHemCir = 9
        udtDefault.SleeveHemWidth = 2
        udtDefault.SleeveElbowDepth = CInt(gdShWrist / 3)
        udtDefault.SleeveElbowCir = 10
        udtDefault.SleeveFlare = 4
        udtDefault.SleeveCuffWidth = 2
        udtDefault.SleeveCuffLength = 7
        udtDefault.SleeveCuffLength = gdWristCir + 1.5
        udtDefault.SleeveCapHeight = 0
        udtDefault.SleeveGathers = 3
        udtDefault.SleeveLengthOption = 4
        udtDefault.CollarWidth = 2
        udtDefault.PantCrotchCut = 1
        udtDefault.WaistbandWidth = 1
        udtDefault.KneeDepth = gdSideseam / 2 + 3
        udtDefault.KneeWidth = 0.5
        udtDefault.PantFlare = 4
        udtDefault.PantLengthOption = 5
        udtDefault.HemFlare = 5
        udtDefault.FlareDepth = 0
        udtDefault.CfExtension = 0
        udtDefault.CbExtension = 0
        udtDefault.PktOpen = 1
        udtDefault.PktDepth = udtSetting.HipDepth - 1
        If udtSetting.HipDepth - 1 < 4 Then udtDefault.BagDepth = 3 Else udtDefault.BagDepth = CInt(14 - udtSetting.HipDepth)
        ' Runs after SleeveElbowDepth, KneeDepth and HipDepth are set, because the loaders read
        ' them; the length lookups follow the loaders.
        LoadPantFactoryDefaultSettings()
        LoadSleeveFactoryDefaultSettings()
        LoadFactorySettings()
        LoadSheathFactoryDefaultSettings()
        LoadSkirtFactoryDefaultSettings()
        GetSleeveLength()
        GetPantLength()
        GetDefaultSleeveLength()
        GetDefaultPantLength()
        GetSheathLength()
        GetSkirtLength()
        GetDefaultSheathLength()
        GetDefaultSkirtLength()

        ' Sloper, top and jacket start at the hip-depth "Short" length (option 1); every other
        ' garment type starts at "Knee" (option 3).
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtStyle.SheathLenOption = 1
                udtStyleText.SheathLenOption = "Short"
                udtDefault.SheathLenOption = 1
                udtDefault.SheathLengthName = "Short"
            Case Else
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtStyle.SheathLenOption = 3
                udtStyleText.SheathLenOption = "Knee"
                udtDefault.SheathLenOption = 3
                udtDefault.SheathLengthName = "Knee"
        End Select

        ' Only an unset option (0) is replaced, so an existing skirt length choice is kept.
        If udtStyle.SkirtLenOption = 0 Then
            udtStyle.SkirtLenOption = 2
            udtStyleText.SkirtLenOption = "Knee"
        End If

        If udtDefault.SkirtLenOption = 0 Then
            udtDefault.SkirtLenOption = 2
            udtDefault.SkirtLengthName = "Knee"
        End If
    End Sub

    ''' <summary>
    ''' Sets working style values only; the one udtDefault member it uses is HipDepth, which it
    ''' reads.
    ''' </summary>
    Friend Sub LoadFactorySettings()
        udtSetting.CfWaistDepth = 3
        udtSetting.CbWaistDepth = 3
        udtSetting.ShoulderDartPos = 0
        udtSetting.FYokeDepth = 3
        udtSetting.BYokeDepth = 3

        ' With HipDepth 8, pants get a lower yoke depth of 4 and other garments get 7.
        Select Case giGarmentType
            Case gtPants
                udtSetting.LYokeDepth = udtDefault.HipDepth / 2
            Case Else
                udtSetting.LYokeDepth = udtDefault.HipDepth - 1
        End Select

        udtSetting.ButtonWidth = 0.5
        udtSetting.PleatWidth = 2
        udtStyle.NumPleats = 20
        udtSetting.SkirtGathers = 2.5
        udtSetting.PantPanelWidth = 5
        udtSetting.SleevePleatWidth = 1
        udtSetting.GodetHeight = 5
        udtSetting.RuffleWidth = 2
        udtSetting.RuffleGathers = 2.5
        udtSetting.KickPleatHeight = 7
        udtSetting.FrontHemDepth = 3
        udtSetting.PantCuffWidth = 1
        udtSetting.CollarSpread = 2
        udtSetting.CollarPoint = 2
        udtSetting.NotchAngle = 80
        udtSetting.NotchWidth = 2
        udtSetting.NotchDepth = 2
        udtSetting.LapelAngle = 10
        udtSetting.LapelWidth = 2
        udtSetting.NotchPoint = 2
        udtSetting.PeakDepth = 1
    End Sub
    ''' <summary>
    ''' With HipDepth 8, KneeDepth 23 and a side seam of 40, this gives short 8, mini 17, knee 23,
    ''' midi 28.5 stored as 28, maxi 38 and floor 40.
    ''' </summary>
    Friend Sub LoadSheathFactoryDefaultSettings()

        udtDefault.SheathShortLen = udtSetting.HipDepth
        udtDefault.SheathMiniLen = udtSetting.KneeDepth - 6
        udtDefault.SheathKneeLen = udtSetting.KneeDepth
        udtDefault.SheathMidiLen = gdSideseam - udtSetting.KneeDepth / 2
        udtDefault.SheathMaxiLen = gdSideseam - 2
        udtDefault.SheathFloorLen = gdSideseam
    End Sub
    ''' <summary>
    ''' Uses the same formulas as the sheath lengths but has no short length.
    ''' </summary>
    Friend Sub LoadSkirtFactoryDefaultSettings()

        udtDefault.SkirtMiniLen = udtSetting.KneeDepth - 6
        udtDefault.SkirtKneeLen = udtSetting.KneeDepth
        udtDefault.SkirtMidiLen = gdSideseam - udtSetting.KneeDepth / 2
        udtDefault.SkirtMaxiLen = gdSideseam - 2
        udtDefault.SkirtFloorLen = gdSideseam
    End Sub

    ''' <summary>
    ''' With an inseam of 29, the Integer fields get shorts 10, bermuda 12, knee 14, capri 26 and
    ''' ankle 29, halves rounding to even. A hip circumference of 40 gives hems of 22, 21, 17, 14
    ''' and 15.
    ''' </summary>
    Friend Sub LoadPantFactoryDefaultSettings()

        udtDefault.PantShortsLen = giInseam / 2 - 5
        udtDefault.PantBermudaLen = giInseam / 2 - 2
        udtDefault.PantKneeLen = giInseam / 2
        udtDefault.PantCapriLen = giInseam - 3
        udtDefault.PantAnkleLen = giInseam
        udtDefault.PantShortsHem = CInt(udtMeas.HipCir * 0.5 + 2)
        udtDefault.PantBermudaHem = CInt(udtMeas.HipCir * 0.5 + 1)
        udtDefault.PantKneeHem = CInt(udtMeas.HipCir * 0.4 + 1)
        udtDefault.PantCapriHem = CInt(udtMeas.HipCir * 0.4 - 2)
        udtDefault.PantAnkleHem = CInt(udtMeas.HipCir * 0.4 - 1)
    End Sub
    ''' <summary>
    ''' With an elbow depth of 7, a shoulder-to-wrist of 22.4 and a bicep of 11, this gives lengths
    ''' 5, 7, 13 and 16 and hems 12, 10, 10 and 8.
    ''' </summary>
    Friend Sub LoadSleeveFactoryDefaultSettings()

        udtDefault.SleeveShortLen = CInt(udtSetting.SleeveElbowDepth - 2)
        udtDefault.SleeveElbowLen = CInt(udtSetting.SleeveElbowDepth)
        udtDefault.SleeveThreeQtrLen = CInt(gdShWrist - 9)
        udtDefault.SleeveWristLen = CInt(gdShWrist - 6)
        udtDefault.SleeveShortHem = CInt(udtMeas.Bicep + 1)
        udtDefault.SleeveElbowHem = CInt(udtMeas.Bicep - 1)
        udtDefault.SleeveThreeQtrHem = CInt(udtMeas.Bicep - 1)
        udtDefault.SleeveWristHem = 8
    End Sub
End Module
