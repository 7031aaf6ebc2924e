' Builds guide-sheet image paths for historic garment center seams and shoulder or side seams, and
' places them on the sheet through the modGuideSheets placement routines. Each sub reads style
' state from modStructures (udtStyle, udtStyleText, udtImagePath, udtSetting) and the
' modGuideSheets center-seam flags. It then joins a path under the GuideSheets image root and
' passes one name to PlaceImageWithCaptionAbove or two to PlaceImagesTwoWithCaption. The image
' names and style parts live in module-level fields, so their values persist between calls, and
' each sub reassigns the parts it uses before building names.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modGSHistoricImages
	
	
	''' <summary>
	''' Path of the image used when a single image is placed; sImageName1 and sImageName2 hold the
	''' left and right paths when a pair is placed.
	''' </summary>
	Private sImageName As String = ""
    Private sImageName1 As String = ""
    
	Private sImageName2 As String = ""
    Private sImageName3 As String = ""

    ''' <summary>
    ''' Front style name; it is passed to GetGSHistoricCenterSeams and then copied into sBStyle, so
    ''' front and back file names always share one style part.
    ''' </summary>
    Private sFStyle As String = ""
    
	Private sBStyle As String = ""
    
	Private sFClosure As String = ""
    
	Private sBClosure As String = ""
    
	Private sSideClosure As String = ""
    
	Private sFNeck As String = ""
    
	Private sBNeck As String = ""
    
	Private sWaistFit As String = ""
    
	Private sGarment As String = ""
    
	Private sBodiceLength As String = ""
    
	Private sSleeveHem As String = ""
    
	Private sLegStyle As String = ""
    
	Private sHemlineSweep As String = ""
	''' <summary>
	''' Picks center front and back seam images from the two closure abbreviations. Each name is
	''' root &amp; "HISTORIC\SEAMS\CENTERS\" &amp; closure &amp; "\" &amp; closure &amp; style &amp;
	''' sweep &amp; "CF.png" or "CB.png". For example, closure ZIP, style A and sweep B give
	''' ...\CENTERS\ZIP\ZIPABCF.png.
	''' </summary>
	Friend Sub HistoricUpperCenterSeamsPics()

        Dim sCenterSeamFStyle As String = "" '  Center front and/or back style name

        Dim sCenterSeamBStyle As String = "" '  Center front and/or back style name

        Call modGSFunctions.GetGSHistoricCenterSeams(sFStyle)
        sBStyle = sFStyle
        sFClosure = GetGSHistoricCenterFrontClosureAbbr()
        sBClosure = GetGSHistoricCenterBackClosureAbbr()
        sHemlineSweep = modGSFunctions.GetGSHistoricHemlineSweep()
        ' These run after the closure lookups so a set center-seam flag always wins, and before
        ' the zipper test so an "NC" side can never become "SEP".
        If modGuideSheets.gbGSFCenterSeam Then sFClosure = "NC"
        If modGuideSheets.gbGSBCenterSeam Then sBClosure = "NC"

        ' With ZipperType 3 the side's closure becomes "SEP". That side then no longer matches
        ' "ZIP", so when both closures were zippers the final Else branch is used, driven only by
        ' the center-seam flags.
        If sFClosure = "ZIP" And modStructures.udtSetting.ZipperType = 3 Then sFClosure = "SEP"
        If sBClosure = "ZIP" And modStructures.udtSetting.ZipperType = 3 Then sBClosure = "SEP"

        ' Each side gets its own folder named after its closure, so front and back images can come
        ' from different folders.
        sCenterSeamFStyle = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\" & sFClosure & "\"
        sCenterSeamBStyle = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\" & sBClosure & "\"

        ' The branches are tested in this order: both zippers, front zipper, back zipper, back
        ' laced, then anything else. A front closure of "LAC" with a non-zipper back therefore
        ' falls to the final Else branch.
        If sFClosure = "ZIP" And sBClosure = "ZIP" Then
            ' WorkWith zipper closure
            sImageName1 = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
            sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
            modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        ElseIf sFClosure = "ZIP" Then
            ' WorkWith zipper closure and tie front
            If modGuideSheets.gbGSBCenterSeam Then
                ' The back flag is set here, so sBClosure is "NC" and the back image comes from
                ' the NC folder.
                sImageName1 = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                sImageName = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "Center Front Seam")
            End If
        ElseIf sBClosure = "ZIP" Then
            ' WorkWith zipper closure and tie back
            If modGuideSheets.gbGSFCenterSeam Then
                sImageName1 = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                ' A Lining value of 2 adds a lining image from the same folder, with
                ' "LiningCB.png" in place of "CB.png".
                If modStructures.udtStyle.Lining = 2 Then
                    sImageName1 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                    sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "LiningCB.png"
                    modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Center Back Seam", "Lining Center Back Seam")
                Else
                    sImageName = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "Center Back Seam")
                End If
            End If
        ElseIf sBClosure = "LAC" Then
            ' WorkWith split neck laced closure and tie back
            If modGuideSheets.gbGSFCenterSeam Then
                sImageName1 = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                If modStructures.udtStyle.Lining = 2 Then
                    sImageName1 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName1, "Center Back Seam")
                    ' The lined laced back uses one fixed file name with no style or sweep part.
                    ' It is placed as a second single image under the same caption rather than as
                    ' a pair.
                    sImageName2 = sCenterSeamBStyle & "LACCenterSeamLined.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName2, "Center Back Seam")
                Else
                    sImageName = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "Center Back Seam")
                End If
            End If
        Else
            ' If both flags are set, a front and back pair is placed. If only one is set, a single
            ' image is placed. If neither is set, nothing is placed.
            If modGuideSheets.gbGSFCenterSeam = True And modGuideSheets.gbGSBCenterSeam = True Then
                sImageName1 = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                sImageName2 = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                If modGuideSheets.gbGSFCenterSeam Then
                    sImageName = sCenterSeamFStyle & sFClosure & sFStyle & sHemlineSweep & "CF.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "Center Front Seam")
                ElseIf modGuideSheets.gbGSBCenterSeam Then
                    sImageName = sCenterSeamBStyle & sBClosure & sBStyle & sHemlineSweep & "CB.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "Center Back Seam")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Places shoulder and side seam images from the HISTORIC\SEAMS\SIDE folder. The file name is
    ''' chosen by the gusset setting first and then by the upper style text in udtStyleText.UStyle.
    ''' </summary>
    Friend Sub HistoricShoulderSideseamPics()
        Dim sCenterSeamStyle As String = "" '  Center side seam style name

        Dim sGussets As String = GetGSHistoricGussets()
        Dim sInset As String = ""

        Dim sSleeveSeam As String = ""

        ' Spaces are removed so the style text can be part of a file name; for example "Sleeve 4"
        ' becomes "Sleeve4".
        Dim sSleeveStyleOutput As String = Replace(modStructures.udtStyleText.SleeveStyle, " ", "")
        Call GetGSHistoricSideseamStyles(sCenterSeamStyle)
        ' Here the sweep comes straight from the style text rather than from
        ' GetGSHistoricHemlineSweep, and it overwrites the shared field.
        sHemlineSweep = modStructures.udtStyleText.HemlineSweep
        ' Sewn-on and pinned-on sleeves share SleeveSeam 100; their text gives "SewnOn" or "PinnedOn".
        If modStructures.udtStyle.SleeveSeam = 100 Then sSleeveSeam = Replace(modStructures.udtStyleText.SleeveSeam, " ", "")

        ' The gusset case is checked before any style. It places the plain and gusset variants
        ' side by side and exits, so no style-specific or sleeve-facing image is added.
        If sGussets = "Gusset" Then
            sImageName1 = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sHemlineSweep & ".png"
            sImageName2 = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sHemlineSweep & sGussets & ".png"
            modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "No Gusset", "Gusset")
            Exit Sub
        End If
        Select Case modStructures.udtStyleText.UStyle
            Case "11th Gown"
                ' Cut-on sleeves leave the sleeve style out of the name. sSleeveSeam stays empty
                ' unless SleeveSeam equals 100, so for other seams the name ends with the sweep.
                If modStructures.udtStyle.SleeveSeam = eSleeveSeam.Cut_On Then
                    sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sHemlineSweep & sSleeveSeam & ".png"
                Else
                    sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sSleeveStyleOutput & sHemlineSweep & sSleeveSeam & ".png"
                End If
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
                ' Only the "Sleeve 4" style with a cut-on or sewn-on seam adds a divider and a
                ' separate facing image after the main side seam image.
                Select Case modStructures.udtStyleText.SleeveSeam
                    Case "Cut On", "Sewn On"
                        Select Case modStructures.udtStyleText.SleeveStyle
                            Case "Sleeve 4"
                                InsertImageDivider()
                                sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Sleeve4Facing.png"
                                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
                        End Select
                End Select
            ' Same choice as the 11th Gown, but the hemline sweep is left out of both names.
            Case "12th Early Gown"
                If modStructures.udtStyle.SleeveSeam = eSleeveSeam.Cut_On Then
                    sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sSleeveSeam & ".png"
                Else
                    sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sSleeveStyleOutput & sSleeveSeam & ".png"
                End If
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
                Select Case modStructures.udtStyleText.SleeveSeam
                    Case "Cut On", "Sewn On"
                        Select Case modStructures.udtStyleText.SleeveStyle
                            Case "Sleeve 4"
                                InsertImageDivider()
                                sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Sleeve4Facing.png"
                                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
                        End Select
                End Select
            ' These styles pair the base side seam image with its "Hem" variant, with blank
            ' captions and no sweep in either name.
            Case "12th Late Gown", "13th Gown", "14th Side Lace Gown", "14th Sideless Gown 1", "14th Sideless Gown 2", "15th Houppelande", "Cyclas", "Surcote 1", "Pellison 1", "Pellison 2"
                sImageName1 = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & ".png"
                sImageName2 = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & "Hem.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            ' These styles place only the base side seam image, with no sweep or sleeve parts in
            ' the name.
            Case "12th Bliaut Corsage", "15th Kirtle", "Surcote 2", "16th Empire Gown", "19th Mid Gown 1", "Surcote 3", "Surcote 4"
                sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & ".png"
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' Any other style uses the base name plus the hemline sweep, so an empty sweep
                ' gives the same file as the base name.
                sImageName = modStructures.udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sCenterSeamStyle & sHemlineSweep & ".png"
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

End Module
