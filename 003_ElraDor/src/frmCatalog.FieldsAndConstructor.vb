' Holds per-instance state for a DevExpress catalog form: a loading flag, scratch message and
' response values, node text, garment type, view flags and the paths of four HTML files under the
' system path. The constructor builds the designer controls, and Dispose releases the designer
' component container before base disposal.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bDoNotExpand As Boolean = False
    Dim bReturnVal As Boolean = False
    Dim sNodeText As String = ""
    Dim sGarmentType As String = ""

    Dim bGuideSheetLoaded As Boolean = False
    Dim bViewCatalog As Boolean = False


    'Catalog Html files to view
    Dim sHTMLSummary As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    ''' <summary>
    ''' These paths are fixed when the instance is created, from gsSystemPath's value at that
    ''' moment.
    ''' </summary>
    Dim sHTMLGuideSheet As String = gsSystemPath & "\Contents\HTML\GuideSheet.htm"
    Dim sHTMLCatalog As String = gsSystemPath & "\Contents\HTML\catalog.htm"
    Dim sHTMLYardageSummary As String = gsSystemPath & "\Contents\HTML\YCSummary.htm"
    Dim sTabSelected As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipping a Nothing container avoids a null call; base disposal still always runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
