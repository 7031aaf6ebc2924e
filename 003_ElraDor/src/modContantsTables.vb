' Converts the text choices for one garment style, held in udtStyleText, into numeric codes in the
' matching fields of udtStyle: darts, necklines, sleeve, cuff, collar and skirt. The Subs take no
' arguments, so callers fill udtStyleText, call the Subs they need, then read udtStyle. Each test
' is a separate If with no Else, so every line runs, unmatched text leaves the numeric field
' unchanged, and a name tested twice ends with its last code. GetSleeveTag and GetCollarTag also
' rewrite udtStyleText fields, and GetCollarTag reads udtStyle.FNeckline, so GetFrontNeckTag must
' run before it.
Option Strict Off
Option Explicit On
''' <summary>
''' Every member is Friend, so any code in the same assembly can call it. None keeps local state,
''' and each result goes straight into the shared udtStyle, so what later code sees depends on which
''' of these Subs ran and in what order.
''' </summary>
Module modContantsTables
#Region ""
    ''' <summary>
    ''' Sets udtStyle.FDarts from udtStyleText.FDarts. The codes are fixed numbers, not list
    ''' positions: "Panel Styleline" gives 10 and "Blouson" 11, yet both are tested after "Princess
    ''' Panel" at 13. Building the code from a list index or renumbering lines would therefore
    ''' change what downstream code receives. "No Darts" maps explicitly to 0.
    ''' </summary>
    Friend Sub GetFrontDartTag()
        ' An empty or unlisted string matches none of these tests, so udtStyle.FDarts keeps
        ' whatever value it held before the call. Reset the field first if a fresh result is
        ' needed.
        If (udtStyleText.FDarts = "No Darts") Then udtStyle.FDarts = 0
        If (udtStyleText.FDarts = "Side") Then udtStyle.FDarts = 1
        If (udtStyleText.FDarts = "French") Then udtStyle.FDarts = 2
        If (udtStyleText.FDarts = "Waist") Then udtStyle.FDarts = 3
        If (udtStyleText.FDarts = "Shoulder") Then udtStyle.FDarts = 4
        If (udtStyleText.FDarts = "Armscye") Then udtStyle.FDarts = 5
        If (udtStyleText.FDarts = "Neckline") Then udtStyle.FDarts = 6
        If (udtStyleText.FDarts = "Center Front") Then udtStyle.FDarts = 7
        If (udtStyleText.FDarts = "Shoulder Princess") Then udtStyle.FDarts = 8
        If (udtStyleText.FDarts = "Armscye Princess") Then udtStyle.FDarts = 9
        If (udtStyleText.FDarts = "Neckline Princess") Then udtStyle.FDarts = 12
        If (udtStyleText.FDarts = "Princess Panel") Then udtStyle.FDarts = 13
        If (udtStyleText.FDarts = "Panel Styleline") Then udtStyle.FDarts = 10
        If (udtStyleText.FDarts = "Blouson") Then udtStyle.FDarts = 11
    End Sub
    ''' <summary>
    ''' Same pattern for the back, setting udtStyle.BDarts from udtStyleText.BDarts. The back
    ''' numbering is its own, so one name gives different codes on the two sides. For example,
    ''' "Shoulder" is 4 in GetFrontDartTag but 5 here, and "Shoulder Princess" is 8 at the front but
    ''' 1 here.
    ''' </summary>
    Friend Sub GetBackDartTag()
        If (udtStyleText.BDarts = "No Darts") Then udtStyle.BDarts = 0
        If (udtStyleText.BDarts = "Shoulder") Then udtStyle.BDarts = 5
        If (udtStyleText.BDarts = "Neckline") Then udtStyle.BDarts = 6
        If (udtStyleText.BDarts = "Armscye") Then udtStyle.BDarts = 7
        ' "Armscye Unsewn" exists only for the back and takes 9, yet it is tested before "Center
        ' Back" at 8. Because every test is independent, the order of these lines has no effect on
        ' the result.
        If (udtStyleText.BDarts = "Armscye Unsewn") Then udtStyle.BDarts = 9
        If (udtStyleText.BDarts = "Center Back") Then udtStyle.BDarts = 8
        If (udtStyleText.BDarts = "Shoulder Princess") Then udtStyle.BDarts = 1
        If (udtStyleText.BDarts = "Armscye Princess") Then udtStyle.BDarts = 2
        If (udtStyleText.BDarts = "Neckline Princess") Then udtStyle.BDarts = 3
        If (udtStyleText.BDarts = "Princess Panel") Then udtStyle.BDarts = 4
    End Sub
    ''' <summary>
    ''' Sets udtStyle.FNeckline from udtStyleText.FNeckline. There is no "none" entry and no 0 code,
    ''' so the field changes only when one of the listed names matches. The code 12 given to "Shawl"
    ''' is the value GetCollarTag tests with Case 12, so the two must be changed together.
    ''' </summary>
    Friend Sub GetFrontNeckTag()
        If (udtStyleText.FNeckline = "Jewel") Then udtStyle.FNeckline = 1
        If (udtStyleText.FNeckline = "Scoop") Then udtStyle.FNeckline = 2
        If (udtStyleText.FNeckline = "Straight Vee") Then udtStyle.FNeckline = 3
        If (udtStyleText.FNeckline = "Boat") Then udtStyle.FNeckline = 4
        If (udtStyleText.FNeckline = "Sweetheart") Then udtStyle.FNeckline = 5
        If (udtStyleText.FNeckline = "Square") Then udtStyle.FNeckline = 6
        If (udtStyleText.FNeckline = "Funnel") Then udtStyle.FNeckline = 7
        If (udtStyleText.FNeckline = "Draped") Then udtStyle.FNeckline = 8
        If (udtStyleText.FNeckline = "Triangle") Then udtStyle.FNeckline = 9
        If (udtStyleText.FNeckline = "Keyhole") Then udtStyle.FNeckline = 10
        If (udtStyleText.FNeckline = "Lapel") Then udtStyle.FNeckline = 11
        If (udtStyleText.FNeckline = "Shawl") Then udtStyle.FNeckline = 12
        If (udtStyleText.FNeckline = "Surplice") Then udtStyle.FNeckline = 13
        If (udtStyleText.FNeckline = "Band") Then udtStyle.FNeckline = 14
        If (udtStyleText.FNeckline = "Built Up") Then udtStyle.FNeckline = 15
        If (udtStyleText.FNeckline = "Curved Vee") Then udtStyle.FNeckline = 16
        If (udtStyleText.FNeckline = "Vee Boat") Then udtStyle.FNeckline = 17
        If (udtStyleText.FNeckline = "Diamond") Then udtStyle.FNeckline = 18
        If (udtStyleText.FNeckline = "Horseshoe") Then udtStyle.FNeckline = 19
        If (udtStyleText.FNeckline = "Cowl") Then udtStyle.FNeckline = 20
        ' "Pleated Cowl" gets 33 while the following entries start again at 22. No front neckline
        ' text in this list is given 21 or 32.
        If (udtStyleText.FNeckline = "Pleated Cowl") Then udtStyle.FNeckline = 33
        If (udtStyleText.FNeckline = "Straight") Then udtStyle.FNeckline = 22
        If (udtStyleText.FNeckline = "Sabrina") Then udtStyle.FNeckline = 23
        If (udtStyleText.FNeckline = "Pleated") Then udtStyle.FNeckline = 24
        If (udtStyleText.FNeckline = "Shirred") Then udtStyle.FNeckline = 25
        If (udtStyleText.FNeckline = "Stepped") Then udtStyle.FNeckline = 26
        If (udtStyleText.FNeckline = "Taj") Then udtStyle.FNeckline = 27
        If (udtStyleText.FNeckline = "Jeweled Vee") Then udtStyle.FNeckline = 28
        If (udtStyleText.FNeckline = "Vee Front") Then udtStyle.FNeckline = 29
        If (udtStyleText.FNeckline = "Diagonal") Then udtStyle.FNeckline = 30
        If (udtStyleText.FNeckline = "Crew") Then udtStyle.FNeckline = 31
        If (udtStyleText.FNeckline = "Shelley") Then udtStyle.FNeckline = 34
        If (udtStyleText.FNeckline = "Sally") Then udtStyle.FNeckline = 35
        ' The order of the tests does not follow the codes. "Cardigan" is 39 though tested before
        ' "Victorian" at 36, and "Notched Vee" at 49 comes before "Notched Square" at 48. Only the
        ' pairing of each name with its number matters.
        If (udtStyleText.FNeckline = "Cardigan") Then udtStyle.FNeckline = 39
        If (udtStyleText.FNeckline = "Victorian") Then udtStyle.FNeckline = 36
        If (udtStyleText.FNeckline = "Asian") Then udtStyle.FNeckline = 37
        If (udtStyleText.FNeckline = "Gathered") Then udtStyle.FNeckline = 38
        If (udtStyleText.FNeckline = "Plunge") Then udtStyle.FNeckline = 40
        If (udtStyleText.FNeckline = "Bell") Then udtStyle.FNeckline = 41
        If (udtStyleText.FNeckline = "Curved Shelley") Then udtStyle.FNeckline = 42
        If (udtStyleText.FNeckline = "Diagonal Keyhole") Then udtStyle.FNeckline = 43
        If (udtStyleText.FNeckline = "Double Pointed") Then udtStyle.FNeckline = 44
        If (udtStyleText.FNeckline = "Inverted Triangle") Then udtStyle.FNeckline = 45
        If (udtStyleText.FNeckline = "Heart") Then udtStyle.FNeckline = 46
        If (udtStyleText.FNeckline = "Notched Scoop") Then udtStyle.FNeckline = 47
        If (udtStyleText.FNeckline = "Notched Vee") Then udtStyle.FNeckline = 49
        If (udtStyleText.FNeckline = "Notched Square") Then udtStyle.FNeckline = 48
        If (udtStyleText.FNeckline = "Oval") Then udtStyle.FNeckline = 50
        If (udtStyleText.FNeckline = "Open Square") Then udtStyle.FNeckline = 51
        If (udtStyleText.FNeckline = "Petal") Then udtStyle.FNeckline = 52
        If (udtStyleText.FNeckline = "Pointed") Then udtStyle.FNeckline = 53
        If (udtStyleText.FNeckline = "Pointed Up Vee") Then udtStyle.FNeckline = 54
        If (udtStyleText.FNeckline = "Pointed Sweetheart") Then udtStyle.FNeckline = 55
        If (udtStyleText.FNeckline = "Rounded Square") Then udtStyle.FNeckline = 56
        If (udtStyleText.FNeckline = "Scalloped") Then udtStyle.FNeckline = 57
        If (udtStyleText.FNeckline = "Star") Then udtStyle.FNeckline = 58
        If (udtStyleText.FNeckline = "Teardrop") Then udtStyle.FNeckline = 59
        If (udtStyleText.FNeckline = "Tunic") Then udtStyle.FNeckline = 60
    End Sub
    ''' <summary>
    ''' Sets udtStyle.BNeckline from udtStyleText.BNeckline, using a numbering separate from the
    ''' front. The same name often gets a different code here: "Cowl" is 20 in GetFrontNeckTag but
    ''' 19 here, and "Sweetheart" is 5 at the front but 40 here. Like the front, it has no 0 case,
    ''' so unmatched text leaves the field unchanged.
    ''' </summary>
    Friend Sub GetBackNeckTag()
        If (udtStyleText.BNeckline = "Jewel") Then udtStyle.BNeckline = 1
        If (udtStyleText.BNeckline = "Scoop") Then udtStyle.BNeckline = 2
        If (udtStyleText.BNeckline = "Straight Vee") Then udtStyle.BNeckline = 3
        If (udtStyleText.BNeckline = "Boat") Then udtStyle.BNeckline = 4
        If (udtStyleText.BNeckline = "Curved Vee") Then udtStyle.BNeckline = 5
        If (udtStyleText.BNeckline = "Square") Then udtStyle.BNeckline = 6
        If (udtStyleText.BNeckline = "Diamond") Then udtStyle.BNeckline = 7
        If (udtStyleText.BNeckline = "Cowl") Then udtStyle.BNeckline = 19
        If (udtStyleText.BNeckline = "Funnel") Then udtStyle.BNeckline = 10
        If (udtStyleText.BNeckline = "Built Up") Then udtStyle.BNeckline = 11
        If (udtStyleText.BNeckline = "Victorian") Then udtStyle.BNeckline = 12
        If (udtStyleText.BNeckline = "Sabrina") Then udtStyle.BNeckline = 13
        If (udtStyleText.BNeckline = "Keyhole") Then udtStyle.BNeckline = 14
        If (udtStyleText.BNeckline = "Racer") Then udtStyle.BNeckline = 15
        If (udtStyleText.BNeckline = "Straight") Then udtStyle.BNeckline = 16
        If (udtStyleText.BNeckline = "Crew") Then udtStyle.BNeckline = 17
        ' "Plunge" is tested here and again further down, and "Straight" on the next line repeats
        ' an earlier test. Both pairs assign equal codes (35 and 16). Because every If runs,
        ' editing only one line of a pair is overridden by whichever line comes last.
        If (udtStyleText.BNeckline = "Plunge") Then udtStyle.BNeckline = 35
        If (udtStyleText.BNeckline = "Straight") Then udtStyle.BNeckline = 16
        If (udtStyleText.BNeckline = "Bell") Then udtStyle.BNeckline = 18
        If (udtStyleText.BNeckline = "Double Diamond") Then udtStyle.BNeckline = 20
        If (udtStyleText.BNeckline = "Double Keyhole") Then udtStyle.BNeckline = 21
        If (udtStyleText.BNeckline = "Double Pointed") Then udtStyle.BNeckline = 22
        If (udtStyleText.BNeckline = "Double Triangle") Then udtStyle.BNeckline = 23
        If (udtStyleText.BNeckline = "Heart") Then udtStyle.BNeckline = 24
        If (udtStyleText.BNeckline = "Hexagon") Then udtStyle.BNeckline = 25
        If (udtStyleText.BNeckline = "Horseshoe") Then udtStyle.BNeckline = 26
        If (udtStyleText.BNeckline = "Inverted Triangle") Then udtStyle.BNeckline = 27
        If (udtStyleText.BNeckline = "Knotted") Then udtStyle.BNeckline = 28
        If (udtStyleText.BNeckline = "Laced") Then udtStyle.BNeckline = 29
        If (udtStyleText.BNeckline = "Open Cowl") Then udtStyle.BNeckline = 30
        If (udtStyleText.BNeckline = "Open Scalloped") Then udtStyle.BNeckline = 31
        If (udtStyleText.BNeckline = "Open Square") Then udtStyle.BNeckline = 32
        If (udtStyleText.BNeckline = "Oval") Then udtStyle.BNeckline = 33
        If (udtStyleText.BNeckline = "Petal") Then udtStyle.BNeckline = 34
        If (udtStyleText.BNeckline = "Plunge") Then udtStyle.BNeckline = 35
        If (udtStyleText.BNeckline = "Pointed") Then udtStyle.BNeckline = 36
        If (udtStyleText.BNeckline = "Rounded Square") Then udtStyle.BNeckline = 37
        If (udtStyleText.BNeckline = "Scalloped") Then udtStyle.BNeckline = 38
        If (udtStyleText.BNeckline = "Star") Then udtStyle.BNeckline = 39
        If (udtStyleText.BNeckline = "Sweetheart") Then udtStyle.BNeckline = 40
        If (udtStyleText.BNeckline = "Teardrop") Then udtStyle.BNeckline = 41
        If (udtStyleText.BNeckline = "Triangle") Then udtStyle.BNeckline = 42
        If (udtStyleText.BNeckline = "Wide Diamond") Then udtStyle.BNeckline = 44
        If (udtStyleText.BNeckline = "Wide Vee") Then udtStyle.BNeckline = 45
    End Sub
    ''' <summary>
    ''' Uses udtStyleText.UStyle to choose which numeric field the sleeve text sets. "Kimono" or
    ''' "Dolman" fills udtStyle.KimonoStyle, "Raglan" fills udtStyle.RaglanStyle, and any other
    ''' value fills udtStyle.SleeveStyle. In the first two cases this Sub leaves
    ''' udtStyle.SleeveStyle at its previous value.
    ''' </summary>
    Friend Sub GetSleeveTag()
        Select Case udtStyleText.UStyle
            Case "Kimono", "Dolman"
                ' These tests must read SleeveStyle before the two assignments below replace it.
                ' Example: UStyle "Dolman" with SleeveStyle "Squared" ends with
                ' udtStyle.KimonoStyle at 2, udtStyleText.KimonoStyle set to "Squared" and
                ' udtStyleText.SleeveStyle set to "Dolman".
                If (udtStyleText.SleeveStyle = "Rounded") Then udtStyle.KimonoStyle = 1
                If (udtStyleText.SleeveStyle = "Squared") Then udtStyle.KimonoStyle = 2
                ' Moves the sleeve text into its own field, then puts the body style name in its
                ' place; swapping these two lines would copy the body style into KimonoStyle and
                ' lose the sleeve choice. A second call on the same data changes the result: it
                ' finds "Dolman" in SleeveStyle, leaves the numeric KimonoStyle at 2, but
                ' overwrites udtStyleText.KimonoStyle with "Dolman".
                udtStyleText.KimonoStyle = udtStyleText.SleeveStyle
                udtStyleText.SleeveStyle = udtStyleText.UStyle
            Case "Raglan"
                ' Same shape as the kimono branch, with three raglan choices. Text other than "One
                ' Piece", "Two Piece" or "No Dart" leaves udtStyle.RaglanStyle as it was, but that
                ' text is still moved into udtStyleText.RaglanStyle and replaced by "Raglan".
                If (udtStyleText.SleeveStyle = "One Piece") Then udtStyle.RaglanStyle = 1
                If (udtStyleText.SleeveStyle = "Two Piece") Then udtStyle.RaglanStyle = 2
                If (udtStyleText.SleeveStyle = "No Dart") Then udtStyle.RaglanStyle = 3
                udtStyleText.RaglanStyle = udtStyleText.SleeveStyle
                udtStyleText.SleeveStyle = udtStyleText.UStyle
            Case Else
                ' Reached for any other body style, including an empty UStyle, and "No Sleeve"
                ' gives 0. The "Raglan", "Dolman" and "Kimono" entries below (21 to 23) take
                ' effect only when those names arrive as sleeve text under some other body style.
                ' When they are the body style itself, the cases above catch them first.
                If (udtStyleText.SleeveStyle = "No Sleeve") Then udtStyle.SleeveStyle = 0
                If (udtStyleText.SleeveStyle = "Facing") Then udtStyle.SleeveStyle = 1
                If (udtStyleText.SleeveStyle = "Set In") Then udtStyle.SleeveStyle = 2
                If (udtStyleText.SleeveStyle = "Darted Cap") Then udtStyle.SleeveStyle = 3
                If (udtStyleText.SleeveStyle = "Petal") Then udtStyle.SleeveStyle = 4
                If (udtStyleText.SleeveStyle = "Bell") Then udtStyle.SleeveStyle = 5
                If (udtStyleText.SleeveStyle = "Split") Then udtStyle.SleeveStyle = 6
                If (udtStyleText.SleeveStyle = "Full Cap") Then udtStyle.SleeveStyle = 7
                If (udtStyleText.SleeveStyle = "Puff") Then udtStyle.SleeveStyle = 8
                If (udtStyleText.SleeveStyle = "Darted Split") Then udtStyle.SleeveStyle = 9
                If (udtStyleText.SleeveStyle = "Cowl") Then udtStyle.SleeveStyle = 10
                If (udtStyleText.SleeveStyle = "Pleated") Then udtStyle.SleeveStyle = 11
                If (udtStyleText.SleeveStyle = "Circle") Then udtStyle.SleeveStyle = 12
                If (udtStyleText.SleeveStyle = "Offset Circle") Then udtStyle.SleeveStyle = 13
                If (udtStyleText.SleeveStyle = "Juliet") Then udtStyle.SleeveStyle = 14
                If (udtStyleText.SleeveStyle = "Shirred") Then udtStyle.SleeveStyle = 15
                If (udtStyleText.SleeveStyle = "Two Piece") Then udtStyle.SleeveStyle = 16
                If (udtStyleText.SleeveStyle = "Overarm Seam") Then udtStyle.SleeveStyle = 17
                If (udtStyleText.SleeveStyle = "Leg O Mutton") Then udtStyle.SleeveStyle = 18
                If (udtStyleText.SleeveStyle = "Lantern") Then udtStyle.SleeveStyle = 19
                If (udtStyleText.SleeveStyle = "Oversized") Then udtStyle.SleeveStyle = 20
                If (udtStyleText.SleeveStyle = "Raglan") Then udtStyle.SleeveStyle = 21
                If (udtStyleText.SleeveStyle = "Dolman") Then udtStyle.SleeveStyle = 22
                If (udtStyleText.SleeveStyle = "Kimono") Then udtStyle.SleeveStyle = 23
                If (udtStyleText.SleeveStyle = "Peasant") Then udtStyle.SleeveStyle = 24
                If (udtStyleText.SleeveStyle = "Ruffle") Then udtStyle.SleeveStyle = 25
                If (udtStyleText.SleeveStyle = "Bishop") Then udtStyle.SleeveStyle = 26
                If (udtStyleText.SleeveStyle = "Cut On Cap") Then udtStyle.SleeveStyle = 27
                If (udtStyleText.SleeveStyle = "Half Circle") Then udtStyle.SleeveStyle = 28
                If (udtStyleText.SleeveStyle = "Flange") Then udtStyle.SleeveStyle = 29
                If (udtStyleText.SleeveStyle = "Fit/Flare") Then udtStyle.SleeveStyle = 30
                If (udtStyleText.SleeveStyle = "Short Cap") Then udtStyle.SleeveStyle = 31
                If (udtStyleText.SleeveStyle = "2-Piece Curved") Then udtStyle.SleeveStyle = 32
                If (udtStyleText.SleeveStyle = "3-Piece Curved") Then udtStyle.SleeveStyle = 33
                If (udtStyleText.SleeveStyle = "Flared Gored") Then udtStyle.SleeveStyle = 34
                If (udtStyleText.SleeveStyle = "Juliet Pointed") Then udtStyle.SleeveStyle = 35
                If (udtStyleText.SleeveStyle = "Slit") Then udtStyle.SleeveStyle = 36
                If (udtStyleText.SleeveStyle = "Short Flange") Then udtStyle.SleeveStyle = 37
                If (udtStyleText.SleeveStyle = "Ballet") Then udtStyle.SleeveStyle = 41
                If (udtStyleText.SleeveStyle = "Binding") Then udtStyle.SleeveStyle = 43
                ' Five names share code 100: "Draped", "Full Off Shoulder", "Cape", "Mock Two
                ' Piece" and "Caftan". Code 100 alone therefore cannot tell these choices apart,
                ' and no sleeve text in this list is given 40 or 42.
                If (udtStyleText.SleeveStyle = "Draped") Then udtStyle.SleeveStyle = 100
                If (udtStyleText.SleeveStyle = "Ruched") Then udtStyle.SleeveStyle = 39
                If (udtStyleText.SleeveStyle = "Full Off Shoulder") Then udtStyle.SleeveStyle = 100
                If (udtStyleText.SleeveStyle = "Puffed Cap") Then udtStyle.SleeveStyle = 48
                If (udtStyleText.SleeveStyle = "Center Placket") Then udtStyle.SleeveStyle = 44
                If (udtStyleText.SleeveStyle = "Cape") Then udtStyle.SleeveStyle = 100
                If (udtStyleText.SleeveStyle = "Shaped Two Piece") Then udtStyle.SleeveStyle = 47
                If (udtStyleText.SleeveStyle = "Mock Two Piece") Then udtStyle.SleeveStyle = 100
                If (udtStyleText.SleeveStyle = "Caftan") Then udtStyle.SleeveStyle = 100
                If (udtStyleText.SleeveStyle = "Cut On Flared") Then udtStyle.SleeveStyle = 38
                If (udtStyleText.SleeveStyle = "Crescent") Then udtStyle.SleeveStyle = 45
                If (udtStyleText.SleeveStyle = "Shoulder Capelet") Then udtStyle.SleeveStyle = 46
        End Select
    End Sub
    ''' <summary>
    ''' Sets udtStyle.SleeveCuff from udtStyleText.SleeveCuff. Unlike the other lists, these codes
    ''' run without gaps from 0 ("No Cuff") to 24 ("Casing") in the same order as the tests.
    ''' Unmatched text leaves the field unchanged.
    ''' </summary>
    Friend Sub GetSleeveCuffTag()
        If (udtStyleText.SleeveCuff = "No Cuff") Then udtStyle.SleeveCuff = 0
        If (udtStyleText.SleeveCuff = "Barrel") Then udtStyle.SleeveCuff = 1
        If (udtStyleText.SleeveCuff = "French") Then udtStyle.SleeveCuff = 2
        If (udtStyleText.SleeveCuff = "Band") Then udtStyle.SleeveCuff = 3
        If (udtStyleText.SleeveCuff = "Western") Then udtStyle.SleeveCuff = 4
        If (udtStyleText.SleeveCuff = "Flounce") Then udtStyle.SleeveCuff = 5
        If (udtStyleText.SleeveCuff = "Offset Flounce") Then udtStyle.SleeveCuff = 6
        If (udtStyleText.SleeveCuff = "Roll Up") Then udtStyle.SleeveCuff = 7
        If (udtStyleText.SleeveCuff = "Ribbing") Then udtStyle.SleeveCuff = 8
        If (udtStyleText.SleeveCuff = "Wing") Then udtStyle.SleeveCuff = 9
        If (udtStyleText.SleeveCuff = "Handkerchief") Then udtStyle.SleeveCuff = 10
        If (udtStyleText.SleeveCuff = "Stand Out") Then udtStyle.SleeveCuff = 11
        If (udtStyleText.SleeveCuff = "Angled") Then udtStyle.SleeveCuff = 12
        If (udtStyleText.SleeveCuff = "Tab") Then udtStyle.SleeveCuff = 13
        If (udtStyleText.SleeveCuff = "Mock French") Then udtStyle.SleeveCuff = 14
        If (udtStyleText.SleeveCuff = "Petal") Then udtStyle.SleeveCuff = 15
        If (udtStyleText.SleeveCuff = "Ruffle") Then udtStyle.SleeveCuff = 16
        If (udtStyleText.SleeveCuff = "Tie") Then udtStyle.SleeveCuff = 17
        If (udtStyleText.SleeveCuff = "Pleated") Then udtStyle.SleeveCuff = 18
        If (udtStyleText.SleeveCuff = "Shirt") Then udtStyle.SleeveCuff = 19
        If (udtStyleText.SleeveCuff = "Facing") Then udtStyle.SleeveCuff = 20
        If (udtStyleText.SleeveCuff = "Binding") Then udtStyle.SleeveCuff = 21
        If (udtStyleText.SleeveCuff = "Fold Back") Then udtStyle.SleeveCuff = 22
        If (udtStyleText.SleeveCuff = "Faced Zipper") Then udtStyle.SleeveCuff = 23
        If (udtStyleText.SleeveCuff = "Casing") Then udtStyle.SleeveCuff = 24
    End Sub
    ''' <summary>
    ''' Branches on the numeric front neckline rather than on text, so udtStyle.FNeckline must
    ''' already be set, normally by GetFrontNeckTag, which maps "Shawl" to 12. With a shawl
    ''' neckline, the collar text is read as a shawl variant and stored in ShawlType. Otherwise it
    ''' sets udtStyle.CollarStyle.
    ''' </summary>
    Friend Sub GetCollarTag()
        Select Case (udtStyle.FNeckline)
            Case 12     '** Shawl
                ' Example: FNeckline 12 with CollarStyle "Notched" ends with udtStyle.ShawlType at
                ' 3, udtStyleText.ShawlType set to "Notched" and udtStyleText.CollarStyle set to
                ' "Shawl". This branch leaves udtStyle.CollarStyle unchanged.
                If (udtStyleText.CollarStyle = "Standard") Then udtStyle.ShawlType = 1
                If (udtStyleText.CollarStyle = "Wing") Then udtStyle.ShawlType = 2
                If (udtStyleText.CollarStyle = "Notched") Then udtStyle.ShawlType = 3
                If (udtStyleText.CollarStyle = "Scalloped") Then udtStyle.ShawlType = 4
                ' The copy must come before the next line overwrites CollarStyle. A second call on
                ' the same data finds "Shawl" in CollarStyle, which matches none of the four
                ' variants. udtStyle.ShawlType then keeps 3, but udtStyleText.ShawlType becomes
                ' "Shawl".
                udtStyleText.ShawlType = udtStyleText.CollarStyle
                udtStyleText.CollarStyle = "Shawl"
            Case Else
                ' Handles every neckline other than 12, including 0 or a field never set. The
                ' tests are not in code order: "Crossover" gives 3, "Vee Ribbing" 7 and "Sport
                ' Hood" 10, though all appear far down the list. Checked line by line, each code
                ' from 0 to 63 is assigned exactly once across these 64 tests.
                If (udtStyleText.CollarStyle = "No Collar") Then udtStyle.CollarStyle = 0
                If (udtStyleText.CollarStyle = "Convertible") Then udtStyle.CollarStyle = 1
                If (udtStyleText.CollarStyle = "Shirt") Then udtStyle.CollarStyle = 2
                If (udtStyleText.CollarStyle = "Dress Shirt") Then udtStyle.CollarStyle = 50
                If (udtStyleText.CollarStyle = "Mandarin") Then udtStyle.CollarStyle = 4
                If (udtStyleText.CollarStyle = "Band") Then udtStyle.CollarStyle = 5
                If (udtStyleText.CollarStyle = "Nehru") Then udtStyle.CollarStyle = 6
                If (udtStyleText.CollarStyle = "Wing Tip") Then udtStyle.CollarStyle = 41
                If (udtStyleText.CollarStyle = "Knit Band") Then udtStyle.CollarStyle = 8
                If (udtStyleText.CollarStyle = "Turtleneck") Then udtStyle.CollarStyle = 9
                If (udtStyleText.CollarStyle = "Bow Tie") Then udtStyle.CollarStyle = 42
                If (udtStyleText.CollarStyle = "Back Tie") Then udtStyle.CollarStyle = 63
                If (udtStyleText.CollarStyle = "Tab") Then udtStyle.CollarStyle = 11
                If (udtStyleText.CollarStyle = "Ruffle") Then udtStyle.CollarStyle = 12
                If (udtStyleText.CollarStyle = "Flat") Then udtStyle.CollarStyle = 13
                If (udtStyleText.CollarStyle = "Peter Pan") Then udtStyle.CollarStyle = 14
                If (udtStyleText.CollarStyle = "Square") Then udtStyle.CollarStyle = 43
                If (udtStyleText.CollarStyle = "Fitted Hood") Then udtStyle.CollarStyle = 16
                If (udtStyleText.CollarStyle = "Loose Hood") Then udtStyle.CollarStyle = 17
                If (udtStyleText.CollarStyle = "Vee Neck") Then udtStyle.CollarStyle = 18
                If (udtStyleText.CollarStyle = "Sailor") Then udtStyle.CollarStyle = 19
                If (udtStyleText.CollarStyle = "Sailor Inset") Then udtStyle.CollarStyle = 20
                If (udtStyleText.CollarStyle = "Italian") Then udtStyle.CollarStyle = 21
                If (udtStyleText.CollarStyle = "Flounce") Then udtStyle.CollarStyle = 22
                If (udtStyleText.CollarStyle = "Crossover") Then udtStyle.CollarStyle = 3
                If (udtStyleText.CollarStyle = "Scoop Neck") Then udtStyle.CollarStyle = 49
                If (udtStyleText.CollarStyle = "Square Neck") Then udtStyle.CollarStyle = 25
                If (udtStyleText.CollarStyle = "Notched") Then udtStyle.CollarStyle = 26
                ' "Shawl" as collar text gives 27 only when the front neckline is not 12. With
                ' neckline 12, the branch above treats the text as a shawl variant instead, and
                ' "Shawl" is not one of those variants.
                If (udtStyleText.CollarStyle = "Shawl") Then udtStyle.CollarStyle = 27
                If (udtStyleText.CollarStyle = "Revere") Then udtStyle.CollarStyle = 28
                If (udtStyleText.CollarStyle = "Ribbing") Then udtStyle.CollarStyle = 29
                If (udtStyleText.CollarStyle = "Darted") Then udtStyle.CollarStyle = 30
                If (udtStyleText.CollarStyle = "Inset Cowl") Then udtStyle.CollarStyle = 31
                If (udtStyleText.CollarStyle = "Wrapped Tie") Then udtStyle.CollarStyle = 32
                If (udtStyleText.CollarStyle = "Draped") Then udtStyle.CollarStyle = 33
                If (udtStyleText.CollarStyle = "Boat Neck") Then udtStyle.CollarStyle = 34
                If (udtStyleText.CollarStyle = "Gathered") Then udtStyle.CollarStyle = 35
                If (udtStyleText.CollarStyle = "Stand/Fall") Then udtStyle.CollarStyle = 36
                If (udtStyleText.CollarStyle = "Sport") Then udtStyle.CollarStyle = 37
                If (udtStyleText.CollarStyle = "Binding") Then udtStyle.CollarStyle = 23
                If (udtStyleText.CollarStyle = "Pleated") Then udtStyle.CollarStyle = 40
                If (udtStyleText.CollarStyle = "Cowl") Then udtStyle.CollarStyle = 24
                If (udtStyleText.CollarStyle = "Sport Hood") Then udtStyle.CollarStyle = 10
                If (udtStyleText.CollarStyle = "Henley") Then udtStyle.CollarStyle = 38
                If (udtStyleText.CollarStyle = "Mock Turtleneck") Then udtStyle.CollarStyle = 39
                If (udtStyleText.CollarStyle = "Vee Notched") Then udtStyle.CollarStyle = 44
                If (udtStyleText.CollarStyle = "Vee Star") Then udtStyle.CollarStyle = 45
                If (udtStyleText.CollarStyle = "Vee Wing") Then udtStyle.CollarStyle = 46
                If (udtStyleText.CollarStyle = "Vee Clover") Then udtStyle.CollarStyle = 47
                If (udtStyleText.CollarStyle = "Cut On Band") Then udtStyle.CollarStyle = 48
                If (udtStyleText.CollarStyle = "Ballet") Then udtStyle.CollarStyle = 15
                If (udtStyleText.CollarStyle = "Vee Ribbing") Then udtStyle.CollarStyle = 7
                If (udtStyleText.CollarStyle = "Shaped Hood") Then udtStyle.CollarStyle = 51
                If (udtStyleText.CollarStyle = "Capelet") Then udtStyle.CollarStyle = 52
                If (udtStyleText.CollarStyle = "Bertha") Then udtStyle.CollarStyle = 53
                If (udtStyleText.CollarStyle = "Side Drape") Then udtStyle.CollarStyle = 54
                If (udtStyleText.CollarStyle = "Wrapped Convertible") Then udtStyle.CollarStyle = 55
                If (udtStyleText.CollarStyle = "Wrapped Vee") Then udtStyle.CollarStyle = 56
                If (udtStyleText.CollarStyle = "Wrapped Flat") Then udtStyle.CollarStyle = 57
                If (udtStyleText.CollarStyle = "Flat with Jabot") Then udtStyle.CollarStyle = 58
                If (udtStyleText.CollarStyle = "Vee with Jabot") Then udtStyle.CollarStyle = 59
                If (udtStyleText.CollarStyle = "Vee with Ties") Then udtStyle.CollarStyle = 60
                If (udtStyleText.CollarStyle = "Flat with Ties") Then udtStyle.CollarStyle = 61
                If (udtStyleText.CollarStyle = "Shoulder Ties") Then udtStyle.CollarStyle = 62
        End Select
    End Sub
    ''' <summary>
    ''' Sets udtStyle.LStyle from the same udtStyleText.LStyle text as GetDressSkirtTag, but accepts
    ''' only seven names. The five names both Subs share map to the same codes; for example,
    ''' "Circle" is 14 in both. "Knife Pleats" (22) and "Wrap Around" (23) exist only here, and
    ''' passing "Wrap Around" to GetDressSkirtTag, which knows "Wrap" as 3, would leave LStyle
    ''' unchanged.
    ''' </summary>
    Friend Sub GetDropSkirtTag()
        If (udtStyleText.LStyle = "Classic") Then udtStyle.LStyle = 1
        If (udtStyleText.LStyle = "Circle") Then udtStyle.LStyle = 14
        If (udtStyleText.LStyle = "Gathered") Then udtStyle.LStyle = 4
        If (udtStyleText.LStyle = "Gored") Then udtStyle.LStyle = 5
        If (udtStyleText.LStyle = "Handkerchief") Then udtStyle.LStyle = 15
        If (udtStyleText.LStyle = "Knife Pleats") Then udtStyle.LStyle = 22
        If (udtStyleText.LStyle = "Wrap Around") Then udtStyle.LStyle = 23
    End Sub
    ''' <summary>
    ''' Dress version of the skirt lookup, assigning each code from 1 to 21 exactly once. For the
    ''' names it shares with GetDropSkirtTag it gives the same LStyle, so the caller's choice of Sub
    ''' only decides which names are accepted.
    ''' </summary>
    Friend Sub GetDressSkirtTag()
        If (udtStyleText.LStyle = "Classic") Then udtStyle.LStyle = 1
        If (udtStyleText.LStyle = "Pegged") Then udtStyle.LStyle = 2
        If (udtStyleText.LStyle = "Gathered") Then udtStyle.LStyle = 4
        If (udtStyleText.LStyle = "Gored") Then udtStyle.LStyle = 5
        If (udtStyleText.LStyle = "Wrap") Then udtStyle.LStyle = 3
        If (udtStyleText.LStyle = "Side Panel") Then udtStyle.LStyle = 6
        If (udtStyleText.LStyle = "Puzzle") Then udtStyle.LStyle = 7
        If (udtStyleText.LStyle = "Cabana") Then udtStyle.LStyle = 8
        If (udtStyleText.LStyle = "Contoured") Then udtStyle.LStyle = 9
        If (udtStyleText.LStyle = "Ruched") Then udtStyle.LStyle = 10
        If (udtStyleText.LStyle = "Shirred") Then udtStyle.LStyle = 11
        If (udtStyleText.LStyle = "Inset Hem") Then udtStyle.LStyle = 12
        ' "Asymmetrical" is 16 though tested before "Eight Panel" at 13, so the codes follow no
        ' test order. Keep each number with its name when adding or moving lines.
        If (udtStyleText.LStyle = "Asymmetrical") Then udtStyle.LStyle = 16
        If (udtStyleText.LStyle = "Eight Panel") Then udtStyle.LStyle = 13
        If (udtStyleText.LStyle = "Circle") Then udtStyle.LStyle = 14
        If (udtStyleText.LStyle = "Handkerchief") Then udtStyle.LStyle = 15
        If (udtStyleText.LStyle = "Yoked") Then udtStyle.LStyle = 17
        If (udtStyleText.LStyle = "Tiered") Then udtStyle.LStyle = 18
        If (udtStyleText.LStyle = "Chevron") Then udtStyle.LStyle = 19
        If (udtStyleText.LStyle = "Flounced") Then udtStyle.LStyle = 20
        If (udtStyleText.LStyle = "Scarf Hem") Then udtStyle.LStyle = 21
    End Sub
#End Region
End Module
