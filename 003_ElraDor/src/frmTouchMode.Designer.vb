<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class frmTouchMode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchMode))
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
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDecimal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnComma = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraScrollableControl1.SuspendLayout()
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
        Me.tbTapeMeasure.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbMoveDartPoint.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbTrueDart.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbCalc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbSlashPivot.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbSlashSpread.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbDartTransfer.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.tbSelectAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Appearance.Options.UseTextOptions = True
        Me.btn1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn1.ImageOptions.Image = CType(resources.GetObject("btn1.ImageOptions.Image"), System.Drawing.Image)
        Me.btn1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn1.Location = New System.Drawing.Point(5, 7)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(32, 32)
        Me.btn1.TabIndex = 164
        Me.btn1.Tag = "1"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Appearance.Options.UseTextOptions = True
        Me.btn2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn2.ImageOptions.Image = CType(resources.GetObject("btn2.ImageOptions.Image"), System.Drawing.Image)
        Me.btn2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn2.Location = New System.Drawing.Point(5, 45)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(32, 32)
        Me.btn2.TabIndex = 164
        Me.btn2.Tag = "2"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Appearance.Options.UseTextOptions = True
        Me.btn3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn3.ImageOptions.Image = CType(resources.GetObject("btn3.ImageOptions.Image"), System.Drawing.Image)
        Me.btn3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn3.Location = New System.Drawing.Point(5, 83)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(32, 32)
        Me.btn3.TabIndex = 164
        Me.btn3.Tag = "3"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn4.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Appearance.Options.UseTextOptions = True
        Me.btn4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn4.ImageOptions.Image = CType(resources.GetObject("btn4.ImageOptions.Image"), System.Drawing.Image)
        Me.btn4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn4.Location = New System.Drawing.Point(5, 121)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(32, 32)
        Me.btn4.TabIndex = 164
        Me.btn4.Tag = "4"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn5.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Appearance.Options.UseTextOptions = True
        Me.btn5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn5.ImageOptions.Image = CType(resources.GetObject("btn5.ImageOptions.Image"), System.Drawing.Image)
        Me.btn5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn5.Location = New System.Drawing.Point(5, 159)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(32, 32)
        Me.btn5.TabIndex = 164
        Me.btn5.Tag = "5"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn6.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Appearance.Options.UseTextOptions = True
        Me.btn6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn6.ImageOptions.Image = CType(resources.GetObject("btn6.ImageOptions.Image"), System.Drawing.Image)
        Me.btn6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn6.Location = New System.Drawing.Point(45, 7)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(32, 32)
        Me.btn6.TabIndex = 164
        Me.btn6.Tag = "6"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn7.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Appearance.Options.UseTextOptions = True
        Me.btn7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn7.ImageOptions.Image = CType(resources.GetObject("btn7.ImageOptions.Image"), System.Drawing.Image)
        Me.btn7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn7.Location = New System.Drawing.Point(45, 45)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(32, 32)
        Me.btn7.TabIndex = 164
        Me.btn7.Tag = "7"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn8.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Appearance.Options.UseTextOptions = True
        Me.btn8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn8.ImageOptions.Image = CType(resources.GetObject("btn8.ImageOptions.Image"), System.Drawing.Image)
        Me.btn8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn8.Location = New System.Drawing.Point(45, 83)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(32, 32)
        Me.btn8.TabIndex = 164
        Me.btn8.Tag = "8"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn9.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Appearance.Options.UseTextOptions = True
        Me.btn9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn9.ImageOptions.Image = CType(resources.GetObject("btn9.ImageOptions.Image"), System.Drawing.Image)
        Me.btn9.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn9.Location = New System.Drawing.Point(45, 121)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(32, 32)
        Me.btn9.TabIndex = 164
        Me.btn9.Tag = "9"
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn0.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Appearance.Options.UseTextOptions = True
        Me.btn0.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btn0.ImageOptions.Image = CType(resources.GetObject("btn0.ImageOptions.Image"), System.Drawing.Image)
        Me.btn0.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btn0.Location = New System.Drawing.Point(45, 159)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(32, 32)
        Me.btn0.TabIndex = 164
        Me.btn0.Tag = "0"
        '
        'btnDecimal
        '
        Me.btnDecimal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDecimal.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecimal.Appearance.Options.UseBackColor = True
        Me.btnDecimal.Appearance.Options.UseFont = True
        Me.btnDecimal.Appearance.Options.UseTextOptions = True
        Me.btnDecimal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnDecimal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDecimal.ImageOptions.Image = CType(resources.GetObject("btnDecimal.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDecimal.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDecimal.Location = New System.Drawing.Point(5, 197)
        Me.btnDecimal.Name = "btnDecimal"
        Me.btnDecimal.Size = New System.Drawing.Size(32, 32)
        Me.btnDecimal.TabIndex = 164
        Me.btnDecimal.Tag = "."
        '
        'btnComma
        '
        Me.btnComma.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnComma.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComma.Appearance.Options.UseBackColor = True
        Me.btnComma.Appearance.Options.UseFont = True
        Me.btnComma.Appearance.Options.UseTextOptions = True
        Me.btnComma.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnComma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnComma.ImageOptions.Image = CType(resources.GetObject("btnComma.ImageOptions.Image"), System.Drawing.Image)
        Me.btnComma.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnComma.Location = New System.Drawing.Point(45, 197)
        Me.btnComma.Name = "btnComma"
        Me.btnComma.Size = New System.Drawing.Size(32, 32)
        Me.btnComma.TabIndex = 164
        Me.btnComma.Tag = ","
        '
        'frmTouchMode
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(135, 273)
        Me.Controls.Add(Me.btnComma)
        Me.Controls.Add(Me.btnDecimal)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmTouchMode"
        Me.Text = "Numbers"
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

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
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDecimal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnComma As DevExpress.XtraEditors.SimpleButton
End Class
