' Builds the help form's page as HTML text in sBodyText and writes it to the file at gsHelpHTML.
' The "Print Screen" item goes to its own routine, and the method returns before that write.
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Drawing.Printing
Imports System.Type

Partial Module modHelp
    Dim sBodyText As String = ""
    Dim sCSSFile As String = ""
    Dim sImageName As String = ""
    Dim sCaption As String = ""

    ReadOnly sImagePath As String = gsSystemPath & "\Help\Images\"
    ReadOnly sColSpan As String = "3"
#Region "Help Index"

    Friend Sub GenerateHelpHTML(ByVal sHelpItem As String)
        sCSSFile = "help.css"
        ' Reset so that text from an earlier call is not carried into this page.
        sBodyText = ""

        Select Case sHelpItem
            Case "Print Screen"
                GeneratePrintHelpScreenHelpHTML()
                Exit Sub

            Case Else
                'Create the body text for the user Help form
                InsertHTMLHead("PatternMaster Help", sCSSFile, sBodyText)
                InsertTableHeading("PatternMaster Help", sBodyText)
                GetIndexHelpItem(sHelpItem, sBodyText)
                EndHTMLTable(sBodyText)
                InsertHTMLFooter(sBodyText)

        End Select

        ' Passing False overwrites any existing file instead of appending to it.
        Using oSW As New StreamWriter(gsHelpHTML, False)
            oSW.WriteLine(sBodyText)
        End Using

    End Sub

#End Region

End Module
