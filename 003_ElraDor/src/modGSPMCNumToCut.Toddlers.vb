' Builds the "number to cut" list for toddler patterns by appending bullet items to the shared
' body text, chosen by the garment's upper style, lower style and closure code. Upper style picks
' the bodice or leg pieces, and lower style plus closure pick the skirt pieces. Sleeve and collar
' helpers are called next, depending on the style. The list is closed before the pocket and
' hemline helpers run.
Partial Module modGSPMCNumToCut

#Region "Stylized Minor Functions"

   ''' <summary>
   ''' Appends to the caller's string by reference, and every helper below receives that same
   ''' string, so the order of calls sets the order of lines in the output.
   ''' </summary>
   Friend Sub GetPMCToddlersNumToCut(ByRef sBodyText As String)

      ' Sets up the bullet list before any item is appended, and everything up to CreateBulletList
      ' belongs to that one list.
      SetBulletListCounter(sColSpan, sBodyText)

      ' Add Bodice     
      Select Case udtStyleText.UStyle
         ' These one-piece and wrap styles need separate left and right front and back pieces, so
         ' each is cut twice.
         Case "Jumpsuit", "Playsuit", "Overalls", "Sleeper", "Shrug"
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
         Case "Classic Pants", "Briefs", "Culottes"
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
         Case "Skort"
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Skort Panel: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)
         ' Tights and sweat pants use one combined front/back piece, cut twice.
         Case "Tights", "Sweat Pants"
            AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)
         Case "Jeans"
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Front Fly: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back Yoke: Cut 2", sBodyText)
         Case "Bloomers"
            AppendBulletItemArrow("blue", "Front: Cut 2 on fold", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2 on fold", sBodyText)
            AppendBulletItemArrow("blue", "Crotch Panel: Cut 1", sBodyText)
         Case "Panel Pants"
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
         ' A plain skirt has no bodice; its pieces come from the skirt section below.
         Case "Skirt"
            ' Do nothing
         Case Else
            ' Any style not listed above is treated as a bodice with a closure code: 0 or 6 gives
            ' a front cut on the fold, and any other code splits the front into two.
            Select Case udtStyle.UClosure
               Case 0, 6
                  AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
               Case Else
                  AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
            End Select

            ' Only closure 1 splits the back. For example, code 1 gives "Front - Cut 2" and "Back
            ' - Cut 2", while code 6 puts both the front and the back on the fold.
            Select Case udtStyle.UClosure
               Case 1
                  AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
               Case Else
                  AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
            End Select
      End Select


      ' Add Skirt
      Select Case udtStyleText.UStyle
         ' Only these dress styles and Skirt get skirt pieces, and the lower style chooses their
         ' shape.
         Case "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Skirt"
            Select Case udtStyleText.LStyle
               Case "Circle", "Handkerchief"
                  AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)
               Case "Gored"
                  ' For the skirt front, code 0 gives a fold piece and codes 2 and 3 give two
                  ' pieces. Any other code, such as 1 or 100, adds no front line here.
                  Select Case udtStyle.UClosure
                     Case 0
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 1 on fold", sBodyText)
                     Case 2, 3
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 2", sBodyText)
                  End Select
                  AppendBulletItemArrow("blue", "Skirt Side Front - Cut 2", sBodyText)
                  ' For the skirt back, codes 1 and 100 give two pieces, and every other code,
                  ' including 0, gives a fold piece.
                  Select Case udtStyle.UClosure
                     Case 1, 100
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 2", sBodyText)
                     Case Else
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 1 on fold", sBodyText)
                  End Select
                  AppendBulletItemArrow("blue", "Skirt Side Back - Cut 2", sBodyText)
               Case "Yoked"
                  Select Case udtStyle.UClosure
                     Case 0
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Yoke Front - Cut 1 on fold", sBodyText)
                     Case 2, 3
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Yoke Front - Cut 2", sBodyText)
                  End Select
                  Select Case udtStyle.UClosure
                     Case 1, 100
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Yoke Back - Cut 2", sBodyText)
                     Case Else
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Yoke Back - Cut 1 on fold", sBodyText)
                  End Select
               ' Flounced skirts ignore the closure code and always add the same three pieces.
               Case "Flounced"
                  AppendBulletItemArrow("blue", "Skirt Front - Cut 1 on fold", sBodyText)
                  AppendBulletItemArrow("blue", "Skirt Back - Cut 1 on fold", sBodyText)
                  AppendBulletItemArrow("blue", "Skirt Flounce - Cut 2", sBodyText)
               ' Other lower styles use the same closure rules as Gored but without side panels.
               Case Else
                  Select Case udtStyle.UClosure
                     Case 0
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 1 on fold", sBodyText)
                     Case 2, 3
                        AppendBulletItemArrow("blue", "Skirt Front - Cut 2", sBodyText)
                  End Select
                  Select Case udtStyle.UClosure
                     Case 1, 100
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 2", sBodyText)
                     Case Else
                        AppendBulletItemArrow("blue", "Skirt Back - Cut 1 on fold", sBodyText)
                  End Select
            End Select
         ' Playsuit and Overalls already got bodice lines above, so this branch adds their straps
         ' as well.
         Case "Sundress", "Playsuit", "Overalls"
            AppendBulletItemArrow("blue", "Straps: Cut 2", sBodyText)
      End Select

      ' Adds extra pieces for a few upper styles, on top of the lines already appended.
      Select Case udtStyleText.UStyle
         Case "Dress Shirt"
            AppendBulletItemArrow("blue", "Back Yoke: Cut 1 on fold", sBodyText)
         Case "Princess"
            AppendBulletItemArrow("blue", "Side Front - Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Side Back - Cut 2", sBodyText)
      End Select

      Select Case udtStyleText.UStyle
         ' Bottoms, one-piece styles, Shrug and Skirt get no sleeve or collar lines.
         Case "Classic Pants", "Bloomers", "Panel Pants", "Shrug", "Playsuit", "Overalls", "Jeans", "Briefs", "Tights", "Culottes", "Sweat Pants", "Skort", "Skirt"
            ' Do nothing
         Case "Bolero"
            ' Bolero gets sleeves only, while Vest, Cape and Capelet get collars only.
            GetSleevesNumToCut(sBodyText)
         Case "Vest", "Cape", "Capelet"
            GetCollarsNumToCut(sBodyText)
         Case Else
            GetSleevesNumToCut(sBodyText)
            GetCollarsNumToCut(sBodyText)
      End Select

      ' Closes the list so that the pocket and hemline helpers run after every cut line above.
      CreateBulletList(sBodyText)

      ' Add pockets
      GetPocketsNumToCut(sBodyText)

      ' Hemlines are added last, after pockets.
      GetHemlinesNumToCut(sBodyText)

   End Sub

#End Region

End Module
