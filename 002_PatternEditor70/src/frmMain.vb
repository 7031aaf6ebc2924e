' Declares part of the main DevExpress form: bar and toolbar items for input, a plain panel, a
' skin component and three private point fields. Each control is declared WithEvents, so any
' method in the class can attach to its events with a Handles clause.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports CADEngine.NET
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports PatternEditor70.POINTAPI
Imports FocusedTextBox
Imports CADEngine.NET.EntitySnaps

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSpace As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTablet As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Select and pan are BarCheckItems, so each keeps a checked state after a click, unlike the
    ''' plain button items.
    ''' </summary>
    Friend WithEvents btnSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnPan As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barNumberPad As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' The digit buttons btn0 to btn9, together with the decimal and comma items, form a keypad set
    ''' of BarButtonItems.
    ''' </summary>
    Friend WithEvents btn1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn0 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barTouchMode As DevExpress.XtraBars.Bar
    Friend WithEvents barCreate As DevExpress.XtraBars.Bar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnHide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' DefaultLookAndFeel applies one DevExpress skin to the controls that use the default look.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnEraseInvalid As DevExpress.XtraBars.BarButtonItem

#Region "Private Variable Section"
	''' <summary>
	''' These fields have no initialisers, so each holds its type's default value until code assigns
	''' it.
	''' </summary>
	Private MinZoom As modPEStructures.Point2d		' Zooms
	Private MaxZoom As modPEStructures.Point2d

	Private dpP0 As modPEStructures.Point2d
#End Region

End Class
