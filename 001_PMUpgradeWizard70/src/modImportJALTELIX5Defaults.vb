Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe
''' <summary>
''' Reads every row of the Defaults table in the database that gsChartsFrom connects to, and copies
''' its columns into a fresh Defaults value held in udtDefault, one guarded read per column. Each
''' value is converted to its field's type with CStr, CInt, CDbl or CBool. Once a row is fully read
''' and its last name is not Temp, its garment type goes through ConvertGarmentType, and then two
''' independent check-then-save pairs add a design defaults record and a fit defaults record. Rows
''' are handled strictly one after another, so each row's saves finish before the next row replaces
''' udtDefault. One Try wraps both the fill and the loop, so the first exception ends the import and
''' is handed to GeneralError.
''' </summary>
Module modImportJALTELIX5Defaults
	
    ''' <summary>
    ''' Imports every row of the older Defaults table. Each row not marked "Temp" becomes a design
    ''' and a fit defaults record, added only when no such record exists yet.
    ''' </summary>
    Friend Sub LoadJALTELIX5DefaultsRecord()
		
		' gsChartsFrom gives the connection to the older database that the defaults are read from.
		Dim ChartsSConn As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
		
		' Only the fixed query text below is ever assigned here, so no value taken from the data
		' ever becomes part of the SQL.
		Dim strSQL As String = ""
		
		' The Using block disposes the table when it ends, whether the loop finished or the Catch
		' ran, so the rows read from the old database are held only for the length of this call.
		Using tblJALTELIX5Default As DataTable = New DataTable
			' Declared outside the loop because For Each then uses this existing variable as its
			' control variable instead of declaring a new one.
			Dim drJALTELIX5Default As DataRow
			' idx starts at zero to match the index of the first entry in Rows.
			Dim idx As Integer = 0
			' One Try covers both the Fill and the whole loop, so a failure is not confined to the
			' row that caused it: the rows after it are never read.
			Try
				
				' SELECT * returns whatever columns the old table has. Every column named below
				' must exist, or Item throws and the handler at the end stops the import.
				strSQL = "SELECT * FROM Defaults"
				' The adapter pairs the fixed query with ChartsSConn. Fill below runs it and,
				' because the table starts with no columns, builds one column for each column the
				' query returns, named as in the old table.
				Dim daDefaults As New SqlCeDataAdapter(strSQL, ChartsSConn)
				' Fill opens the connection when it is closed and returns it to that state
				' afterward, so no explicit Open is needed.
				daDefaults.Fill(tblJALTELIX5Default)
				' An empty Defaults table imports nothing and raises no error.
				If tblJALTELIX5Default.Rows.Count <> 0 Then
					' Each pass fills udtDefault from one row and may save it before the next row
					' is read.
					For Each drJALTELIX5Default In tblJALTELIX5Default.Rows
						' Rows(idx) is the same row For Each just supplied. This holds because idx
						' is advanced on every pass, Temp rows included, since the increment sits
						' outside the Temp test.
						drJALTELIX5Default = tblJALTELIX5Default.Rows(idx)
						' A new Defaults here is what stops a null column from inheriting an
						' earlier value. Without it, a row with a null Hem would keep the Hem of
						' the row before it.
						udtDefault = New Defaults
						
						' udtDefault starts afresh for each row, so a DBNull column leaves that
						' field empty.
						If Not IsDBNull(drJALTELIX5Default.Item("FirstName")) Then udtDefault.FirstName = CStr(drJALTELIX5Default.Item("FirstName"))
						' Each column is looked up twice, once for the null test and once for the
						' conversion. The test must come first, because CStr, CDbl, CInt and CBool
						' throw on DBNull.
						If Not IsDBNull(drJALTELIX5Default.Item("LastName")) Then udtDefault.LastName = CStr(drJALTELIX5Default.Item("LastName"))
						' GarmentType is read as a whole number and is the value later passed to
						' ConvertGarmentType. CInt turns a stored 1.6 into 2.
						If Not IsDBNull(drJALTELIX5Default.Item("GarmentType")) Then udtDefault.GarmentType = CInt(drJALTELIX5Default.Item("GarmentType"))
						' The old column Seams fills SeamAll, and Facing and Hem below fill
						' FacingWidth and HemWidth, so column and field names differ here.
						If Not IsDBNull(drJALTELIX5Default.Item("Seams")) Then udtDefault.SeamAll = CDbl(drJALTELIX5Default.Item("Seams"))
						If Not IsDBNull(drJALTELIX5Default.Item("Facing")) Then udtDefault.FacingWidth = CDbl(drJALTELIX5Default.Item("Facing"))
						If Not IsDBNull(drJALTELIX5Default.Item("Hem")) Then udtDefault.HemWidth = CDbl(drJALTELIX5Default.Item("Hem"))
						' The four ease columns are read with CDbl, which keeps fractions, so 2.75
						' stays 2.75. CDbl of text that is not a number throws
						' InvalidCastException, which ends the import at the Catch.
						If Not IsDBNull(drJALTELIX5Default.Item("ChestEase")) Then udtDefault.ChestEase = CDbl(drJALTELIX5Default.Item("ChestEase"))
						If Not IsDBNull(drJALTELIX5Default.Item("WaistEase")) Then udtDefault.WaistEase = CDbl(drJALTELIX5Default.Item("WaistEase"))
						If Not IsDBNull(drJALTELIX5Default.Item("HipEase")) Then udtDefault.HipEase = CDbl(drJALTELIX5Default.Item("HipEase"))
						If Not IsDBNull(drJALTELIX5Default.Item("CrotchEase")) Then udtDefault.CrotchEase = CDbl(drJALTELIX5Default.Item("CrotchEase"))
						' ZeroEase and WildCut are stored as flags. CBool turns any nonzero value
						' into True.
						If Not IsDBNull(drJALTELIX5Default.Item("ZeroEase")) Then udtDefault.ZeroEase = CBool(drJALTELIX5Default.Item("ZeroEase"))
						If Not IsDBNull(drJALTELIX5Default.Item("SideArmPoint")) Then udtDefault.SideArmPoint = CDbl(drJALTELIX5Default.Item("SideArmPoint"))
						If Not IsDBNull(drJALTELIX5Default.Item("SideWaistPoint")) Then udtDefault.SideWaistPoint = CDbl(drJALTELIX5Default.Item("SideWaistPoint"))
						If Not IsDBNull(drJALTELIX5Default.Item("SideHipPoint")) Then udtDefault.SideHipPoint = CDbl(drJALTELIX5Default.Item("SideHipPoint"))
						' DataRow lookup falls back to a case-insensitive match when no exact name
						' exists. Because of this, "ArmHoleDepth" and "ArmholeDepth" read the same
						' column. The same holds for "SSMove" and "SsMove".
						If Not IsDBNull(drJALTELIX5Default.Item("ArmHoleDepth")) Then udtDefault.ArmDrop = CDbl(drJALTELIX5Default.Item("ArmholeDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("TummyAdj")) Then udtDefault.TummyAdj = CDbl(drJALTELIX5Default.Item("TummyAdj"))
						If Not IsDBNull(drJALTELIX5Default.Item("ShoulderLength")) Then udtDefault.ShoulderLength = CDbl(drJALTELIX5Default.Item("ShoulderLength"))
						If Not IsDBNull(drJALTELIX5Default.Item("ShoulderHeight")) Then udtDefault.ShoulderHeight = CDbl(drJALTELIX5Default.Item("ShoulderHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("ShoulderPoint")) Then udtDefault.ShoulderPoint = CDbl(drJALTELIX5Default.Item("ShoulderPoint"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = CDbl(drJALTELIX5Default.Item("SleeveHemWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = CDbl(drJALTELIX5Default.Item("SleeveElbowDepth"))
						' SleeveElbowCir is read as a Double, while SleeveFlare just below is read
						' as an Integer, so these neighbouring sleeve values are treated
						' differently on import.
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = CDbl(drJALTELIX5Default.Item("SleeveElbowCir"))
						' CInt rounds half to even, so a stored 2.5 becomes 2 and 3.5 becomes 4.
						' Any fraction in the integer-typed fields is lost on import.
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveFlare")) Then udtDefault.SleeveFlare = CInt(drJALTELIX5Default.Item("SleeveFlare"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = CDbl(drJALTELIX5Default.Item("SleeveCuffWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = CDbl(drJALTELIX5Default.Item("SleeveCuffLength"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = CDbl(drJALTELIX5Default.Item("SleeveCapHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveGathers")) Then udtDefault.SleeveGathers = CDbl(drJALTELIX5Default.Item("SleeveGathers"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveHemCir")) Then udtDefault.SleeveHemCir = CDbl(drJALTELIX5Default.Item("SleeveHemCir"))
						' FrontNeckDepth and BackNeckDepth land in FNeckDepth and BNeckDepth, not
						' in FNeckHeight and BNeckHeight, which are read from their own columns
						' further down.
						If Not IsDBNull(drJALTELIX5Default.Item("FrontNeckDepth")) Then udtDefault.FNeckDepth = CDbl(drJALTELIX5Default.Item("FrontNeckDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("BackNeckDepth")) Then udtDefault.BNeckDepth = CDbl(drJALTELIX5Default.Item("BackNeckDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("NeckPoint")) Then udtDefault.NeckPoint = CDbl(drJALTELIX5Default.Item("NeckPoint"))
						If Not IsDBNull(drJALTELIX5Default.Item("NeckWidth")) Then udtDefault.NeckWidth = CDbl(drJALTELIX5Default.Item("NeckWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("CollarWidth")) Then udtDefault.CollarWidth = CDbl(drJALTELIX5Default.Item("CollarWidth"))
						' The dart columns put the side letter first and the level letter second,
						' while the fields reverse that order: FLDart goes to LFDartLength, BLDart
						' to LBDartLength, FUDart to UFDartLength and BUDart to UBDartLength.
						If Not IsDBNull(drJALTELIX5Default.Item("FLDart")) Then udtDefault.LFDartLength = CDbl(drJALTELIX5Default.Item("FLDart"))
						If Not IsDBNull(drJALTELIX5Default.Item("BLDart")) Then udtDefault.LBDartLength = CDbl(drJALTELIX5Default.Item("BLDart"))
						If Not IsDBNull(drJALTELIX5Default.Item("FUDart")) Then udtDefault.UFDartLength = CDbl(drJALTELIX5Default.Item("FUDart"))
						If Not IsDBNull(drJALTELIX5Default.Item("BUDart")) Then udtDefault.UBDartLength = CDbl(drJALTELIX5Default.Item("BUDart"))
						If Not IsDBNull(drJALTELIX5Default.Item("BShoulderDart")) Then udtDefault.BShoulderDartLength = CDbl(drJALTELIX5Default.Item("BShoulderDart"))
						If Not IsDBNull(drJALTELIX5Default.Item("DartOverride")) Then udtDefault.DartOverride = CDbl(drJALTELIX5Default.Item("DartOverride"))
						If Not IsDBNull(drJALTELIX5Default.Item("ShldBust")) Then udtDefault.ShldBust = CDbl(drJALTELIX5Default.Item("ShldBust"))
						If Not IsDBNull(drJALTELIX5Default.Item("BustApex")) Then udtDefault.BustApex = CDbl(drJALTELIX5Default.Item("BustApex"))
						' FTorsoDarts and BTorsoDarts go to NumFTorsoDarts and NumBTorsoDarts
						' through CInt. A value above 2,147,483,647 throws OverflowException and
						' stops the import at this row.
						If Not IsDBNull(drJALTELIX5Default.Item("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = CInt(drJALTELIX5Default.Item("FTorsoDarts"))
						If Not IsDBNull(drJALTELIX5Default.Item("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = CInt(drJALTELIX5Default.Item("BTorsoDarts"))
						If Not IsDBNull(drJALTELIX5Default.Item("FDarts")) Then udtDefault.FDarts = CInt(drJALTELIX5Default.Item("FDarts"))
						If Not IsDBNull(drJALTELIX5Default.Item("FDartPosition")) Then udtDefault.FDartPosition = CDbl(drJALTELIX5Default.Item("FDartPosition"))
						If Not IsDBNull(drJALTELIX5Default.Item("BDartPosition")) Then udtDefault.BDartPosition = CDbl(drJALTELIX5Default.Item("BDartPosition"))
						If Not IsDBNull(drJALTELIX5Default.Item("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = CDbl(drJALTELIX5Default.Item("BTorsoDartPosition"))
						' UpperBackDart is stored under the field name BackDarts and converted
						' with CInt.
						If Not IsDBNull(drJALTELIX5Default.Item("UpperBackDart")) Then udtDefault.BackDarts = CInt(drJALTELIX5Default.Item("UpperBackDart"))
						' This first read of FinLength fills SheathFinLength. CInt turns a stored
						' 24.6 into 25.
						If Not IsDBNull(drJALTELIX5Default.Item("FinLength")) Then udtDefault.SheathFinLength = CInt(drJALTELIX5Default.Item("FinLength"))
						If Not IsDBNull(drJALTELIX5Default.Item("HemFlare")) Then udtDefault.HemFlare = CInt(drJALTELIX5Default.Item("HemFlare"))
						' HipDepth keeps fractions through CDbl, while FlareDepth one line down is
						' rounded through CInt, so 7.25 becomes 7.
						If Not IsDBNull(drJALTELIX5Default.Item("HipDepth")) Then udtDefault.HipDepth = CDbl(drJALTELIX5Default.Item("HipDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("FlareDepth")) Then udtDefault.FlareDepth = CInt(drJALTELIX5Default.Item("FlareDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("CfExtension")) Then udtDefault.CfExtension = CDbl(drJALTELIX5Default.Item("CfExtension"))
						If Not IsDBNull(drJALTELIX5Default.Item("CbExtension")) Then udtDefault.CbExtension = CDbl(drJALTELIX5Default.Item("CbExtension"))
						' The chest and neck level and width columns map to fields of the same
						' name, all read as Doubles.
						If Not IsDBNull(drJALTELIX5Default.Item("FChestLevel")) Then udtDefault.FChestLevel = CDbl(drJALTELIX5Default.Item("FChestLevel"))
						If Not IsDBNull(drJALTELIX5Default.Item("FChestWidth")) Then udtDefault.FChestWidth = CDbl(drJALTELIX5Default.Item("FChestWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("BChestLevel")) Then udtDefault.BChestLevel = CDbl(drJALTELIX5Default.Item("BChestLevel"))
						If Not IsDBNull(drJALTELIX5Default.Item("BChestWidth")) Then udtDefault.BChestWidth = CDbl(drJALTELIX5Default.Item("BChestWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("FNeckHeight")) Then udtDefault.FNeckHeight = CDbl(drJALTELIX5Default.Item("FNeckHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("FNeckWidth")) Then udtDefault.FNeckWidth = CDbl(drJALTELIX5Default.Item("FNeckWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("BNeckHeight")) Then udtDefault.BNeckHeight = CDbl(drJALTELIX5Default.Item("BNeckHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("BNeckWidth")) Then udtDefault.BNeckWidth = CDbl(drJALTELIX5Default.Item("BNeckWidth"))
						' The "FinLength" column is read a second time here, into FinLength. It
						' was already copied into SheathFinLength above.
						If Not IsDBNull(drJALTELIX5Default.Item("FinLength")) Then udtDefault.FinLength = CInt(drJALTELIX5Default.Item("FinLength"))
						If Not IsDBNull(drJALTELIX5Default.Item("SSMove")) Then udtDefault.SSMove = CDbl(drJALTELIX5Default.Item("SsMove"))
						If Not IsDBNull(drJALTELIX5Default.Item("CfDrop")) Then udtDefault.CfDrop = CDbl(drJALTELIX5Default.Item("CfDrop"))
						If Not IsDBNull(drJALTELIX5Default.Item("CbDrop")) Then udtDefault.CbDrop = CDbl(drJALTELIX5Default.Item("CbDrop"))
						If Not IsDBNull(drJALTELIX5Default.Item("SsDrop")) Then udtDefault.SsDrop = CDbl(drJALTELIX5Default.Item("SsDrop"))
						If Not IsDBNull(drJALTELIX5Default.Item("FCrotchExt")) Then udtDefault.FCrotchExt = CDbl(drJALTELIX5Default.Item("FCrotchExt"))
						If Not IsDBNull(drJALTELIX5Default.Item("BCrotchExt")) Then udtDefault.BCrotchExt = CDbl(drJALTELIX5Default.Item("BCrotchExt"))
						If Not IsDBNull(drJALTELIX5Default.Item("FCrotchBreak")) Then udtDefault.FCrotchBreak = CDbl(drJALTELIX5Default.Item("FCrotchBreak"))
						If Not IsDBNull(drJALTELIX5Default.Item("BCrotchBreak")) Then udtDefault.BCrotchBreak = CDbl(drJALTELIX5Default.Item("BCrotchBreak"))
						' The crotch curve values go through CInt, although the crotch extensions
						' and breaks above are Doubles. A stored 1.6 becomes 2.
						If Not IsDBNull(drJALTELIX5Default.Item("BCrotchCurve")) Then udtDefault.BCrotchCurve = CInt(drJALTELIX5Default.Item("BCrotchCurve"))
						If Not IsDBNull(drJALTELIX5Default.Item("FCrotchCurve")) Then udtDefault.FCrotchCurve = CInt(drJALTELIX5Default.Item("FCrotchCurve"))
						' CBool also accepts the text True or False. Any other text throws
						' InvalidCastException and ends the import.
						If Not IsDBNull(drJALTELIX5Default.Item("WildCut")) Then udtDefault.WildCut = CBool(drJALTELIX5Default.Item("WildCut"))
						If Not IsDBNull(drJALTELIX5Default.Item("WaistbandWidth")) Then udtDefault.WaistbandWidth = CDbl(drJALTELIX5Default.Item("WaistbandWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("LowWaist")) Then udtDefault.LowWaist = CDbl(drJALTELIX5Default.Item("LowWaist"))
						If Not IsDBNull(drJALTELIX5Default.Item("HipShape")) Then udtDefault.HipShape = CDbl(drJALTELIX5Default.Item("HipShape"))
						If Not IsDBNull(drJALTELIX5Default.Item("KneeDepth")) Then udtDefault.KneeDepth = CDbl(drJALTELIX5Default.Item("KneeDepth"))
						If Not IsDBNull(drJALTELIX5Default.Item("KneeWidth")) Then udtDefault.KneeWidth = CDbl(drJALTELIX5Default.Item("KneeWidth"))
						' The old PantFlare column fills PantsFlare, a field with an extra s,
						' converted with CInt.
						If Not IsDBNull(drJALTELIX5Default.Item("PantFlare")) Then udtDefault.PantsFlare = CInt(drJALTELIX5Default.Item("PantFlare"))
						' InseamLength is stored as PantsFinLength, and CInt drops any fraction
						' using the half-to-even rule.
						If Not IsDBNull(drJALTELIX5Default.Item("InseamLength")) Then udtDefault.PantsFinLength = CInt(drJALTELIX5Default.Item("InseamLength"))
						' PantHemCir goes through CInt, unlike the per-length pant hems further
						' down that use CDbl, so a stored 14.25 becomes 14 here.
						If Not IsDBNull(drJALTELIX5Default.Item("PantHemCir")) Then udtDefault.PantHemCir = CInt(drJALTELIX5Default.Item("PantHemCir"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantCrotchCut")) Then udtDefault.PantCrotchCut = CInt(drJALTELIX5Default.Item("PantCrotchCut"))
						If Not IsDBNull(drJALTELIX5Default.Item("WaistFit")) Then udtDefault.WaistFit = CInt(drJALTELIX5Default.Item("WaistFit"))
						If Not IsDBNull(drJALTELIX5Default.Item("PktOpen")) Then udtDefault.PktOpen = CDbl(drJALTELIX5Default.Item("PktOpen"))
						If Not IsDBNull(drJALTELIX5Default.Item("PktDepth")) Then udtDefault.PktDepth = CDbl(drJALTELIX5Default.Item("PktDepth"))
						' PktBag goes into BagDepth, beside PktOpen and PktDepth, which keep their
						' names.
						If Not IsDBNull(drJALTELIX5Default.Item("PktBag")) Then udtDefault.BagDepth = CDbl(drJALTELIX5Default.Item("PktBag"))
						If Not IsDBNull(drJALTELIX5Default.Item("FCrotchHeight")) Then udtDefault.FCrotchHeight = CDbl(drJALTELIX5Default.Item("FCrotchHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("BCrotchHeight")) Then udtDefault.BCrotchHeight = CDbl(drJALTELIX5Default.Item("BCrotchHeight"))
						If Not IsDBNull(drJALTELIX5Default.Item("FCrotchWidth")) Then udtDefault.FCrotchWidth = CDbl(drJALTELIX5Default.Item("FCrotchWidth"))
						If Not IsDBNull(drJALTELIX5Default.Item("BCrotchWidth")) Then udtDefault.BCrotchWidth = CDbl(drJALTELIX5Default.Item("BCrotchWidth"))
						' Each sleeve length style has its own length and hem pair, all read as
						' Doubles, while SleeveLengthOption after them is read as an Integer.
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveShortLen")) Then udtDefault.SleeveShortLen = CDbl(drJALTELIX5Default.Item("SleeveShortLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveShortHem")) Then udtDefault.SleeveShortHem = CDbl(drJALTELIX5Default.Item("SleeveShortHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = CDbl(drJALTELIX5Default.Item("SleeveElbowLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = CDbl(drJALTELIX5Default.Item("SleeveElbowHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = CDbl(drJALTELIX5Default.Item("SleeveThreeQtrLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = CDbl(drJALTELIX5Default.Item("SleeveThreeQtrHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveWristLen")) Then udtDefault.SleeveWristLen = CDbl(drJALTELIX5Default.Item("SleeveWristLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveWristHem")) Then udtDefault.SleeveWristHem = CDbl(drJALTELIX5Default.Item("SleeveWristHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = CInt(drJALTELIX5Default.Item("SleeveLengthOption"))
						' The sheath and skirt lengths, unlike the sleeve lengths, go through
						' CInt, so a stored 38.6 becomes 39.
						If Not IsDBNull(drJALTELIX5Default.Item("SheathShortLen")) Then udtDefault.SheathShortLen = CInt(drJALTELIX5Default.Item("SheathShortLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SheathMiniLen")) Then udtDefault.SheathMiniLen = CInt(drJALTELIX5Default.Item("SheathMiniLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SheathKneeLen")) Then udtDefault.SheathKneeLen = CInt(drJALTELIX5Default.Item("SheathKneeLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SheathMidiLen")) Then udtDefault.SheathMidiLen = CInt(drJALTELIX5Default.Item("SheathMidiLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = CInt(drJALTELIX5Default.Item("SheathMaxiLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SheathFloorLen")) Then udtDefault.SheathFloorLen = CInt(drJALTELIX5Default.Item("SheathFloorLen"))
						' SheathLengthOption and SkirtLengthOption fill fields shortened to
						' SheathLenOption and SkirtLenOption, while SleeveLengthOption and
						' PantLengthOption keep the full name.
						If Not IsDBNull(drJALTELIX5Default.Item("SheathLengthOption")) Then udtDefault.SheathLenOption = CInt(drJALTELIX5Default.Item("SheathLengthOption"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = CInt(drJALTELIX5Default.Item("SkirtMiniLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = CInt(drJALTELIX5Default.Item("SkirtKneeLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = CInt(drJALTELIX5Default.Item("SkirtMidiLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = CInt(drJALTELIX5Default.Item("SkirtMaxiLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = CInt(drJALTELIX5Default.Item("SkirtFloorLen"))
						If Not IsDBNull(drJALTELIX5Default.Item("SkirtLengthOption")) Then udtDefault.SkirtLenOption = CInt(drJALTELIX5Default.Item("SkirtLengthOption"))
						' Each pant length column, such as PantsAnkle, fills a Pant...Len field
						' through CInt, while its matching ...Hem column stays a Double. Stored
						' values of 30.6 and 1.25 therefore import as 31 and 1.25.
						If Not IsDBNull(drJALTELIX5Default.Item("PantsAnkle")) Then udtDefault.PantAnkleLen = CInt(drJALTELIX5Default.Item("PantsAnkle"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsAnkleHem")) Then udtDefault.PantAnkleHem = CDbl(drJALTELIX5Default.Item("PantsAnkleHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsBermuda")) Then udtDefault.PantBermudaLen = CInt(drJALTELIX5Default.Item("PantsBermuda"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsBermudaHem")) Then udtDefault.PantBermudaHem = CDbl(drJALTELIX5Default.Item("PantsBermudaHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsCapri")) Then udtDefault.PantCapriLen = CInt(drJALTELIX5Default.Item("PantsCapri"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsCapriHem")) Then udtDefault.PantCapriHem = CDbl(drJALTELIX5Default.Item("PantsCapriHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsKnee")) Then udtDefault.PantKneeLen = CInt(drJALTELIX5Default.Item("PantsKnee"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsKneeHem")) Then udtDefault.PantKneeHem = CDbl(drJALTELIX5Default.Item("PantsKneeHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsShorts")) Then udtDefault.PantShortsLen = CInt(drJALTELIX5Default.Item("PantsShorts"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantsShortsHem")) Then udtDefault.PantShortsHem = CDbl(drJALTELIX5Default.Item("PantsShortsHem"))
						If Not IsDBNull(drJALTELIX5Default.Item("PantLengthOption")) Then udtDefault.PantLengthOption = CInt(drJALTELIX5Default.Item("PantLengthOption"))
						' Notes is the last column read. Only after it does udtDefault hold
						' everything this row supplies, and only then is the Temp test made.
						If Not IsDBNull(drJALTELIX5Default.Item("Notes")) Then udtDefault.Notes = CStr(drJALTELIX5Default.Item("Notes"))
						
						' Rows whose last name is exactly "Temp" are read but never saved.
						If udtDefault.LastName <> "Temp" Then
							' This runs before both saves, so any change it makes to the garment
							' type is in place when they run.
							ConvertGarmentType(udtDefault.GarmentType)
							
							' The existence check keeps a rerun of the import from adding a second
							' design defaults record.
							If Not CheckforJALTELIXDesignDefaultsRecord() Then
								' The save runs only when the check returns False, so the pair
								' forms one add-if-missing step. Neither call takes an argument;
								' udtDefault, filled for this row and with its garment type
								' converted, is the value in place when they run.
								SaveJALTELIXDesignDefaultsRecord()
							End If
							' The fit defaults are checked separately from the design defaults.
							' One can be added even when the other already exists.
							If Not CheckforJALTELIXFitDefaultsRecord() Then
								' This pair comes after the design pair. An exception thrown by
								' the design check or save therefore reaches the Catch before any
								' fit record for the same row is checked.
								SaveJALTELIXFitDefaultsRecord()
							End If
						End If
						' idx advances once per pass, so it stays equal to the position of the
						' current row in tblJALTELIX5Default.
						idx += 1
					Next 
				End If
			Catch ex As Exception
				' Any failure, such as a missing column or a value that will not convert, ends the
				' loop at that row. Nothing here undoes saves already made for earlier rows.
				Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
				' The procedure name comes from reflection at run time, so it names this Sub. The
				' exception is not rethrown here, so control returns to the caller once
				' GeneralError returns, even when the import stopped part way.
				GeneralError(strProcName, ex)
			End Try
		End Using
		
	End Sub
	
	
End Module
