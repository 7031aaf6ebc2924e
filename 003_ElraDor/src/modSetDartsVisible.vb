' Adjusts the dart-choice gallery and the dart selection in udtStyle so that only dart options
' that fit the current garment style stay offered, and sets the related option counts in udtCount.
' Four visibility routines (front, back, jumpsuit front, jumpsuit back) each take the first group
' of galleryStyle. Each one switches off style-specific item numbers, resets the stored dart value
' to 0 with the text "No Darts" where the old value is among the items switched off, and then
' checks the gallery item for the resulting value. The two count routines read option counts
' through GetOptionCount and then clear or override some counts and choices depending on the dart
' value. All routines share the module's GalleryGrp, iIndex and bVisible fields and report
' exceptions through GeneralError with their own method name.
Option Strict Off
Option Explicit On
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Module modSetDartsVisible
    ''' <summary>
    ''' Read-only and False, so every SetGalleryItemVisible call in this module passes False. No
    ''' item is switched back on here.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False
    ''' <summary>
    ''' Scratch value. Each visibility routine overwrites it with the result of GetGalleryItemIndex
    ''' before using it, so no value carries over between calls.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' The New instance is replaced at the start of each visibility routine, before anything reads
    ''' it. It only ever holds the group last fetched from galleryStyle.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Front-dart visibility for non-jumpsuit garments. It switches off options by style name, then
    ''' by yoke seam, and then checks the item matching udtStyle.FDarts, which may have been reset
    ''' to 0 along the way.
    ''' </summary>
    Friend Sub SetFrontDartsVisible()
        ' Sits outside the Try, so a failed cast or a missing group propagates to the caller and
        ' is not reported through GeneralError.
        GalleryGrp = DirectCast(galleryStyle.Gallery, BaseGallery).Groups(0)
        Try
            ' Matched on the display text, not a numeric code, so the spelling must match exactly.
            ' A style not listed here switches off nothing in this step and leaves FDarts
            ' unchanged.
            Select Case udtStyleText.UStyle
                ' Example: with "Wrap Dress" and FDarts = 7, items 6, 7, 8, 12 and 13 are switched
                ' off. FDarts is then set to 0, so item 7 is not the one checked at the end.
                Case "Wrap Dress"
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    ' Each case resets exactly the item numbers it just switched off. The numeric
                    ' value and the display text are reset together so the two stay in step.
                    ' Without this, the final lookup would check an option the user can no longer
                    ' see.
                    Select Case udtStyle.FDarts
                        Case 6, 7, 8, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Scarf Wrap"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Select Case udtStyle.FDarts
                        Case 7
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 9, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Side Placket"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                ' Sundress is the only style in this routine whose hidden set also depends on
                ' FYoke.
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    ' Example: with no front yoke, item 8 is switched off and items 1 and 2 stay.
                    ' With a front yoke, items 1 and 2 are switched off and item 8 stays. The
                    ' reset list below covers 8 but not 1 or 2.
                    If udtStyle.FYoke = False Then
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    End If
                    If udtStyle.FYoke = True Then
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End If
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                ' A Case with several labels applies one identical rule to each listed style name.
                ' The same pattern appears for "Strapped"/"Ballet" and "Criss Cross"/"Shoulder Cut
                ' Out".
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5, 6, 7, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Strapped", "Ballet"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                ' One Shoulder keeps items 1, 2, 4 and 5 available and switches off only 6, 7, 8,
                ' 9, 12 and 13.
                Case "One Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Criss Cross", "Shoulder Cut Out"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 2, 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                ' Bandeau uses the same item list as Dolman and Kimono.
                Case "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5, 6, 7, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
            End Select
            ' Runs after the style rules, so for YokeSeam 3 it adds to whatever the style already
            ' switched off; it never re-enables anything. Unlike the style cases, this block does
            ' not reset FDarts.
            If udtStyle.FYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                End Select
            End If
            ' The lookup comes after all resets, so it uses the final FDarts value.
            ' GetGalleryItemIndex maps that value to a position in the group, and the item at that
            ' position gets its Checked flag.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            ' The procedure name is taken by reflection, so GeneralError receives this method's
            ' name. Changes already made to udtStyle and udtStyleText before the exception are not
            ' rolled back.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back-dart counterpart of SetFrontDartsVisible. It works on BDarts and BYoke and uses a much
    ''' smaller set of item numbers (1 to 4).
    ''' </summary>
    Friend Sub SetBackDartsVisible()
        ' As in the front routine, this fetch is outside the Try.
        GalleryGrp = DirectCast(galleryStyle.Gallery, BaseGallery).Groups(0)
        Try
            Select Case udtStyleText.UStyle
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 2, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
                ' Five style names share one rule: items 2, 3 and 4 are switched off and any of
                ' those values in BDarts becomes 0.
                Case "Dolman", "Kimono", "Halter", "Bandeau", "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 2, 3, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
                ' Ballet and Strapped keep item 2 but lose item 1, unlike the other grouped
                ' styles.
                Case "Ballet", "Strapped"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 1, 3, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
            End Select
            ' For the back, a yoke with YokeSeam 3 also resets BDarts when it is 2, 3 or 4.
            ' Example: Tee Shirt with BDarts = 3 survives the style rule, but with BYoke and
            ' YokeSeam 3 it becomes 0.
            If udtStyle.BYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        Select Case udtStyle.BDarts
                            Case 2, 3, 4
                                udtStyle.BDarts = 0
                                udtStyleText.BDarts = "No Darts"
                        End Select
                End Select
            End If
            ' Same final step as the front routine. It runs after both the style and the yoke
            ' resets, so the checked item reflects the final BDarts.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Jumpsuit version of the front routine. It covers fewer style names (no Wrap Dress, Scarf
    ''' Wrap, Side Placket, One Shoulder or Shoulder Cut Out). Here Sundress switches off item 8
    ''' unconditionally and has no FYoke branch. A length rule is added before the yoke rule.
    ''' </summary>
    Friend Sub SetJumpsuitFrontDartsVisible()
        GalleryGrp = DirectCast(galleryStyle.Gallery, BaseGallery).Groups(0)
        Try
            Select Case udtStyleText.UStyle
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 9, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5, 6, 7, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Strapped", "Ballet"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 4, 5, 6, 7, 8, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                Case "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5, 6, 7, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
                ' Only "Criss Cross" is listed here, so "Shoulder Cut Out" falls through with
                ' nothing switched off in the jumpsuit front.
                Case "Criss Cross"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Select Case udtStyle.FDarts
                        Case 2, 4, 5, 6, 7, 8, 9, 12, 13
                            udtStyle.FDarts = 0
                            udtStyleText.FDarts = "No Darts"
                    End Select
            End Select
            ' Length rule applied after the style rules. It switches off item 13 for ULength 0,
            ' and items 13 and 2 for the short-top lengths 2 and 3. It does not reset FDarts, so a
            ' value of 13 or 2 is still looked up and checked at the end.
            Select Case udtStyle.ULength
                Case 0
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                Case 2, 3 'for short tops
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select
            ' Same YokeSeam 3 rule as the non-jumpsuit front, again without resetting FDarts.
            If udtStyle.FYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                End Select
            End If
            ' The value looked up is FDarts after the style resets only; the length and yoke
            ' blocks above leave it as it was.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Jumpsuit version of the back routine. Ballet is listed without Strapped, Sundress and
    ''' Strapped are absent, and a length rule runs after the yoke rule.
    ''' </summary>
    Friend Sub SetJumpsuitBackDartsVisible()
        GalleryGrp = DirectCast(galleryStyle.Gallery, BaseGallery).Groups(0)
        Try
            Select Case udtStyleText.UStyle
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 2, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
                Case "Halter", "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 2, 3, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
                Case "Ballet"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 1, 3, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
                ' Same effect as the Halter/Bandeau case, written as a separate branch.
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 2, 3, 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
            End Select
            ' Identical to the yoke rule in SetBackDartsVisible: items 2 to 4 are switched off and
            ' BDarts is reset if it holds one of them.
            If udtStyle.BYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        Select Case udtStyle.BDarts
                            Case 2, 3, 4
                                udtStyle.BDarts = 0
                                udtStyleText.BDarts = "No Darts"
                        End Select
                End Select
            End If
            ' Runs last, so it can reset BDarts even after the style and yoke rules left it alone.
            ' Example: Ballet with BDarts = 2 and ULength = 2 keeps 2; with BDarts = 4 the Ballet
            ' case already reset it, and with Tee Shirt and BDarts = 4 either rule gives 0.
            Select Case udtStyle.ULength
                Case 0, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.BDarts
                        Case 4
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                    End Select
            End Select
            ' Looks up the BDarts value left after all three rule blocks and checks that item.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes front-related counts in udtCount from GetOptionCount, then lets the chosen front
    ''' dart override some of them and some style choices. It is independent of the visibility
    ''' routines, but it reads the FDarts value they may have reset, so calling it after them sees
    ''' the adjusted choice.
    ''' </summary>
    Friend Sub SetFrontDartCounts()
        Dim strProcName As String
        Try
            ' The neck count is always fetched first, so the FDarts = 12 override further down can
            ' clear it.
            udtCount.FNeck = GetOptionCount("FNeck")
            ' For ULength 2 or 3 the torso-dart count is not fetched and keeps whatever value it
            ' held before this call.
            If udtStyle.ULength <> 3 And udtStyle.ULength <> 2 Then 'short tops have no bust
                udtCount.NumFTorsoDarts = GetOptionCount("NumFTorsoDarts")
            End If
            ' Despite the trailing comment, the hem-shape count is fetched only for garment types
            ' other than dress and jumpsuit. For dresses and jumpsuits it keeps its previous value
            ' unless FDarts = 13 clears it below.
            If giGarmentType <> gtDress And giGarmentType <> gtJumpsuit Then 'headbands and jumpsuits
                udtCount.HemShape = GetOptionCount("HemShape")
            End If
            udtCount.UClosure = GetOptionCount("UClosure")
            ' Overrides come after every count is fetched; placed earlier, they would be
            ' overwritten by the GetOptionCount results.
            Select Case udtStyle.FDarts
                ' Example: FDarts = 7 with UClosure = 4 sets UClosure to 0 and its text to "No
                ' Closure"; with UClosure = 2 nothing changes.
                Case 7
                    Select Case udtStyle.UClosure
                        Case 3, 4, 5, 12
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                    End Select
                ' Only with a front yoke: FDarts = 8 forces YokeStyle to 1 and its text to
                ' "Straight", whatever style was chosen before.
                Case 8
                    If udtStyle.FYoke = True Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                    End If
                ' Dart value 13 clears the hem-shape count, and dart value 12 clears the neck
                ' count. These are the same two numbers that the visibility routines switch off
                ' for many styles.
                Case 13
                    udtCount.HemShape = False
                Case 12
                    udtCount.FNeck = False
            End Select
        Catch ex As Exception
            strProcName = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of SetFrontDartCounts. It resets the shoulder dart position, fetches back
    ''' counts, and then clears the neck or hem-shape count depending on BDarts.
    ''' </summary>
    Friend Sub SetBackDartCounts()
        Dim strProcName As String
        Try
            ' Set to 0 on every call, before anything can fail, so an earlier position never
            ' survives a recount.
            udtSetting.ShoulderDartPos = 0
            ' The back torso-dart count is fetched only when the back is not belted and the length
            ' is not 2 or 3. Otherwise it keeps its previous value.
            If udtStyle.BeltedBack = False And udtStyle.ULength <> 3 And udtStyle.ULength <> 2 Then
                udtCount.NumBTorsoDarts = GetOptionCount("NumBTorsoDarts") 'no belt and no short top
            End If
            ' Fetched unconditionally so the BDarts = 3 override below has a value to clear.
            udtCount.BNeck = GetOptionCount("BNeck")
            udtCount.BClosure = GetOptionCount("BClosure")
            ' Same garment-type condition as in the front routine: dresses and jumpsuits do not
            ' refetch the hem-shape count here.
            If giGarmentType <> gtDress And giGarmentType <> gtJumpsuit Then 'headbands and jumpsuits
                udtCount.HemShape = GetOptionCount("HemShape")
            End If
            ' Applied after all fetches. BDarts 3 clears the back-neck count and BDarts 4 clears
            ' the hem-shape count; any other value leaves the fetched counts as they are.
            Select Case udtStyle.BDarts
                Case 3
                    udtCount.BNeck = False
                Case 4
                    udtCount.HemShape = False
            End Select
        Catch ex As Exception
            strProcName = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
End Module
