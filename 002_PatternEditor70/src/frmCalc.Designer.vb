Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
        Me.btnPercent = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEquals = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDivide = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMultiply = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMinus = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPlus = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConvertRadians = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdConvertCircle = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.optFullCircle = New DevExpress.XtraEditors.CheckEdit()
        Me.optHalfCircle = New DevExpress.XtraEditors.CheckEdit()
        Me.optQuarterCircle = New DevExpress.XtraEditors.CheckEdit()
        Me.optThreeQtrCircle = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPeriod = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDisplay = New System.Windows.Forms.Label()
        CType(Me.optFullCircle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optHalfCircle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optQuarterCircle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optThreeQtrCircle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPercent
        '
        Me.btnPercent.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPercent.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPercent.Appearance.Options.UseBackColor = True
        Me.btnPercent.Appearance.Options.UseFont = True
        Me.btnPercent.Location = New System.Drawing.Point(248, 177)
        Me.btnPercent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnPercent.Name = "btnPercent"
        Me.btnPercent.Size = New System.Drawing.Size(43, 34)
        Me.btnPercent.TabIndex = 132
        Me.btnPercent.Text = "%"
        '
        'btnEquals
        '
        Me.btnEquals.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnEquals.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEquals.Appearance.Options.UseBackColor = True
        Me.btnEquals.Appearance.Options.UseFont = True
        Me.btnEquals.Location = New System.Drawing.Point(197, 177)
        Me.btnEquals.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnEquals.Name = "btnEquals"
        Me.btnEquals.Size = New System.Drawing.Size(43, 34)
        Me.btnEquals.TabIndex = 131
        Me.btnEquals.Text = "="
        '
        'btnClearEntry
        '
        Me.btnClearEntry.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClearEntry.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearEntry.Appearance.Options.UseBackColor = True
        Me.btnClearEntry.Appearance.Options.UseFont = True
        Me.btnClearEntry.Location = New System.Drawing.Point(248, 54)
        Me.btnClearEntry.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnClearEntry.Name = "btnClearEntry"
        Me.btnClearEntry.Size = New System.Drawing.Size(43, 34)
        Me.btnClearEntry.TabIndex = 130
        Me.btnClearEntry.Text = "CE"
        '
        'btnClear
        '
        Me.btnClear.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Appearance.Options.UseBackColor = True
        Me.btnClear.Appearance.Options.UseFont = True
        Me.btnClear.Location = New System.Drawing.Point(197, 54)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(43, 34)
        Me.btnClear.TabIndex = 129
        Me.btnClear.Text = "C"
        '
        'btnDivide
        '
        Me.btnDivide.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDivide.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDivide.Appearance.Options.UseBackColor = True
        Me.btnDivide.Appearance.Options.UseFont = True
        Me.btnDivide.Location = New System.Drawing.Point(249, 137)
        Me.btnDivide.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnDivide.Name = "btnDivide"
        Me.btnDivide.Size = New System.Drawing.Size(43, 34)
        Me.btnDivide.TabIndex = 128
        Me.btnDivide.Text = "/"
        '
        'btnMultiply
        '
        Me.btnMultiply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMultiply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMultiply.Appearance.Options.UseBackColor = True
        Me.btnMultiply.Appearance.Options.UseFont = True
        Me.btnMultiply.Location = New System.Drawing.Point(199, 136)
        Me.btnMultiply.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnMultiply.Name = "btnMultiply"
        Me.btnMultiply.Size = New System.Drawing.Size(43, 34)
        Me.btnMultiply.TabIndex = 127
        Me.btnMultiply.Text = "*"
        '
        'btnMinus
        '
        Me.btnMinus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMinus.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinus.Appearance.Options.UseBackColor = True
        Me.btnMinus.Appearance.Options.UseFont = True
        Me.btnMinus.Location = New System.Drawing.Point(249, 95)
        Me.btnMinus.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(43, 34)
        Me.btnMinus.TabIndex = 126
        Me.btnMinus.Text = "-"
        '
        'btnPlus
        '
        Me.btnPlus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPlus.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlus.Appearance.Options.UseBackColor = True
        Me.btnPlus.Appearance.Options.UseFont = True
        Me.btnPlus.Location = New System.Drawing.Point(199, 95)
        Me.btnPlus.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(43, 34)
        Me.btnPlus.TabIndex = 125
        Me.btnPlus.Text = "+"
        '
        'btn4
        '
        Me.btn4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn4.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseBackColor = True
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Location = New System.Drawing.Point(29, 96)
        Me.btn4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(43, 34)
        Me.btn4.TabIndex = 124
        Me.btn4.Text = "4"
        '
        'btn3
        '
        Me.btn3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn3.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseBackColor = True
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Location = New System.Drawing.Point(129, 54)
        Me.btn3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(43, 34)
        Me.btn3.TabIndex = 123
        Me.btn3.Text = "3"
        '
        'btn2
        '
        Me.btn2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn2.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseBackColor = True
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Location = New System.Drawing.Point(79, 54)
        Me.btn2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(43, 34)
        Me.btn2.TabIndex = 122
        Me.btn2.Text = "2"
        '
        'btn1
        '
        Me.btn1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn1.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseBackColor = True
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Location = New System.Drawing.Point(28, 54)
        Me.btn1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(43, 34)
        Me.btn1.TabIndex = 121
        Me.btn1.Text = "1"
        '
        'cmdConvertRadians
        '
        Me.cmdConvertRadians.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdConvertRadians.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvertRadians.Appearance.Options.UseBackColor = True
        Me.cmdConvertRadians.Appearance.Options.UseFont = True
        Me.cmdConvertRadians.Location = New System.Drawing.Point(176, 300)
        Me.cmdConvertRadians.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdConvertRadians.Name = "cmdConvertRadians"
        Me.cmdConvertRadians.Size = New System.Drawing.Size(115, 30)
        Me.cmdConvertRadians.TabIndex = 111
        Me.cmdConvertRadians.Text = "Radius -> Circ"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl12.Location = New System.Drawing.Point(51, 354)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(213, 2)
        Me.LabelControl12.TabIndex = 110
        '
        'cmdConvertCircle
        '
        Me.cmdConvertCircle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdConvertCircle.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvertCircle.Appearance.Options.UseBackColor = True
        Me.cmdConvertCircle.Appearance.Options.UseFont = True
        Me.cmdConvertCircle.Location = New System.Drawing.Point(28, 300)
        Me.cmdConvertCircle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdConvertCircle.Name = "cmdConvertCircle"
        Me.cmdConvertCircle.Size = New System.Drawing.Size(115, 30)
        Me.cmdConvertCircle.TabIndex = 102
        Me.cmdConvertCircle.Text = "Circ -> Radius"
        '
        'btn7
        '
        Me.btn7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn7.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseBackColor = True
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Location = New System.Drawing.Point(29, 137)
        Me.btn7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(43, 34)
        Me.btn7.TabIndex = 177
        Me.btn7.Text = "7"
        '
        'btn8
        '
        Me.btn8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn8.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseBackColor = True
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Location = New System.Drawing.Point(80, 137)
        Me.btn8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(43, 34)
        Me.btn8.TabIndex = 178
        Me.btn8.Text = "8"
        '
        'btn9
        '
        Me.btn9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn9.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseBackColor = True
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Location = New System.Drawing.Point(131, 137)
        Me.btn9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(43, 34)
        Me.btn9.TabIndex = 179
        Me.btn9.Text = "9"
        '
        'btn5
        '
        Me.btn5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn5.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseBackColor = True
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Location = New System.Drawing.Point(80, 96)
        Me.btn5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(43, 34)
        Me.btn5.TabIndex = 180
        Me.btn5.Text = "5"
        '
        'btn6
        '
        Me.btn6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn6.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseBackColor = True
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Location = New System.Drawing.Point(131, 96)
        Me.btn6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(43, 34)
        Me.btn6.TabIndex = 181
        Me.btn6.Text = "6"
        '
        'optFullCircle
        '
        Me.optFullCircle.Location = New System.Drawing.Point(43, 238)
        Me.optFullCircle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.optFullCircle.Name = "optFullCircle"
        Me.optFullCircle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFullCircle.Properties.Appearance.Options.UseFont = True
        Me.optFullCircle.Properties.Caption = "Full Circle"
        Me.optFullCircle.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optFullCircle.Properties.RadioGroupIndex = 1
        Me.optFullCircle.Size = New System.Drawing.Size(92, 19)
        Me.optFullCircle.TabIndex = 182
        Me.optFullCircle.TabStop = False
        Me.optFullCircle.Tag = "2"
        '
        'optHalfCircle
        '
        Me.optHalfCircle.Location = New System.Drawing.Point(174, 238)
        Me.optHalfCircle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.optHalfCircle.Name = "optHalfCircle"
        Me.optHalfCircle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHalfCircle.Properties.Appearance.Options.UseFont = True
        Me.optHalfCircle.Properties.Caption = "1/2 Circle"
        Me.optHalfCircle.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optHalfCircle.Properties.RadioGroupIndex = 1
        Me.optHalfCircle.Size = New System.Drawing.Size(99, 19)
        Me.optHalfCircle.TabIndex = 182
        Me.optHalfCircle.TabStop = False
        Me.optHalfCircle.Tag = "2"
        '
        'optQuarterCircle
        '
        Me.optQuarterCircle.Location = New System.Drawing.Point(43, 264)
        Me.optQuarterCircle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.optQuarterCircle.Name = "optQuarterCircle"
        Me.optQuarterCircle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuarterCircle.Properties.Appearance.Options.UseFont = True
        Me.optQuarterCircle.Properties.Caption = "1/4 Circle"
        Me.optQuarterCircle.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optQuarterCircle.Properties.RadioGroupIndex = 1
        Me.optQuarterCircle.Size = New System.Drawing.Size(92, 19)
        Me.optQuarterCircle.TabIndex = 182
        Me.optQuarterCircle.TabStop = False
        Me.optQuarterCircle.Tag = "2"
        '
        'optThreeQtrCircle
        '
        Me.optThreeQtrCircle.Location = New System.Drawing.Point(174, 264)
        Me.optThreeQtrCircle.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.optThreeQtrCircle.Name = "optThreeQtrCircle"
        Me.optThreeQtrCircle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optThreeQtrCircle.Properties.Appearance.Options.UseFont = True
        Me.optThreeQtrCircle.Properties.Caption = "3/4 Circle"
        Me.optThreeQtrCircle.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.optThreeQtrCircle.Properties.RadioGroupIndex = 1
        Me.optThreeQtrCircle.Size = New System.Drawing.Size(99, 19)
        Me.optThreeQtrCircle.TabIndex = 182
        Me.optThreeQtrCircle.TabStop = False
        Me.optThreeQtrCircle.Tag = "2"
        '
        'btnPeriod
        '
        Me.btnPeriod.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnPeriod.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriod.Appearance.Options.UseBackColor = True
        Me.btnPeriod.Appearance.Options.UseFont = True
        Me.btnPeriod.Location = New System.Drawing.Point(131, 178)
        Me.btnPeriod.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnPeriod.Name = "btnPeriod"
        Me.btnPeriod.Size = New System.Drawing.Size(43, 34)
        Me.btnPeriod.TabIndex = 179
        Me.btnPeriod.Text = "."
        '
        'btn0
        '
        Me.btn0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btn0.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseBackColor = True
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Location = New System.Drawing.Point(29, 178)
        Me.btn0.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(89, 34)
        Me.btn0.TabIndex = 177
        Me.btn0.Text = "0"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl1.Location = New System.Drawing.Point(45, 224)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(213, 2)
        Me.LabelControl1.TabIndex = 110
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.btnDone.AppearanceHovered.ForeColor = System.Drawing.Color.Black
        Me.btnDone.AppearanceHovered.Options.UseFont = True
        Me.btnDone.AppearanceHovered.Options.UseForeColor = True
        Me.btnDone.AppearancePressed.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.btnDone.AppearancePressed.ForeColor = System.Drawing.Color.Black
        Me.btnDone.AppearancePressed.Options.UseFont = True
        Me.btnDone.AppearancePressed.Options.UseForeColor = True
        Me.btnDone.ButtonStyle = CType(4, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.btnDone.ImageOptions.Image = CType(resources.GetObject("btnDone.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDone.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnDone.Location = New System.Drawing.Point(129, 372)
        Me.btnDone.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(81, 58)
        Me.btnDone.TabIndex = 394
        Me.btnDone.Text = "Done"
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.Ivory
        Me.lblDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDisplay.Location = New System.Drawing.Point(28, 9)
        Me.lblDisplay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(262, 22)
        Me.lblDisplay.TabIndex = 396
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCalc
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 455)
        Me.Controls.Add(Me.lblDisplay)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.optThreeQtrCircle)
        Me.Controls.Add(Me.optHalfCircle)
        Me.Controls.Add(Me.optQuarterCircle)
        Me.Controls.Add(Me.optFullCircle)
        Me.Controls.Add(Me.btnPercent)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btnEquals)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btnClearEntry)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btnDivide)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.btnMultiply)
        Me.Controls.Add(Me.btnPeriod)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btnPlus)
        Me.Controls.Add(Me.cmdConvertRadians)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.cmdConvertCircle)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn4)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculator"
        CType(Me.optFullCircle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optHalfCircle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optQuarterCircle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optThreeQtrCircle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPercent As SimpleButton
    Friend WithEvents btnEquals As SimpleButton
    Friend WithEvents btnClearEntry As SimpleButton
    Friend WithEvents btnClear As SimpleButton
    Friend WithEvents btnDivide As SimpleButton
    Friend WithEvents btnMultiply As SimpleButton
    Friend WithEvents btnMinus As SimpleButton
    Friend WithEvents btnPlus As SimpleButton
    Friend WithEvents btn4 As SimpleButton
    Friend WithEvents btn3 As SimpleButton
    Friend WithEvents btn2 As SimpleButton
    Friend WithEvents btn1 As SimpleButton
    Friend WithEvents cmdConvertRadians As SimpleButton
    Friend WithEvents LabelControl12 As LabelControl
    Friend WithEvents cmdConvertCircle As SimpleButton
    Friend WithEvents btn7 As SimpleButton
    Friend WithEvents btn8 As SimpleButton
    Friend WithEvents btn9 As SimpleButton
    Friend WithEvents btn5 As SimpleButton
    Friend WithEvents btn6 As SimpleButton
    Friend WithEvents optFullCircle As CheckEdit
    Friend WithEvents optHalfCircle As CheckEdit
    Friend WithEvents optQuarterCircle As CheckEdit
    Friend WithEvents optThreeQtrCircle As CheckEdit
    Friend WithEvents btnPeriod As SimpleButton
    Friend WithEvents btn0 As SimpleButton
    Friend WithEvents LabelControl1 As LabelControl
    Friend WithEvents btnDone As SimpleButton
    Friend WithEvents lblDisplay As Label
End Class
