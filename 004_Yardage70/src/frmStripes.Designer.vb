<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStripes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStripes))
        Me.fraVertical = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtWidth9 = New FocusedTextBox.FocusedTextBox()
        Me.txtWidth4 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth9 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboWidth4 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtWidth8 = New FocusedTextBox.FocusedTextBox()
        Me.txtWidth3 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth8 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboWidth3 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtWidth7 = New FocusedTextBox.FocusedTextBox()
        Me.txtWidth2 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth7 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboWidth2 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtWidth6 = New FocusedTextBox.FocusedTextBox()
        Me.txtWidth1 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth6 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboWidth1 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtWidth5 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth5 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtWidth0 = New FocusedTextBox.FocusedTextBox()
        Me.cboWidth0 = New DevExpress.XtraEditors.ColorEdit()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtNumVStripes = New FocusedTextBox.FocusedTextBox()
        Me.txtRepeatLength = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumHStripes = New FocusedTextBox.FocusedTextBox()
        Me.txtRepeatWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtStripeName = New FocusedTextBox.FocusedTextBox()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstStripes = New DevExpress.XtraEditors.ListBoxControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fraHorizontal = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtLength9 = New FocusedTextBox.FocusedTextBox()
        Me.txtLength4 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength9 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboLength4 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtLength8 = New FocusedTextBox.FocusedTextBox()
        Me.txtLength3 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength8 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboLength3 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtLength7 = New FocusedTextBox.FocusedTextBox()
        Me.txtLength2 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength7 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboLength2 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtLength6 = New FocusedTextBox.FocusedTextBox()
        Me.txtLength1 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength6 = New DevExpress.XtraEditors.ColorEdit()
        Me.cboLength1 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtLength5 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength5 = New DevExpress.XtraEditors.ColorEdit()
        Me.txtLength0 = New FocusedTextBox.FocusedTextBox()
        Me.cboLength0 = New DevExpress.XtraEditors.ColorEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FocusedTextBox25 = New FocusedTextBox.FocusedTextBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CadControl1 = New CADEngine.NET.CADControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraVertical.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.cboWidth9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboWidth0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.lstStripes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHorizontal.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.cboLength9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLength0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraVertical
        '
        Me.fraVertical.Appearance.BackColor = System.Drawing.Color.White
        Me.fraVertical.Appearance.Options.UseBackColor = True
        Me.fraVertical.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraVertical.AppearanceCaption.Options.UseFont = True
        Me.fraVertical.Controls.Add(Me.XtraScrollableControl12)
        Me.fraVertical.Location = New System.Drawing.Point(222, 123)
        Me.fraVertical.Name = "fraVertical"
        Me.fraVertical.Size = New System.Drawing.Size(353, 205)
        Me.fraVertical.TabIndex = 186
        Me.fraVertical.Text = "Vertical Setup"
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl12.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth9)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth4)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth9)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth4)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth8)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth3)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth8)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth3)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth7)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth2)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth7)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth2)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth6)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth1)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth6)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth1)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth5)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth5)
        Me.XtraScrollableControl12.Controls.Add(Me.txtWidth0)
        Me.XtraScrollableControl12.Controls.Add(Me.cboWidth0)
        Me.XtraScrollableControl12.Controls.Add(Me.Label49)
        Me.XtraScrollableControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl12.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl12.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.XtraScrollableControl12.Size = New System.Drawing.Size(349, 180)
        Me.XtraScrollableControl12.TabIndex = 0
        '
        'txtWidth9
        '
        Me.txtWidth9.CharacterOnly = False
        Me.txtWidth9.Enabled = False
        Me.txtWidth9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth9.EnterKey = False
        Me.txtWidth9.Location = New System.Drawing.Point(282, 114)
        Me.txtWidth9.Mandatory = False
        Me.txtWidth9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth9.Name = "txtWidth9"
        Me.txtWidth9.NumericOnly = True
        Me.txtWidth9.ReplaceApostrophe = False
        Me.txtWidth9.ReplaceChar = False
        Me.txtWidth9.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth9.TabIndex = 9
        Me.txtWidth9.Tag = "9"
        Me.txtWidth9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWidth4
        '
        Me.txtWidth4.CharacterOnly = False
        Me.txtWidth4.Enabled = False
        Me.txtWidth4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth4.EnterKey = False
        Me.txtWidth4.Location = New System.Drawing.Point(282, 59)
        Me.txtWidth4.Mandatory = False
        Me.txtWidth4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth4.Name = "txtWidth4"
        Me.txtWidth4.NumericOnly = True
        Me.txtWidth4.ReplaceApostrophe = False
        Me.txtWidth4.ReplaceChar = False
        Me.txtWidth4.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth4.TabIndex = 4
        Me.txtWidth4.Tag = "4"
        Me.txtWidth4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth9
        '
        Me.cboWidth9.EditValue = System.Drawing.Color.Empty
        Me.cboWidth9.Enabled = False
        Me.cboWidth9.Location = New System.Drawing.Point(282, 141)
        Me.cboWidth9.Name = "cboWidth9"
        Me.cboWidth9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth9.Properties.ShowCustomColors = False
        Me.cboWidth9.Properties.ShowSystemColors = False
        Me.cboWidth9.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth9.TabIndex = 291
        Me.cboWidth9.Tag = "9"
        '
        'cboWidth4
        '
        Me.cboWidth4.EditValue = System.Drawing.Color.Empty
        Me.cboWidth4.Enabled = False
        Me.cboWidth4.Location = New System.Drawing.Point(282, 86)
        Me.cboWidth4.Name = "cboWidth4"
        Me.cboWidth4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth4.Properties.ShowCustomColors = False
        Me.cboWidth4.Properties.ShowSystemColors = False
        Me.cboWidth4.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth4.TabIndex = 291
        Me.cboWidth4.Tag = "4"
        '
        'txtWidth8
        '
        Me.txtWidth8.CharacterOnly = False
        Me.txtWidth8.Enabled = False
        Me.txtWidth8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth8.EnterKey = False
        Me.txtWidth8.Location = New System.Drawing.Point(215, 114)
        Me.txtWidth8.Mandatory = False
        Me.txtWidth8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth8.Name = "txtWidth8"
        Me.txtWidth8.NumericOnly = True
        Me.txtWidth8.ReplaceApostrophe = False
        Me.txtWidth8.ReplaceChar = False
        Me.txtWidth8.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth8.TabIndex = 8
        Me.txtWidth8.Tag = "8"
        Me.txtWidth8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWidth3
        '
        Me.txtWidth3.CharacterOnly = False
        Me.txtWidth3.Enabled = False
        Me.txtWidth3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth3.EnterKey = False
        Me.txtWidth3.Location = New System.Drawing.Point(215, 59)
        Me.txtWidth3.Mandatory = False
        Me.txtWidth3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth3.Name = "txtWidth3"
        Me.txtWidth3.NumericOnly = True
        Me.txtWidth3.ReplaceApostrophe = False
        Me.txtWidth3.ReplaceChar = False
        Me.txtWidth3.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth3.TabIndex = 3
        Me.txtWidth3.Tag = "3"
        Me.txtWidth3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth8
        '
        Me.cboWidth8.EditValue = System.Drawing.Color.Empty
        Me.cboWidth8.Enabled = False
        Me.cboWidth8.Location = New System.Drawing.Point(215, 141)
        Me.cboWidth8.Name = "cboWidth8"
        Me.cboWidth8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth8.Properties.ShowCustomColors = False
        Me.cboWidth8.Properties.ShowSystemColors = False
        Me.cboWidth8.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth8.TabIndex = 291
        Me.cboWidth8.Tag = "8"
        '
        'cboWidth3
        '
        Me.cboWidth3.EditValue = System.Drawing.Color.Empty
        Me.cboWidth3.Enabled = False
        Me.cboWidth3.Location = New System.Drawing.Point(215, 86)
        Me.cboWidth3.Name = "cboWidth3"
        Me.cboWidth3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth3.Properties.ShowCustomColors = False
        Me.cboWidth3.Properties.ShowSystemColors = False
        Me.cboWidth3.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth3.TabIndex = 291
        Me.cboWidth3.Tag = "3"
        '
        'txtWidth7
        '
        Me.txtWidth7.CharacterOnly = False
        Me.txtWidth7.Enabled = False
        Me.txtWidth7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth7.EnterKey = False
        Me.txtWidth7.Location = New System.Drawing.Point(148, 114)
        Me.txtWidth7.Mandatory = False
        Me.txtWidth7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth7.Name = "txtWidth7"
        Me.txtWidth7.NumericOnly = True
        Me.txtWidth7.ReplaceApostrophe = False
        Me.txtWidth7.ReplaceChar = False
        Me.txtWidth7.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth7.TabIndex = 7
        Me.txtWidth7.Tag = "7"
        Me.txtWidth7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWidth2
        '
        Me.txtWidth2.CharacterOnly = False
        Me.txtWidth2.Enabled = False
        Me.txtWidth2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth2.EnterKey = False
        Me.txtWidth2.Location = New System.Drawing.Point(148, 59)
        Me.txtWidth2.Mandatory = False
        Me.txtWidth2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth2.Name = "txtWidth2"
        Me.txtWidth2.NumericOnly = True
        Me.txtWidth2.ReplaceApostrophe = False
        Me.txtWidth2.ReplaceChar = False
        Me.txtWidth2.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth2.TabIndex = 2
        Me.txtWidth2.Tag = "2"
        Me.txtWidth2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth7
        '
        Me.cboWidth7.EditValue = System.Drawing.Color.Empty
        Me.cboWidth7.Enabled = False
        Me.cboWidth7.Location = New System.Drawing.Point(148, 141)
        Me.cboWidth7.Name = "cboWidth7"
        Me.cboWidth7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth7.Properties.ShowCustomColors = False
        Me.cboWidth7.Properties.ShowSystemColors = False
        Me.cboWidth7.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth7.TabIndex = 291
        Me.cboWidth7.Tag = "7"
        '
        'cboWidth2
        '
        Me.cboWidth2.EditValue = System.Drawing.Color.Empty
        Me.cboWidth2.Enabled = False
        Me.cboWidth2.Location = New System.Drawing.Point(148, 86)
        Me.cboWidth2.Name = "cboWidth2"
        Me.cboWidth2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth2.Properties.ShowCustomColors = False
        Me.cboWidth2.Properties.ShowSystemColors = False
        Me.cboWidth2.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth2.TabIndex = 291
        Me.cboWidth2.Tag = "2"
        '
        'txtWidth6
        '
        Me.txtWidth6.CharacterOnly = False
        Me.txtWidth6.Enabled = False
        Me.txtWidth6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth6.EnterKey = False
        Me.txtWidth6.Location = New System.Drawing.Point(81, 114)
        Me.txtWidth6.Mandatory = False
        Me.txtWidth6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth6.Name = "txtWidth6"
        Me.txtWidth6.NumericOnly = True
        Me.txtWidth6.ReplaceApostrophe = False
        Me.txtWidth6.ReplaceChar = False
        Me.txtWidth6.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth6.TabIndex = 6
        Me.txtWidth6.Tag = "6"
        Me.txtWidth6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWidth1
        '
        Me.txtWidth1.CharacterOnly = False
        Me.txtWidth1.Enabled = False
        Me.txtWidth1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth1.EnterKey = False
        Me.txtWidth1.Location = New System.Drawing.Point(81, 59)
        Me.txtWidth1.Mandatory = False
        Me.txtWidth1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth1.Name = "txtWidth1"
        Me.txtWidth1.NumericOnly = True
        Me.txtWidth1.ReplaceApostrophe = False
        Me.txtWidth1.ReplaceChar = False
        Me.txtWidth1.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth1.TabIndex = 1
        Me.txtWidth1.Tag = "1"
        Me.txtWidth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth6
        '
        Me.cboWidth6.EditValue = System.Drawing.Color.Empty
        Me.cboWidth6.Enabled = False
        Me.cboWidth6.Location = New System.Drawing.Point(81, 141)
        Me.cboWidth6.Name = "cboWidth6"
        Me.cboWidth6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth6.Properties.ShowCustomColors = False
        Me.cboWidth6.Properties.ShowSystemColors = False
        Me.cboWidth6.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth6.TabIndex = 291
        Me.cboWidth6.Tag = "6"
        '
        'cboWidth1
        '
        Me.cboWidth1.EditValue = System.Drawing.Color.Empty
        Me.cboWidth1.Enabled = False
        Me.cboWidth1.Location = New System.Drawing.Point(81, 86)
        Me.cboWidth1.Name = "cboWidth1"
        Me.cboWidth1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth1.Properties.ShowCustomColors = False
        Me.cboWidth1.Properties.ShowSystemColors = False
        Me.cboWidth1.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth1.TabIndex = 291
        Me.cboWidth1.Tag = "1"
        '
        'txtWidth5
        '
        Me.txtWidth5.CharacterOnly = False
        Me.txtWidth5.Enabled = False
        Me.txtWidth5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth5.EnterKey = False
        Me.txtWidth5.Location = New System.Drawing.Point(15, 114)
        Me.txtWidth5.Mandatory = False
        Me.txtWidth5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth5.Name = "txtWidth5"
        Me.txtWidth5.NumericOnly = True
        Me.txtWidth5.ReplaceApostrophe = False
        Me.txtWidth5.ReplaceChar = False
        Me.txtWidth5.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth5.TabIndex = 5
        Me.txtWidth5.Tag = "5"
        Me.txtWidth5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth5
        '
        Me.cboWidth5.EditValue = System.Drawing.Color.Empty
        Me.cboWidth5.Enabled = False
        Me.cboWidth5.Location = New System.Drawing.Point(15, 141)
        Me.cboWidth5.Name = "cboWidth5"
        Me.cboWidth5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth5.Properties.ShowCustomColors = False
        Me.cboWidth5.Properties.ShowSystemColors = False
        Me.cboWidth5.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth5.TabIndex = 291
        Me.cboWidth5.Tag = "5"
        '
        'txtWidth0
        '
        Me.txtWidth0.CharacterOnly = False
        Me.txtWidth0.Enabled = False
        Me.txtWidth0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtWidth0.EnterKey = False
        Me.txtWidth0.Location = New System.Drawing.Point(15, 59)
        Me.txtWidth0.Mandatory = False
        Me.txtWidth0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtWidth0.Name = "txtWidth0"
        Me.txtWidth0.NumericOnly = True
        Me.txtWidth0.ReplaceApostrophe = False
        Me.txtWidth0.ReplaceChar = False
        Me.txtWidth0.Size = New System.Drawing.Size(48, 21)
        Me.txtWidth0.TabIndex = 0
        Me.txtWidth0.Tag = "0"
        Me.txtWidth0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboWidth0
        '
        Me.cboWidth0.EditValue = System.Drawing.Color.Empty
        Me.cboWidth0.Enabled = False
        Me.cboWidth0.Location = New System.Drawing.Point(15, 86)
        Me.cboWidth0.Name = "cboWidth0"
        Me.cboWidth0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWidth0.Properties.ShowCustomColors = False
        Me.cboWidth0.Properties.ShowSystemColors = False
        Me.cboWidth0.Size = New System.Drawing.Size(48, 20)
        Me.cboWidth0.TabIndex = 291
        Me.cboWidth0.Tag = "0"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(35, 6)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(271, 44)
        Me.Label49.TabIndex = 289
        Me.Label49.Text = "Distance of each major vertical stripe from THE LEFT SELVAGE edge"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.XtraScrollableControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(223, 20)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(353, 95)
        Me.GroupControl2.TabIndex = 176
        Me.GroupControl2.Text = "Stripe/Plaid Dimensions"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.txtNumVStripes)
        Me.XtraScrollableControl2.Controls.Add(Me.txtRepeatLength)
        Me.XtraScrollableControl2.Controls.Add(Me.Label5)
        Me.XtraScrollableControl2.Controls.Add(Me.Label2)
        Me.XtraScrollableControl2.Controls.Add(Me.Label4)
        Me.XtraScrollableControl2.Controls.Add(Me.Label1)
        Me.XtraScrollableControl2.Controls.Add(Me.txtNumHStripes)
        Me.XtraScrollableControl2.Controls.Add(Me.txtRepeatWidth)
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(5, 23)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(345, 69)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'txtNumVStripes
        '
        Me.txtNumVStripes.CharacterOnly = False
        Me.txtNumVStripes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNumVStripes.EnterKey = False
        Me.txtNumVStripes.Location = New System.Drawing.Point(117, 38)
        Me.txtNumVStripes.Mandatory = False
        Me.txtNumVStripes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNumVStripes.Name = "txtNumVStripes"
        Me.txtNumVStripes.NumericOnly = True
        Me.txtNumVStripes.ReplaceApostrophe = False
        Me.txtNumVStripes.ReplaceChar = False
        Me.txtNumVStripes.Size = New System.Drawing.Size(43, 21)
        Me.txtNumVStripes.TabIndex = 2
        Me.txtNumVStripes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRepeatLength
        '
        Me.txtRepeatLength.CharacterOnly = False
        Me.txtRepeatLength.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRepeatLength.EnterKey = False
        Me.txtRepeatLength.Location = New System.Drawing.Point(291, 11)
        Me.txtRepeatLength.Mandatory = False
        Me.txtRepeatLength.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRepeatLength.Name = "txtRepeatLength"
        Me.txtRepeatLength.NumericOnly = True
        Me.txtRepeatLength.ReplaceApostrophe = False
        Me.txtRepeatLength.ReplaceChar = False
        Me.txtRepeatLength.Size = New System.Drawing.Size(43, 21)
        Me.txtRepeatLength.TabIndex = 1
        Me.txtRepeatLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(166, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 289
        Me.Label5.Text = "Num Horz Stripes:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(3, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 289
        Me.Label2.Text = "Repeat Width:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 289
        Me.Label4.Text = "Num Vert Stripes:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(166, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 289
        Me.Label1.Text = "Repeat Length:"
        '
        'txtNumHStripes
        '
        Me.txtNumHStripes.CharacterOnly = False
        Me.txtNumHStripes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNumHStripes.EnterKey = False
        Me.txtNumHStripes.Location = New System.Drawing.Point(291, 40)
        Me.txtNumHStripes.Mandatory = False
        Me.txtNumHStripes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNumHStripes.Name = "txtNumHStripes"
        Me.txtNumHStripes.NumericOnly = True
        Me.txtNumHStripes.ReplaceApostrophe = False
        Me.txtNumHStripes.ReplaceChar = False
        Me.txtNumHStripes.Size = New System.Drawing.Size(43, 21)
        Me.txtNumHStripes.TabIndex = 3
        Me.txtNumHStripes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRepeatWidth
        '
        Me.txtRepeatWidth.CharacterOnly = False
        Me.txtRepeatWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRepeatWidth.EnterKey = False
        Me.txtRepeatWidth.Location = New System.Drawing.Point(117, 11)
        Me.txtRepeatWidth.Mandatory = False
        Me.txtRepeatWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRepeatWidth.Name = "txtRepeatWidth"
        Me.txtRepeatWidth.NumericOnly = True
        Me.txtRepeatWidth.ReplaceApostrophe = False
        Me.txtRepeatWidth.ReplaceChar = False
        Me.txtRepeatWidth.Size = New System.Drawing.Size(43, 21)
        Me.txtRepeatWidth.TabIndex = 0
        Me.txtRepeatWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStripeName
        '
        Me.txtStripeName.CharacterOnly = False
        Me.txtStripeName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtStripeName.EnterKey = False
        Me.txtStripeName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStripeName.Location = New System.Drawing.Point(9, 38)
        Me.txtStripeName.Mandatory = False
        Me.txtStripeName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtStripeName.Name = "txtStripeName"
        Me.txtStripeName.NumericOnly = False
        Me.txtStripeName.ReplaceApostrophe = False
        Me.txtStripeName.ReplaceChar = True
        Me.txtStripeName.Size = New System.Drawing.Size(177, 22)
        Me.txtStripeName.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl3)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 20)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(208, 523)
        Me.GroupControl3.TabIndex = 187
        Me.GroupControl3.Text = "Stripes/Plaids"
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.lstStripes)
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.txtStripeName)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(204, 498)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'lstStripes
        '
        Me.lstStripes.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStripes.Appearance.Options.UseFont = True
        Me.lstStripes.Location = New System.Drawing.Point(9, 66)
        Me.lstStripes.Name = "lstStripes"
        Me.lstStripes.Size = New System.Drawing.Size(176, 384)
        Me.lstStripes.TabIndex = 290
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(7, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 16)
        Me.Label6.TabIndex = 289
        Me.Label6.Text = "Enter Stripe/Plaid Name:"
        '
        'fraHorizontal
        '
        Me.fraHorizontal.Appearance.BackColor = System.Drawing.Color.White
        Me.fraHorizontal.Appearance.Options.UseBackColor = True
        Me.fraHorizontal.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHorizontal.AppearanceCaption.Options.UseFont = True
        Me.fraHorizontal.Controls.Add(Me.XtraScrollableControl4)
        Me.fraHorizontal.Location = New System.Drawing.Point(222, 343)
        Me.fraHorizontal.Name = "fraHorizontal"
        Me.fraHorizontal.Size = New System.Drawing.Size(353, 200)
        Me.fraHorizontal.TabIndex = 186
        Me.fraHorizontal.Text = "Horizontal Setup"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength9)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength4)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength9)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength4)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength8)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength3)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength8)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength3)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength7)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength2)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength7)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength2)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength6)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength1)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength6)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength1)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength5)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength5)
        Me.XtraScrollableControl4.Controls.Add(Me.txtLength0)
        Me.XtraScrollableControl4.Controls.Add(Me.cboLength0)
        Me.XtraScrollableControl4.Controls.Add(Me.Label3)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl4.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(349, 175)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'txtLength9
        '
        Me.txtLength9.CharacterOnly = False
        Me.txtLength9.Enabled = False
        Me.txtLength9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength9.EnterKey = False
        Me.txtLength9.Location = New System.Drawing.Point(282, 111)
        Me.txtLength9.Mandatory = False
        Me.txtLength9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength9.Name = "txtLength9"
        Me.txtLength9.NumericOnly = True
        Me.txtLength9.ReplaceApostrophe = False
        Me.txtLength9.ReplaceChar = False
        Me.txtLength9.Size = New System.Drawing.Size(48, 21)
        Me.txtLength9.TabIndex = 9
        Me.txtLength9.Tag = "9"
        Me.txtLength9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLength4
        '
        Me.txtLength4.CharacterOnly = False
        Me.txtLength4.Enabled = False
        Me.txtLength4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength4.EnterKey = False
        Me.txtLength4.Location = New System.Drawing.Point(282, 56)
        Me.txtLength4.Mandatory = False
        Me.txtLength4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength4.Name = "txtLength4"
        Me.txtLength4.NumericOnly = True
        Me.txtLength4.ReplaceApostrophe = False
        Me.txtLength4.ReplaceChar = False
        Me.txtLength4.Size = New System.Drawing.Size(48, 21)
        Me.txtLength4.TabIndex = 4
        Me.txtLength4.Tag = "4"
        Me.txtLength4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength9
        '
        Me.cboLength9.EditValue = System.Drawing.Color.Empty
        Me.cboLength9.Enabled = False
        Me.cboLength9.Location = New System.Drawing.Point(282, 138)
        Me.cboLength9.Name = "cboLength9"
        Me.cboLength9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength9.Properties.ShowCustomColors = False
        Me.cboLength9.Properties.ShowSystemColors = False
        Me.cboLength9.Size = New System.Drawing.Size(48, 20)
        Me.cboLength9.TabIndex = 291
        Me.cboLength9.Tag = "9"
        '
        'cboLength4
        '
        Me.cboLength4.EditValue = System.Drawing.Color.Empty
        Me.cboLength4.Enabled = False
        Me.cboLength4.Location = New System.Drawing.Point(282, 83)
        Me.cboLength4.Name = "cboLength4"
        Me.cboLength4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength4.Properties.ShowCustomColors = False
        Me.cboLength4.Properties.ShowSystemColors = False
        Me.cboLength4.Size = New System.Drawing.Size(48, 20)
        Me.cboLength4.TabIndex = 291
        Me.cboLength4.Tag = "4"
        '
        'txtLength8
        '
        Me.txtLength8.CharacterOnly = False
        Me.txtLength8.Enabled = False
        Me.txtLength8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength8.EnterKey = False
        Me.txtLength8.Location = New System.Drawing.Point(215, 111)
        Me.txtLength8.Mandatory = False
        Me.txtLength8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength8.Name = "txtLength8"
        Me.txtLength8.NumericOnly = True
        Me.txtLength8.ReplaceApostrophe = False
        Me.txtLength8.ReplaceChar = False
        Me.txtLength8.Size = New System.Drawing.Size(48, 21)
        Me.txtLength8.TabIndex = 8
        Me.txtLength8.Tag = "8"
        Me.txtLength8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLength3
        '
        Me.txtLength3.CharacterOnly = False
        Me.txtLength3.Enabled = False
        Me.txtLength3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength3.EnterKey = False
        Me.txtLength3.Location = New System.Drawing.Point(215, 56)
        Me.txtLength3.Mandatory = False
        Me.txtLength3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength3.Name = "txtLength3"
        Me.txtLength3.NumericOnly = True
        Me.txtLength3.ReplaceApostrophe = False
        Me.txtLength3.ReplaceChar = False
        Me.txtLength3.Size = New System.Drawing.Size(48, 21)
        Me.txtLength3.TabIndex = 3
        Me.txtLength3.Tag = "3"
        Me.txtLength3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength8
        '
        Me.cboLength8.EditValue = System.Drawing.Color.Empty
        Me.cboLength8.Enabled = False
        Me.cboLength8.Location = New System.Drawing.Point(215, 138)
        Me.cboLength8.Name = "cboLength8"
        Me.cboLength8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength8.Properties.ShowCustomColors = False
        Me.cboLength8.Properties.ShowSystemColors = False
        Me.cboLength8.Size = New System.Drawing.Size(48, 20)
        Me.cboLength8.TabIndex = 291
        Me.cboLength8.Tag = "8"
        '
        'cboLength3
        '
        Me.cboLength3.EditValue = System.Drawing.Color.Empty
        Me.cboLength3.Enabled = False
        Me.cboLength3.Location = New System.Drawing.Point(215, 83)
        Me.cboLength3.Name = "cboLength3"
        Me.cboLength3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength3.Properties.ShowCustomColors = False
        Me.cboLength3.Properties.ShowSystemColors = False
        Me.cboLength3.Size = New System.Drawing.Size(48, 20)
        Me.cboLength3.TabIndex = 291
        Me.cboLength3.Tag = "3"
        '
        'txtLength7
        '
        Me.txtLength7.CharacterOnly = False
        Me.txtLength7.Enabled = False
        Me.txtLength7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength7.EnterKey = False
        Me.txtLength7.Location = New System.Drawing.Point(148, 111)
        Me.txtLength7.Mandatory = False
        Me.txtLength7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength7.Name = "txtLength7"
        Me.txtLength7.NumericOnly = True
        Me.txtLength7.ReplaceApostrophe = False
        Me.txtLength7.ReplaceChar = False
        Me.txtLength7.Size = New System.Drawing.Size(48, 21)
        Me.txtLength7.TabIndex = 7
        Me.txtLength7.Tag = "7"
        Me.txtLength7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLength2
        '
        Me.txtLength2.CharacterOnly = False
        Me.txtLength2.Enabled = False
        Me.txtLength2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength2.EnterKey = False
        Me.txtLength2.Location = New System.Drawing.Point(148, 56)
        Me.txtLength2.Mandatory = False
        Me.txtLength2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength2.Name = "txtLength2"
        Me.txtLength2.NumericOnly = True
        Me.txtLength2.ReplaceApostrophe = False
        Me.txtLength2.ReplaceChar = False
        Me.txtLength2.Size = New System.Drawing.Size(48, 21)
        Me.txtLength2.TabIndex = 2
        Me.txtLength2.Tag = "2"
        Me.txtLength2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength7
        '
        Me.cboLength7.EditValue = System.Drawing.Color.Empty
        Me.cboLength7.Enabled = False
        Me.cboLength7.Location = New System.Drawing.Point(148, 138)
        Me.cboLength7.Name = "cboLength7"
        Me.cboLength7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength7.Properties.ShowCustomColors = False
        Me.cboLength7.Properties.ShowSystemColors = False
        Me.cboLength7.Size = New System.Drawing.Size(48, 20)
        Me.cboLength7.TabIndex = 291
        Me.cboLength7.Tag = "7"
        '
        'cboLength2
        '
        Me.cboLength2.EditValue = System.Drawing.Color.Empty
        Me.cboLength2.Enabled = False
        Me.cboLength2.Location = New System.Drawing.Point(148, 83)
        Me.cboLength2.Name = "cboLength2"
        Me.cboLength2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength2.Properties.ShowCustomColors = False
        Me.cboLength2.Properties.ShowSystemColors = False
        Me.cboLength2.Size = New System.Drawing.Size(48, 20)
        Me.cboLength2.TabIndex = 291
        Me.cboLength2.Tag = "2"
        '
        'txtLength6
        '
        Me.txtLength6.CharacterOnly = False
        Me.txtLength6.Enabled = False
        Me.txtLength6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength6.EnterKey = False
        Me.txtLength6.Location = New System.Drawing.Point(81, 111)
        Me.txtLength6.Mandatory = False
        Me.txtLength6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength6.Name = "txtLength6"
        Me.txtLength6.NumericOnly = True
        Me.txtLength6.ReplaceApostrophe = False
        Me.txtLength6.ReplaceChar = False
        Me.txtLength6.Size = New System.Drawing.Size(48, 21)
        Me.txtLength6.TabIndex = 6
        Me.txtLength6.Tag = "6"
        Me.txtLength6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLength1
        '
        Me.txtLength1.CharacterOnly = False
        Me.txtLength1.Enabled = False
        Me.txtLength1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength1.EnterKey = False
        Me.txtLength1.Location = New System.Drawing.Point(81, 56)
        Me.txtLength1.Mandatory = False
        Me.txtLength1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength1.Name = "txtLength1"
        Me.txtLength1.NumericOnly = True
        Me.txtLength1.ReplaceApostrophe = False
        Me.txtLength1.ReplaceChar = False
        Me.txtLength1.Size = New System.Drawing.Size(48, 21)
        Me.txtLength1.TabIndex = 1
        Me.txtLength1.Tag = "1"
        Me.txtLength1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength6
        '
        Me.cboLength6.EditValue = System.Drawing.Color.Empty
        Me.cboLength6.Enabled = False
        Me.cboLength6.Location = New System.Drawing.Point(81, 138)
        Me.cboLength6.Name = "cboLength6"
        Me.cboLength6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength6.Properties.ShowCustomColors = False
        Me.cboLength6.Properties.ShowSystemColors = False
        Me.cboLength6.Size = New System.Drawing.Size(48, 20)
        Me.cboLength6.TabIndex = 291
        Me.cboLength6.Tag = "6"
        '
        'cboLength1
        '
        Me.cboLength1.EditValue = System.Drawing.Color.Empty
        Me.cboLength1.Enabled = False
        Me.cboLength1.Location = New System.Drawing.Point(81, 83)
        Me.cboLength1.Name = "cboLength1"
        Me.cboLength1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength1.Properties.ShowCustomColors = False
        Me.cboLength1.Properties.ShowSystemColors = False
        Me.cboLength1.Size = New System.Drawing.Size(48, 20)
        Me.cboLength1.TabIndex = 291
        Me.cboLength1.Tag = "1"
        '
        'txtLength5
        '
        Me.txtLength5.CharacterOnly = False
        Me.txtLength5.Enabled = False
        Me.txtLength5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength5.EnterKey = False
        Me.txtLength5.Location = New System.Drawing.Point(15, 111)
        Me.txtLength5.Mandatory = False
        Me.txtLength5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength5.Name = "txtLength5"
        Me.txtLength5.NumericOnly = True
        Me.txtLength5.ReplaceApostrophe = False
        Me.txtLength5.ReplaceChar = False
        Me.txtLength5.Size = New System.Drawing.Size(48, 21)
        Me.txtLength5.TabIndex = 5
        Me.txtLength5.Tag = "5"
        Me.txtLength5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength5
        '
        Me.cboLength5.EditValue = System.Drawing.Color.Empty
        Me.cboLength5.Enabled = False
        Me.cboLength5.Location = New System.Drawing.Point(15, 138)
        Me.cboLength5.Name = "cboLength5"
        Me.cboLength5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength5.Properties.ShowCustomColors = False
        Me.cboLength5.Properties.ShowSystemColors = False
        Me.cboLength5.Size = New System.Drawing.Size(48, 20)
        Me.cboLength5.TabIndex = 291
        Me.cboLength5.Tag = "5"
        '
        'txtLength0
        '
        Me.txtLength0.CharacterOnly = False
        Me.txtLength0.Enabled = False
        Me.txtLength0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLength0.EnterKey = False
        Me.txtLength0.Location = New System.Drawing.Point(15, 56)
        Me.txtLength0.Mandatory = False
        Me.txtLength0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLength0.Name = "txtLength0"
        Me.txtLength0.NumericOnly = True
        Me.txtLength0.ReplaceApostrophe = False
        Me.txtLength0.ReplaceChar = False
        Me.txtLength0.Size = New System.Drawing.Size(48, 21)
        Me.txtLength0.TabIndex = 0
        Me.txtLength0.Tag = "0"
        Me.txtLength0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLength0
        '
        Me.cboLength0.EditValue = System.Drawing.Color.Empty
        Me.cboLength0.Enabled = False
        Me.cboLength0.Location = New System.Drawing.Point(15, 83)
        Me.cboLength0.Name = "cboLength0"
        Me.cboLength0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLength0.Properties.ShowCustomColors = False
        Me.cboLength0.Properties.ShowSystemColors = False
        Me.cboLength0.Size = New System.Drawing.Size(48, 20)
        Me.cboLength0.TabIndex = 291
        Me.cboLength0.Tag = "0"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(35, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 29)
        Me.Label3.TabIndex = 289
        Me.Label3.Text = "Distance of each major horizontal stripe from the TOP CUT edge"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD1)
        Me.PanelControl3.Location = New System.Drawing.Point(593, 32)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(296, 310)
        Me.PanelControl3.TabIndex = 192
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(292, 306)
        Me.CAD1.TabIndex = 0
        '
        'GroupControl6
        '
        Me.GroupControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl6.Appearance.Options.UseBackColor = True
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.XtraScrollableControl8)
        Me.GroupControl6.Location = New System.Drawing.Point(3, 22)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(164, 516)
        Me.GroupControl6.TabIndex = 187
        Me.GroupControl6.Text = "Stripes/Plaids"
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.ListBoxControl1)
        Me.XtraScrollableControl8.Controls.Add(Me.Label13)
        Me.XtraScrollableControl8.Controls.Add(Me.FocusedTextBox25)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(160, 492)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxControl1.Appearance.Options.UseFont = True
        Me.ListBoxControl1.Location = New System.Drawing.Point(7, 65)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(142, 418)
        Me.ListBoxControl1.TabIndex = 290
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(3, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 13)
        Me.Label13.TabIndex = 289
        Me.Label13.Text = "Enter Stripe/Plaid Name:"
        '
        'FocusedTextBox25
        '
        Me.FocusedTextBox25.CharacterOnly = False
        Me.FocusedTextBox25.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.FocusedTextBox25.EnterKey = False
        Me.FocusedTextBox25.Location = New System.Drawing.Point(6, 38)
        Me.FocusedTextBox25.Mandatory = False
        Me.FocusedTextBox25.MandatoryColor = System.Drawing.Color.Empty
        Me.FocusedTextBox25.Name = "FocusedTextBox25"
        Me.FocusedTextBox25.NumericOnly = False
        Me.FocusedTextBox25.ReplaceApostrophe = False
        Me.FocusedTextBox25.ReplaceChar = True
        Me.FocusedTextBox25.Size = New System.Drawing.Size(143, 21)
        Me.FocusedTextBox25.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CadControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(593, 34)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(296, 310)
        Me.PanelControl1.TabIndex = 192
        '
        'CadControl1
        '
        Me.CadControl1.BackColor = System.Drawing.Color.White
        Me.CadControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CadControl1.Location = New System.Drawing.Point(2, 2)
        Me.CadControl1.Name = "CadControl1"
        Me.CadControl1.Size = New System.Drawing.Size(292, 306)
        Me.CadControl1.TabIndex = 0
        '
        'XtraScrollableControl9
        '
        Me.XtraScrollableControl9.Controls.Add(Me.lblSepHorz)
        Me.XtraScrollableControl9.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl9.Controls.Add(Me.fraVertical)
        Me.XtraScrollableControl9.Controls.Add(Me.fraHorizontal)
        Me.XtraScrollableControl9.Controls.Add(Me.GroupControl3)
        Me.XtraScrollableControl9.Controls.Add(Me.PanelControl3)
        Me.XtraScrollableControl9.Controls.Add(Me.GroupControl6)
        Me.XtraScrollableControl9.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl9.Location = New System.Drawing.Point(0, 50)
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.XtraScrollableControl9.Size = New System.Drawing.Size(969, 580)
        Me.XtraScrollableControl9.TabIndex = 357
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(0, 0)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(969, 2)
        Me.lblSepHorz.TabIndex = 358
        '
        'barTools
        '
        Me.barTools.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barTools.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Tools", New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce"))})
        Me.barTools.DockControls.Add(Me.barDockControlTop)
        Me.barTools.DockControls.Add(Me.barDockControlBottom)
        Me.barTools.DockControls.Add(Me.barDockControlLeft)
        Me.barTools.DockControls.Add(Me.barDockControlRight)
        Me.barTools.Form = Me
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnSave, Me.btnHelp, Me.lblScreen, Me.btnNew, Me.btnPreview, Me.btnOpen, Me.btnDelete})
        Me.barTools.MaxItemId = 24
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.BarAppearance.Normal.Options.UseFont = True
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPreview, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnNew, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOpen, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDelete, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Create Stripe/Plaid"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        '
        'btnPreview
        '
        Me.btnPreview.Caption = "Preview"
        Me.btnPreview.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnPreview.Id = 21
        Me.btnPreview.ImageOptions.Image = CType(resources.GetObject("btnPreview.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPreview.ItemAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPreview.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnPreview.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPreview.Name = "btnPreview"
        '
        'btnNew
        '
        Me.btnNew.Caption = "New"
        Me.btnNew.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnNew.Id = 20
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ItemAppearance.Hovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnNew.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnNew.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNew.Name = "btnNew"
        '
        'btnOpen
        '
        Me.btnOpen.Caption = "Open"
        Me.btnOpen.Id = 22
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.Name = "btnOpen"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Save"
        Me.btnSave.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnSave.Id = 12
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnSave.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Tag = ""
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.Id = 23
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.Name = "btnDelete"
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 8
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(969, 50)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 630)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(969, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 50)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 580)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(969, 50)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 580)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmStripes
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraScrollableControl9)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmStripes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Stripes/Plaids"
        CType(Me.fraVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraVertical.ResumeLayout(False)
        Me.XtraScrollableControl12.ResumeLayout(False)
        Me.XtraScrollableControl12.PerformLayout()
        CType(Me.cboWidth9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboWidth0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.lstStripes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHorizontal.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.PerformLayout()
        CType(Me.cboLength9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLength0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl9.ResumeLayout(False)
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraVertical As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl12 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cboWidth0 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtWidth0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtStripeName As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtRepeatLength As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtRepeatWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstStripes As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents txtNumVStripes As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumHStripes As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWidth9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWidth4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboWidth9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboWidth4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtWidth8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWidth3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboWidth8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboWidth3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtWidth7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWidth2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboWidth7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboWidth2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtWidth6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtWidth1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboWidth6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboWidth1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtWidth5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboWidth5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents fraHorizontal As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtLength9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLength4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength9 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboLength4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtLength8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLength3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength8 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboLength3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtLength7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLength2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength7 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboLength2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtLength6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtLength1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength6 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboLength1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtLength5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength5 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents txtLength0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents cboLength0 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents ListBoxControl1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents FocusedTextBox25 As FocusedTextBox.FocusedTextBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CadControl1 As CADEngine.NET.CADControl
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
End Class
