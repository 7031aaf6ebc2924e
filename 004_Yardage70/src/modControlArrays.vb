Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit

''' <summary>
''' These module-level fields give other modules direct access to controls that live on the help
''' form.
''' </summary>
Module modControlArrays
    ' Help
    Friend ctrlPrintLink As PrintableComponentLink
    Friend ctrlPrintSys As PrintingSystem
    Friend rtfEdit As RichEditControl
    Friend tvContents As TreeView
    Friend tvGlossary As TreeView
    Friend tvIndex As TreeView
    Friend tvSettings As TreeView
    Friend tvArticles As TreeView
    Friend tvVideos As TreeView
    Friend tvClasses As TreeView

    ''' <summary>
    ''' Copies references to frmHelp's controls into these fields. It must run before
    ''' SetArticlesTree, since tvArticles stays Nothing until then.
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
