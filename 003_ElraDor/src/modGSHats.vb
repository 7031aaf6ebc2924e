''' <summary>
''' Builds the numbered sewing steps for each hat style by appending step text to a string that the
''' caller owns. Every Sew method takes that string ByRef and runs the same fixed sequence. It adds
''' one to the shared giStepCounter and builds a title from udtStyleText.UStyle. It then calls
''' InsertImageDivider, InsertStepTitle and SetListCounter, hands each step to AppendListItem, and
''' ends with CreateNumberedList. No method here calls another, so the caller must pick the one that
''' matches the current style. Steps that contain a measurement get that piece from
''' SetUnitTextPositions, joined into the step text.
''' </summary>
Module modGSHats
    ''' <summary>
    ''' Shared by all fifteen methods, but each one assigns it just before passing it to
    ''' InsertStepTitle. A title left over from an earlier call therefore never reaches a later
    ''' section, and nothing else in this module reads it.
    ''' </summary>
    Private sStepTitle As String
    ''' <summary>
    ''' A String, not a number, passed unchanged as the second argument of every SetListCounter
    ''' call. Being ReadOnly and set here, it cannot change at run time, and editing this one
    ''' literal changes the value for all fifteen styles at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Appends sixteen steps in call order: three for the band, seven for the brim, one to attach
    ''' the brim and five for the lining. sBodyText is ByRef so that the same caller string is
    ''' passed through to every helper in turn.
    ''' </summary>
    Friend Sub SewBrimmedHat1(ByRef sBodyText As String)
        ' The counter is raised before any helper runs, so a helper that reads it during this call
        ' sees the new value. Each method adds exactly one, so calling two styles in a row moves
        ' it from n to n+2.
        giStepCounter += 1
        ' The title text comes from the current style record, not from which method runs. If
        ' UStyle holds another style's name when this is called, these steps are titled with that
        ' name.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        ' InsertImageDivider takes no parameters and cannot receive sBodyText through one. This
        ' call is the first one in the sequence that is handed the body string.
        InsertStepTitle(sStepTitle, sBodyText)
        ' Every method passes True and sColSpan here, and always after the title and before the
        ' first AppendListItem. New styles should keep that position.
        SetListCounter(True, sColSpan, sBodyText)

        'Band
        AppendListItem("Interface the band.", sBodyText)
        AppendListItem("Stitch the band at center back matching the symbols.", sBodyText)
        ' The band is joined to the crown before the brim is made, so the later "attach the brim"
        ' step can refer to the band.
        AppendListItem("Stitch band to crown matching the rectangle symbols.", sBodyText)

        'Brim
        AppendListItem("Interface the brim.", sBodyText)
        AppendListItem("Stitch brim at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Stitch brim facing at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Pin brim to facing with RIGHT SIDES together matching the center back seams.", sBodyText)
        AppendListItem("Stitch the outside edges together.", sBodyText)
        AppendListItem("Trim and grade the seams and clip the curves.", sBodyText)
        ' Seventh and last brim step; the brim must be finished and turned before it is pinned to
        ' the band in the next step.
        AppendListItem("Turn the facing to the inside and press.", sBodyText)

        'Attach the brim
        AppendListItem("Pin the brim to the band with RIGHT SIDES matching the symbols and center front lines.", sBodyText)

        'Lining
        AppendListItem("Stitch the seams in the lining sections the same as for the hat leaving an opening in the center back seam of the hat band for turning the hat right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lining to the hat over the brim matching the symbols, center back seams, and center front lines.", sBodyText)
        AppendListItem("Stitch the lining to the hat.", sBodyText)
        AppendListItem("Trim the seams and turn right side out through the opening in the center back seam.", sBodyText)
        ' Sixteenth step. The lining text refers back to the center back opening left in the first
        ' lining step.
        AppendListItem("Slipstitch the center back seam closed and tack the lining to the crown seam.", sBodyText)

        ' Runs after every AppendListItem call. A step appended after this line would come after
        ' the list is finished rather than among its steps.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Same four-part layout as SewBrimmedHat1, but it has a crown side instead of a band and no
    ''' center back brim seams. That gives fourteen steps: 3 crown side, 5 brim, 1 attach, 5 lining.
    ''' </summary>
    Friend Sub SewBrimmedHat3(ByRef sBodyText As String)
        ' As in every method, this adds one per call whether or not the style produces any list
        ' items.
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Same arguments and placement as in the other methods; only the appended steps differ
        ' between styles.
        SetListCounter(True, sColSpan, sBodyText)

        'Crown Side
        AppendListItem("Interface the crown side.", sBodyText)
        AppendListItem("Stitch the crown side at center back to form a circle.", sBodyText)
        AppendListItem("Stitch the crown side to crown.", sBodyText)

        'Brim
        AppendListItem("Interface the brim.", sBodyText)
        ' The brim here has no center back seam steps, so it goes straight from interfacing to
        ' pinning the facing.
        AppendListItem("Pin brim to facing with RIGHT SIDES together.", sBodyText)
        AppendListItem("Stitch the outside edges together.", sBodyText)
        AppendListItem("Trim and grade the seams and clip the curves.", sBodyText)
        AppendListItem("Turn the facing to the inside and press.", sBodyText)

        'Attach the brim
        AppendListItem("Pin the brim to the crown side with RIGHT SIDES together.", sBodyText)

        'Lining
        AppendListItem("Stitch the seams in the lining sections the same as for the hat leaving an opening in the hat band for turning the hat right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lining to the hat over the brim.", sBodyText)
        AppendListItem("Stitch the lining to the hat.", sBodyText)
        AppendListItem("Trim the seams and turn right side out through the opening in the center back seam.", sBodyText)
        ' Fourteenth and last step before the list is closed.
        AppendListItem("Slipstitch the opening closed and tack the lining to the crown seam.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Appends the same sixteen steps, word for word and in the same order, as SewBrimmedHat1. A
    ''' wording change made in one method does not carry over to the other.
    ''' </summary>
    Friend Sub SewSunHat(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title reads "Sew " plus UStyle, so the same steps appear under whatever style name
        ' the record holds.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        'Band
        AppendListItem("Interface the band.", sBodyText)
        AppendListItem("Stitch the band at center back matching the symbols.", sBodyText)
        AppendListItem("Stitch band to crown matching the rectangle symbols.", sBodyText)

        'Brim
        AppendListItem("Interface the brim.", sBodyText)
        AppendListItem("Stitch brim at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Stitch brim facing at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Pin brim to facing with RIGHT SIDES together matching the center back seams.", sBodyText)
        AppendListItem("Stitch the outside edges together.", sBodyText)
        AppendListItem("Trim and grade the seams and clip the curves.", sBodyText)
        AppendListItem("Turn the facing to the inside and press.", sBodyText)

        'Attach the brim
        AppendListItem("Pin the brim to the band with RIGHT SIDES matching the symbols and center front lines.", sBodyText)

        'Lining
        AppendListItem("Stitch the seams in the lining sections the same as for the hat leaving an opening in the center back seam of the hat band for turning the hat right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lining to the hat over the brim matching the symbols, center back seams, and center front lines.", sBodyText)
        AppendListItem("Stitch the lining to the hat.", sBodyText)
        AppendListItem("Trim the seams and turn right side out through the opening in the center back seam.", sBodyText)
        ' The last step is identical to SewBrimmedHat1's last step; SewFedora's version spells
        ' "Slip stitch" as two words.
        AppendListItem("Slipstitch the center back seam closed and tack the lining to the crown seam.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Seven steps with no section comments: gather the hood, attach the band, finish the edges,
    ''' then fold the brim. The order matters because the band is fitted to the gathers made in the
    ''' first two steps.
    ''' </summary>
    Friend Sub SewRainHat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the first of the seven items, as in every other method.
        SetListCounter(True, sColSpan, sBodyText)


        AppendListItem("Stitch basting stitches along the marked curve.", sBodyText)
        AppendListItem("Pull up the basting stitches to gather the hood.", sBodyText)
        AppendListItem("Clean finish the raw edges of the band.", sBodyText)
        ' Fitting the band needs the gathers pulled up by the step before it, so these two steps
        ' must stay in this order.
        AppendListItem("With the WRONG side of the band against the WRONG side of the hood, pin the band to the hood adjusting the gathers to fit.", sBodyText)
        AppendListItem("Stitch around the band catching the gathers in the stitching.", sBodyText)
        AppendListItem("Finish the remaining raw edges as desired.", sBodyText)
        ' The fold step refers to the ends of the band, so it must come after the band is
        ' attached.
        AppendListItem("Fold the brim back along the marked center front line and press matching the ends of the marked curve with the ends of the band.", sBodyText)

        ' Closes the section after the seventh step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Twelve steps. The tie ends are made first, before the hat body and bands, because a later
    ''' step bastes them to the band.
    ''' </summary>
    Friend Sub SewWinterHat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle


        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The blank lines around here change nothing; the call order matches every other method.
        SetListCounter(True, sColSpan, sBodyText)



        ' The tie ends are made first so they already exist when the basting step below refers to
        ' them.
        AppendListItem("With RIGHT sides together, fold the tie ends in half lengthwise and stitch down the long side and one short end.", sBodyText)
        AppendListItem("Trim the seam allowances and turn right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch across the top of the hat, down the DiagonalClosure seam and the center back seam.", sBodyText)
        ' The hem width comes from SetUnitTextPositions, which receives "5" and "13". Its result
        ' is joined between the two literal pieces, so the returned text appears mid-sentence.
        AppendListItem("Turn the ' " & SetUnitTextPositions("5", "13") & " hem to the inside and topstitch in place.", sBodyText)
        ' Must come before the band facing is stitched, which the later step warns not to catch
        ' the tie ends in.
        AppendListItem("Baste one end of the tie end to the RIGHT side of the hat band at the marking circles matching raw edges.", sBodyText)
        AppendListItem("With RIGHT sides together, fold one hat band in half matching the two short ends and stitch along the short ends.  Repeat for the other hat band.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        ' Only one of the two bands joins the upper hat here; the other becomes the facing two
        ' steps later.
        AppendListItem("With RIGHT sides together, stitch one hat band to the upper hat along the long edge match the seams and center fronts.", sBodyText)
        AppendListItem("Trim the seam allowances and press down toward the hat band.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the hat band facing to the hat band match the raw edges and stitch along the remaining raw edges being careful not to catch the tie ends.", sBodyText)
        AppendListItem("Trim the seam allowances, clip the curves, cut the corners diagonally and turn right side out and press.", sBodyText)

        ' Twelfth step, added after a blank line but still before CreateNumberedList, so it is
        ' part of the same list.
        AppendListItem("Turn the top edge of the hat band facing to the inside along the seam allowance and slip stitch to the hat band.", sBodyText)

        ' Closes the list that began with the tie-end step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Fourteen steps in four groups of 4, 2, 4 and 4. The bonnet is made, the ribbons are basted
    ''' on, the bonnet is joined to its facing and turned, then the elastic casing is formed.
    ''' </summary>
    Friend Sub SewBonnet(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle


        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the first of the fourteen items, as in the other methods.
        SetListCounter(True, sColSpan, sBodyText)

        'Sew the bonnet
        AppendListItem("Stitch two rows of basting stitches between the circle markings on the bonnet pattern.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bonnet back to the bonnet pulling up the gathering stitches to fit and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press the seam toward the back.", sBodyText)
        ' Repeats the four-step gathering sequence for the facing without listing it again, so the
        ' text depends on the steps just above it.
        AppendListItem("Repeat for the bonnet facing.", sBodyText)

        'Attach ribbons
        AppendListItem("Cut two pieces of ribbon to the desired length.", sBodyText)
        ' The ribbons are basted on before the facing is stitched, which is why the next group
        ' warns against catching them.
        AppendListItem("Center one end of the ribbon over the filled circle marking matching the raw edges and baste.", sBodyText)

        'complete construction
        AppendListItem("With RIGHT sides together, pin the bonnet facing to the bonnet matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the bonnet leaving an opening on the bottom for turning being careful not to catch the ends of the ribbons in the stitching.", sBodyText)
        AppendListItem("Trim and clip the seams allowances.", sBodyText)
        AppendListItem("Turn the bonnet right side out.", sBodyText)

        'complete construction
        AppendListItem("To form a casing, stitch " & SetUnitTextPositions("1/2", "1.25") & " from the lower edge of the bonnet back between the seams.", sBodyText)
        ' Two SetUnitTextPositions calls are joined into one step. The first receives "4" and "10"
        ' for the elastic length and the second receives "1/2" and "1.25", matching the casing
        ' step above.
        AppendListItem("Cut a piece of elastic about " & SetUnitTextPositions("4", "10") & " long and insert into the casing having the ends extend " & SetUnitTextPositions("1/2", "1.25") & " beyond the back seams.", sBodyText)
        AppendListItem("Stitch across the seams catching the ends of the elastic.", sBodyText)
        ' The opening closed here is the one left for turning in the stitching step above.
        AppendListItem("Slip stitch the opening closed.", sBodyText)

        ' Closes the section after the fourteenth step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Twelve steps: five to make the ruffle, three for the neck tie and four to gather and attach
    ''' the ruffle. Both pieces must exist before the attach steps.
    ''' </summary>
    Friend Sub SewRuffleTie(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Same arguments and position as every other SetListCounter call in this module.
        SetListCounter(True, sColSpan, sBodyText)

        'Sew the ruffle
        AppendListItem("With RIGHT sides together, fold the ruffle in half lengthwise.", sBodyText)
        AppendListItem("Stitch both short ends and the long edge leaving a small opening for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the corners, and turn right side out.", sBodyText)
        ' Centering the seam underneath gives the two folded edges that the basting step below
        ' runs beside.
        AppendListItem("Press the ruffle flat with the seam line centered in the middle of the ruffle underneath. This will create a folded edge on both the top and bottom of the ruffle.", sBodyText)
        ' The basting offset comes from SetUnitTextPositions("1/4", "0.6") and applies on both
        ' sides of the seam, giving the two rows that a later step stitches between.
        AppendListItem("Stitch a row of basting stitches " & SetUnitTextPositions("1/4", "0.6") & " on each side of the centered seam line down the length of the ruffle.", sBodyText)

        AppendListItem("With RIGHT sides together, fold the neck tie in half lengthwise.", sBodyText)
        AppendListItem("Stitch both short ends and the long edge leaving a small opening for turning.", sBodyText)
        ' The tie is finished and closed before the ruffle is attached, unlike the ruffle, whose
        ' basting stays in until the last step.
        AppendListItem("Trim the seams, clip the corners, turn right side out and press. Slip stitch the opening closed.", sBodyText)

        'attach the ruffle
        AppendListItem("With the RIGHT side of the neck tie to the WRONG side of the ruffle, position the neck tie in the center of the ruffle along the seam line matching centers, circle, and rectangle markings.", sBodyText)
        ' Gathering needs the basting rows from the ruffle steps, so this step must stay after
        ' them.
        AppendListItem("Pull the basting stitches to gather the ruffle to fit the neck tie between the markings.", sBodyText)
        AppendListItem("Top stitch the ruffle to the neck tie between the two rows of basting.", sBodyText)
        ' The basting is removed only after the topstitch has been sewn between the two rows.
        AppendListItem("Remove the basting stitches when finished.", sBodyText)

        ' Closes the section after the twelfth step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Five steps whose text matches SewTiara except for the piece name, so an edit to one usually
    ''' belongs in the other as well.
    ''' </summary>
    Friend Sub SewCrowns(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the five items below.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT SIDES together, pin the two crown sections together and stitch around the entire crown leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip seam allowances.", sBodyText)
        AppendListItem("Turn the crown right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        ' Fifth and last step; it names no embellishing method, so the steps end with the finished
        ' crown.
        AppendListItem("Embellish as desired.", sBodyText)


        ' The two blank lines before this call change nothing; it still comes last.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Five steps, identical to SewCrowns except that "crown" reads "tiara".
    ''' </summary>
    Friend Sub SewTiara(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Same arguments as in every method, called before the items.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT SIDES together, pin the two tiara sections together and stitch around the entire tiara leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip seam allowances.", sBodyText)
        AppendListItem("Turn the tiara right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        ' Ends on the same open-ended step as SewCrowns.
        AppendListItem("Embellish as desired.", sBodyText)

        ' Closes the section after the fifth step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Thirteen steps. The band and the lining are each built as a tube and joined to their crown
    ''' pieces, then the two halves are joined at the bottom edge and turned.
    ''' </summary>
    Friend Sub SewPillboxHat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the thirteen items, as in the other methods.
        SetListCounter(True, sColSpan, sBodyText)

        ' Interfacing is the single step before the band group, and it applies only to the lining
        ' pieces.
        AppendListItem("Apply interfacing to lining and crown lining.", sBodyText)

        'Make the band.
        AppendListItem("With RIGHT sides together, fold the band in half crosswise matching the short ends and notches.", sBodyText)
        AppendListItem("Stitch the short end of the band together and press the seam open.", sBodyText)
        ' The band is joined to the crown before the lining half is built, so the attach group
        ' starts with two finished halves.
        AppendListItem("With RIGHT sides together, pin the top of the band to the crown matching the raw edges and stitch together around the crown and trim the seams.", sBodyText)

        'Make the band lining
        AppendListItem("With RIGHT sides together, fold the lining in half crosswise matching the short ends and notches.", sBodyText)
        AppendListItem("Stitch the lining short ends together.", sBodyText)
        AppendListItem("Press the seam open.", sBodyText)
        ' Mirrors the band-to-crown step for the lining half.
        AppendListItem("With RIGHT together, pin the lining to the crown lining matching raw edges and stitch around the crown.", sBodyText)
        AppendListItem("Trim and press the seams.", sBodyText)

        'Attach the lining
        AppendListItem("With RIGHT sides together, pin the bottom edge of the lining to the bottom edge of the band matching the raw edges and stitch around the bottom edge leaving a small opening for turning.", sBodyText)
        AppendListItem("Trim the seam and turn the hat right side out.", sBodyText)
        AppendListItem("Press the lining up inside the hat.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)

        ' Closes the section after the thirteenth step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Fourteen steps that follow SewBrimmedHat1, except that its first two band steps and first
    ''' two brim steps are each merged into one. Counts are 2 band, 6 brim, 1 attach and 5 lining.
    ''' </summary>
    Friend Sub SewFedora(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Same arguments as every other SetListCounter call in this module.
        SetListCounter(True, sColSpan, sBodyText)

        'Band
        AppendListItem("Interface the band and stitch the band at center back matching the symbols.", sBodyText)
        AppendListItem("Stitch band to crown matching the rectangle symbols.", sBodyText)

        'Brim
        AppendListItem("Interface the brim and stitch brim at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Stitch brim facing at center back matching the symbols to form a circle.", sBodyText)
        AppendListItem("Pin brim to facing with RIGHT SIDES together matching the center back seams.", sBodyText)
        AppendListItem("Stitch the outside edges together.", sBodyText)
        AppendListItem("Trim and grade the seams and clip the curves.", sBodyText)
        AppendListItem("Turn the facing to the inside and press.", sBodyText)

        'Attach the brim
        AppendListItem("Pin the brim to the band with RIGHT SIDES matching the symbols and center front lines.", sBodyText)

        'Lining
        AppendListItem("Stitch the seams in the lining sections the same as for the hat leaving an opening in the center back seam of the hat band for turning the hat right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lining to the hat over the brim matching the symbols, center back seams, and center front lines.", sBodyText)
        AppendListItem("Stitch the lining to the hat.", sBodyText)
        AppendListItem("Trim the seams and turn right side out through the opening in the center back seam.", sBodyText)
        ' Same last step as SewBrimmedHat1, except for the spelling "Slip stitch".
        AppendListItem("Slip stitch the center back seam closed and tack the lining to the crown seam.", sBodyText)

        ' Closes the section after the fourteenth step.
        CreateNumberedList(sBodyText)

    End Sub
    ''' <summary>
    ''' Eleven steps. The crown is assembled, the brim and brim lining are seamed, the crown lining
    ''' is basted in, the brim is stitched on and turned, and an optional button is added.
    ''' </summary>
    Friend Sub SewSailorCap(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle


        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the eleven items; the blank lines above it do not affect the order.
        SetListCounter(True, sColSpan, sBodyText)

        'Sew the crown
        AppendListItem("Apply interfacing to crown pieces and brim.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the crown sections together matching the filled circle markings and stitch to form the crown.", sBodyText)
        ' The crown must be finished before the crown lining is inserted into it in a later step.
        AppendListItem("Trim seams and press open.", sBodyText)

        'sew the brim/lining to the crown
        AppendListItem("With RIGHT sides together, stitch the short ends of the brim matching the notches.", sBodyText)
        AppendListItem("Press the seam open.", sBodyText)


        ' Repeats the two brim seam steps above for the lining, so it must stay right after them.
        AppendListItem("Repeat for the brim lining.", sBodyText)

        ' The crown lining is basted in so that the brim stitching in the next step goes through
        ' both layers.
        AppendListItem("With WRONG sides together, insert the crown lining into the crown matching the lower raw edges and seams and baste around the lower raw edge.", sBodyText)
        AppendListItem("Pin the RIGHT side of the brim to the WRONG side of the crown and stitch through all thickness.", sBodyText)
        AppendListItem("Trim and clean finish the seam.", sBodyText)
        ' The brim is turned to cover the seam that was trimmed and finished in the step before.
        AppendListItem("Turn the brim to right side of the hat covering the seam.", sBodyText)

        ' Optional last step, added after the construction steps are complete.
        AppendListItem("Sew a covered button to the point of the crown, if desired.", sBodyText)

        ' Closes the section after the eleventh step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Seventeen steps. The crown and its lining are made and gathered onto lower crowns, the
    ''' lining is basted inside, and a faced band is seamed on and turned to cover the seam.
    ''' </summary>
    Friend Sub SewShapedBeret(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle


        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the seventeen items, as in every other method.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to WRONG side of crown, lower crown, and band.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the two crown sections together along the center seam matching the filled rectangle markings and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, the two crown lining sections together along the center seam matching the rectangle markings.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)

        ' Basting both crowns here sets up the gathering step below and the lining repeat after
        ' it.
        AppendListItem("Run a row of basting stitches around the perimeter of the crown and crown lining.", sBodyText)
        AppendListItem("With RIGHT together, stitch the two short ends of the lower crown matching the rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the larger outside edge of the lower crown to the crown matching the small circle marking at center front and the small rectangle markings at center back.", sBodyText)
        ' Gathering needs the basting row and the seamed lower crown from the steps above.
        AppendListItem("Pull the basting stitches to gather the crown evenly to fit the lower crown.   Pin and stitch.", sBodyText)

        'Lining to lining band to band
        AppendListItem("Repeat to join the crown lining to the lower crown lining.", sBodyText)
        AppendListItem("With WRONG sides together, insert the crown lining into the crown matching the lower raw edges and seams and baste around the lower raw edge.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two short ends of the band matching the notches.", sBodyText)
        AppendListItem("Repeat for the band facing.", sBodyText)
        ' The band and facing are joined along the outer edge only, leaving the inner edge free to
        ' stitch to the lower crown.
        AppendListItem("With RIGHT sides together, stitch the band facing to the band along the larger outside edge.", sBodyText)
        AppendListItem("Trim the seam and turn the band right side out.", sBodyText)
        ' Stitches through the band, lower crown and basted lining together, so the lining must
        ' already be inserted.
        AppendListItem("Pin the RIGHT side of the band to the WRONG side of the lower crown matching the marking symbols and stitch through all thickness.", sBodyText)
        AppendListItem("Trim and clean finish the seam.", sBodyText)
        ' Seventeenth and last step; the band covers the seam finished in the step before.
        AppendListItem("Turn the band to right side of the hat covering the seam.", sBodyText)

        ' Closes the section after the seventeenth step.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Fourteen steps: slit and hem the hat, gather it onto the band, finish the band, then add
    ''' hook and loop tape to the band ends. This is the only method here whose steps need no
    ''' section comments to follow.
    ''' </summary>
    Friend Sub SewChefsHat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle


        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called before the fourteen items; the blank lines above do not change the order.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Cut slit in Chef’s Hat where indicated.", sBodyText)
        AppendListItem("Turn under and stitch a narrow hem to finish cut edge.", sBodyText)
        AppendListItem("Using large stitches, baste all around Chef’s Hat.", sBodyText)
        AppendListItem("Pull up stitches to gather.", sBodyText)
        AppendListItem("Apply interfacing to Hat Band.", sBodyText)
        ' Unlike the other measured steps in this module, this length is literal text and does not
        ' go through SetUnitTextPositions.
        AppendListItem("Pin one long edge of Hat Band to Chef’s Hat, distributing gathers evenly and leaving 1 inch of Hat Band free at one end and stitch.", sBodyText)
        ' Basting comes out only after the band has been stitched on over the gathers.
        AppendListItem("Remove basting.", sBodyText)
        AppendListItem("Fold Hat Band in half, right sides together.", sBodyText)
        AppendListItem("Stitch both short ends of Hat Band.", sBodyText)
        AppendListItem("Turn right sides out.", sBodyText)
        AppendListItem("Fold Hat Band in half, wrong sides together.", sBodyText)
        AppendListItem("From right side, stitch in the ditch around Chef’s Hat, catching back of Hat Band in stitching.", sBodyText)
        ' The loop tape goes on the free end that the band step above left loose.
        AppendListItem("Stitch Loop section of Hook and Loop tape to wrong side of free end of Hat Band.", sBodyText)
        AppendListItem("Stitch Hook section to right side of other end of Hat Band.", sBodyText)
        ' Follows the last item with no blank line but is still the final call, closing the list
        ' after fourteen steps.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Twelve steps. The band and crown are joined, the lining is basted in, and the lower band is
    ''' stitched on and turned inside as a finished edge. The lining is tacked to the crown last.
    ''' </summary>
    Friend Sub SewBeret(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Start a new row
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Same arguments and placement as in every other method.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Interface the crown, band and lower band.", sBodyText)
        AppendListItem("Stitch the center back seam in the band.", sBodyText)
        AppendListItem("Pin band to crown with RIGHT SIDES together matching the filled rectangle symbols.", sBodyText)
        ' Refers to the beret steps above, so the lining seams copy the band seam and the
        ' band-to-crown seam.
        AppendListItem("Stitch seams in lining section same as for beret.", sBodyText)
        AppendListItem("Pin the lining to the hat with WRONG SIDES together matching the symbols and center back seams and baste.", sBodyText)
        AppendListItem("Stitch the center back seam in the lower band.", sBodyText)
        ' The pressed-under width comes from SetUnitTextPositions("3/8", "1"). That folded edge is
        ' what the later step lines up with the seam line.
        AppendListItem("Press under " & SetUnitTextPositions("3/8", "1") & " on one long side of the lower band.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the lower band to the hat matching the center back seams and center front lines.", sBodyText)
        AppendListItem("Trim the seam allowance and press them toward the lower band.", sBodyText)
        ' Relies on the folded edge pressed in the step before last, so the order of these steps
        ' must not change.
        AppendListItem("Press the lower band to the inside of the hat matching the folded edge with the seam line.", sBodyText)
        AppendListItem("Slipstitch or top stitch the lower band in place.", sBodyText)
        AppendListItem("Tack the lining to the crown.", sBodyText)

        ' Closes the section after the twelfth step, the final call of this method.
        CreateNumberedList(sBodyText)
    End Sub

End Module
