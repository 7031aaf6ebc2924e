' Holds shared state for the wizard: the executable's folder, connection strings and paths filled
' in at run time, message-box and program-type codes, and the control arrays used by the upgrade
' console and photo form.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Module modGlobals
'Command Line Constants
Friend gsSystemPath As String = My.Application.Info.DirectoryPath
''' <summary>
''' Empty until set at run time; modFieldUpdate's Conn takes its value when that module is first
''' used.
''' </summary>
Friend gsChartsTo As String = ""
Friend gsChartsFrom As String = ""
Friend gsChartsExt As String = ".sdf"
Friend gsPhotosTo As String = ""
Friend gsPMPath As String = ""
Friend gsWinVer As String = My.Computer.Info.OSFullName
'Program Constants

'Upgrade Check Console
Friend chkUpgrade(10) As DevExpress.XtraEditors.CheckEdit
''' <summary>
''' An array declared with upper bound 10 has eleven slots, indexes 0 to 10.
''' </summary>
Friend UpgradeItem(10) As Boolean

Friend gsNewFilePath As String = ""
Friend gsOldFilePath As String = ""

'Message Box Constants
Friend intMsgReturn As Integer
''' <summary>
''' Dialog-style codes and answer codes overlap: MsgBoxOk and MsgNo are both 1, and MsgBoxYesNo and
''' MsgYes are both 2.
''' </summary>
Friend Const MsgBoxOk As Integer = 1
Friend Const MsgBoxYesNo As Integer = 2
Friend Const MsgBoxYesNoCancel As Integer = 3
Friend Const MsgYes As Integer = 2
Friend Const MsgNo As Integer = 1

'Program Version
Friend giProgramVersion As Integer = 0
''' <summary>
''' These codes match the ProgramFlag cases that choose the old database file name in UpgradeDB.
''' </summary>
Friend Const PMB As Integer = 1
Friend Const PMC As Integer = 2
Friend Const PMT As Integer = 3
Friend Const PMV As Integer = 4
Friend Const JALTELIX As Integer = 5

'Photo Form
Friend picBox(3) As PictureBox
Friend gbStyleNameExists As Boolean = False

Friend gdCapDiff As Double

'Upgrade Slopers
Friend Const gtSloper As Integer = 1
Friend Const gtTop As Integer = 2
Friend Const gtDress As Integer = 3
Friend Const gtJacket As Integer = 4
Friend Const gtJumpsuit As Integer = 5
Friend Const gtPants As Integer = 6
Friend Const gtSheath As Integer = 7
Friend Const gtSkirt As Integer = 8
Friend Const gtAccessories As Integer = 9
Friend Const gtFoundation As Integer = 10
Friend Const gtActivewear As Integer = 11
Friend Const gtSwimwear As Integer = 12
Friend Const gtInfants As Integer = 13
Friend Const gtToddlers As Integer = 14
End Module
