' Builds the ordered list of sewing-step names for a swimwear or leotard garment from the current
' settings in udtStyle and udtStyleText. Each Fill routine resets the shared giArrayCounter to -1
' and reallocates gsStepList, then appends names by pre-incrementing the counter. On return,
' giArrayCounter is the index of the last step, and the list order is the order of the If/Select
' blocks. The leotard routine also calls other module routines for darts, pockets, shoulder seams,
' collars and sleeves between its own appends. Both routines end with the same two strap steps.
Partial Module modGSArrays

#Region "SWIMWEAR FUNCTIONS"
    ''' <summary>
    ''' Swimwear steps come in this order: lining first, then optional princess seams, then a branch
    ''' on UStyle (Maillot, Tankini or any other value) that picks bodice, panty, elastic and hem
    ''' steps, and finally strap steps. Example: a Tankini with a Halter bodice, Shorty panty,
    ''' FDarts 0 and LDarts 0 gives Lining(0), Bandeau(1), Shorty(2), Tights Waistband(3), Tights
    ''' Hem(4), Bodice Elastic(5). That leaves giArrayCounter at 5.
    ''' </summary>
    Friend Sub FillSwimwearStepsArray()
        bMakePrincess = False
        ' Lining is set to 2 here, so the test just below always adds the lining step as entry 0.
        udtStyle.Lining = 2
        udtStyle.ShelfBra = False
        ' The counter starts at -1 so the first pre-increment writes index 0. ReDim without
        ' Preserve discards any previous list and gives slots 0 to 100.
        giArrayCounter = -1
        ReDim gsStepList(100)
        gbGSWaistSeam = False
        ' Any front dart count above zero becomes a single princess-seam step.
        If udtStyle.FDarts > 0 Then bMakePrincess = True
        If udtStyle.Lining = 2 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Swimwear Lining"
        End If
        If bMakePrincess Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Princess Seams"
        End If
        If udtStyle.ShelfBra Then
            Select Case udtStyleText.BodiceStyle
                Case "Cut Out", "Plunge"
                Case Else
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Shelf Bra"
            End Select
        End If
        Select Case udtStyleText.UStyle
            Case "Maillot"
                ' Panty princess seams apply only to ULength 3 or 1 with lower darts above zero.
                If (udtStyle.ULength = 3 Or udtStyle.ULength = 1) Then
                    If udtStyle.LDarts > 0 Then
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Panty Princess Seams"
                    End If
                End If
                Select Case udtStyleText.BodiceStyle
                    Case "Flounced"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Skirt"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirted Leotard Seams"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirted Leotard Waistline"
                    ' Cut Out shares the tank step with Tank, One Shoulder and Plunge. A bodice
                    ' style not listed here adds no bodice step.
                    Case "Cut Out"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tank"
                    Case "Ballerina"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Ballerina Swimsuit"
                    Case "Tank", "One Shoulder", "Plunge"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tank"
                    Case "Bandeau", "Halter", "Spaghetti Strap"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bandeau"
                    Case "Inset Bra Top"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Inset Bra Top"
                End Select
                ' LeotardLegStyle 5 is the tights case, which gets a tights hem instead of elastic
                ' legs and no crotch panel.
                If udtStyle.CrotchPanel And udtStyle.LeotardLegStyle <> 5 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Crotch Panel"
                End If
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bodice Elastic"
                If udtStyle.LeotardLegStyle = 5 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tights Hem"
                Else
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Legs"
                End If

            Case "Tankini"
                If (udtStyle.ULength = 3 Or udtStyle.ULength = 1) Then
                    If udtStyle.LDarts > 0 Then
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Panty Princess Seams"
                    End If
                End If
                Select Case udtStyleText.BodiceStyle
                    ' Tankini lists fewer bodice styles than Maillot, so Cut Out, Plunge, Flounced
                    ' and Inset Bra Top add no bodice step here.
                    Case "Ballerina"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Ballerina Swimsuit"
                    Case "Tank", "One Shoulder"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tank"
                    Case "Bandeau", "Halter", "Spaghetti Strap"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bandeau"
                End Select
                Select Case udtStyleText.PantyStyle
                    Case "Shorty"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Shorty"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tights Waistband"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tights Hem"
                    Case "String Bikini"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew String Bikini Panties"
                    Case Else
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Panties"
                End Select
                ' Bodice elastic comes after the panty steps and only for these styles. Ballerina
                ' is included here but not in the Case Else branch below.
                Select Case udtStyleText.BodiceStyle
                    Case "Tank", "Bandeau", "Halter", "One Shoulder", "Spaghetti Strap", "Ballerina"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bodice Elastic"
                End Select
                ' Shorty already ends with a tights hem and String Bikini has its own panty step,
                ' so both skip elastic legs, as does leg style 5.
                If udtStyle.LeotardLegStyle <> 5 And udtStyleText.PantyStyle <> "String Bikini" And udtStyleText.PantyStyle <> "Shorty" Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Legs"
                End If
            ' In this branch Ballerina is built with the tank step, whereas Maillot and Tankini
            ' use the ballerina step.
            Case Else 'Maillot variations - String, Horizontal Band, Seamless, Gathered Band
                Select Case udtStyleText.BodiceStyle
                    Case "Tank", "One Shoulder", "Ballerina"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tank"
                    Case "Bandeau", "Halter", "Spaghetti Strap"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bandeau"
                    Case "Gathered Band"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gathered Band"
                    Case "Horizontal Band"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Horizontal Band"
                    Case "Seamless"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Seamless"
                    Case "String"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew String Bikini"
                End Select
                Select Case udtStyleText.PantyStyle
                    Case "Shorty"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Shorty"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tights Waistband"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tights Hem"
                    Case "String Bikini"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew String Bikini Panties"
                    Case Else
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Panties"
                End Select
                Select Case udtStyleText.BodiceStyle
                    Case "Tank", "Bandeau", "Halter", "One Shoulder", "Spaghetti Strap"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bodice Elastic"
                End Select
                If udtStyle.LeotardLegStyle <> 5 And udtStyleText.PantyStyle <> "String Bikini" And udtStyleText.PantyStyle <> "Shorty" Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Legs"
                End If
        End Select

        'straps - Bandeau
        Select Case udtStyleText.BodiceStyle
            ' This runs after the UStyle branch for every style, so when present the two strap
            ' steps are the last entries.
            Case "Bandeau", "Spaghetti Strap"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Make Elastic Straps"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Adjustable Straps"
        End Select

    End Sub
#End Region

#Region "LEOTARD FUNCTIONS"

    ''' <summary>
    ''' Leotard steps follow this order: darts and princess seams; the skirted or bodice-waistline
    ''' sequence for full length (ULength 3 or 1) or Skirted Leotard; closure steps; shoulder/side
    ''' or sleeve seams; collars; sleeves; panty finishing; buttons; and straps. Unlike swimwear,
    ''' this routine sets Lining to 1.
    ''' </summary>
    Friend Sub FillLeotardStepsArray()

        giArrayCounter = -1
        ReDim gsStepList(100)
        gbShirtSleeve = GetGSShirtSleeve()
        gbGSWaistSeam = False

        udtStyle.Lining = 1
        ' The dart and princess steps below read the four flags passed to SetUpperDarts, so this
        ' call must come before them. A front or back princess flag gives one shared step.
        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        FillPocketArrays()
        If bMakeDarts Then giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Darts"
        If bMakePrincess Or bBMakePrincess Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Princess Seams"
        End If

        'FULL LENGTH LEOTARD VARIATIONS
        ' Skirt merged with pants in Leotard (when the pants is FULL)
        If udtStyle.ULength = 3 Or udtStyle.ULength = 1 Or udtStyleText.UStyle = "Skirted Leotard" Then
            ' LStyle above zero means separate pants are joined to a skirt. This gives four steps
            ' in a fixed order and no center seam, gusset or placket step from either block.
            If udtStyle.LStyle > 0 Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Panties"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Skirt"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirted Leotard Seams"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirted Leotard Waistline"
            Else
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Bodice Waistline"
                ' In the full-length path, closure seams are skipped for Ballerina and One
                ' Shoulder. A Skirted Leotard whose ULength is not 3 or 1 gets them from the block
                ' after this If instead.
                If udtStyleText.BodiceStyle <> "Ballerina" And udtStyleText.BodiceStyle <> "One Shoulder" And (udtStyle.ULength = 3 Or udtStyle.ULength = 1) Then
                    If (udtStyle.UClosure = 2) Or (udtStyle.BClosure = 1) Then
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Center Seams"
                    End If
                    If udtStyle.BClosure = 2 Then 'Facing
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Neck Gusset"
                    ElseIf udtStyle.BClosure = 5 Then 'Collar
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Placket"
                    End If
                End If
            End If
        End If
        ' The shirt-sleeve flag is read again here, and the sleeve branch below uses this second
        ' value.
        gbShirtSleeve = GetGSShirtSleeve()

        ' This ULength test is the complement of the full-length test, so center seam, gusset and
        ' placket come from at most one of the two blocks. Here gusset and placket are added even
        ' for Ballerina and One Shoulder.
        If udtStyle.ULength <> 3 And udtStyle.ULength <> 1 Then
            'Center Seam, Neck Gusset, Center Placket
            If udtStyleText.BodiceStyle <> "Ballerina" And udtStyleText.BodiceStyle <> "One Shoulder" Then
                If (udtStyle.UClosure = 2) Or (udtStyle.BClosure = 1) Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Center Seams"
                End If
            End If
            If udtStyle.BClosure = 2 Then 'Facing
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Neck Gusset"
            ElseIf udtStyle.BClosure = 5 Then 'Collar
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Placket"
            End If
        End If
        'Bodice Zipper
        If (udtStyle.UClosure = 2) Or (udtStyle.BClosure = 1) Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
        End If

        GetGSShoulderSeams()

        'Sleeve Seam and Shoulder and Side Seams
        If gbShirtSleeve Then
            If udtStyleText.UStyle <> "Skirted Leotard" Then
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sleeve Seam"
            End If
        Else
            'Masculine Leotards closed with drawstrings do not have a shoulder seam - see template
            If giGarmentType = gtActivewear Then
                If udtStyle.LStyle = 0 Then 'Masculine Leotard - there are no separate pants
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Shoulder and Side Seams"
                End If
            Else 'Regular Leotards have a shoulder seam
                If udtStyleText.UStyle <> "Skirted Leotard" Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Leotard Shoulder and Side Seams"
                End If
            End If
        End If

        'Collar and Collar Lining and Facing
        If udtStyle.CollarStyle > 0 Then GetGSCollars()

        'Sleeves and Connector
        If udtStyle.SleeveStyle <> 21 Then GetGSSleeves()

        'LEOTARD PANTIES
        If udtStyle.CrotchPanel And udtStyle.LStyle = 0 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Crotch Panel"
        End If
        If udtStyle.LeotardLegStyle <> 5 Then 'not tights
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Legs"
        End If

        'Buttons and Loops
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.BClosure = 3 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If

        'straps - Bandeau
        Select Case udtStyleText.BodiceStyle
            ' These are the same strap steps as in swimwear, appended last.
            Case "Bandeau", "Spaghetti Strap"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Make Elastic Straps"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Adjustable Straps"
        End Select

    End Sub
#End Region

End Module
