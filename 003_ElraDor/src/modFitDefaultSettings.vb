''' <summary>
''' Sets up the fit defaults for a pattern and then copies them into the shell settings.
''' LoadFactoryFitDefaultSettings fills the shared udtDefault record from fixed values and from body
''' measurements in udtMeas. It also fills missing global lengths, then hands off to
''' LoadShellDefaultsRecord. LoadShellDefaultSettings reads udtDefault field by field into udtShell,
''' so it relies on udtDefault having been filled first. It also splits the signed neck and shoulder
''' point settings into front and back values.
''' </summary>
Module modFitDefaultSettings

	''' <summary>
	''' Several later defaults depend on values computed earlier in this method, so the order of
	''' assignments matters.
	''' </summary>
	Friend Sub LoadFactoryFitDefaultSettings()

		GetTummyAdjustment()
		
		udtDefault.FitNotes = ""

		'needs to be set before pattern created because side angles effect the sideseam length which is screwed up 
		If gbLoadStyle = False Then DefaultBustCupAdjustment(udtSetting.BustCupAdj)

		' These fallbacks apply only when the global is still zero, so a value set elsewhere is
		' kept. For example, height 64 and Cb 16 give a shoulder-to-wrist length of 22.4 and a
		' side seam of 64 - 16 - 8 = 40.
		If gdShWrist = 0 Then gdShWrist = udtMeas.Height * 0.35
		If gdSideseam = 0 Then gdSideseam = udtMeas.Height - udtMeas.Cb - 8
		If gdWristCir = 0 Then gdWristCir = 10


		' Starting ease allowances for chest, waist, hip and crotch, added on top of body
		' measurements.
		udtDefault.ChestEase = 2
		udtDefault.WaistEase = 1
		udtDefault.HipEase = 2
		udtDefault.CrotchEase = 0.5
		udtDefault.FDarts = 0
		udtDefault.WaistFit = 1
		udtDefault.ZeroEase = True


		udtDefault.FChestLevel = 0
		udtDefault.FChestWidth = 0
		udtDefault.BChestLevel = 0
		udtDefault.BChestWidth = 0
		udtDefault.FCrotchHeight = 0
		udtDefault.BCrotchHeight = 0
		udtDefault.FCrotchWidth = 0
		udtDefault.BCrotchWidth = 0
		udtDefault.SideArmPoint = 0
		udtDefault.SideWaistPoint = 0
		udtDefault.SideHipPoint = 0
		udtDefault.ArmDrop = 0
		udtDefault.ShoulderLength = 0
		udtDefault.ShoulderPoint = 0
		udtDefault.ShoulderHeight = 0
		udtDefault.FNeckDepth = 0.25
		udtDefault.BNeckDepth = 0.25
		udtDefault.NeckPoint = 0
		udtDefault.NeckWidth = 0.25
		udtDefault.CollarWidth = 2

		' Shoulder-to-bust is two thirds of Cf plus 2, passed through RoundQtr. For example, Cf 15
		' gives 10 + 2 = 12.
		udtDefault.ShldBust = RoundQtr((CDbl(udtMeas.Cf) / 3 * 2) + 2)
		' Bust apex is a quarter of the front width, so FWidth 14 gives 3.5 before RoundQtr.
		udtDefault.BustApex = RoundQtr(udtMeas.FWidth / 4)
		udtDefault.LFDartLength = 3
		udtDefault.LBDartLength = 6
		udtDefault.UFDartLength = 1
		udtDefault.UBDartLength = 1
		udtDefault.BTorsoDartPosition = 3
		udtDefault.BShoulderDartLength = 3
		udtDefault.DartOverride = 0
		udtDefault.FDartPosition = 3
		udtDefault.BDartPosition = 3
		udtDefault.BTorsoDartPosition = 3
		udtDefault.NumFTorsoDarts = 0
		udtDefault.NumBTorsoDarts = 0
		udtDefault.NumFWaistDarts = 0
		udtDefault.NumBWaistDarts = 0
		udtDefault.BackDarts = 0

		udtDefault.SSMove = 0
		udtDefault.PantHemMove = 0
		udtDefault.CfDrop = 0
		udtDefault.CbDrop = 0
		udtDefault.SsDrop = 0
		udtDefault.FCrotchExt = 0
		udtDefault.BCrotchExt = 0
		udtDefault.WildCut = False
		udtDefault.PantCrotchCut = 1

		' The low waist starts at the measured waist circumference.
		udtDefault.LowWaist = udtMeas.WaistCir
		udtDefault.HipShape = 0
		udtDefault.HipDepth = 8
		' Knee depth is half the side seam plus 3, so side seam 40 gives 23. It uses gdSideseam
		' after the zero fallback above.
		udtDefault.KneeDepth = gdSideseam / 2 + 3

		' CInt rounds to the nearest whole number, so 22.4 - 6 = 16.4 becomes 16.
		udtDefault.ShellSleeveLength = CInt(gdShWrist - 6)
		udtDefault.ShellSleeveHemCir = 9
		udtDefault.ShellPantLength = giInseam
		' Pant hem circumference is 40% of hip minus 1, rounded by CInt. Hip 38 gives 15.2 - 1 =
		' 14.2, which becomes 14.
		udtDefault.ShellPantHemCir = CInt(((udtMeas.HipCir * 0.4)) - 1)
		udtDefault.ShellKneeDepth = gdSideseam / 2 + 3
		udtDefault.ShellKneeWidth = 0.5


		' Dresses and slips finish at knee depth. Every other garment type finishes at hip depth,
		' which is 8 by default.
		Select Case giGarmentType
			Case GarmentTypes.eDress, GarmentTypes.eSlip : udtDefault.ShellFinLength = CInt(udtDefault.KneeDepth)
			Case Else : udtDefault.ShellFinLength = CInt(udtDefault.HipDepth)
		End Select

		LoadShellDefaultsRecord() 'Sets first time defaults otherwise pulls the records from the database

	End Sub

	''' <summary>
	''' Bra cup comes from the measurements and the underbust from GetShellUnderbustMeasurement.
	''' Everything else is copied from udtDefault.
	''' </summary>
	Friend Sub LoadShellDefaultSettings()

		udtShell.BraCupSize = udtMeas.BraCupSize
		udtShell.UnderBust = GetShellUnderbustMeasurement()
		udtShell.FDarts = udtDefault.FDarts
		udtShell.ChestEase = udtDefault.ChestEase
		udtShell.WaistEase = udtDefault.WaistEase
		udtShell.HipEase = udtDefault.HipEase
		udtShell.CrotchEase = udtDefault.CrotchEase
		udtShell.WaistFit = udtDefault.WaistFit
		udtShell.FinLength = udtDefault.ShellFinLength
		udtShell.SleeveLength = udtDefault.ShellSleeveLength
		udtShell.SleeveHem = udtDefault.ShellSleeveHemCir
		udtShell.FNeckDepth = udtDefault.FNeckDepth
		udtShell.BNeckDepth = udtDefault.BNeckDepth
		udtShell.NeckPoint = udtDefault.NeckPoint
		udtShell.NeckWidth = udtDefault.NeckWidth
		' The back value always equals NeckPoint and the front value is its negation. NeckPoint
		' 0.25 gives front -0.25 and back 0.25, and NeckPoint -0.25 gives front 0.25 and back
		' -0.25.
		If udtShell.NeckPoint = 0 Then
			udtShell.FNeckPoint = 0
			udtShell.BNeckPoint = 0
		ElseIf udtShell.NeckPoint > 0 Then
			udtShell.FNeckPoint = -udtShell.NeckPoint
			udtShell.BNeckPoint = udtShell.NeckPoint
		ElseIf udtShell.NeckPoint < 0 Then
			udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
			udtShell.BNeckPoint = udtShell.NeckPoint
		End If
		udtShell.ShoulderLength = udtDefault.ShoulderLength
		udtShell.ShoulderPoint = udtDefault.ShoulderPoint
		udtShell.ShoulderHeight = udtDefault.ShoulderHeight
		' Shoulder point is split the same way: the back keeps the signed value and the front gets
		' the opposite sign.
		If udtShell.ShoulderPoint = 0 Then
			udtShell.FShoulderPoint = 0
			udtShell.BShoulderPoint = 0
		ElseIf udtShell.ShoulderPoint > 0 Then
			udtShell.FShoulderPoint = -udtShell.ShoulderPoint
			udtShell.BShoulderPoint = udtShell.ShoulderPoint
		ElseIf udtShell.ShoulderPoint < 0 Then
			udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
			udtShell.BShoulderPoint = udtShell.ShoulderPoint
		End If

		udtShell.ArmDropSetting = udtDefault.ArmDrop
		udtShell.DartOverride = udtDefault.DartOverride
		udtShell.ShldBust = udtDefault.ShldBust
		udtShell.BustApex = udtDefault.BustApex
		udtShell.LFDartLength = udtDefault.LFDartLength
		udtShell.LBDartLength = udtDefault.LBDartLength
		udtShell.UFDartLength = udtDefault.UFDartLength
		udtShell.UBDartLength = udtDefault.UBDartLength
		udtShell.FDartPosition = udtDefault.FDartPosition
		udtShell.BDartPosition = udtDefault.BDartPosition
		udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
		udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
		udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
		udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
		udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts

		udtShell.SideArmPoint = udtDefault.SideArmPoint
		udtShell.SideWaistPoint = udtDefault.SideWaistPoint
		udtShell.SideHipPoint = udtDefault.SideHipPoint

		udtShell.LowWaist = udtDefault.LowWaist
		udtShell.CfDrop = udtDefault.CfDrop
		udtShell.CbDrop = udtDefault.CbDrop
		udtShell.SsDrop = udtDefault.SsDrop
		udtShell.SsMove = udtDefault.SSMove
		udtShell.PantHemMove = udtDefault.PantHemMove

		udtShell.FCrotchExt = udtDefault.FCrotchExt
		udtShell.BCrotchExt = udtDefault.BCrotchExt
		' The shell's low hip depth is taken from the HipShape default.
		udtShell.LowHipDepth = udtDefault.HipShape
		udtShell.HipDepth = udtDefault.HipDepth
		' Knee depth and width come from the Shell-specific defaults, not from KneeDepth. Both are
		' computed the same way in LoadFactoryFitDefaultSettings.
		udtShell.KneeDepth = udtDefault.ShellKneeDepth
		udtShell.KneeWidth = udtDefault.ShellKneeWidth
		udtShell.PantsFinLength = udtDefault.ShellPantLength
		udtShell.PantsHemCir = udtDefault.ShellPantHemCir
		udtShell.WildCut = udtDefault.WildCut

		udtShell.FChestLevel = udtDefault.FChestLevel
		udtShell.BChestLevel = udtDefault.BChestLevel
		udtShell.FChestWidth = udtDefault.FChestWidth
		udtShell.BChestWidth = udtDefault.BChestWidth
		udtShell.FNeckWidth = udtDefault.FNeckWidth
		udtShell.FNeckHeight = udtDefault.FNeckHeight
		udtShell.BNeckWidth = udtDefault.FNeckWidth  'The default for the back neck is the same as the front.
		udtShell.BNeckHeight = udtDefault.FNeckHeight  'The default for the back neck is the same as the front.
		udtShell.FCrotchHeight = udtDefault.FCrotchHeight
		udtShell.BCrotchHeight = udtDefault.BCrotchHeight
		udtShell.FCrotchWidth = udtDefault.FCrotchWidth
		udtShell.BCrotchWidth = udtDefault.BCrotchWidth

	End Sub

End Module
