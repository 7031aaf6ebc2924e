<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNotes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotes))
        Me.grpNotes = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotes = New FocusedTextBox.FocusedTextBox()
        Me.chkSaveLabels = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn10 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn9 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn8 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOn1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNote10 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote9 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote8 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote10 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote1 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote6 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote9 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote7 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote8 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote6 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote5 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote5 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote4 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote7 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote3 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote3 = New FocusedTextBox.FocusedTextBox()
        Me.txtNote2 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote4 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote2 = New FocusedTextBox.FocusedTextBox()
        Me.lblNote1 = New FocusedTextBox.FocusedTextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSepHorz = New DevExpress.XtraEditors.LabelControl()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.barTools = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.lblScreen = New DevExpress.XtraBars.BarStaticItem()
        Me.btnClear = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDone = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CType(Me.grpNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNotes.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.chkSaveLabels.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOn1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNotes
        '
        Me.grpNotes.Appearance.BackColor = System.Drawing.Color.White
        Me.grpNotes.Appearance.Options.UseBackColor = True
        Me.grpNotes.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNotes.AppearanceCaption.Options.UseFont = True
        Me.grpNotes.Controls.Add(Me.XtraScrollableControl7)
        Me.grpNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpNotes.Location = New System.Drawing.Point(3, 23)
        Me.grpNotes.Name = "grpNotes"
        Me.grpNotes.Size = New System.Drawing.Size(1056, 638)
        Me.grpNotes.TabIndex = 149
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNotes)
        Me.XtraScrollableControl7.Controls.Add(Me.chkSaveLabels)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn10)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn9)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn8)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn7)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn6)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn5)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn4)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn3)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn2)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOn1)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote10)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote9)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote8)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote10)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote1)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote6)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote9)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote7)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote8)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote6)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote5)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote5)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote4)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote7)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote3)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote3)
        Me.XtraScrollableControl7.Controls.Add(Me.txtNote2)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote4)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote2)
        Me.XtraScrollableControl7.Controls.Add(Me.lblNote1)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 27)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(1052, 609)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(53, 13)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(59, 18)
        Me.LabelControl12.TabIndex = 169
        Me.LabelControl12.Text = "On/Off"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(188, 13)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(218, 18)
        Me.LabelControl13.TabIndex = 169
        Me.LabelControl13.Text = "Note Label - 25 characters"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(441, 13)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(313, 18)
        Me.LabelControl14.TabIndex = 169
        Me.LabelControl14.Text = "Note Entry - Max length 50 characters"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(66, 336)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(295, 18)
        Me.LabelControl11.TabIndex = 169
        Me.LabelControl11.Text = "Notes - Max length 1000 characters"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(105, 293)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(68, 18)
        Me.LabelControl10.TabIndex = 169
        Me.LabelControl10.Text = "Note 10:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(105, 266)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl9.TabIndex = 169
        Me.LabelControl9.Text = "Note 9:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(105, 240)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl8.TabIndex = 169
        Me.LabelControl8.Text = "Note 8:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(105, 212)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl7.TabIndex = 169
        Me.LabelControl7.Text = "Note 7:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(105, 185)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl6.TabIndex = 169
        Me.LabelControl6.Text = "Note 6:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(105, 159)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl5.TabIndex = 169
        Me.LabelControl5.Text = "Note 5:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(105, 132)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl4.TabIndex = 169
        Me.LabelControl4.Text = "Note 4:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(105, 107)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl3.TabIndex = 169
        Me.LabelControl3.Text = "Note 3:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(105, 79)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl2.TabIndex = 169
        Me.LabelControl2.Text = "Note 2:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(105, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 18)
        Me.LabelControl1.TabIndex = 169
        Me.LabelControl1.Text = "Note 1:"
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.White
        Me.txtNotes.CharacterOnly = False
        Me.txtNotes.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNotes.EnterKey = True
        Me.txtNotes.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNotes.ForeColor = System.Drawing.Color.Black
        Me.txtNotes.Location = New System.Drawing.Point(66, 365)
        Me.txtNotes.Mandatory = False
        Me.txtNotes.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.NumericOnly = False
        Me.txtNotes.ReplaceApostrophe = True
        Me.txtNotes.ReplaceChar = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(850, 102)
        Me.txtNotes.TabIndex = 168
        '
        'chkSaveLabels
        '
        Me.chkSaveLabels.Location = New System.Drawing.Point(728, 325)
        Me.chkSaveLabels.Name = "chkSaveLabels"
        Me.chkSaveLabels.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveLabels.Properties.Appearance.Options.UseFont = True
        Me.chkSaveLabels.Properties.Caption = "Save labels as default"
        Me.chkSaveLabels.Size = New System.Drawing.Size(188, 22)
        Me.chkSaveLabels.TabIndex = 164
        '
        'chkOn10
        '
        Me.chkOn10.Location = New System.Drawing.Point(66, 294)
        Me.chkOn10.Name = "chkOn10"
        Me.chkOn10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn10.Properties.Appearance.Options.UseFont = True
        Me.chkOn10.Properties.Caption = ""
        Me.chkOn10.Size = New System.Drawing.Size(22, 19)
        Me.chkOn10.TabIndex = 167
        Me.chkOn10.Tag = "10"
        '
        'chkOn9
        '
        Me.chkOn9.Location = New System.Drawing.Point(66, 267)
        Me.chkOn9.Name = "chkOn9"
        Me.chkOn9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn9.Properties.Appearance.Options.UseFont = True
        Me.chkOn9.Properties.Caption = ""
        Me.chkOn9.Size = New System.Drawing.Size(22, 19)
        Me.chkOn9.TabIndex = 167
        Me.chkOn9.Tag = "9"
        '
        'chkOn8
        '
        Me.chkOn8.Location = New System.Drawing.Point(66, 241)
        Me.chkOn8.Name = "chkOn8"
        Me.chkOn8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn8.Properties.Appearance.Options.UseFont = True
        Me.chkOn8.Properties.Caption = ""
        Me.chkOn8.Size = New System.Drawing.Size(22, 19)
        Me.chkOn8.TabIndex = 167
        Me.chkOn8.Tag = "8"
        '
        'chkOn7
        '
        Me.chkOn7.Location = New System.Drawing.Point(66, 214)
        Me.chkOn7.Name = "chkOn7"
        Me.chkOn7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn7.Properties.Appearance.Options.UseFont = True
        Me.chkOn7.Properties.Caption = ""
        Me.chkOn7.Size = New System.Drawing.Size(22, 19)
        Me.chkOn7.TabIndex = 167
        Me.chkOn7.Tag = "7"
        '
        'chkOn6
        '
        Me.chkOn6.Location = New System.Drawing.Point(66, 186)
        Me.chkOn6.Name = "chkOn6"
        Me.chkOn6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn6.Properties.Appearance.Options.UseFont = True
        Me.chkOn6.Properties.Caption = ""
        Me.chkOn6.Size = New System.Drawing.Size(22, 19)
        Me.chkOn6.TabIndex = 167
        Me.chkOn6.Tag = "6"
        '
        'chkOn5
        '
        Me.chkOn5.Location = New System.Drawing.Point(66, 158)
        Me.chkOn5.Name = "chkOn5"
        Me.chkOn5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn5.Properties.Appearance.Options.UseFont = True
        Me.chkOn5.Properties.Caption = ""
        Me.chkOn5.Size = New System.Drawing.Size(22, 19)
        Me.chkOn5.TabIndex = 167
        Me.chkOn5.Tag = "5"
        '
        'chkOn4
        '
        Me.chkOn4.Location = New System.Drawing.Point(66, 131)
        Me.chkOn4.Name = "chkOn4"
        Me.chkOn4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn4.Properties.Appearance.Options.UseFont = True
        Me.chkOn4.Properties.Caption = ""
        Me.chkOn4.Size = New System.Drawing.Size(22, 19)
        Me.chkOn4.TabIndex = 167
        Me.chkOn4.Tag = "4"
        '
        'chkOn3
        '
        Me.chkOn3.Location = New System.Drawing.Point(66, 104)
        Me.chkOn3.Name = "chkOn3"
        Me.chkOn3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn3.Properties.Appearance.Options.UseFont = True
        Me.chkOn3.Properties.Caption = ""
        Me.chkOn3.Size = New System.Drawing.Size(22, 19)
        Me.chkOn3.TabIndex = 167
        Me.chkOn3.Tag = "3"
        '
        'chkOn2
        '
        Me.chkOn2.Location = New System.Drawing.Point(66, 77)
        Me.chkOn2.Name = "chkOn2"
        Me.chkOn2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn2.Properties.Appearance.Options.UseFont = True
        Me.chkOn2.Properties.Caption = ""
        Me.chkOn2.Size = New System.Drawing.Size(22, 19)
        Me.chkOn2.TabIndex = 167
        Me.chkOn2.Tag = "2"
        '
        'chkOn1
        '
        Me.chkOn1.Location = New System.Drawing.Point(66, 50)
        Me.chkOn1.Name = "chkOn1"
        Me.chkOn1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOn1.Properties.Appearance.Options.UseFont = True
        Me.chkOn1.Properties.Caption = ""
        Me.chkOn1.Size = New System.Drawing.Size(22, 19)
        Me.chkOn1.TabIndex = 167
        Me.chkOn1.Tag = "1"
        '
        'txtNote10
        '
        Me.txtNote10.CharacterOnly = False
        Me.txtNote10.Enabled = False
        Me.txtNote10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote10.EnterKey = True
        Me.txtNote10.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote10.ForeColor = System.Drawing.Color.Black
        Me.txtNote10.Location = New System.Drawing.Point(441, 291)
        Me.txtNote10.Mandatory = False
        Me.txtNote10.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote10.MaxLength = 50
        Me.txtNote10.Name = "txtNote10"
        Me.txtNote10.NumericOnly = False
        Me.txtNote10.ReplaceApostrophe = True
        Me.txtNote10.ReplaceChar = True
        Me.txtNote10.Size = New System.Drawing.Size(475, 24)
        Me.txtNote10.TabIndex = 20
        Me.txtNote10.Tag = "10"
        '
        'txtNote9
        '
        Me.txtNote9.CharacterOnly = False
        Me.txtNote9.Enabled = False
        Me.txtNote9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote9.EnterKey = True
        Me.txtNote9.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote9.ForeColor = System.Drawing.Color.Black
        Me.txtNote9.Location = New System.Drawing.Point(441, 264)
        Me.txtNote9.Mandatory = False
        Me.txtNote9.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote9.MaxLength = 50
        Me.txtNote9.Name = "txtNote9"
        Me.txtNote9.NumericOnly = False
        Me.txtNote9.ReplaceApostrophe = True
        Me.txtNote9.ReplaceChar = True
        Me.txtNote9.Size = New System.Drawing.Size(475, 24)
        Me.txtNote9.TabIndex = 18
        Me.txtNote9.Tag = "9"
        '
        'txtNote8
        '
        Me.txtNote8.CharacterOnly = False
        Me.txtNote8.Enabled = False
        Me.txtNote8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote8.EnterKey = True
        Me.txtNote8.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote8.ForeColor = System.Drawing.Color.Black
        Me.txtNote8.Location = New System.Drawing.Point(441, 238)
        Me.txtNote8.Mandatory = False
        Me.txtNote8.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote8.MaxLength = 50
        Me.txtNote8.Name = "txtNote8"
        Me.txtNote8.NumericOnly = False
        Me.txtNote8.ReplaceApostrophe = True
        Me.txtNote8.ReplaceChar = True
        Me.txtNote8.Size = New System.Drawing.Size(475, 24)
        Me.txtNote8.TabIndex = 16
        Me.txtNote8.Tag = "8"
        '
        'lblNote10
        '
        Me.lblNote10.CharacterOnly = False
        Me.lblNote10.Enabled = False
        Me.lblNote10.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote10.EnterKey = True
        Me.lblNote10.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote10.ForeColor = System.Drawing.Color.Black
        Me.lblNote10.Location = New System.Drawing.Point(183, 292)
        Me.lblNote10.Mandatory = False
        Me.lblNote10.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote10.MaxLength = 25
        Me.lblNote10.Name = "lblNote10"
        Me.lblNote10.NumericOnly = False
        Me.lblNote10.ReplaceApostrophe = True
        Me.lblNote10.ReplaceChar = True
        Me.lblNote10.Size = New System.Drawing.Size(223, 24)
        Me.lblNote10.TabIndex = 19
        Me.lblNote10.Tag = "10"
        '
        'txtNote1
        '
        Me.txtNote1.CharacterOnly = False
        Me.txtNote1.Enabled = False
        Me.txtNote1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote1.EnterKey = True
        Me.txtNote1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote1.ForeColor = System.Drawing.Color.Black
        Me.txtNote1.Location = New System.Drawing.Point(441, 50)
        Me.txtNote1.Mandatory = False
        Me.txtNote1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote1.MaxLength = 50
        Me.txtNote1.Multiline = True
        Me.txtNote1.Name = "txtNote1"
        Me.txtNote1.NumericOnly = False
        Me.txtNote1.ReplaceApostrophe = True
        Me.txtNote1.ReplaceChar = True
        Me.txtNote1.Size = New System.Drawing.Size(475, 25)
        Me.txtNote1.TabIndex = 2
        Me.txtNote1.Tag = "1"
        '
        'txtNote6
        '
        Me.txtNote6.AcceptsReturn = True
        Me.txtNote6.CharacterOnly = False
        Me.txtNote6.Enabled = False
        Me.txtNote6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote6.EnterKey = True
        Me.txtNote6.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote6.ForeColor = System.Drawing.Color.Black
        Me.txtNote6.Location = New System.Drawing.Point(441, 183)
        Me.txtNote6.Mandatory = False
        Me.txtNote6.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote6.MaxLength = 50
        Me.txtNote6.Name = "txtNote6"
        Me.txtNote6.NumericOnly = False
        Me.txtNote6.ReplaceApostrophe = True
        Me.txtNote6.ReplaceChar = True
        Me.txtNote6.Size = New System.Drawing.Size(475, 24)
        Me.txtNote6.TabIndex = 12
        Me.txtNote6.Tag = "6"
        '
        'lblNote9
        '
        Me.lblNote9.CharacterOnly = False
        Me.lblNote9.Enabled = False
        Me.lblNote9.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote9.EnterKey = True
        Me.lblNote9.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote9.ForeColor = System.Drawing.Color.Black
        Me.lblNote9.Location = New System.Drawing.Point(183, 265)
        Me.lblNote9.Mandatory = False
        Me.lblNote9.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote9.MaxLength = 25
        Me.lblNote9.Name = "lblNote9"
        Me.lblNote9.NumericOnly = False
        Me.lblNote9.ReplaceApostrophe = True
        Me.lblNote9.ReplaceChar = True
        Me.lblNote9.Size = New System.Drawing.Size(223, 24)
        Me.lblNote9.TabIndex = 17
        Me.lblNote9.Tag = "9"
        '
        'txtNote7
        '
        Me.txtNote7.CharacterOnly = False
        Me.txtNote7.Enabled = False
        Me.txtNote7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote7.EnterKey = True
        Me.txtNote7.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote7.ForeColor = System.Drawing.Color.Black
        Me.txtNote7.Location = New System.Drawing.Point(441, 211)
        Me.txtNote7.Mandatory = False
        Me.txtNote7.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote7.MaxLength = 50
        Me.txtNote7.Name = "txtNote7"
        Me.txtNote7.NumericOnly = False
        Me.txtNote7.ReplaceApostrophe = True
        Me.txtNote7.ReplaceChar = True
        Me.txtNote7.Size = New System.Drawing.Size(475, 24)
        Me.txtNote7.TabIndex = 14
        Me.txtNote7.Tag = "7"
        '
        'lblNote8
        '
        Me.lblNote8.CharacterOnly = False
        Me.lblNote8.Enabled = False
        Me.lblNote8.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote8.EnterKey = True
        Me.lblNote8.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote8.ForeColor = System.Drawing.Color.Black
        Me.lblNote8.Location = New System.Drawing.Point(183, 238)
        Me.lblNote8.Mandatory = False
        Me.lblNote8.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote8.MaxLength = 25
        Me.lblNote8.Name = "lblNote8"
        Me.lblNote8.NumericOnly = False
        Me.lblNote8.ReplaceApostrophe = True
        Me.lblNote8.ReplaceChar = True
        Me.lblNote8.Size = New System.Drawing.Size(223, 24)
        Me.lblNote8.TabIndex = 15
        Me.lblNote8.Tag = "8"
        '
        'lblNote6
        '
        Me.lblNote6.CharacterOnly = False
        Me.lblNote6.Enabled = False
        Me.lblNote6.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote6.EnterKey = True
        Me.lblNote6.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote6.ForeColor = System.Drawing.Color.Black
        Me.lblNote6.Location = New System.Drawing.Point(183, 185)
        Me.lblNote6.Mandatory = False
        Me.lblNote6.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote6.MaxLength = 25
        Me.lblNote6.Name = "lblNote6"
        Me.lblNote6.NumericOnly = False
        Me.lblNote6.ReplaceApostrophe = True
        Me.lblNote6.ReplaceChar = True
        Me.lblNote6.Size = New System.Drawing.Size(223, 24)
        Me.lblNote6.TabIndex = 11
        Me.lblNote6.Tag = "6"
        '
        'txtNote5
        '
        Me.txtNote5.CharacterOnly = False
        Me.txtNote5.Enabled = False
        Me.txtNote5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote5.EnterKey = True
        Me.txtNote5.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote5.ForeColor = System.Drawing.Color.Black
        Me.txtNote5.Location = New System.Drawing.Point(441, 156)
        Me.txtNote5.Mandatory = False
        Me.txtNote5.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote5.MaxLength = 50
        Me.txtNote5.Name = "txtNote5"
        Me.txtNote5.NumericOnly = False
        Me.txtNote5.ReplaceApostrophe = True
        Me.txtNote5.ReplaceChar = True
        Me.txtNote5.Size = New System.Drawing.Size(475, 24)
        Me.txtNote5.TabIndex = 10
        Me.txtNote5.Tag = "5"
        '
        'lblNote5
        '
        Me.lblNote5.CharacterOnly = False
        Me.lblNote5.Enabled = False
        Me.lblNote5.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote5.EnterKey = True
        Me.lblNote5.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote5.ForeColor = System.Drawing.Color.Black
        Me.lblNote5.Location = New System.Drawing.Point(183, 158)
        Me.lblNote5.Mandatory = False
        Me.lblNote5.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote5.MaxLength = 25
        Me.lblNote5.Name = "lblNote5"
        Me.lblNote5.NumericOnly = False
        Me.lblNote5.ReplaceApostrophe = True
        Me.lblNote5.ReplaceChar = True
        Me.lblNote5.Size = New System.Drawing.Size(223, 24)
        Me.lblNote5.TabIndex = 9
        Me.lblNote5.Tag = "5"
        '
        'txtNote4
        '
        Me.txtNote4.CharacterOnly = False
        Me.txtNote4.Enabled = False
        Me.txtNote4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote4.EnterKey = True
        Me.txtNote4.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote4.ForeColor = System.Drawing.Color.Black
        Me.txtNote4.Location = New System.Drawing.Point(441, 130)
        Me.txtNote4.Mandatory = False
        Me.txtNote4.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote4.MaxLength = 50
        Me.txtNote4.Name = "txtNote4"
        Me.txtNote4.NumericOnly = False
        Me.txtNote4.ReplaceApostrophe = False
        Me.txtNote4.ReplaceChar = False
        Me.txtNote4.Size = New System.Drawing.Size(475, 24)
        Me.txtNote4.TabIndex = 8
        Me.txtNote4.Tag = "4"
        '
        'lblNote7
        '
        Me.lblNote7.CharacterOnly = False
        Me.lblNote7.Enabled = False
        Me.lblNote7.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote7.EnterKey = True
        Me.lblNote7.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote7.ForeColor = System.Drawing.Color.Black
        Me.lblNote7.Location = New System.Drawing.Point(183, 211)
        Me.lblNote7.Mandatory = False
        Me.lblNote7.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote7.MaxLength = 25
        Me.lblNote7.Name = "lblNote7"
        Me.lblNote7.NumericOnly = False
        Me.lblNote7.ReplaceApostrophe = True
        Me.lblNote7.ReplaceChar = True
        Me.lblNote7.Size = New System.Drawing.Size(223, 24)
        Me.lblNote7.TabIndex = 13
        Me.lblNote7.Tag = "7"
        '
        'txtNote3
        '
        Me.txtNote3.CharacterOnly = False
        Me.txtNote3.Enabled = False
        Me.txtNote3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote3.EnterKey = True
        Me.txtNote3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote3.ForeColor = System.Drawing.Color.Black
        Me.txtNote3.Location = New System.Drawing.Point(441, 104)
        Me.txtNote3.Mandatory = False
        Me.txtNote3.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote3.MaxLength = 50
        Me.txtNote3.Name = "txtNote3"
        Me.txtNote3.NumericOnly = False
        Me.txtNote3.ReplaceApostrophe = True
        Me.txtNote3.ReplaceChar = True
        Me.txtNote3.Size = New System.Drawing.Size(475, 24)
        Me.txtNote3.TabIndex = 6
        Me.txtNote3.Tag = "3"
        '
        'lblNote3
        '
        Me.lblNote3.CharacterOnly = False
        Me.lblNote3.Enabled = False
        Me.lblNote3.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote3.EnterKey = True
        Me.lblNote3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote3.ForeColor = System.Drawing.Color.Black
        Me.lblNote3.Location = New System.Drawing.Point(183, 106)
        Me.lblNote3.Mandatory = False
        Me.lblNote3.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote3.MaxLength = 25
        Me.lblNote3.Name = "lblNote3"
        Me.lblNote3.NumericOnly = False
        Me.lblNote3.ReplaceApostrophe = True
        Me.lblNote3.ReplaceChar = True
        Me.lblNote3.Size = New System.Drawing.Size(223, 24)
        Me.lblNote3.TabIndex = 5
        Me.lblNote3.Tag = "3"
        '
        'txtNote2
        '
        Me.txtNote2.CharacterOnly = False
        Me.txtNote2.Enabled = False
        Me.txtNote2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNote2.EnterKey = True
        Me.txtNote2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtNote2.ForeColor = System.Drawing.Color.Black
        Me.txtNote2.Location = New System.Drawing.Point(441, 77)
        Me.txtNote2.Mandatory = False
        Me.txtNote2.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNote2.MaxLength = 50
        Me.txtNote2.Name = "txtNote2"
        Me.txtNote2.NumericOnly = False
        Me.txtNote2.ReplaceApostrophe = True
        Me.txtNote2.ReplaceChar = True
        Me.txtNote2.Size = New System.Drawing.Size(475, 24)
        Me.txtNote2.TabIndex = 4
        Me.txtNote2.Tag = "2"
        '
        'lblNote4
        '
        Me.lblNote4.CharacterOnly = False
        Me.lblNote4.Enabled = False
        Me.lblNote4.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote4.EnterKey = True
        Me.lblNote4.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote4.ForeColor = System.Drawing.Color.Black
        Me.lblNote4.Location = New System.Drawing.Point(183, 131)
        Me.lblNote4.Mandatory = False
        Me.lblNote4.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote4.MaxLength = 25
        Me.lblNote4.Name = "lblNote4"
        Me.lblNote4.NumericOnly = False
        Me.lblNote4.ReplaceApostrophe = True
        Me.lblNote4.ReplaceChar = True
        Me.lblNote4.Size = New System.Drawing.Size(223, 24)
        Me.lblNote4.TabIndex = 7
        Me.lblNote4.Tag = "4"
        '
        'lblNote2
        '
        Me.lblNote2.CharacterOnly = False
        Me.lblNote2.Enabled = False
        Me.lblNote2.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote2.EnterKey = True
        Me.lblNote2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote2.ForeColor = System.Drawing.Color.Black
        Me.lblNote2.Location = New System.Drawing.Point(183, 79)
        Me.lblNote2.Mandatory = False
        Me.lblNote2.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote2.MaxLength = 25
        Me.lblNote2.Name = "lblNote2"
        Me.lblNote2.NumericOnly = False
        Me.lblNote2.ReplaceApostrophe = True
        Me.lblNote2.ReplaceChar = True
        Me.lblNote2.Size = New System.Drawing.Size(223, 24)
        Me.lblNote2.TabIndex = 3
        Me.lblNote2.Tag = "2"
        '
        'lblNote1
        '
        Me.lblNote1.CharacterOnly = False
        Me.lblNote1.Enabled = False
        Me.lblNote1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.lblNote1.EnterKey = True
        Me.lblNote1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNote1.ForeColor = System.Drawing.Color.Black
        Me.lblNote1.Location = New System.Drawing.Point(183, 52)
        Me.lblNote1.Mandatory = False
        Me.lblNote1.MandatoryColor = System.Drawing.Color.Empty
        Me.lblNote1.MaxLength = 25
        Me.lblNote1.Name = "lblNote1"
        Me.lblNote1.NumericOnly = False
        Me.lblNote1.ReplaceApostrophe = True
        Me.lblNote1.ReplaceChar = True
        Me.lblNote1.Size = New System.Drawing.Size(223, 24)
        Me.lblNote1.TabIndex = 1
        Me.lblNote1.Tag = "1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.grpNotes, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSepHorz, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 61)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1062, 664)
        Me.TableLayoutPanel1.TabIndex = 170
        '
        'lblSepHorz
        '
        Me.lblSepHorz.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSepHorz.Appearance.Options.UseBackColor = True
        Me.lblSepHorz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSepHorz.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSepHorz.Location = New System.Drawing.Point(3, 3)
        Me.lblSepHorz.Name = "lblSepHorz"
        Me.lblSepHorz.Size = New System.Drawing.Size(1056, 2)
        Me.lblSepHorz.TabIndex = 150
        '
        'btnNew
        '
        Me.btnNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Appearance.Options.UseBackColor = True
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(140, 14)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 48)
        Me.btnNew.TabIndex = 150
        Me.btnNew.Text = "Clear"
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
        Me.barTools.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnDone, Me.btnAdd, Me.btnClear, Me.btnHelp, Me.lblScreen})
        Me.barTools.MaxItemId = 19
        Me.barTools.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "barTools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.lblScreen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnClear, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAdd, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHelp, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDone, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'lblScreen
        '
        Me.lblScreen.Caption = "Notes"
        Me.lblScreen.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.lblScreen.Id = 16
        Me.lblScreen.ImageOptions.Image = CType(resources.GetObject("lblScreen.ImageOptions.Image"), System.Drawing.Image)
        Me.lblScreen.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreen.ItemAppearance.Normal.Options.UseFont = True
        Me.lblScreen.Name = "lblScreen"
        Me.lblScreen.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnClear
        '
        Me.btnClear.Caption = "Clear"
        Me.btnClear.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnClear.Id = 10
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnClear.ItemAppearance.Normal.Options.UseFont = True
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Tag = ""
        '
        'btnAdd
        '
        Me.btnAdd.Caption = "Add"
        Me.btnAdd.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnAdd.Id = 7
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Tag = ""
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "Help"
        Me.btnHelp.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnHelp.Id = 13
        Me.btnHelp.ImageOptions.Image = CType(resources.GetObject("btnHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHelp.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Tag = ""
        '
        'btnDone
        '
        Me.btnDone.Caption = "Done"
        Me.btnDone.CategoryGuid = New System.Guid("0eee9c3a-02ef-4663-b50d-97f991e954ce")
        Me.btnDone.Id = 2
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ItemAppearance.Normal.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnDone.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Tag = ""
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barTools
        Me.barDockControlTop.Size = New System.Drawing.Size(1062, 61)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 725)
        Me.barDockControlBottom.Manager = Me.barTools
        Me.barDockControlBottom.Size = New System.Drawing.Size(1062, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 61)
        Me.barDockControlLeft.Manager = Me.barTools
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 664)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1062, 61)
        Me.barDockControlRight.Manager = Me.barTools
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 664)
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'frmNotes
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1062, 725)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNotes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Notes"
        CType(Me.grpNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNotes.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.XtraScrollableControl7.PerformLayout()
        CType(Me.chkSaveLabels.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOn1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.barTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpNotes As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents txtNote8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote10 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote8 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote6 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote5 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote7 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNote1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkSaveLabels As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNote10 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtNote9 As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkOn10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOn1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNotes As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnClear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
