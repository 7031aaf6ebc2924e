' Builds the ordered list of sewing-step names for a historic garment, chosen by the exact style
' text in udtStyleText.UStyle and adjusted by numeric settings in udtStyle. The first three
' routines each reset giArrayCounter to -1 and re-dimension gsStepList, then append steps by
' raising the counter before each write, so steps fill from index 0 and the counter ends on the
' last filled index. Calls to helpers such as GetGSHistoricClosures, GetGSHistoricNecklines,
' GetGSSleeves and GetGSHistoricHem sit between the appends, so where each call sits in a Case
' fixes where its work falls in the sequence. The two garment routines end with button and eyelet
' steps driven by closure codes. The fourth routine hands headwear styles to separate Sew routines
' along with the body text.
Imports DevExpress.XtraRichEdit.Model

Module modGSHistoricArrays
    ''' <summary>
    ''' Dart and princess-seam flags handed to SetHistoricUpperDarts by the first two routines; as
    ''' module-level fields they keep their values from one call to the next instead of starting
    ''' fresh.
    ''' </summary>
    Dim bMakeDarts As Boolean = False
    Dim bMakePrincess As Boolean = False
    Dim bBMakeDarts As Boolean = False
    Dim bBMakePrincess As Boolean = False
    Dim bMakeLowerDarts As Boolean = False
    Dim bBMakeLowerDarts As Boolean = False
    Dim bMakeLowerPrincess As Boolean = False
    Dim bBMakeLowerPrincess As Boolean = False
    ''' <summary>
    ''' Fills gsStepList for the styles matched below, from 'Egyptian Sheath' to 'Pellison 2'. Each
    ''' append raises giArrayCounter first and then writes at that index, so the order of the
    ''' appends in a Case is the order of the steps.
    ''' </summary>
    Friend Sub FillHistoricPMB01StepsArray(ByRef sBodyText As String)

        ' Shared guide-sheet flags and the lining setting are reset before the style is examined,
        ' so values left by an earlier garment do not carry over; a Case may still override them,
        ' as '15th Kirtle' does with Lining.
        gbGSIsSeamHem = True
        gbGSFCenterSeam = False
        gbGSBCenterSeam = False
        udtStyle.Lining = 1
        ' Starting at -1 means the first increment gives index 0. ReDim without Preserve discards
        ' earlier steps, and the bounds 0 to 100 give room for 101 entries. Afterwards
        ' giArrayCounter holds the last filled index, or -1 when nothing was added.
        giArrayCounter = -1
        ReDim gsStepList(100)

        ' Runs before any step is appended, so whatever it sets up is in place before the first
        ' style step is written.
        SetHistoricUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)


        ' Matching is on the exact style string. A style that matches no Case adds no style steps,
        ' and only the closure-driven button or eyelet steps after the Select can still be added.
        Select Case udtStyleText.UStyle
            Case "Egyptian Sheath"
                ' Most styles in this routine call the closure helper first. '15th Gown', '15th
                ' Kirtle' and '15th Late Gown' call it later, and the mantles and 'Surcote 1' do
                ' not call it at all, which changes where closure work falls in the list.
                GetGSHistoricClosures()

                ' The collar is sewn before the gusset and seams, the neckline helper runs after
                ' the seams, and the combined sleeve-and-hem finish closes the sequence.
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

            Case "Roman Dalmatic"
                GetGSHistoricClosures()
                If udtStyleText.UStyle = "Roman Dalmatic" Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Roman Dalmatic"
                End If

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

            ' Same frame as the Dalmatic without its own step. When HemlineSweep is 100, a gores
            ' step falls after the seams and before the neckline helper.
            Case "Romanesque Gown"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                ' Only a HemlineSweep of exactly 100 adds the gores step; any other value, 0
                ' included, leaves it out.
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If

                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"


            ' Four styles share one sequence. Example: '13th Gown' with HemlineSweep 100 gives
            ' closures, 'Sew Shoulder and Sideseams', 'Sew Historic Gores', then the neckline
            ' helper, with no clean-finish step after it.
            Case "Byzantine Stola", "11th Tunic", "12th Late Gown", "13th Gown"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If

                GetGSHistoricNecklines()
                ' Only two of the four grouped styles get the final sleeve-and-hem finish; '12th
                ' Late Gown' and '13th Gown' end at the neckline helper.
                If udtStyleText.UStyle = "Byzantine Stola" Or udtStyleText.UStyle = "11th Tunic" Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                End If


            Case "11th Gown"
                GetGSHistoricClosures()

                ' 'Sleeve 5' splits the seams so the sleeve step sits between the shoulder seams
                ' and the sideseams, followed by a bound sleeve hem. Every other sleeve style sews
                ' shoulders and sides in one step.
                If udtStyleText.SleeveStyle = "Sleeve 5" Then

                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve 5"
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sideseams"
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Bound Sleeve Hem"
                Else
                    ' SleeveSeam 100 adds the sewn-on sleeve step ahead of the combined seams, and
                    ' only on this non-'Sleeve 5' path.
                    Select Case udtStyle.SleeveSeam
                        Case 100 'Sewn on and sewn off Sleeves
                            giArrayCounter = giArrayCounter + 1
                            gsStepList(giArrayCounter) = "Sew Sewn On Sleeves"
                    End Select
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                End If

                ' This test runs on both sleeve paths. Example: 'Sleeve 5' with SleeveSeam 100
                ' gives 'Sew Shoulder Seams', 'Sew Historic Sleeve 5', 'Sew Sideseams', 'Sew Bound
                ' Sleeve Hem', 'Sew Pinned On Sleeves', then the neckline helper and 'Sew Clean
                ' Finish Hem'.
                Select Case udtStyle.SleeveSeam
                    Case 100
                        giArrayCounter = giArrayCounter + 1
                        gsStepList(giArrayCounter) = "Sew Pinned On Sleeves"
                End Select
                GetGSHistoricNecklines()

                ' The 'Sleeve 5' path already has a bound sleeve hem, so only the hem is finished
                ' here. Other sleeve styles finish sleeve and hem together.
                If udtStyleText.SleeveStyle = "Sleeve 5" Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                End If

            Case "12th Early Gown"
                GetGSHistoricClosures()

                ' The same SleeveSeam 100 pair as '11th Gown' applies: sewn-on sleeves before the
                ' combined seams and pinned-on sleeves after them.
                Select Case udtStyle.SleeveSeam
                    Case 100
                        giArrayCounter = giArrayCounter + 1
                        gsStepList(giArrayCounter) = "Sew Sewn On Sleeves"
                End Select

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"

                Select Case udtStyle.SleeveSeam
                    Case 100
                        giArrayCounter = giArrayCounter + 1
                        gsStepList(giArrayCounter) = "Sew Pinned On Sleeves"
                End Select
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

            ' One style-specific step replaces the separate seam steps, and the belt comes last,
            ' after the clean finish.
            Case "12th Bliaut 1"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bliaut 1"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Make Belt" 'to separate sewing a belt from attaching a belt

            ' The hip girdle and the belt follow the clean finish, so they are the final style
            ' steps.
            Case "12th Bliaut 2"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bliaut 2"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Hip Girdle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Make Belt"


            ' Reuses the 'Sew Bliaut 2' step but, unlike '12th Bliaut 2', adds no girdle or belt.
            Case "12th Bliaut 3"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bliaut 2"

                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

            ' Armholes and hem are finished separately, the hem through GetGSHistoricHem, instead
            ' of with the combined sleeve-and-hem step.
            Case "12th Bliaut Corsage"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Armholes"

                GetGSHistoricHem()

            ' Nothing follows the neckline helper for this style: no sleeve, hem or finishing
            ' step.
            Case "14th Side Lace Gown"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Side Lace Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()


            ' Both sideless gowns share closure, seam and neckline steps only.
            Case "14th Sideless Gown 1", "14th Sideless Gown 2"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

            ' The fitchets facing comes before the seams, the sleeve facing and sleeves come after
            ' the neckline helper, and a hem-only finish ends the sequence.
            Case "14th Cotehardie"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Fitchets Facing"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Hem Facing"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeves"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            Case "14th Kirtle"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If

                GetGSHistoricNecklines()

                GetGSSleeves()
                ' Cuff code 0 or 20 picks a faced sleeve hem, any other positive code picks cuffs,
                ' and a negative code adds neither. Example: 20 gives 'Sew Sleeve Hem Facing', 5
                ' gives 'Sew Historic Sleeve Cuffs', -1 gives nothing.
                If udtStyle.SleeveCuff = 0 Or udtStyle.SleeveCuff = 20 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Hem Facing"
                ElseIf udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                End If
                ' The kirtle hem goes through GetGSHem, not the GetGSHistoricHem used by most
                ' other styles here.
                GetGSHem()


            ' The collar is sewn after the seams, and the sleeves helper runs last with no cuff
            ' test.
            Case "15th Houppelande"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                GetGSHistoricNecklines()
                GetGSSleeves()

            ' Bodice and skirt are joined before the closure helper runs, so its work follows the
            ' waistline seam step; the hem helper and then the plastron end the sequence.
            Case "15th Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sideseams"
                GetGSSleeves()
                If udtStyle.SleeveCuff = 0 Or udtStyle.SleeveCuff = 20 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Hem Facing"
                ElseIf udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                End If

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Plastron"

            Case "15th Kirtle"
                ' Overrides the Lining value of 1 set at the top, so the later steps, and anything
                ' reading udtStyle.Lining after this routine, see 2.
                udtStyle.Lining = 2
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"
                GetGSSleeves()
                If udtStyle.SleeveCuff = 0 Or udtStyle.SleeveCuff = 20 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Hem Facing"
                ElseIf udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                End If
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                GetGSHistoricHem()
            ' The darts step is appended unconditionally, whatever the flags passed to
            ' SetHistoricUpperDarts hold.
            Case "15th Late Gown"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Upper Darts"

                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()
                GetGSSleeves()
                GetGSHistoricHem()

            ' Shoulder seams only, with no sideseam step, followed by the neckline helper and a
            ' hem-only finish.
            Case "Kalasiris"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            ' The mantles skip the closure helper and consist of two fixed steps each.
            Case "Mantle 1"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Mantle 1"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Neckline"

            Case "Mantle 2"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Mantle 2"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Binding with Ties"

            ' Closure, seam and neckline steps only; 'Pellison 1' and 'Pellison 2' below produce
            ' the same sequence.
            Case "Cyclas"
                GetGSHistoricClosures()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()
            ' A single seam step, with no closure or neckline helper.
            Case "Surcote 1"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"

            ' The sleeve facing comes before the seams here, and the combined sleeve-and-hem
            ' finish comes after the neckline helper.
            Case "Surcote 2"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Surcote Sleeve Facing"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"

            Case "Pellison 1"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

            Case "Pellison 2"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()

        End Select

        ' Runs after every style step, for matched and unmatched styles alike. UClosure 3, 4, 5 or
        ' 8, or BClosure 3, appends one button step, added once even when several codes match.
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Or udtStyle.BClosure = 3 Then
            giArrayCounter = giArrayCounter + 1
            gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If

        ' Eyelets and hooks need both a matching closure code (UClosure 100, BClosure 100 or
        ' BClosure 6) and NeckFinish 100. Example: UClosure 100 with NeckFinish 0 adds nothing.
        If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Or udtStyle.UClosure = 100 Or udtStyle.BClosure = 6 Then
            If udtStyle.NeckFinish = 100 Then
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Attach Eyelets and Hooks"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same reset-and-append pattern as FillHistoricPMB01StepsArray, for the styles from '16th
    ''' Early Gown' to 'Surcote 4'; it also clears gbShirtSleeve before any style is examined.
    ''' </summary>
    Friend Sub FillHistoricPMB02StepsArray(ByRef sBodyText As String)

        gbGSIsSeamHem = True
        gbGSFCenterSeam = False
        gbGSBCenterSeam = False
        udtStyle.Lining = 1
        gbShirtSleeve = False
        giArrayCounter = -1
        ' Discards any earlier list and gives indices 0 to 100; the first raised counter value is
        ' 0.
        ReDim gsStepList(100)

        SetHistoricUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)


        ' An unmatched style adds no style steps, leaving only the closure-driven steps at the
        ' end.
        Select Case udtStyleText.UStyle
            ' The darts step is appended unconditionally ahead of the closure helper, and the hem
            ' helper comes last.
            Case "16th Early Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Upper Darts"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Two Pc Houppelande Sleeve"
                GetGSSleeves()
                GetGSHistoricNecklines()
                GetGSHistoricHem()
            ' The bodice seams, lining and bound armholes come before the skirt and waistline
            ' seams, and closures and hem are added last.
            Case "16th Empire Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Armholes"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Cut Out Sleeve 1"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
            ' Lining comes before the two-piece sleeve here. The late gown below reverses that,
            ' putting the padded roll and sleeves helper before its lining.
            Case "16th Mid Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Two Pc Houppelande Sleeve"
                GetGSSleeves()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Triangle Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
            Case "16th Late Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Padded Sleeve Roll"

                GetGSSleeves()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"


                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Triangle Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
            ' Cuffs are added without any SleeveCuff test. Closures fall between the over-skirt
            ' waistline seam and the tie-waist circle skirt, with the hem helper last.
            Case "17th Early Gown 1"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 17th Early Gown 1"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Hanglng Sleeve"
                GetGSSleeves()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Circle Over Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Circle Skirt with Tie Waist"
                GetGSHistoricHem()
            ' This sequence opens with the stomacher and never calls the closure helper, ending
            ' with the waistband and hem helper.
            Case "17th Early Gown 2"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Stomacher"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sideseams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"
                GetGSSleeves()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Circle Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"
                GetGSHistoricHem()
            ' Sleeve and bound sleeve hem are fixed steps with no sleeves helper, and the closure
            ' helper runs after the waistline seam.
            Case "17th Mid Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Gathered Mantua Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Sleeve Hem"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
            ' Neither this style nor '18th Early Gown' calls the closure helper, and both end with
            ' the stomacher after the hem helper.
            Case "17th Mantua"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Mantua"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Gathered Mantua Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Sleeve Hem"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"
                GetGSHistoricHem()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Stomacher"
            Case "18th Early Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 18th Early Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Gathered Mantua Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Sleeve Hem"
                GetGSHistoricHem()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Stomacher"
            Case "18th Late Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 18th Late Gown"
                GetGSSleeves()
                ' Any positive SleeveCuff adds 'Sew Sleeve Cuffs', while 0 or a negative value
                ' adds nothing. This is a different step name from the 'Sew Historic Sleeve Cuffs'
                ' used by '19th Late Gown'.
                If udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Cuffs"
                End If
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"
                GetGSHistoricHem()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Stomacher" 'And make lappets (long puffs) to pin to bodice & skirt hem.
            ' A single fixed step, with no helpers.
            Case "18th Chemise Reine"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 18th Chemise Reine"

            ' The zipper step is fixed in the sequence rather than coming from the closure helper,
            ' which this style does not call.
            Case "19th Early Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 19th Early Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Insert Zipper"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 19th Early Gown Lining"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Gathered Mantua Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Sleeve Hem"

            ' Upper darts and princess seams are both appended unconditionally, and the detached
            ' collar is the final style step, after the hem helper.
            Case "19th Mid Gown 1"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Upper Darts"

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                GetGSHistoricNecklines()
                GetGSSleeves()
                If udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Cuffs"
                End If

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Detached Collar"
            ' Collar and neckline come before the sleeves, and the closure helper follows the
            ' skirt and waistline seams.
            Case "19th Mid Gown 2"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                GetGSHistoricNecklines()
                GetGSSleeves()
                If udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Cuffs"
                End If
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Bodice Waistline Seams"
                GetGSHistoricClosures()
                GetGSHistoricHem()
            ' Here closures come right after the neckline helper and before the sideseams, earlier
            ' than in the two mid-century gowns.
            Case "19th Late Gown"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Princess Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                GetGSHistoricNecklines()
                GetGSHistoricClosures()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sideseams"
                GetGSSleeves()
                If udtStyle.SleeveCuff > 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                End If
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew 19th Late Gown Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"
                GetGSHistoricHem()
            ' Two fixed steps, with no helpers.
            Case "Cloak"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Cloak"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Binding with Gathers"

            ' Both the neckline helper and a fixed 'Sew Historic Neckline' step are added, in that
            ' order, and the lining is last.
            Case "Surcote 3"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                GetGSHistoricNecklines()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Neckline"

                GetGSSleeves()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Hem Facing"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"

            ' Sleeves are a fixed step rather than the sleeves helper, and the lining closes the
            ' sequence.
            Case "Surcote 4"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Surcote 4"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Collar"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Surcote 4 Sleeves"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Lining"

        End Select

        ' The same closing button rule as the first routine, appended after every style step.
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Or udtStyle.BClosure = 3 Then
            giArrayCounter = giArrayCounter + 1
            gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If

        ' Again NeckFinish 100 is required in addition to a matching closure code.
        If udtStyle.UClosure = 100 Or udtStyle.BClosure = 100 Or udtStyle.UClosure = 100 Or udtStyle.BClosure = 6 Then
            If udtStyle.NeckFinish = 100 Then
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Attach Eyelets and Hooks"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills the list for chemises, partlets, corsets, hoops, bustles, petticoats, stomachers,
    ''' drawers and pads with the same reset. It does not call SetHistoricUpperDarts and has no
    ''' closing button or eyelet rule, so an unmatched style leaves giArrayCounter at -1.
    ''' </summary>
    Friend Sub FillHistoricPMB03StepsArray(ByRef sBodyText As String)

        gbGSIsSeamHem = True
        gbGSFCenterSeam = False  'Center front seam 
        gbGSBCenterSeam = False
        udtStyle.Lining = 1
        gbShirtSleeve = False

        giArrayCounter = -1
        ReDim gsStepList(100)

        Select Case udtStyleText.UStyle
            Case "Classic Chemise"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Chemise Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Side and Undearm Seams"
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If
                ' SleeveCuff 0 finishes sleeve and hem together, and any other value, negatives
                ' included, adds cuffs and then hands the hem to GetGSHistoricHem. Example: 20
                ' gives cuffs here, whereas in the kirtle cases 20 picks a facing.
                If udtStyle.SleeveCuff = 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                    GetGSHistoricHem()
                End If

            ' Shoulders and sides come first, then the gusset, with the neckline helper after any
            ' gores and the same cuff test as 'Classic Chemise'.
            Case "Dolman Chemise"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder and Sideseams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If

                GetGSHistoricNecklines()

                If udtStyle.SleeveCuff = 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                    GetGSHistoricHem()
                End If


            ' No closure or neckline helper here; only the cuff test follows the main step.
            Case "Yoked Chemise"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Yoked Chemise"

                If udtStyle.SleeveCuff = 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                    GetGSHistoricHem()
                End If

            ' The raglan chemise uses a fixed bound neckline step in place of the neckline helper.
            Case "Raglan Chemise"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Chemise Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Neckline"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Side and Undearm Seams"
                If udtStyle.SleeveCuff = 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                    GetGSHistoricHem()
                End If

            ' The neckline helper runs before the sleeve, unlike 'Classic Chemise', where sleeve
            ' and gusset come first.
            Case "Shift"
                GetGSHistoricClosures()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Chemise Sleeve"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Side and Undearm Seams"
                If udtStyle.HemlineSweep = 100 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Gores"
                End If
                If udtStyle.SleeveCuff = 0 Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Sleeve and Hem"
                Else
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Sleeve Cuffs"
                    GetGSHistoricHem()
                End If


            Case "Chemisette"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams" 'To keep the collar supported the shoulder seams must be sewn before their is None (HistoricCollarGuideSheet2)
                ' HistoricCollarGuideSheet gets the body text by reference and runs only when
                ' CollarStyle is above 0, between the two appends.
                If udtStyle.CollarStyle > 0 Then HistoricCollarGuideSheet(sBodyText) 'to choose between the Cut on Stand collar neckline and the outside collar
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Chemisette"

            Case "Partlet", "Sleeveless Partlet"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                ' VB's And evaluates both sides; the collar step needs a chosen collar whose text
                ' is not 'Cut On Stand'.
                If udtStyle.CollarStyle > 0 And udtStyleText.CollarStyle <> "Cut On Stand" Then
                    'this is base on where you as the designer want the collar to attachit depends on where it is positioned when being work
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Historic Collar"
                End If
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Partlet"

            ' The partlet step comes before the bound neckline, with no shoulder seam step.
            Case "Gathered Partlet"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Partlet"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bound Neckline"

            Case "Bliaut Corset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bliaut Corset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Lace Closure"

            Case "Renaissance Stay"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Renaissance Stay"

            Case "Waist Cincher"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waist Cincher"

            Case "Wheel Farthingale"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Wheel Farthingale"

            Case "Panier"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Panier"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Insert Boning"

            Case "Hoop Skirt"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Hoop Skirt"

            ' The placket is sewn before the hoop itself.
            Case "Pocket Hoop"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Bias Placket"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Pocket Hoop"

            ' The bustle adds lower darts ahead of the inseam placket, and the waistband closes
            ' the sequence, as with 'Petticoat' below.
            Case "Petticoat Bustle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Lower Darts"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Inseam Placket"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Petticoat Bustle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"

            Case "Ruffled Bustle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Ruffled Bustle"

            Case "Ruched Bustle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Ruched Bustle"

            Case "Half Bustle"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Half Bustle"

            Case "Petticoat"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Inseam Placket"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Frilled Petticoat"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Waistband"

            ' The skirt seams and drawstring waist come before the hem helper.
            Case "Dirndl"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Dirndl"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Skirt Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Drawstring Waist"
                GetGSHistoricHem()

            Case "Crinoline"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Crinoline"

            ' Six stomacher shapes share one step.
            Case "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Arrow Stomacher", "Tabbed Stomacher", "Butterfly Stomacher"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Stomacher"

            ' An elastic waist is used here instead of the waistband used by the petticoats.
            Case "Drawers"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Jumpsuit Center Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Drawers Inseam"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Elastic Waist"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            ' The longest fixed sequence in this routine: darts and centre seams come before the
            ' button placket, and the sleeves helper follows the side seams.
            Case "Combination"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Upper Darts"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Jumpsuit Center Seams"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Combination"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Button Placket"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                GetGSHistoricNecklines()
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Jumpsuit Sideseams"
                GetGSSleeves()

                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            ' Six pad styles share one step, while 'Roll Pad' has its own.
            Case "Pad 1", "Pad 2", "Pad 3", "Pad 4", "Pad 5", "Pad 6"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Pads"

            Case "Roll Pad"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Roll Pad"

            ' Four corset styles share one step, while '16th Late Corset' and '17th Corset 2' each
            ' have their own.
            Case "16th Early Corset 1", "16th Early Corset 2", "17th Corset 1", "18th Corset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Historic Corsets"

            Case "16th Late Corset"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Corset 3"

            Case "17th Corset 2"
                giArrayCounter = giArrayCounter + 1
                gsStepList(giArrayCounter) = "Sew Corset 2"

        End Select

    End Sub
    ''' <summary>
    ''' Routes headwear and neck pieces to their own routines, passing the body text by reference.
    ''' It does not reset giArrayCounter or re-dimension gsStepList itself, and an unmatched style
    ''' does nothing.
    ''' </summary>
    Friend Sub FillHistoricPMB04StepsArray(ByRef sBodyText As String)
        'GET THE ARRAY

        Select Case udtStyleText.UStyle
            ' Five styles share GetGSHistoricHem as their only action.
            Case "Wimple", "Gorget", "Barbette", "Fillet", "Fichu"
                GetGSHistoricHem()

            Case "Coif 1"
                SewCoif1(sBodyText)
            Case "Coif 2"
                SewCoif2(sBodyText)
            Case "Coif 3"
                SewCoif3(sBodyText)
            Case "Coif 4"
                SewCoif4(sBodyText)

            Case "Tailed Cap"
                SewTailedCap(sBodyText)
            Case "Liripipe Hood"
                SewLiripipeHood(sBodyText)
            Case "Hennin"
                SewHennin(sBodyText)

            ' Both templer styles go to the same SewTemplers routine.
            Case "Templers"
                SewTemplers(sBodyText)
            Case "Bucket Templers"
                SewTemplers(sBodyText)

            Case "Snood 1"
                SewSnood1(sBodyText)
            Case "Snood 2"
                SewSnood2(sBodyText)

        End Select

    End Sub

End Module
