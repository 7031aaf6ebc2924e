' Shows the collections catalog, built as a local HTML file, in one browser tab and, when an
' internet connection is flagged, an online store page in a second tab. Load resets the shared
' style globals to garment type 0 before the catalog is generated. Setting ObjectForScripting to
' this form lets page script reach the public GetStyleName, which maps a collection code to a
' style name, stores it in shared globals and opens the pattern screen. Done and Home return to
' the previous screen instead.
Imports System.IO

<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Public Class frmCollections

    Private bIsLoading As Boolean = True
    Private bReturnVal As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sGarmentType As String = ""
    Private bDoNotExpand As Boolean = False


    Private Sub frmCollections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The flag stays true for the whole load and is cleared in Finally, so it ends false
            ' even when loading fails.
            bIsLoading = True
            Cursor = Cursors.WaitCursor

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3
            gsFormFlag = Name
            gsHelpFlag = Name
            giGarmentType = 0
            ' Style name and structures are reset before the fit and design defaults for garment
            ' type 0 are loaded over them.
            ResetStyleName(True)
            ResetStructures()
            LoadFitDefaultsRecord(giGarmentType)
            LoadDesignDefaultsRecord(giGarmentType)
            DrawWomen()
            webCatalog.ObjectForScripting = Me
            webCatalog.ScriptErrorsSuppressed = True
            GenerateCollectionsHTML()
            ' The page is navigated only if generation produced the file; otherwise the catalog
            ' tab stays blank.
            If File.Exists(gsCollectionsHTML) Then
                webCatalog.Navigate(gsCollectionsHTML)
            End If
            If Not gbInternetConnection Then
                ' Without a connection the second tab is hidden rather than pointed at a page that
                ' cannot load.
                tabAll.TabPages(1).PageVisible = False
            Else
                webOnline.Navigate("http://store.example/shop/")
            End If
            ' The style name is cleared so that GetStyleName acts only on a code it recognises.
            udtStyleText.UStyle = ""
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try
    End Sub
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick, btnHome.ItemClick
        gbHideForm = False
        ' Because Load set gsFormFlag to this form's name, a normal exit with no previous style
        ' screen falls through to the second branch and goes to "frmWelcome".
        If GetPreviousStyleScreenFlag() = True Then
            giGarmentType = giTempGarmentType
            gsFormFlag = GetFormNameForCreateStyle()
        ElseIf gsFormFlag = "" Or gsFormFlag = Name Then
            gsFormFlag = "frmWelcome"
        End If
        ShowForm(gsFormFlag)
        Dispose()
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            If (e.Page Is tabAll.TabPages(0)) Then
                ' The HTML is rebuilt each time the catalog tab is reselected, so it reflects the
                ' current state.
                GenerateCollectionsHTML()
                If File.Exists(gsCollectionsHTML) Then
                    webCatalog.Navigate(gsCollectionsHTML)
                End If
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub
    Public Sub GetStyleName(ByVal sCollectionName As String, ByVal iGarmentType As Integer)
        giGarmentType = iGarmentType
        ' An unrecognised code leaves UStyle unchanged. After a fresh Load it is empty, so only
        ' the collection name and garment type get recorded.
        Select Case sCollectionName
            Case "PMB-01"
                udtStyleText.UStyle = "Egyptian Sheath"
            Case "PMB-02"
                udtStyleText.UStyle = "16th Empire Gown"
            Case "PMB-03"
                udtStyleText.UStyle = "Classic Chemise"
            Case "PMB-04"
                udtStyleText.UStyle = "Barbette"

        End Select

        udtStyle.CollectionName = sCollectionName
        gsCollection = sCollectionName
        If udtStyleText.UStyle <> "" Then
            udtDefault.GarmentType = giGarmentType
            gbLoadStyle = False
            gbHideForm = False
            gbOpenStyle = False
            Dispose()
            UpdateSettings()
            OpenPatterns()
        End If
    End Sub
End Class
