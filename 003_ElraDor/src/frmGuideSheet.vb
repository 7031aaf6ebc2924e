' Displays a generated guide sheet HTML page in a DevExpress-skinned form and prepares it for
' printing. On load, retail mode regenerates the guide sheet and points sGuideSheetHTML at it,
' while evaluation mode warns the user and points at a sample file instead. That path is fixed at
' load, so the tab and refresh handlers regenerate the HTML but still navigate to whichever file
' was chosen then. The Done button hands control back to the previous form through shared global
' flags.
#Region " Option Statements "
Option Explicit On
Option Strict On
#End Region

Imports System.Windows.Forms


Public Class frmGuideSheet
    '============================================================================
    '
    '   PURPOSE:    Provides the form to display the generated guide sheet
    '               and allow the user to preview and print it.
    '                       
    '   MODIFICATIONS:  
    '                   11/13/05 - Conversion to DorriNor V4
    '   
    '============================================================================
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Set only for the duration of Load, and reset in Finally even when loading fails.
    ''' </summary>
    Private bIsLoading As Boolean = False
    ''' <summary>
    ''' Full path of the HTML file chosen at load, reused by every later handler.
    ''' </summary>
    Private sGuideSheetHTML As String = ""


#Region " Form Event Procedures "

    Private Sub frmGuideSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '===============================================================================
        '
        '   PURPOSE:    This routine initializes the form, generates the guide sheet, 
        '               and displays it.
        '
        '   PARAMETERS: None
        '
        '   RETURNS:    Nothing
        '
        '================================================================================
        Try

            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadGuideSheetControlArrays()

            gsHelpFlag = Me.Name

            ' Retail mode builds fresh HTML; evaluation mode only shows a notice, and the sample
            ' file selected below is displayed.
            If gbRetailMode = True Then
                GenerateGuideSheetHTML()
            Else
                sMsg = "This program is running in evaluation mode.  A sample guide sheet will be displayed."
                iResponse = CustomBox(sMsg, 1)
            End If

            Select Case gbRetailMode
                Case False
                    sGuideSheetHTML = gsSystemPath & "\Contents\HTML\SampleGuideSheet.htm"

                Case True
                    sGuideSheetHTML = gsSystemPath & "\Contents\HTML\GuideSheet.htm"

            End Select

            ' A missing file is skipped silently, leaving the browser empty rather than raising an
            ' error.
            If System.IO.File.Exists(sGuideSheetHTML) Then
                Me.webGuideSheet.Navigate(sGuideSheetHTML)
            End If

            ' The print button stays at its designer visibility in release mode and is forced
            ' visible otherwise.
            If Not gbReleaseMode Then
                btnPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

            ' Paired with btnDone_Click, which sets this back to True before showing the next
            ' form.
            gbResetDividerColor = False

            gbPrintImages = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors are logged without a dialog, so a failed load still shows the form.
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        '===============================================================================
        '
        '   PURPOSE:    Closes forms and returns to previous forms loaded            
        '
        '   PARAMETERS: None
        '
        '   RETURNS:    Nothing
        '
        '===============================================================================

        gsFormFlag = gsPrevFormLoadedFlag

        ' The browser is disposed before the form, and the divider flag is set before ShowForm so
        ' the returning form sees it.
        webGuideSheet.Dispose()

        Me.Dispose()

        gbResetDividerColor = True

        ShowForm(gsFormFlag)

    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' Both tabs regenerate and re-navigate; only the second also loads the file into the rich text
    ''' document with page style and a pagination footer for the current style name.
    ''' </summary>
    Private Sub tabMeas_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabMeas.SelectedPageChanged

        If e.Page Is tabMeas.TabPages(0) Then
            Call GenerateGuideSheetHTML()
            If System.IO.File.Exists(sGuideSheetHTML) Then
                Me.webGuideSheet.Navigate(sGuideSheetHTML)
            End If

        ElseIf e.Page Is tabMeas.TabPages(1) Then
            Call GenerateGuideSheetHTML()
            If System.IO.File.Exists(sGuideSheetHTML) Then
                Me.webGuideSheet.Navigate(sGuideSheetHTML)
            End If

            If System.IO.File.Exists(sGuideSheetHTML) Then
                RTFLoadDocument(sGuideSheetHTML)
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleName, True)
            End If

        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        Try
            PrintRTFDocument(True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Regenerates the HTML and reloads the browser, using the path chosen at load.
    ''' </summary>
    Private Sub btnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRefresh.ItemClick
        Call GenerateGuideSheetHTML()
        If System.IO.File.Exists(sGuideSheetHTML) Then
            Me.webGuideSheet.Navigate(sGuideSheetHTML)
        End If
    End Sub

#End Region 'Form Event Procedures

End Class
