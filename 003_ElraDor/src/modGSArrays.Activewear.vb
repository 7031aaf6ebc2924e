' Builds the ordered list of sewing-step names for an activewear guide sheet in the shared
' gsStepList array, with giArrayCounter holding the index of the last step written. The routine
' first resets that list and the shared flags, then settles dart and princess-seam choices through
' SetUpperDarts, reads the shirt-sleeve and bodice-length settings, and fills the pocket arrays.
' It then appends steps chosen by upper style and, for Classic, by bodice style, calling the
' argument-less GetGS routines at the points where their work belongs in the sequence. The order
' of appends and calls is the sewing order, so moving a call reorders the guide sheet.
Option Explicit On

Imports DevExpress.XtraRichEdit.API.Native

Imports ElraDor.modGlobals
Imports ElraDor.modPocketArrays
Imports ElraDor.modGuideSheets
Imports ElraDor.modStructures
Imports ElraDor.modGSNavigation
Imports ElraDor.modGSSettings
Imports ElraDor.modGSFunctions

Partial Module modGSArrays
#Region "Private StepsArray Workspace"

#End Region

#Region "Sewing Steps - Private Routines"
#Region "Activewear"
    ''' <summary>
    ''' Every append increments giArrayCounter first and then writes, so the counter always points
    ''' at the newest step and -1 means the list is empty; only this sub and the shared routines it
    ''' calls see the list while it is being built.
    ''' </summary>
    Friend Sub FillActivewearStepsArray()

        ' Holds False until GetGSShirtSleeve sets it further down, so anything called in between
        ' sees a cleared flag.
        gbShirtSleeve = False                                                       'True if shirt sleeve

        ' Lining is forced to 1 on the shared style for every activewear garment, and the value
        ' stays after this sub returns.
        udtStyle.Lining = 1

        giArrayCounter = -1
        ' ReDim without Preserve discards any earlier list and gives 101 slots, indexes 0 to 100;
        ' appending past index 100 would raise IndexOutOfRangeException.
        ReDim gsStepList(100)

        ' If neither this select nor the next one matches, SetUpperDarts is not called and the
        ' four dart and princess flags keep the values they already had.
        Select Case udtStyleText.BodiceStyle
            Case "Classic", "Halter", "Bandeau", "Spaghetti Strap"
                SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
            Case Else
        End Select

        ' Both selects can match the same garment, for example bodice style "Classic" with upper
        ' style "Tee Shirt", in which case SetUpperDarts runs twice.
        Select Case udtStyleText.UStyle
            Case "Tee Shirt", "Dolman", "Panel Shirt", "Scarf Wrap"

                SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)

            Case Else

        End Select


        ' Read after the dart setup and before any step is appended, so every branch below sees
        ' the current sleeve and bodice-length values.
        gbShirtSleeve = GetGSShirtSleeve()
        sBodiceLength = GetGSBodiceLength()

        ' Defaults to False; only the Hoodie and Hooded Wrap branches set it True, and they do so
        ' before reaching GetGSHem.
        gbGSIsSeamHem = False

        FillPocketArrays()

        'New Standard Darts
        If bMakeDarts Or bBMakeDarts Then
            ' A single dart step is added when either dart flag is set, even if both are.
            giArrayCounter = giArrayCounter + 1
            gsStepList(giArrayCounter) = "Sew Upper Darts"
        End If

        ' Bandeau, Halter and Spaghetti Strap bodices get the activewear-top princess step; every
        ' other bodice style gets the plain princess step, and neither is added unless a princess
        ' flag is set.
        Select Case udtStyleText.BodiceStyle
            Case "Bandeau", "Halter", "Spaghetti Strap"
                If bMakePrincess Or bBMakePrincess Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Activewear Top Princess Seams"
                End If
            Case Else
                If bMakePrincess Or bBMakePrincess Then
                    giArrayCounter = giArrayCounter + 1
                    gsStepList(giArrayCounter) = "Sew Princess Seams"
                End If

        End Select

        'Do top items just for ease ofstep sequencing - top attached later
        If udtStyleText.UStyle = "Bodysuit" Then                                                'Jumpsuits, Pinafores, and Overalls included here
            ' A bodysuit with a waist seam gets its jumpsuit-pants steps ahead of all top steps;
            ' "Bodysuit" then falls through to the Case Else branch of the select below.
            If gbGSWaistSeam Then
                Call FillJumpsuitPantsStepsArray()
            End If
        End If


        Select Case udtStyleText.UStyle
            ' Classic splits again by bodice style, and each sub-branch opens the same way: when
            ' ULength is above 0, a Gored, Gathered or Slash Waist lower style adds the skirt
            ' step, and the waistline step follows for any lower style. With ULength 12 and LStyle
            ' "Gored" both steps are added; with "Straight" only the waistline; with ULength 0
            ' neither.
            Case "Classic"                                                         'Classic
                Select Case udtStyleText.BodiceStyle
                    Case "Bandeau", "Halter", "Spaghetti Strap"                         'Bandeau, Halter and Spaghetti Strap
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        ' Closures come before the halter ties or straps, which are added further
                        ' down.
                        Call GetGSClosures()

                        Select Case udtStyleText.BodiceStyle
                            Case "Halter"

                                ' Halter adds its ties before side seams and the top; Bandeau and
                                ' Spaghetti Strap do side seams and the top first, then make and
                                ' fit the straps.
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Make Halter Ties"

                                Call GetGSSideseams()

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Activewear Top"

                            Case "Bandeau", "Spaghetti Strap"

                                Call GetGSSideseams()
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Activewear Top"

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Make Straps"

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Adjustable Straps"

                            Case Else

                        End Select

                        ' The hem closes all three strap-type bodices.
                        Call GetGSHem()

                    Case "Ballerina"                                                       'Ballerina
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        ' Shoulder seams must precede the Ballerina step, and side seams, sleeves
                        ' and hem follow it.
                        Call GetGSShoulderSeams()

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Ballerina"

                        Call GetGSSideseams()

                        Call GetGSSleeves()

                        Call GetGSHem()


                    Case "Raglan"                                                          'Raglan
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        ' Raglan runs shoulder seams before closures and has no sleeve call; the
                        ' collar call runs only for a CollarStyle above 0.
                        Call GetGSShoulderSeams()

                        Call GetGSClosures()

                        If udtStyle.CollarStyle > 0 Then
                            Call GetGSCollars()
                        End If

                        Call GetGSNecklines()

                        Call GetGSSideseams()

                        Call GetGSHem()


                    Case "One Shoulder"                                                    'One Shoulder
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        ' One Shoulder runs closures before shoulder seams, the reverse of Raglan.
                        Call GetGSClosures()

                        Call GetGSShoulderSeams()

                        If udtStyle.CollarStyle > 0 Then
                            Call GetGSCollars()
                        End If

                        Call GetGSNecklines()

                        Call GetGSSideseams()

                        Call GetGSSleeves()

                        Call GetGSHem()

                    Case "Tank"                                                            'Tank
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        Call GetGSClosures()

                        Call GetGSShoulderSeams()

                        If udtStyle.CollarStyle > 0 Then
                            Call GetGSCollars()
                        End If

                        Call GetGSNecklines()

                        Call GetGSSideseams()

                        ' Tank finishes its armholes with binding in place of any sleeve call.
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Bound Armholes"

                        Call GetGSHem()

                    Case "Classic"                                                         'Standard Bodice
                        If udtStyle.ULength > 0 Then
                            Select Case udtStyleText.LStyle
                                Case "Gored", "Gathered", "Slash Waist"                 'Attach lower to upper
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Activewear Skirt"
                            End Select

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If

                        ' Closures come before the neckline choice, so any closure steps are
                        ' listed ahead of neck and shoulder work.
                        Call GetGSClosures()

                        ' These neckline codes take only the neckline call, with no shoulder-seam or
                        ' collar step.
                        Select Case udtStyle.FNeckline
                            Case 12, 14, 34, 35, 42                                         'Semi Bodysuit, Halter, Bandeau, Sweetheart, Straight neck
                                Call GetGSNecklines()

                            Case Else

                                Call GetGSShoulderSeams()

                                If udtStyle.CollarStyle > 0 Then
                                    Call GetGSCollars()
                                End If

                                ' CollarStyle 0 gets the clean-finish neckline step; a negative
                                ' CollarStyle matches neither test, so it gets neither a collar
                                ' nor that step.
                                If udtStyle.CollarStyle = 0 Then                            'If no collar give direction for clean finishing neck
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                                End If

                        End Select

                        Call GetGSSideseams()

                        Call GetGSSleeves()

                        Call GetGSHem()

                End Select

            Case "Bike Shirt"                                                      'Bike Shirt
                ' Bike Shirt has no side-seam or hem call; its sleeve-seam step needs both a
                ' SleeveStyle above 0 and the shirt-sleeve flag, and comes before the Bike Shirt
                ' step.
                Call GetGSClosures()
                Call GetGSShoulderSeams()

                If udtStyle.SleeveStyle > 0 And gbShirtSleeve Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                End If

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bike Shirt"

                If udtStyle.CollarStyle > 0 Then
                    Call GetGSCollars()
                End If

                Call GetGSNecklines()

                Call GetGSSleeves()

            Case "Hoodie"                                                          'Hoodie
                ' Setting the seam-hem flag here, before GetGSHem, lets the hem call run with it
                ' True for this garment.
                gbGSIsSeamHem = True
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Hoodie"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Sleeve Seam"

                Call GetGSSleeves()

                Call GetGSHem()

            Case "Hooded Wrap"                                                     'Hooded Wrap
                ' Same seam-hem setting as Hoodie; no sleeve-seam step is added for this style.
                gbGSIsSeamHem = True

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Hooded Wrap"

                Call GetGSSleeves()

                Call GetGSHem()


            Case "Panel Shirt"                                                     'Panel Shirt
                ' Added here regardless of the dart flags, so a panel shirt whose flags are set
                ' also keeps the dart step added earlier.
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Upper Darts"
                Call GetGSClosures()
                Call GetGSShoulderSeams()
                If udtStyle.CollarStyle > 0 Then
                    Call GetGSCollars()
                End If
                Call GetGSNecklines()
                Call GetGSSleeves()
                Call GetGSHem()

            Case "Sports Top"                                                      'Sports Top
                Call GetGSShoulderSeams()
                If udtStyle.CollarStyle > 0 Then
                    Call GetGSCollars()
                End If
                Call GetGSNecklines()
                Call GetGSSideseams()

                ' Sports Top ends with fixed armhole-binding and clean-finish hem steps and does
                ' not call GetGSHem.
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bound Armholes"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            Case "Warm Up"                                                         'Warm Up/ Sweatshirt
                ' Warm Up calls shoulder seams before closures; Sweatshirt below uses the opposite
                ' order.
                Call GetGSShoulderSeams()
                Call GetGSClosures()
                If udtStyle.CollarStyle > 0 Then
                    Call GetGSCollars()
                End If
                Call GetGSNecklines()
                Call GetGSSideseams()
                Call GetGSHem()

            Case "Sweatshirt"                                                      'Warm Up/ Sweatshirt
                Call GetGSClosures()
                Call GetGSShoulderSeams()
                If udtStyle.CollarStyle > 0 Then
                    Call GetGSCollars()
                End If
                Call GetGSNecklines()
                Call GetGSSideseams()

                'Unfinished hems
                udtStyle.HemlineTreatment = ActivewearLib.eSeamHem.Ribbing
                udtStyleText.HemlineTreatment = "Ribbing"

                Call GetGSHem()

            Case "Yoga Top", "Wrap Shirt"                                          'Yoga Top, Wrap Shirt
                ' Yoga Top and Wrap Shirt add only this one step; the button step below is the
                ' only other step that can follow it here.
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoga Top"

            Case Else
                ' Every upper style not listed above, Bodysuit included, lands here: it follows
                ' the Classic-bodice sequence but without the skirt step.
                If udtStyle.ULength > 0 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                End If

                Call GetGSClosures()

                ' Uses the same neckline codes as the Classic bodice branch, so a change to that
                ' list needs making in both places.
                Select Case udtStyle.FNeckline
                    Case 12, 14, 34, 35, 42                                         'Semi Bodysuit, Halter, Bandeau, Sweetheart, Straight neck
                        Call GetGSNecklines()

                    Case Else

                        Call GetGSShoulderSeams()

                        If udtStyle.CollarStyle > 0 Then
                            Call GetGSCollars()
                        End If

                        If udtStyle.CollarStyle = 0 Then                            'If no collar give direction for clean finishing neck
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                        End If

                End Select


                Call GetGSSideseams()

                Call GetGSSleeves()

                Call GetGSHem()
        End Select

        'Final Steps
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 5 Or udtStyle.BClosure = 3 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If

    End Sub

#End Region

#End Region
End Module
