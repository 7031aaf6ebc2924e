Option Explicit On
Option Strict On

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports System.Windows.Forms

Friend Module modControlArrays

    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem
    Friend rtfEdit As RichEditControl
    Friend tvContents, tvGlossary, tvIndex, tvSettings, tvArticles, tvVideos As TreeView
    Friend tvClasses As TreeView

    ''' <summary>
    ''' Copies frmHelp's tvIndex, tvArticles, tvVideos, rtfEdit and its printing link and system
    ''' into these fields, so it must run before they are read; tvContents, tvGlossary, tvSettings
    ''' and tvClasses are not assigned here.
    ''' </summary>
    Friend Sub LoadHelpControlArrays()

        tvIndex = frmHelp.tvIndex
        tvArticles = frmHelp.tvArticles
        tvVideos = frmHelp.tvVideos
        rtfEdit = frmHelp.rtfEdit
        ctrlPrintLink = frmHelp.PrintableComponentLink1
        ctrlPrintSys = frmHelp.PrintingSystem1
    End Sub

End Module
