' Declares the field half of a DevExpress XtraForm. Its controls are Friend WithEvents members, so
' handlers in the class can bind to them with Handles clauses, and other code in the same assembly
' can reach them. The controls come in groups: each GroupControl has an XtraScrollableControl
' beside it, plus check edits, buttons, a combo box, labels and FocusedTextBox inputs that share a
' short prefix. A run of Apply buttons follows, then private fields that keep state between
' events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one detaches the
    ''' Handles-bound handlers from the old instance and attaches them to the new one, so handlers
    ''' follow the field rather than a particular control object.
    ''' </summary>
    Friend WithEvents optRA1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optRA0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' fraPS is a GroupControl, and XtraScrollableControl17 after it scrolls its content when that
    ''' content exceeds the visible area; fraMT, fraSY and fraSV repeat the same pairing with their
    ''' own scrollable controls.
    ''' </summary>
    Friend WithEvents fraPS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl17 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmdYPScale As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPRotate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPFlip1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPFlip0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPAlign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPTilt1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPTilt0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPDown1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPUp1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPDown0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPUp0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkYP As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' optYPDirection0 and optYPDirection1 are CheckEdit controls, which behave as radio buttons
    ''' only when their properties make them do so, so the type alone does not make the pair
    ''' mutually exclusive.
    ''' </summary>
    Friend WithEvents optYPDirection1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optYPDirection0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboYP As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' FocusedTextBox.FocusedTextBox comes from its own namespace and sits beside WinForms Label
    ''' and DevExpress controls, so inputs and captions here use different control libraries.
    ''' </summary>
    Friend WithEvents txtYP0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYP1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtYPOffset As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPCopies As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPDiam As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtYPLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraMT As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtMT0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtMT1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraSY As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl19 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkSY As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtSY As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraSV As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl11 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents optSV1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSV0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each Apply button has its own WithEvents field, so each can carry a separate Click handler;
    ''' btnCHApply and btnSQFlip use a btn prefix instead of cmd, which a search for handlers by
    ''' name must allow for.
    ''' </summary>
    Friend WithEvents cmdFIApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCOApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSGApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSEApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdGRApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRNApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRCApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMTApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSVApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSLApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSSApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdFDApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSQApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSZApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMDApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDTApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRAApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSYApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOFApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTEChangeApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCHApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPRApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNTApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdYPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSFApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSFReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNTRotate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSQFlip As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' srcChkEdit, srcBtn and srcChkBtn are plain Private fields without WithEvents, so events
    ''' raised by the controls they hold never reach a Handles clause through them; they start as
    ''' Nothing.
    ''' </summary>
    Private srcChkEdit As DevExpress.XtraEditors.CheckEdit
    Private srcBtn As DevExpress.XtraEditors.SimpleButton
    Private srcChkBtn As DevExpress.XtraEditors.CheckButton
    ''' <summary>
    ''' pointConverter stays Nothing until a TypeConverter is assigned, so any call through it needs
    ''' that assignment first.
    ''' </summary>
    Private pointConverter As System.ComponentModel.TypeConverter
    ''' <summary>
    ''' FillColor and iCHColor are System.Drawing.Color structures, which default to Color.Empty,
    ''' not black, until set.
    ''' </summary>
    Private FillColor As System.Drawing.Color
    ''' <summary>
    ''' These Integer fields default to 0 and bMitreSeam to False, so code that reads them before
    ''' any assignment sees those values.
    ''' </summary>
    Private lNumLineTypes As Integer
    Private iLocatePointType As Integer
    Private TMObjectIndex As Integer
    Private CheckNotchSide As Integer
    Private iCHColor As System.Drawing.Color
    Private bMitreSeam As Boolean
    Private iRefLine As Integer
    Private dpMaxWin As modPEStructures.Point2d
    Private dpMinWin As modPEStructures.Point2d
    Private dpCenterPt As modPEStructures.Point2d
    ''' <summary>
    ''' FontArray is declared without bounds, so it is Nothing until an array is assigned or ReDim
    ''' sizes it, and indexing it before then raises NullReferenceException.
    ''' </summary>
    Private FontArray() As String
End Class
