<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChange))
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.tbTapeMeasure = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMoveDartPoint = New DevExpress.XtraEditors.SimpleButton()
        Me.tbTrueDart = New DevExpress.XtraEditors.SimpleButton()
        Me.tbCalc = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSlashPivot = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSlashSpread = New DevExpress.XtraEditors.SimpleButton()
        Me.tbConstPts = New DevExpress.XtraEditors.SimpleButton()
        Me.tbDartTransfer = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMeasureAngle = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMeasureDistance = New DevExpress.XtraEditors.SimpleButton()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btnWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.btnWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.cboColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.tbTapeMeasure)
        Me.XtraScrollableControl1.Controls.Add(Me.tbMoveDartPoint)
        Me.XtraScrollableControl1.Controls.Add(Me.tbTrueDart)
        Me.XtraScrollableControl1.Controls.Add(Me.tbCalc)
        Me.XtraScrollableControl1.Controls.Add(Me.tbSlashPivot)
        Me.XtraScrollableControl1.Controls.Add(Me.tbSlashSpread)
        Me.XtraScrollableControl1.Controls.Add(Me.tbConstPts)
        Me.XtraScrollableControl1.Controls.Add(Me.tbDartTransfer)
        Me.XtraScrollableControl1.Controls.Add(Me.tbSelectAll)
        Me.XtraScrollableControl1.Controls.Add(Me.tbMeasureAngle)
        Me.XtraScrollableControl1.Controls.Add(Me.tbMeasureDistance)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(1417, 11)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(67, 633)
        Me.XtraScrollableControl1.TabIndex = 163
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(3, 511)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(35, 2)
        Me.LabelControl3.TabIndex = 198
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(5, 340)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(35, 2)
        Me.LabelControl12.TabIndex = 198
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(5, 62)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 2)
        Me.LabelControl1.TabIndex = 198
        '
        'tbTapeMeasure
        '
        Me.tbTapeMeasure.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbTapeMeasure.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTapeMeasure.Appearance.Options.UseBackColor = True
        Me.tbTapeMeasure.Appearance.Options.UseFont = True
        Me.tbTapeMeasure.Appearance.Options.UseTextOptions = True
        Me.tbTapeMeasure.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbTapeMeasure.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbTapeMeasure.ImageOptions.Image = CType(resources.GetObject("tbTapeMeasure.ImageOptions.Image"), System.Drawing.Image)
        Me.tbTapeMeasure.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbTapeMeasure.Location = New System.Drawing.Point(3, 457)
        Me.tbTapeMeasure.Name = "tbTapeMeasure"
        Me.tbTapeMeasure.Size = New System.Drawing.Size(32, 48)
        Me.tbTapeMeasure.TabIndex = 181
        Me.tbTapeMeasure.Text = "TM"
        '
        'tbMoveDartPoint
        '
        Me.tbMoveDartPoint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMoveDartPoint.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMoveDartPoint.Appearance.Options.UseBackColor = True
        Me.tbMoveDartPoint.Appearance.Options.UseFont = True
        Me.tbMoveDartPoint.Appearance.Options.UseTextOptions = True
        Me.tbMoveDartPoint.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbMoveDartPoint.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMoveDartPoint.ImageOptions.Image = CType(resources.GetObject("tbMoveDartPoint.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMoveDartPoint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMoveDartPoint.Location = New System.Drawing.Point(5, 286)
        Me.tbMoveDartPoint.Name = "tbMoveDartPoint"
        Me.tbMoveDartPoint.Size = New System.Drawing.Size(32, 48)
        Me.tbMoveDartPoint.TabIndex = 186
        Me.tbMoveDartPoint.Text = "MD"
        '
        'tbTrueDart
        '
        Me.tbTrueDart.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbTrueDart.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTrueDart.Appearance.Options.UseBackColor = True
        Me.tbTrueDart.Appearance.Options.UseFont = True
        Me.tbTrueDart.Appearance.Options.UseTextOptions = True
        Me.tbTrueDart.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbTrueDart.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbTrueDart.ImageOptions.Image = CType(resources.GetObject("tbTrueDart.ImageOptions.Image"), System.Drawing.Image)
        Me.tbTrueDart.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbTrueDart.Location = New System.Drawing.Point(5, 232)
        Me.tbTrueDart.Name = "tbTrueDart"
        Me.tbTrueDart.Size = New System.Drawing.Size(32, 48)
        Me.tbTrueDart.TabIndex = 184
        Me.tbTrueDart.Text = "TD"
        '
        'tbCalc
        '
        Me.tbCalc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbCalc.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalc.Appearance.Options.UseBackColor = True
        Me.tbCalc.Appearance.Options.UseFont = True
        Me.tbCalc.Appearance.Options.UseTextOptions = True
        Me.tbCalc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbCalc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbCalc.ImageOptions.Image = CType(resources.GetObject("tbCalc.ImageOptions.Image"), System.Drawing.Image)
        Me.tbCalc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbCalc.Location = New System.Drawing.Point(2, 573)
        Me.tbCalc.Name = "tbCalc"
        Me.tbCalc.Size = New System.Drawing.Size(43, 48)
        Me.tbCalc.TabIndex = 156
        Me.tbCalc.Text = "Calc"
        '
        'tbSlashPivot
        '
        Me.tbSlashPivot.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbSlashPivot.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlashPivot.Appearance.Options.UseBackColor = True
        Me.tbSlashPivot.Appearance.Options.UseFont = True
        Me.tbSlashPivot.Appearance.Options.UseTextOptions = True
        Me.tbSlashPivot.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbSlashPivot.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbSlashPivot.ImageOptions.Image = CType(resources.GetObject("tbSlashPivot.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSlashPivot.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSlashPivot.Location = New System.Drawing.Point(5, 178)
        Me.tbSlashPivot.Name = "tbSlashPivot"
        Me.tbSlashPivot.Size = New System.Drawing.Size(32, 48)
        Me.tbSlashPivot.TabIndex = 183
        Me.tbSlashPivot.Text = "SV"
        '
        'tbSlashSpread
        '
        Me.tbSlashSpread.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbSlashSpread.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSlashSpread.Appearance.Options.UseBackColor = True
        Me.tbSlashSpread.Appearance.Options.UseFont = True
        Me.tbSlashSpread.Appearance.Options.UseTextOptions = True
        Me.tbSlashSpread.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbSlashSpread.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbSlashSpread.ImageOptions.Image = CType(resources.GetObject("tbSlashSpread.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSlashSpread.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSlashSpread.Location = New System.Drawing.Point(5, 124)
        Me.tbSlashSpread.Name = "tbSlashSpread"
        Me.tbSlashSpread.Size = New System.Drawing.Size(32, 48)
        Me.tbSlashSpread.TabIndex = 182
        Me.tbSlashSpread.Text = "SS"
        '
        'tbConstPts
        '
        Me.tbConstPts.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbConstPts.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbConstPts.Appearance.Options.UseBackColor = True
        Me.tbConstPts.Appearance.Options.UseFont = True
        Me.tbConstPts.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbConstPts.ImageOptions.Image = CType(resources.GetObject("tbConstPts.ImageOptions.Image"), System.Drawing.Image)
        Me.tbConstPts.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbConstPts.Location = New System.Drawing.Point(5, 519)
        Me.tbConstPts.Name = "tbConstPts"
        Me.tbConstPts.Size = New System.Drawing.Size(32, 48)
        Me.tbConstPts.TabIndex = 175
        Me.tbConstPts.Text = "CP"
        Me.tbConstPts.ToolTip = "Construction Points"
        '
        'tbDartTransfer
        '
        Me.tbDartTransfer.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbDartTransfer.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDartTransfer.Appearance.Options.UseBackColor = True
        Me.tbDartTransfer.Appearance.Options.UseFont = True
        Me.tbDartTransfer.Appearance.Options.UseTextOptions = True
        Me.tbDartTransfer.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbDartTransfer.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbDartTransfer.ImageOptions.Image = CType(resources.GetObject("tbDartTransfer.ImageOptions.Image"), System.Drawing.Image)
        Me.tbDartTransfer.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbDartTransfer.Location = New System.Drawing.Point(5, 70)
        Me.tbDartTransfer.Name = "tbDartTransfer"
        Me.tbDartTransfer.Size = New System.Drawing.Size(32, 48)
        Me.tbDartTransfer.TabIndex = 181
        Me.tbDartTransfer.Text = "DT"
        '
        'tbSelectAll
        '
        Me.tbSelectAll.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbSelectAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSelectAll.Appearance.Options.UseBackColor = True
        Me.tbSelectAll.Appearance.Options.UseFont = True
        Me.tbSelectAll.Appearance.Options.UseTextOptions = True
        Me.tbSelectAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.tbSelectAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbSelectAll.ImageOptions.Image = CType(resources.GetObject("tbSelectAll.ImageOptions.Image"), System.Drawing.Image)
        Me.tbSelectAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSelectAll.Location = New System.Drawing.Point(3, 8)
        Me.tbSelectAll.Name = "tbSelectAll"
        Me.tbSelectAll.Size = New System.Drawing.Size(32, 48)
        Me.tbSelectAll.TabIndex = 166
        Me.tbSelectAll.Text = "SA"
        '
        'tbMeasureAngle
        '
        Me.tbMeasureAngle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMeasureAngle.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMeasureAngle.Appearance.Options.UseBackColor = True
        Me.tbMeasureAngle.Appearance.Options.UseFont = True
        Me.tbMeasureAngle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMeasureAngle.ImageOptions.Image = CType(resources.GetObject("tbMeasureAngle.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMeasureAngle.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMeasureAngle.Location = New System.Drawing.Point(3, 403)
        Me.tbMeasureAngle.Name = "tbMeasureAngle"
        Me.tbMeasureAngle.Size = New System.Drawing.Size(32, 48)
        Me.tbMeasureAngle.TabIndex = 178
        Me.tbMeasureAngle.Text = "MA"
        Me.tbMeasureAngle.ToolTip = "Measure Angle"
        '
        'tbMeasureDistance
        '
        Me.tbMeasureDistance.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMeasureDistance.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMeasureDistance.Appearance.Options.UseBackColor = True
        Me.tbMeasureDistance.Appearance.Options.UseFont = True
        Me.tbMeasureDistance.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMeasureDistance.ImageOptions.Image = CType(resources.GetObject("tbMeasureDistance.ImageOptions.Image"), System.Drawing.Image)
        Me.tbMeasureDistance.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMeasureDistance.Location = New System.Drawing.Point(3, 349)
        Me.tbMeasureDistance.Name = "tbMeasureDistance"
        Me.tbMeasureDistance.Size = New System.Drawing.Size(32, 48)
        Me.tbMeasureDistance.TabIndex = 179
        Me.tbMeasureDistance.Text = "MS"
        Me.tbMeasureDistance.ToolTip = "Measure Distance"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(9, 14)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(109, 18)
        Me.Label62.TabIndex = 406
        Me.Label62.Text = "Object Color:"
        '
        'btnWidth4
        '
        Me.btnWidth4.GroupIndex = 1
        Me.btnWidth4.ImageOptions.Image = CType(resources.GetObject("btnWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth4.Location = New System.Drawing.Point(165, 108)
        Me.btnWidth4.Name = "btnWidth4"
        Me.btnWidth4.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth4.TabIndex = 403
        Me.btnWidth4.TabStop = False
        Me.btnWidth4.Tag = "4"
        '
        'btnWidth3
        '
        Me.btnWidth3.GroupIndex = 1
        Me.btnWidth3.ImageOptions.Image = CType(resources.GetObject("btnWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth3.Location = New System.Drawing.Point(128, 108)
        Me.btnWidth3.Name = "btnWidth3"
        Me.btnWidth3.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth3.TabIndex = 402
        Me.btnWidth3.TabStop = False
        Me.btnWidth3.Tag = "3"
        '
        'btnWidth2
        '
        Me.btnWidth2.GroupIndex = 1
        Me.btnWidth2.ImageOptions.Image = CType(resources.GetObject("btnWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth2.Location = New System.Drawing.Point(90, 108)
        Me.btnWidth2.Name = "btnWidth2"
        Me.btnWidth2.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth2.TabIndex = 401
        Me.btnWidth2.TabStop = False
        Me.btnWidth2.Tag = "2"
        '
        'btnWidth1
        '
        Me.btnWidth1.GroupIndex = 1
        Me.btnWidth1.ImageOptions.Image = CType(resources.GetObject("btnWidth1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth1.Location = New System.Drawing.Point(52, 108)
        Me.btnWidth1.Name = "btnWidth1"
        Me.btnWidth1.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth1.TabIndex = 400
        Me.btnWidth1.TabStop = False
        Me.btnWidth1.Tag = "1"
        '
        'btnWidth0
        '
        Me.btnWidth0.GroupIndex = 1
        Me.btnWidth0.ImageOptions.Image = CType(resources.GetObject("btnWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.btnWidth0.Location = New System.Drawing.Point(14, 108)
        Me.btnWidth0.Name = "btnWidth0"
        Me.btnWidth0.Size = New System.Drawing.Size(32, 32)
        Me.btnWidth0.TabIndex = 399
        Me.btnWidth0.TabStop = False
        Me.btnWidth0.Tag = "0"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(9, 81)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(111, 18)
        Me.Label69.TabIndex = 398
        Me.Label69.Text = "Object Width:"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl35.Appearance.Options.UseBackColor = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl35.Location = New System.Drawing.Point(29, 164)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(150, 2)
        Me.LabelControl35.TabIndex = 397
        '
        'cboColorEdit
        '
        Me.cboColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboColorEdit.Location = New System.Drawing.Point(13, 40)
        Me.cboColorEdit.Name = "cboColorEdit"
        Me.cboColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColorEdit.Properties.ShowSystemColors = False
        Me.cboColorEdit.Size = New System.Drawing.Size(177, 22)
        Me.cboColorEdit.TabIndex = 409
        '
        'btnApply
        '
        Me.btnApply.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Appearance.Options.UseFont = True
        Me.btnApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.AppearanceHovered.ForeColor = System.Drawing.Color.Black
        Me.btnApply.AppearanceHovered.Options.UseFont = True
        Me.btnApply.AppearanceHovered.Options.UseForeColor = True
        Me.btnApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.btnApply.AppearancePressed.ForeColor = System.Drawing.Color.Black
        Me.btnApply.AppearancePressed.Options.UseFont = True
        Me.btnApply.AppearancePressed.Options.UseForeColor = True
        Me.btnApply.AutoSize = True
        Me.btnApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnApply.ImageOptions.Image = CType(resources.GetObject("btnApply.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApply.Location = New System.Drawing.Point(61, 183)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(94, 38)
        Me.btnApply.TabIndex = 410
        Me.btnApply.Text = "Apply"
        '
        'frmChange
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(249, 247)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.cboColorEdit)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.btnWidth4)
        Me.Controls.Add(Me.btnWidth3)
        Me.Controls.Add(Me.btnWidth2)
        Me.Controls.Add(Me.btnWidth1)
        Me.Controls.Add(Me.btnWidth0)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.LabelControl35)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmChange"
        Me.Text = "Change"
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbTapeMeasure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMoveDartPoint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbTrueDart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbCalc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSlashPivot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSlashSpread As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbConstPts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbDartTransfer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMeasureAngle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbMeasureDistance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents btnWidth4 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnWidth3 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnWidth2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnWidth1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnWidth0 As DevExpress.XtraEditors.CheckButton
    Public WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
End Class
