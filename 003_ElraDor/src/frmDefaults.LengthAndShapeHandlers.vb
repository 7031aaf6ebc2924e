' Backs the length and shape section of the defaults form. Focusing a measurement combo builds a
' help page for that topic and shows it in webDefault. Clicking a length option copies the
' option's Tag and caption into udtDefault, then converts the matching combo's value into a
' finished length. Every help path runs GenerateSettingsHTML first and navigates only if
' sSettingsHTML then exists on disk. The option handlers share the senderTag and senderText
' fields, which each click overwrites. Armhole and crotch wing spin edits write their values into
' udtSetting on click, and the reset buttons zero both the fields and the controls.
Option Explicit On

Imports System.IO
Imports DevExpress.XtraEditors

Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

#Region " HELP "

    ''' <summary>
    ''' Each focus handler in this region has the same two steps: GenerateSettingsHTML writes a page
    ''' for the given topic to the path held in sSettingsHTML, then the browser is pointed at that
    ''' path. Only the topic string differs between the handlers.
    ''' </summary>
    Private Sub cmbFlareDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbFlareDepth.GotFocus

        GenerateSettingsHTML("Flare Depth")

        ' The existence check stops webDefault from navigating to a file that was never written;
        ' when the file is absent, the browser keeps whatever page it already shows.
        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbHem_GotFocus(sender As Object, e As EventArgs) Handles cmbHem.GotFocus

        GenerateSettingsHTML("Hem Allowance")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' Serves both the knee depth combo and its shell counterpart, so both show the same Knee Depth
    ''' page.
    ''' </summary>
    Private Sub cmbKneeDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbKneeDepth.GotFocus, cmbShellKneeDepth.GotFocus

        GenerateSettingsHTML("Knee Depth")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' As with knee depth, the plain and shell knee width combos share one handler and one topic.
    ''' </summary>
    Private Sub cmbKneeWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbKneeWidth.GotFocus, cmbShellKneeWidth.GotFocus

        GenerateSettingsHTML("Knee Width")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbPantFlare_GotFocus(sender As Object, e As EventArgs) Handles cmbPantFlare.GotFocus

        GenerateSettingsHTML("Pants Flare")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbPktBag_GotFocus(sender As Object, e As EventArgs) Handles cmbPktBag.GotFocus

        GenerateSettingsHTML("Pocket Bag Depth")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbPktDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbPktDepth.GotFocus

        GenerateSettingsHTML("Pocket Depth")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbPktOpen_GotFocus(sender As Object, e As EventArgs) Handles cmbPktOpen.GotFocus

        GenerateSettingsHTML("Pocket Opening")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSeams_GotFocus(sender As Object, e As EventArgs) Handles cmbSeams.GotFocus

        GenerateSettingsHTML("Seam Allowance")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveCap_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCap.GotFocus

        GenerateSettingsHTML("Sleeve Cap Height")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveCuffLength_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCuffLength.GotFocus

        GenerateSettingsHTML("Sleeve Cuff Length")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveCuffWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCuffWidth.GotFocus

        GenerateSettingsHTML("Sleeve Cuff Width")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveElbowCirc_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveElbowCir.GotFocus

        GenerateSettingsHTML("Sleeve Elbow Circum")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveElbowDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveElbowDepth.GotFocus

        GenerateSettingsHTML("Sleeve Elbow Depth")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbSleeveHemWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveHemWidth.GotFocus

        GenerateSettingsHTML("Sleeve Hem Allowance")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    Private Sub cmbWaistband_GotFocus(sender As Object, e As EventArgs) Handles cmbWaistband.GotFocus

        GenerateSettingsHTML("Waistline Width")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

#End Region

#Region " SHEATH DRESS "

    ''' <summary>
    ''' Six sheath combos share one handler and one topic, so focusing any of them shows the same
    ''' settings page.
    ''' </summary>
    Private Sub cmbSheathBlouse_GotFocus(sender As Object, e As EventArgs) Handles cmbSheathMini.GotFocus, cmbSheathKnee.GotFocus, cmbSheathMidi.GotFocus, cmbSheathMaxi.GotFocus, cmbSheathFloor.GotFocus, cmbSheathBlouse.GotFocus

        GenerateSettingsHTML("Sheath Length Settings")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen sheath option and converts its length. Each CheckEdit Tag must match the
    ''' Case order: 1 short, 2 mini, 3 knee, 4 midi, 5 maxi, 6 floor.
    ''' </summary>
    Private Sub optSheathLength(sender As Object, e As EventArgs) Handles optSheathLength6.Click, optSheathLength5.Click, optSheathLength4.Click, optSheathLength3.Click, optSheathLength2.Click, optSheathLength1.Click

        ' While bIsLoading is True, a click changes nothing: no option, name, page or length is
        ' stored or shown.
        If bIsLoading Then Exit Sub
        ' The Tag becomes SheathLenOption, which chooses the case below; the Text becomes the
        ' stored display name.
        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.SheathLenOption = senderTag
        udtDefault.SheathLengthName = senderText

        ' The page is shown before the length is converted, so if the conversion below throws, the
        ' options page is already displayed.
        GenerateSettingsHTML("Sheath Length Options")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

        ' The six option buttons carry tags 1 to 6, one case each.
        Select Case udtDefault.SheathLenOption

            ' A Tag that matches no case still has its option and name stored, but SheathFinLength
            ' keeps its previous value.
            Case 1

                ' CInt rounds the combo text to a whole number before dividing, so fractions are
                ' lost. With text 40.5 and dUnits 2, CInt gives 40, because ties go to the even
                ' number, and the stored length is 20. Text that is not numeric throws after the
                ' option and name are already stored.
                udtDefault.SheathFinLength = CInt(cmbSheathBlouse.Text) / udtGlobal.dUnits

            Case 2

                udtDefault.SheathFinLength = CInt(cmbSheathMini.Text) / udtGlobal.dUnits

            Case 3

                udtDefault.SheathFinLength = CInt(cmbSheathKnee.Text) / udtGlobal.dUnits

            Case 4

                udtDefault.SheathFinLength = CInt(cmbSheathMidi.Text) / udtGlobal.dUnits

            Case 5

                udtDefault.SheathFinLength = CInt(cmbSheathMaxi.Text) / udtGlobal.dUnits

            Case 6

                udtDefault.SheathFinLength = CInt(cmbSheathFloor.Text) / udtGlobal.dUnits

        End Select

    End Sub

#End Region

#Region " SKIRTS "

    Private Sub cmbSkirtFloor_GotFocus(sender As Object, e As EventArgs) Handles cmbSkirtFloor.GotFocus, cmbSkirtKnee.GotFocus, cmbSkirtMaxi.GotFocus, cmbSkirtMidi.GotFocus, cmbSkirtMini.GotFocus

        GenerateSettingsHTML("Skirt Length Settings")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' Follows the sheath flow, but with no bIsLoading check. The cases run from 0 to 4, mapping
    ''' tag 0 to mini through tag 4 to floor.
    ''' </summary>
    Private Sub optSkirtLength(sender As Object, e As EventArgs) Handles optSkirtLength5.Click, optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click

        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.SkirtLenOption = senderTag
        udtDefault.SkirtLengthName = senderText

        GenerateSettingsHTML("Skirt Length Options")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

        ' The result goes to FinLength. A Tag outside 0 to 4 leaves that value unchanged.
        Select Case udtDefault.SkirtLenOption

            Case 0
                ' The division is floating point, so the result can carry a fraction even though
                ' the input was rounded: text 55 with dUnits 2.5 gives 22, and text 55 with dUnits
                ' 2 gives 27.5.
                udtDefault.FinLength = CInt(cmbSkirtMini.Text) / udtGlobal.dUnits

            Case 1
                udtDefault.FinLength = CInt(cmbSkirtKnee.Text) / udtGlobal.dUnits

            Case 2
                udtDefault.FinLength = CInt(cmbSkirtMidi.Text) / udtGlobal.dUnits

            Case 3
                udtDefault.FinLength = CInt(cmbSkirtMaxi.Text) / udtGlobal.dUnits

            Case 4
                udtDefault.FinLength = CInt(cmbSkirtFloor.Text) / udtGlobal.dUnits

        End Select

    End Sub

#End Region

#Region " PANT "

    Private Sub cmbPantAnkle_GotFocus(sender As Object, e As EventArgs) Handles cmbPantAnkleHem.GotFocus, cmbPantKneeHem.GotFocus, cmbPantBermudaHem.GotFocus, cmbPantShortsHem.GotFocus, cmbPantCapriHem.GotFocus, cmbPantAnkle.GotFocus, cmbPantCapri.GotFocus, cmbPantKnee.GotFocus, cmbPantBermuda.GotFocus, cmbPantShorts.GotFocus

        GenerateSettingsHTML("Pant Length Settings")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the skirt handler. Each case sets two values from a paired combo: the finished
    ''' length and the hem circumference, both converted the same way.
    ''' </summary>
    Private Sub optPantLength(sender As Object, e As EventArgs) Handles optPantLength5.Click, optPantLength4.Click, optPantLength3.Click, optPantLength2.Click, optPantLength1.Click

        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.PantLengthOption = senderTag
        udtDefault.PantLengthName = senderText

        GenerateSettingsHTML("Pant Length Options")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

        Select Case udtDefault.PantLengthOption

            ' Tag 0 is shorts, 1 bermuda, 2 knee, 3 capri and 4 ankle. Any other Tag leaves both
            ' values as they were.
            Case 0
                ' The length is assigned first. If the hem combo's text then fails to convert,
                ' PantsFinLength already holds the new value while PantHemCir keeps the old one.
                udtDefault.PantsFinLength = CInt(cmbPantShorts.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantShortsHem.Text) / udtGlobal.dUnits

            Case 1
                udtDefault.PantsFinLength = CInt(cmbPantBermuda.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantBermudaHem.Text) / udtGlobal.dUnits

            Case 2
                udtDefault.PantsFinLength = CInt(cmbPantKnee.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantKneeHem.Text) / udtGlobal.dUnits

            Case 3
                udtDefault.PantsFinLength = CInt(cmbPantCapri.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantCapriHem.Text) / udtGlobal.dUnits

            Case 4
                udtDefault.PantsFinLength = CInt(cmbPantAnkle.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantAnkleHem.Text) / udtGlobal.dUnits

        End Select

    End Sub

#End Region

#Region " SLEEVES "

    Private Sub cmbSleeveElbowHem_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveShortHem.GotFocus, cmbSleeveElbowHem.GotFocus, cmbSleeveThreeHem.GotFocus, cmbSleeveWristHem.GotFocus, cmbSleeveElbowLen.GotFocus, cmbSleeveShort.GotFocus, cmbSleeveThree.GotFocus, cmbSleeveWrist.GotFocus

        GenerateSettingsHTML("Sleeve Length Settings")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

    ''' <summary>
    ''' Four options with tags 0 to 3 map to short, elbow, three-quarter and wrist. Each case sets
    ''' the underarm length and the hem circumference.
    ''' </summary>
    Private Sub optSlvLength(sender As Object, e As EventArgs) Handles optSlvLength4.Click, optSlvLength3.Click, optSlvLength1.Click, optSlvLength2.Click

        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.SleeveLengthOption = senderTag
        udtDefault.SleeveLengthName = senderText

        GenerateSettingsHTML("Sleeve Length Options")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

        Select Case udtDefault.SleeveLengthOption

            Case 0
                ' There is no CInt here, so the String is converted to Double at run time before
                ' dividing and decimals survive. Text 30.5 with dUnits 2 gives 15.25, where the
                ' other sections would round to 30 and give 15.
                udtDefault.SleeveUnderarmLength = cmbSleeveShort.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveShortHem.Text / udtGlobal.dUnits

            Case 1
                udtDefault.SleeveUnderarmLength = cmbSleeveElbowLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveElbowHem.Text / udtGlobal.dUnits

            Case 2
                udtDefault.SleeveUnderarmLength = cmbSleeveThree.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveThreeHem.Text / udtGlobal.dUnits

            Case 3
                udtDefault.SleeveUnderarmLength = cmbSleeveWrist.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveWristHem.Text / udtGlobal.dUnits

        End Select

    End Sub

#End Region

#Region " CROTCH CUT "

    ''' <summary>
    ''' Stores only the Tag in PantCrotchCut. Unlike the length options, it records no caption and
    ''' computes no length before showing the Crotch Cut page.
    ''' </summary>
    Private Sub optPantCut1_CheckedChanged(sender As Object, e As EventArgs) Handles optPantCut4.Click, optPantCut3.Click, optPantCut2.Click, optPantCut1.Click

        senderTag = CType(sender, CheckEdit).Tag
        udtDefault.PantCrotchCut = senderTag

        GenerateSettingsHTML("Crotch Cut")

        If File.Exists(sSettingsHTML) = True Then
            Me.webDefault.Navigate(sSettingsHTML)
        End If

    End Sub

#End Region

#Region " ARMHOLE "

    ''' <summary>
    ''' Sets the front armhole level and width back to zero, both in udtSetting and on the two spin
    ''' edits.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click

        udtSetting.FChestLevel = 0.0#
        udtSetting.FChestWidth = 0.0#

        ' Assigning Value does not raise Click, which is the only event the spin edit handlers
        ' listen to. The udtSetting fields are therefore zeroed directly above rather than through
        ' those handlers.
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0

    End Sub

    ''' <summary>
    ''' The back armhole counterpart of the front reset, clearing BChestLevel, BChestWidth and their
    ''' spin edits.
    ''' </summary>
    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click

        udtSetting.BChestLevel = 0.0#
        udtSetting.BChestWidth = 0.0#

        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0

    End Sub

    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click

        udtSetting.FChestLevel = Convert.ToDouble(seFArmUpDown.Value)

    End Sub

    ''' <summary>
    ''' Left/right on the front armhole maps to FChestWidth, while up/down maps to FChestLevel.
    ''' </summary>
    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) Handles seFArmLeftRight.Click

        udtSetting.FChestWidth = Convert.ToDouble(seFArmLeftRight.Value)

    End Sub

    ''' <summary>
    ''' The back armhole uses the same pairing: up/down maps to BChestLevel and left/right to
    ''' BChestWidth.
    ''' </summary>
    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) Handles seBArmUpDown.Click

        udtSetting.BChestLevel = Convert.ToDouble(seBArmUpDown.Value)

    End Sub

    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) Handles seBArmLeftRight.Click

        udtSetting.BChestWidth = Convert.ToDouble(seBArmLeftRight.Value)

    End Sub

#End Region

#Region " CROTCH WING "

    ''' <summary>
    ''' Zeroes the front crotch height and width in udtSetting and on the spin edits, for the same
    ''' reason as the armhole reset.
    ''' </summary>
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click

        udtSetting.FCrotchHeight = 0.0#
        udtSetting.FCrotchWidth = 0.0#

        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0

    End Sub

    ''' <summary>
    ''' The back counterpart, clearing BCrotchHeight, BCrotchWidth and the two back spin edits.
    ''' </summary>
    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click

        udtSetting.BCrotchHeight = 0.0#
        udtSetting.BCrotchWidth = 0.0#

        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0

    End Sub

    ''' <summary>
    ''' Up/down maps to crotch height and left/right to crotch width, following the armhole pattern
    ''' of level and width.
    ''' </summary>
    Private Sub btnFPantUpDown_Click(sender As Object, e As EventArgs) Handles seFPantUpDown.Click

        udtSetting.FCrotchHeight = Convert.ToDouble(seFPantUpDown.Value)

    End Sub

    Private Sub btnBPantUpDown_Click(sender As Object, e As EventArgs) Handles seBPantUpDown.Click

        udtSetting.BCrotchHeight = Convert.ToDouble(seBPantUpDown.Value)

    End Sub

    ''' <summary>
    ''' The front left/right control feeds FCrotchWidth, converted from Decimal to Double as in the
    ''' other spin handlers.
    ''' </summary>
    Private Sub btnFPantLeftRight_Click(sender As Object, e As EventArgs) Handles seFPantLeftRight.Click

        udtSetting.FCrotchWidth = Convert.ToDouble(seFPantLeftRight.Value)

    End Sub

    Private Sub btnBPantLeftRight_Click(sender As Object, e As EventArgs) Handles seBPantLeftRight.Click

        udtSetting.BCrotchWidth = Convert.ToDouble(seBPantLeftRight.Value)

    End Sub

#End Region

End Class
