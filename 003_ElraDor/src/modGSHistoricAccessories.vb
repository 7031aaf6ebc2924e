' Builds the sewing instructions for three historic accessories, the hip belt, pilgrim collar and
' girdle, by appending text to a caller-owned body string through the modGSHTML helpers. Each
' routine follows the same order: increment the global step counter, set the module-level title,
' insert a divider, write the title, open a list with the fixed column span, append the
' instruction items, then call CreateNumberedList. sStepTitle and sImageName are shared module
' fields, so each routine assigns them before use. Callers pass one sBodyText ByRef so that
' successive steps build up in call order.
Option Explicit On
Option Strict On

Module modGSHistoricAccessories

#Region " Module Level Variables"

    '**************************************************************************************
    '
    '   Variables
    '
    '**************************************************************************************
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    ''' <summary>
    ''' ReadOnly, so every step opens its list with the same span value of 3.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

#End Region


    ''' <summary>
    ''' The hip belt is the only step here that adds a step label and an image, and the image call
    ''' does not receive sBodyText.
    ''' </summary>
    Friend Sub SewHipBelt(ByRef sBodyText As String)

        ' Incremented before anything is written, so any helper reading giStepCounter during this
        ' step sees the new value; for example, 4 becomes 5.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Hip Belt"

        InsertImageDivider()

        'Step Title
        modGSHTML.InsertStepTitle(sStepTitle, sBodyText)
        'Step Label
        modGSHTML.InsertStepLabel("Make Hip Belt", sBodyText)
        'Begin Steps
        modGSHTML.SetListCounter(True, sColSpan, sBodyText)
        modGSHTML.AppendListItem("Apply interfacing to the hip belt, if desired.", sBodyText)
        modGSHTML.AppendListItem("With RIGHT sides together, fold strap in half lengthwise.", sBodyText)
        modGSHTML.AppendListItem("Stitch along the long seam line.", sBodyText)
        modGSHTML.AppendListItem("Trim the seam allowance and turn right side out and press.", sBodyText)
        modGSHTML.AppendListItem("Attach knotted cords or other trim to each end of the belt, as desired.", sBodyText)
        modGSHTML.AppendListItem("Turn in the seam allowances on each short end and stitch to close.", sBodyText)

        ' Ends the list sequence opened by SetListCounter, and the step's image is placed only
        ' after it.
        modGSHTML.CreateNumberedList(sBodyText)

        ' Joins the configured guide-sheet image folder with a fixed relative file name, and the
        ' caption passed next is empty.
        sImageName = udtImagePath.GuideSheets & "Historic\BliautOne4.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    Friend Sub SewPilgrimCollar(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        ' The title comes from udtStyleText.UStyle at call time, so it follows the current style
        ' text instead of a fixed string.
        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()

        'Step Title
        modGSHTML.InsertStepTitle(sStepTitle, sBodyText)
        'Begin Steps
        modGSHTML.SetListCounter(True, sColSpan, sBodyText)
        modGSHTML.AppendListItem("Apply interfacing to the front and back collar facings.", sBodyText)
        modGSHTML.AppendListItem("With RIGHT sides together, stitch front to the back along the shoulder seams.", sBodyText)
        modGSHTML.AppendListItem("Repeat for the facings.", sBodyText)
        modGSHTML.AppendListItem("Trim and finish the seams as desired.", sBodyText)
        modGSHTML.AppendListItem("With RIGHT sides together, pin the collar facing to the collar and stitch around the entire outside edge leaving an opening at center back for turning.", sBodyText)
        modGSHTML.AppendListItem("Trim and clip the seams, turn right side out, and press.", sBodyText)
        modGSHTML.AppendListItem("Stitch the opening closed.", sBodyText)
        modGSHTML.AppendListItem("Attach ties, hooks, or buttons to close the collar.", sBodyText)

        modGSHTML.CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Uses the same sequence as the collar step, with no label or image.
    ''' </summary>
    Friend Sub SewGirdle(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Girdle"

        InsertImageDivider()

        'Step Title
        modGSHTML.InsertStepTitle(sStepTitle, sBodyText)
        'Begin Steps
        modGSHTML.SetListCounter(True, sColSpan, sBodyText)
        modGSHTML.AppendListItem("Apply interfacing to the girdle facing, if desired.", sBodyText)
        modGSHTML.AppendListItem("With RIGHT sides together stitch the girdle sections together along the short end.", sBodyText)
        modGSHTML.AppendListItem("Repeat for the girdle facing.", sBodyText)
        modGSHTML.AppendListItem("With RIGHT sides together, pin the girdle facing to the girdle and stitch around the entire girdle leaving an opening for turning.", sBodyText)
        modGSHTML.AppendListItem("Trim the seam allowance and turn right side out and press.", sBodyText)
        modGSHTML.AppendListItem("Turn in the seam allowances on the opening and stitch to close.", sBodyText)

        modGSHTML.CreateNumberedList(sBodyText)

    End Sub

End Module
