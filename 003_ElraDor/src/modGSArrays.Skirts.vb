' Builds the ordered list of sewing-step names for a skirt in gsStepList, with giArrayCounter as
' the index of the last filled slot. Shared steps go first: darts, gored seams, pockets, center
' pleats, a train seam and waist yokes. A Select on the skirt style text then appends
' style-specific steps, and two final checks append button and detached-train steps. The GS
' closure, waistline and hem routines are called at fixed points, so anything they append lands at
' that spot in the sequence. gbGSIsSeamHem is reset and then set by style as a side result.
Partial Module modGSArrays

#Region "Fill Arrays"

       ''' <summary>
       ''' Each step is added by incrementing giArrayCounter and then writing that slot, so the
       ''' counter always names the last filled entry and -1 means empty. Example, assuming the
       ''' pocket and closure routines append nothing: a Classic skirt with darts, no pleats and a
       ''' closure outside 1, 2, 9 and 14 gets Sew Waist Darts at 0 and Sew Skirt Sideseams at 1,
       ''' leaving giArrayCounter at 1.
       ''' </summary>
       Friend Sub FillSkirtsStepsArray()

           ' This first section adds the proper steps to the GS array.  Some are common to all of the skirts.

           giArrayCounter = -1
           ' ReDim without Preserve discards any list from a previous call; slots 0 to 100 exist,
           ' and the array is not trimmed to the filled count afterwards.
           ReDim gsStepList(100)
           gbGSIsSeamHem = False
           ' The four dart and princess flags are read straight after this call, so it must run
           ' before the darts and gored-seam checks.
           Call SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

           ' Front or back darts produce one shared step. Trouser Pleats skips it and gets its own
           ' Sew Trouser Pleats step in the style section.
           If (bMakeLowerDarts = True Or bBMakeLowerDarts = True) And udtStyleText.LStyle <> "Trouser Pleats" Then

               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Waist Darts"

           End If

           If bMakeLowerPrincess = True Or bBMakeLowerPrincess = True Then

               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"

           End If

           ' Runs here so that any entries it appends come after the dart and gored-seam steps and
           ' before pleats and all style-specific work.
           Call FillPocketArrays()

           If udtStyle.CFBoxPleat = True Or udtStyle.CbBoxPleat = True Then

               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Center Pleats"

           End If

           ' TrainStyle 1 adds a back seam early in the list; TrainStyle 2 is handled only at the
           ' very end as a detached train.
           If udtStyle.TrainStyle = 1 Then
               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Skirt Center Back Seam"
           End If

           If udtStyle.LWaist = 4 Then

               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Waist Yokes"

           End If

           ' This adds the proper steps for the specific skirt.

           Select Case udtStyleText.LStyle

               ' In most styles GetGSLowerClosures runs only for LClosure 1, 2, 9 or 14, while
               ' SetGSLowerClosures runs for any closure after the sideseam step. Where each call
               ' sits among the adds decides where its entries fall. Here, Bubble puts sideseams
               ' before the bubble step.
               Case "Bubble"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Bubble Skirt"

                   Call SetGSLowerClosures()

               ' These two styles add no sideseam or style step of their own, only the closure
               ' routines.
               Case "One Seam", "Side Panel"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   Call SetGSLowerClosures()

               Case "Classic", "A-Line", "Gored", "Pull On", "Hip Hugger", "Pegged", "Flared", "Wrap", "Trumpet"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' Unlike Bubble, the style step here comes before the closure routine and the
               ' sideseams, and the same order is used by most styles below.
               Case "Asymmetrical"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Asymmetrical Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Box Pleats"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Box Pleats"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Cabana"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Cabana Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' Chevron, the circle styles, Slinky and some Yoked and Scarf Hem cases mark the
               ' hem as seam hem; every other style keeps the False set at the top.
               Case "Chevron"

                   gbGSIsSeamHem = True

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Chevron Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Circle", "Handkerchief"

                   gbGSIsSeamHem = True

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Circle Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   Call SetGSLowerClosures()

               Case "Contoured"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' No closure routine is called here, and the zipper step moves instead. A
               ' ZipperType of 2 puts it before the panel sewing. Any other value puts it after
               ' the panels and the optional Sew Inseam Placket, which is added when
               ' gbSmallPatterns is True.
               Case "Eight Panel"

                   If udtSetting.ZipperType = 2 Then

                       giArrayCounter += 1
                       gsStepList(giArrayCounter) = "Sew Insert Zipper"

                   End If

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Eight Panel Skirt"

                   If gbSmallPatterns = True Then

                       giArrayCounter += 1
                       gsStepList(giArrayCounter) = "Sew Inseam Placket"

                   End If

                   If udtSetting.ZipperType <> 2 Then

                       giArrayCounter += 1
                       gsStepList(giArrayCounter) = "Sew Insert Zipper"

                   End If

               Case "Flounced"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Flounced Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Gathered"

                   ' Gathers are skipped when LWaist is 1 or 3.
                   If udtStyle.LWaist <> 1 And udtStyle.LWaist <> 3 Then

                       giArrayCounter += 1
                       gsStepList(giArrayCounter) = "Sew Gathers"

                   End If

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()


               ' Calls SetGSLowerClosures but never GetGSLowerClosures, whatever LClosure holds,
               ' and adds no sideseam step.
               Case "Gathered Circle"

                   gbGSIsSeamHem = True

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Gathers"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Circle Skirt"

                   Call SetGSLowerClosures()

               Case "Inset Panel"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Front Inset Panel"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Inset Hem"

                   ' Only the InsetPleats values Side Panel and Back Panel add steps. Any other
                   ' value leaves this style with only the shared steps and the final checks.
                   Select Case udtStyleText.InsetPleats

                       Case "Side Panel"

                           Select Case udtStyle.LClosure
                               Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                           End Select

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                           ' A zipper step goes between the sideseams and the inset panel only
                           ' when LClosure is 6 and ZipperType is 2.
                           If udtStyle.LClosure = 6 And udtSetting.ZipperType = 2 Then

                               giArrayCounter += 1
                               gsStepList(giArrayCounter) = "Sew Insert Zipper"

                           End If

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Inset Panel Skirt"

                           Call SetGSLowerClosures()

                       Case "Back Panel"

                           ' The shared gored-seam check has already run, so the step is added
                           ' explicitly here. The flag change stays visible to anything that reads
                           ' bMakeLowerPrincess later.
                           bMakeLowerPrincess = True

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"

                           Select Case udtStyle.LClosure
                               Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                           End Select

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Inset Panel Skirt"

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                           Call SetGSLowerClosures()

                   End Select

               Case "Jeans"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Jeans Yoke"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' Knife and Waist Pleats call GetGSWaistlines and then GetGSHem in place of the
               ' closure routines, and they add no sideseam step.
               Case "Knife Pleats", "Waist Pleats"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Knife Pleats Skirt"

                   Call GetGSWaistlines()
                   Call GetGSHem()

               ' Paper Bag calls only the hem routine after its single step, with no closure or
               ' waistline routine.
               Case "Paper Bag"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Paper Bag Skirt"
                   Call GetGSHem()

               Case "Puzzle"

                   ' Overwrites the chosen closure with 6 before SetGSLowerClosures runs. The
                   ' change stays in udtStyle after this routine returns, and it keeps the final
                   ' button check from firing. Ruched and Shirred do the same.
                   udtStyle.LClosure = 6
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Puzzle Skirt"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Ruched"

                   udtStyle.LClosure = 6
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Ruching"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' Sarong, Slash Waist, Crinoline and Hoop Skirt add one step each and call no
               ' closure, waistline or hem routine.
               Case "Sarong"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Sarong Skirt"

               Case "Scarf Hem"

                   ' A FlareDepth of exactly 0 gives a seam hem, and any other value, negative
                   ' included, gives False, matching the reset at the top.
                   If udtSetting.FlareDepth = 0 Then

                       gbGSIsSeamHem = True

                   Else

                       gbGSIsSeamHem = False

                   End If

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Slash Waist"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Slash Waist Skirt"

               Case "Shirred"

                   udtStyle.LClosure = 6
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Shirred Skirt"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               ' Slinky always adds the zipper step, whatever the closure or zipper settings, and
               ' then runs the waistline and hem routines.
               Case "Slinky"

                   gbGSIsSeamHem = True

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Slinky Skirt"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Insert Zipper"

                   Call GetGSWaistlines()
                   Call GetGSHem()


               ' Stretch Yoke adds only sideseams and the closure setup, with no
               ' GetGSLowerClosures call even for closures 1, 2, 9 or 14.
               Case "Stretch Yoke"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Tiered"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Tiered Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   ' Zipper and placket steps appear only for LClosure 6 with ZipperType 2, and
                   ' the placket comes before the zipper when gbSmallPatterns is True.
                   If udtStyle.LClosure = 6 And udtSetting.ZipperType = 2 Then

                       If gbSmallPatterns = True Then

                           giArrayCounter += 1
                           gsStepList(giArrayCounter) = "Sew Inseam Placket"

                       End If

                       giArrayCounter += 1
                       gsStepList(giArrayCounter) = "Sew Insert Zipper"

                   End If

                   Call SetGSLowerClosures()

               Case "Trouser Pleats"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Trouser Pleats"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Yoked"

                   ' A seam hem is set only when the yoke text is Circle or Handkerchief. Other
                   ' yoke values leave the False from the top.
                   Select Case udtStyleText.LYoke

                       Case "Circle", "Handkerchief"

                           gbGSIsSeamHem = True

                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Yoked Skirt"

                   Select Case udtStyle.LClosure
                       Case 1, 2, 9, 14 : Call GetGSLowerClosures()
                   End Select

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Skirt Sideseams"

                   Call SetGSLowerClosures()

               Case "Petticoat"
                   ' Petticoat calls GetGSLowerClosures for any closure, before its style step,
                   ' and adds the waistband step directly instead of calling SetGSLowerClosures.
                   Call GetGSLowerClosures()
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Frilled Petticoat"
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Waistband"

               Case "Dirndl"

                   ' Dirndl adds its style step and then calls only the hem routine.
                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Dirndl"
                   Call GetGSHem()

               Case "Crinoline"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Crinoline"

               Case "Hoop Skirt"

                   giArrayCounter += 1
                   gsStepList(giArrayCounter) = "Sew Hoop Skirt"

           End Select

           ' Checked after the style section, so Puzzle, Ruched and Shirred, which force LClosure
           ' to 6, never receive the button step.
           If udtStyle.LClosure = 3 Then

               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Attach Buttons"

           End If

           ' The detached train step is appended last, after every other step including buttons.
           If udtStyle.TrainStyle = 2 Then
               giArrayCounter += 1
               gsStepList(giArrayCounter) = "Sew Detached Train"
           End If

       End Sub

#End Region

   End Module
