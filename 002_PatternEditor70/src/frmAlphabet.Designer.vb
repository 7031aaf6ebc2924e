Partial Class frmAlphabet
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlphabet))
        Me.btnA = New DevExpress.XtraEditors.SimpleButton()
        Me.btnB = New DevExpress.XtraEditors.SimpleButton()
        Me.btnC = New DevExpress.XtraEditors.SimpleButton()
        Me.btnD = New DevExpress.XtraEditors.SimpleButton()
        Me.btnE = New DevExpress.XtraEditors.SimpleButton()
        Me.btnF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnG = New DevExpress.XtraEditors.SimpleButton()
        Me.btnH = New DevExpress.XtraEditors.SimpleButton()
        Me.btnI = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnM = New DevExpress.XtraEditors.SimpleButton()
        Me.btnN = New DevExpress.XtraEditors.SimpleButton()
        Me.btnO = New DevExpress.XtraEditors.SimpleButton()
        Me.btnP = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnR = New DevExpress.XtraEditors.SimpleButton()
        Me.btnS = New DevExpress.XtraEditors.SimpleButton()
        Me.btnT = New DevExpress.XtraEditors.SimpleButton()
        Me.btnU = New DevExpress.XtraEditors.SimpleButton()
        Me.btnV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnW = New DevExpress.XtraEditors.SimpleButton()
        Me.btnX = New DevExpress.XtraEditors.SimpleButton()
        Me.btnY = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDone = New DevExpress.XtraEditors.SimpleButton()
        Me.mainToolbar = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.tbChange = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSegment = New DevExpress.XtraEditors.SimpleButton()
        Me.tbScissors = New DevExpress.XtraEditors.SimpleButton()
        Me.tbRotateUnits = New DevExpress.XtraEditors.SimpleButton()
        Me.tbOffset = New DevExpress.XtraEditors.SimpleButton()
        Me.tbRotateAngle = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMirror = New DevExpress.XtraEditors.SimpleButton()
        Me.tbNew = New DevExpress.XtraEditors.SimpleButton()
        Me.tbLocatePoints = New DevExpress.XtraEditors.SimpleButton()
        Me.tbLocateMid = New DevExpress.XtraEditors.SimpleButton()
        Me.tbAlign = New DevExpress.XtraEditors.SimpleButton()
        Me.tbText = New DevExpress.XtraEditors.SimpleButton()
        Me.tbRectangle = New DevExpress.XtraEditors.SimpleButton()
        Me.tbCircle = New DevExpress.XtraEditors.SimpleButton()
        Me.tbClear = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMerge = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMovePoint = New DevExpress.XtraEditors.SimpleButton()
        Me.tbIntersect = New DevExpress.XtraEditors.SimpleButton()
        Me.tbArc = New DevExpress.XtraEditors.SimpleButton()
        Me.tbLine = New DevExpress.XtraEditors.SimpleButton()
        Me.tbUnits = New DevExpress.XtraEditors.SimpleButton()
        Me.tbScale = New DevExpress.XtraEditors.SimpleButton()
        Me.tbCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.tbRotate = New DevExpress.XtraEditors.SimpleButton()
        Me.tbUngroup = New DevExpress.XtraEditors.SimpleButton()
        Me.tbGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.tbFlipV = New DevExpress.XtraEditors.SimpleButton()
        Me.tbFlipH = New DevExpress.XtraEditors.SimpleButton()
        Me.tbUndo = New DevExpress.XtraEditors.SimpleButton()
        Me.tbHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.tbSave = New DevExpress.XtraEditors.SimpleButton()
        Me.tbPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.tbOpen = New DevExpress.XtraEditors.SimpleButton()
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
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.tbZoomPrevious = New DevExpress.XtraEditors.SimpleButton()
        Me.tbZoomOut = New DevExpress.XtraEditors.SimpleButton()
        Me.tbZoomIn = New DevExpress.XtraEditors.SimpleButton()
        Me.tbZoomWindow = New DevExpress.XtraEditors.SimpleButton()
        Me.tbZoomSelected = New DevExpress.XtraEditors.SimpleButton()
        Me.tbZoomAll = New DevExpress.XtraEditors.SimpleButton()
        Me.mainToolbar.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnA
        '
        Me.btnA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnA.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Appearance.Options.UseBackColor = True
        Me.btnA.Appearance.Options.UseFont = True
        Me.btnA.Location = New System.Drawing.Point(16, 11)
        Me.btnA.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnA.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(32, 32)
        Me.btnA.TabIndex = 112
        Me.btnA.Text = "A"
        '
        'btnB
        '
        Me.btnB.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnB.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.Appearance.Options.UseBackColor = True
        Me.btnB.Appearance.Options.UseFont = True
        Me.btnB.Location = New System.Drawing.Point(56, 12)
        Me.btnB.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(32, 32)
        Me.btnB.TabIndex = 112
        Me.btnB.Text = "B"
        '
        'btnC
        '
        Me.btnC.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnC.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.Appearance.Options.UseBackColor = True
        Me.btnC.Appearance.Options.UseFont = True
        Me.btnC.Location = New System.Drawing.Point(96, 12)
        Me.btnC.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnC.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(32, 32)
        Me.btnC.TabIndex = 112
        Me.btnC.Text = "C"
        '
        'btnD
        '
        Me.btnD.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnD.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.Appearance.Options.UseBackColor = True
        Me.btnD.Appearance.Options.UseFont = True
        Me.btnD.Location = New System.Drawing.Point(136, 12)
        Me.btnD.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnD.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(32, 32)
        Me.btnD.TabIndex = 112
        Me.btnD.Text = "D"
        '
        'btnE
        '
        Me.btnE.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnE.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.Appearance.Options.UseBackColor = True
        Me.btnE.Appearance.Options.UseFont = True
        Me.btnE.Location = New System.Drawing.Point(176, 12)
        Me.btnE.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(32, 32)
        Me.btnE.TabIndex = 112
        Me.btnE.Text = "E"
        '
        'btnF
        '
        Me.btnF.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnF.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.Appearance.Options.UseBackColor = True
        Me.btnF.Appearance.Options.UseFont = True
        Me.btnF.Location = New System.Drawing.Point(216, 12)
        Me.btnF.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnF.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(32, 32)
        Me.btnF.TabIndex = 112
        Me.btnF.Text = "F"
        '
        'btnG
        '
        Me.btnG.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnG.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.Appearance.Options.UseBackColor = True
        Me.btnG.Appearance.Options.UseFont = True
        Me.btnG.Location = New System.Drawing.Point(256, 12)
        Me.btnG.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(32, 32)
        Me.btnG.TabIndex = 112
        Me.btnG.Text = "G"
        '
        'btnH
        '
        Me.btnH.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnH.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.Appearance.Options.UseBackColor = True
        Me.btnH.Appearance.Options.UseFont = True
        Me.btnH.Location = New System.Drawing.Point(296, 12)
        Me.btnH.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnH.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(32, 32)
        Me.btnH.TabIndex = 112
        Me.btnH.Text = "H"
        '
        'btnI
        '
        Me.btnI.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnI.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.Appearance.Options.UseBackColor = True
        Me.btnI.Appearance.Options.UseFont = True
        Me.btnI.Location = New System.Drawing.Point(336, 12)
        Me.btnI.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnI.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(32, 32)
        Me.btnI.TabIndex = 112
        Me.btnI.Text = "I"
        '
        'btnJ
        '
        Me.btnJ.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnJ.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.Appearance.Options.UseBackColor = True
        Me.btnJ.Appearance.Options.UseFont = True
        Me.btnJ.Location = New System.Drawing.Point(376, 11)
        Me.btnJ.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnJ.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(32, 32)
        Me.btnJ.TabIndex = 112
        Me.btnJ.Text = "J"
        '
        'btnK
        '
        Me.btnK.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnK.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.Appearance.Options.UseBackColor = True
        Me.btnK.Appearance.Options.UseFont = True
        Me.btnK.Location = New System.Drawing.Point(416, 11)
        Me.btnK.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnK.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(32, 32)
        Me.btnK.TabIndex = 112
        Me.btnK.Text = "K"
        '
        'btnL
        '
        Me.btnL.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnL.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.Appearance.Options.UseBackColor = True
        Me.btnL.Appearance.Options.UseFont = True
        Me.btnL.Location = New System.Drawing.Point(456, 12)
        Me.btnL.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(32, 32)
        Me.btnL.TabIndex = 112
        Me.btnL.Text = "L"
        '
        'btnM
        '
        Me.btnM.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnM.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.Appearance.Options.UseBackColor = True
        Me.btnM.Appearance.Options.UseFont = True
        Me.btnM.Location = New System.Drawing.Point(496, 12)
        Me.btnM.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(32, 32)
        Me.btnM.TabIndex = 112
        Me.btnM.Text = "M"
        '
        'btnN
        '
        Me.btnN.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnN.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.Appearance.Options.UseBackColor = True
        Me.btnN.Appearance.Options.UseFont = True
        Me.btnN.Location = New System.Drawing.Point(16, 50)
        Me.btnN.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnN.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(32, 32)
        Me.btnN.TabIndex = 112
        Me.btnN.Text = "N"
        '
        'btnO
        '
        Me.btnO.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnO.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.Appearance.Options.UseBackColor = True
        Me.btnO.Appearance.Options.UseFont = True
        Me.btnO.Location = New System.Drawing.Point(56, 50)
        Me.btnO.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnO.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(32, 32)
        Me.btnO.TabIndex = 112
        Me.btnO.Text = "O"
        '
        'btnP
        '
        Me.btnP.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnP.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.Appearance.Options.UseBackColor = True
        Me.btnP.Appearance.Options.UseFont = True
        Me.btnP.Location = New System.Drawing.Point(96, 51)
        Me.btnP.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(32, 32)
        Me.btnP.TabIndex = 112
        Me.btnP.Text = "P"
        '
        'btnQ
        '
        Me.btnQ.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnQ.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.Appearance.Options.UseBackColor = True
        Me.btnQ.Appearance.Options.UseFont = True
        Me.btnQ.Location = New System.Drawing.Point(136, 51)
        Me.btnQ.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnQ.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(32, 32)
        Me.btnQ.TabIndex = 112
        Me.btnQ.Text = "Q"
        '
        'btnR
        '
        Me.btnR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnR.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.Appearance.Options.UseBackColor = True
        Me.btnR.Appearance.Options.UseFont = True
        Me.btnR.Location = New System.Drawing.Point(176, 51)
        Me.btnR.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnR.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(32, 32)
        Me.btnR.TabIndex = 112
        Me.btnR.Text = "R"
        '
        'btnS
        '
        Me.btnS.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnS.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.Appearance.Options.UseBackColor = True
        Me.btnS.Appearance.Options.UseFont = True
        Me.btnS.Location = New System.Drawing.Point(216, 51)
        Me.btnS.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(32, 32)
        Me.btnS.TabIndex = 112
        Me.btnS.Text = "S"
        '
        'btnT
        '
        Me.btnT.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnT.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.Appearance.Options.UseBackColor = True
        Me.btnT.Appearance.Options.UseFont = True
        Me.btnT.Location = New System.Drawing.Point(256, 50)
        Me.btnT.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(32, 32)
        Me.btnT.TabIndex = 112
        Me.btnT.Text = "T"
        '
        'btnU
        '
        Me.btnU.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnU.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.Appearance.Options.UseBackColor = True
        Me.btnU.Appearance.Options.UseFont = True
        Me.btnU.Location = New System.Drawing.Point(296, 50)
        Me.btnU.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnU.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(32, 32)
        Me.btnU.TabIndex = 112
        Me.btnU.Text = "U"
        '
        'btnV
        '
        Me.btnV.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnV.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.Appearance.Options.UseBackColor = True
        Me.btnV.Appearance.Options.UseFont = True
        Me.btnV.Location = New System.Drawing.Point(336, 51)
        Me.btnV.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnV.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(32, 32)
        Me.btnV.TabIndex = 112
        Me.btnV.Text = "V"
        '
        'btnW
        '
        Me.btnW.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnW.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.Options.UseBackColor = True
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.Location = New System.Drawing.Point(376, 51)
        Me.btnW.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnW.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(32, 32)
        Me.btnW.TabIndex = 112
        Me.btnW.Text = "W"
        '
        'btnX
        '
        Me.btnX.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnX.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.Appearance.Options.UseBackColor = True
        Me.btnX.Appearance.Options.UseFont = True
        Me.btnX.Location = New System.Drawing.Point(416, 51)
        Me.btnX.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(32, 32)
        Me.btnX.TabIndex = 112
        Me.btnX.Text = "X"
        '
        'btnY
        '
        Me.btnY.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnY.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.Appearance.Options.UseBackColor = True
        Me.btnY.Appearance.Options.UseFont = True
        Me.btnY.Location = New System.Drawing.Point(456, 50)
        Me.btnY.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(32, 32)
        Me.btnY.TabIndex = 112
        Me.btnY.Text = "Y"
        '
        'btnZ
        '
        Me.btnZ.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnZ.Appearance.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.Appearance.Options.UseBackColor = True
        Me.btnZ.Appearance.Options.UseFont = True
        Me.btnZ.Location = New System.Drawing.Point(496, 51)
        Me.btnZ.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnZ.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(32, 32)
        Me.btnZ.TabIndex = 112
        Me.btnZ.Text = "Z"
        '
        'btnDone
        '
        Me.btnDone.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Appearance.Options.UseBackColor = True
        Me.btnDone.Appearance.Options.UseFont = True
        Me.btnDone.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnDone.Image = CType(resources.GetObject("btnDone.Image"), System.Drawing.Image)
        Me.btnDone.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDone.Location = New System.Drawing.Point(547, 19)
        Me.btnDone.LookAndFeel.SkinName = "MySkin_Silver"
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(64, 54)
        Me.btnDone.TabIndex = 113
        Me.btnDone.Text = "Done"
        '
        'mainToolbar
        '
        Me.mainToolbar.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.mainToolbar.Appearance.Options.UseBackColor = True
        Me.mainToolbar.Controls.Add(Me.LabelControl4)
        Me.mainToolbar.Controls.Add(Me.LabelControl6)
        Me.mainToolbar.Controls.Add(Me.LabelControl5)
        Me.mainToolbar.Controls.Add(Me.LabelControl2)
        Me.mainToolbar.Controls.Add(Me.tbChange)
        Me.mainToolbar.Controls.Add(Me.tbSegment)
        Me.mainToolbar.Controls.Add(Me.tbScissors)
        Me.mainToolbar.Controls.Add(Me.tbRotateUnits)
        Me.mainToolbar.Controls.Add(Me.tbOffset)
        Me.mainToolbar.Controls.Add(Me.tbRotateAngle)
        Me.mainToolbar.Controls.Add(Me.tbMirror)
        Me.mainToolbar.Controls.Add(Me.tbNew)
        Me.mainToolbar.Controls.Add(Me.tbLocatePoints)
        Me.mainToolbar.Controls.Add(Me.tbLocateMid)
        Me.mainToolbar.Controls.Add(Me.tbAlign)
        Me.mainToolbar.Controls.Add(Me.tbText)
        Me.mainToolbar.Controls.Add(Me.tbRectangle)
        Me.mainToolbar.Controls.Add(Me.tbCircle)
        Me.mainToolbar.Controls.Add(Me.tbClear)
        Me.mainToolbar.Controls.Add(Me.tbMerge)
        Me.mainToolbar.Controls.Add(Me.tbMovePoint)
        Me.mainToolbar.Controls.Add(Me.tbIntersect)
        Me.mainToolbar.Controls.Add(Me.tbArc)
        Me.mainToolbar.Controls.Add(Me.tbLine)
        Me.mainToolbar.Controls.Add(Me.tbUnits)
        Me.mainToolbar.Controls.Add(Me.tbScale)
        Me.mainToolbar.Controls.Add(Me.tbCopy)
        Me.mainToolbar.Controls.Add(Me.tbRotate)
        Me.mainToolbar.Controls.Add(Me.tbUngroup)
        Me.mainToolbar.Controls.Add(Me.tbGroup)
        Me.mainToolbar.Controls.Add(Me.tbFlipV)
        Me.mainToolbar.Controls.Add(Me.tbFlipH)
        Me.mainToolbar.Controls.Add(Me.tbUndo)
        Me.mainToolbar.Controls.Add(Me.tbHelp)
        Me.mainToolbar.Controls.Add(Me.tbSave)
        Me.mainToolbar.Controls.Add(Me.tbPrint)
        Me.mainToolbar.Controls.Add(Me.tbOpen)
        Me.mainToolbar.Location = New System.Drawing.Point(16, 120)
        Me.mainToolbar.Name = "mainToolbar"
        Me.mainToolbar.Size = New System.Drawing.Size(1345, 58)
        Me.mainToolbar.TabIndex = 162
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(476, 11)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(2, 30)
        Me.LabelControl4.TabIndex = 198
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(1218, 11)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(2, 30)
        Me.LabelControl6.TabIndex = 198
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(1093, 11)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(2, 30)
        Me.LabelControl5.TabIndex = 198
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(277, 11)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(2, 30)
        Me.LabelControl2.TabIndex = 198
        '
        'tbChange
        '
        Me.tbChange.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbChange.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChange.Appearance.Options.UseBackColor = True
        Me.tbChange.Appearance.Options.UseFont = True
        Me.tbChange.Appearance.Options.UseTextOptions = True
        Me.tbChange.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbChange.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbChange.Image = CType(resources.GetObject("tbChange.Image"), System.Drawing.Image)
        Me.tbChange.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbChange.Location = New System.Drawing.Point(1102, 3)
        Me.tbChange.Name = "tbChange"
        Me.tbChange.Size = New System.Drawing.Size(32, 48)
        Me.tbChange.TabIndex = 197
        Me.tbChange.Text = "CH"
        '
        'tbSegment
        '
        Me.tbSegment.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbSegment.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSegment.Appearance.Options.UseBackColor = True
        Me.tbSegment.Appearance.Options.UseFont = True
        Me.tbSegment.Appearance.Options.UseTextOptions = True
        Me.tbSegment.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbSegment.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbSegment.Image = CType(resources.GetObject("tbSegment.Image"), System.Drawing.Image)
        Me.tbSegment.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSegment.Location = New System.Drawing.Point(1054, 3)
        Me.tbSegment.Name = "tbSegment"
        Me.tbSegment.Size = New System.Drawing.Size(32, 48)
        Me.tbSegment.TabIndex = 195
        Me.tbSegment.Text = "SG"
        '
        'tbScissors
        '
        Me.tbScissors.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbScissors.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbScissors.Appearance.Options.UseBackColor = True
        Me.tbScissors.Appearance.Options.UseFont = True
        Me.tbScissors.Appearance.Options.UseTextOptions = True
        Me.tbScissors.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbScissors.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbScissors.Image = CType(resources.GetObject("tbScissors.Image"), System.Drawing.Image)
        Me.tbScissors.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbScissors.Location = New System.Drawing.Point(1016, 3)
        Me.tbScissors.Name = "tbScissors"
        Me.tbScissors.Size = New System.Drawing.Size(32, 48)
        Me.tbScissors.TabIndex = 194
        Me.tbScissors.Text = "BR"
        '
        'tbRotateUnits
        '
        Me.tbRotateUnits.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbRotateUnits.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRotateUnits.Appearance.Options.UseBackColor = True
        Me.tbRotateUnits.Appearance.Options.UseFont = True
        Me.tbRotateUnits.Appearance.Options.UseTextOptions = True
        Me.tbRotateUnits.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbRotateUnits.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbRotateUnits.Image = CType(resources.GetObject("tbRotateUnits.Image"), System.Drawing.Image)
        Me.tbRotateUnits.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbRotateUnits.Location = New System.Drawing.Point(940, 3)
        Me.tbRotateUnits.Name = "tbRotateUnits"
        Me.tbRotateUnits.Size = New System.Drawing.Size(32, 48)
        Me.tbRotateUnits.TabIndex = 193
        Me.tbRotateUnits.Text = "RU"
        '
        'tbOffset
        '
        Me.tbOffset.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbOffset.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOffset.Appearance.Options.UseBackColor = True
        Me.tbOffset.Appearance.Options.UseFont = True
        Me.tbOffset.Appearance.Options.UseTextOptions = True
        Me.tbOffset.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbOffset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbOffset.Image = CType(resources.GetObject("tbOffset.Image"), System.Drawing.Image)
        Me.tbOffset.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbOffset.Location = New System.Drawing.Point(826, 3)
        Me.tbOffset.Name = "tbOffset"
        Me.tbOffset.Size = New System.Drawing.Size(32, 48)
        Me.tbOffset.TabIndex = 192
        Me.tbOffset.Text = "OF"
        '
        'tbRotateAngle
        '
        Me.tbRotateAngle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbRotateAngle.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRotateAngle.Appearance.Options.UseBackColor = True
        Me.tbRotateAngle.Appearance.Options.UseFont = True
        Me.tbRotateAngle.Appearance.Options.UseTextOptions = True
        Me.tbRotateAngle.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbRotateAngle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbRotateAngle.Image = CType(resources.GetObject("tbRotateAngle.Image"), System.Drawing.Image)
        Me.tbRotateAngle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbRotateAngle.Location = New System.Drawing.Point(902, 3)
        Me.tbRotateAngle.Name = "tbRotateAngle"
        Me.tbRotateAngle.Size = New System.Drawing.Size(32, 48)
        Me.tbRotateAngle.TabIndex = 191
        Me.tbRotateAngle.Text = "RA"
        '
        'tbMirror
        '
        Me.tbMirror.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMirror.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMirror.Appearance.Options.UseBackColor = True
        Me.tbMirror.Appearance.Options.UseFont = True
        Me.tbMirror.Appearance.Options.UseTextOptions = True
        Me.tbMirror.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbMirror.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMirror.Image = CType(resources.GetObject("tbMirror.Image"), System.Drawing.Image)
        Me.tbMirror.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMirror.Location = New System.Drawing.Point(750, 3)
        Me.tbMirror.Name = "tbMirror"
        Me.tbMirror.Size = New System.Drawing.Size(32, 48)
        Me.tbMirror.TabIndex = 190
        Me.tbMirror.Text = "MI"
        '
        'tbNew
        '
        Me.tbNew.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbNew.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNew.Appearance.Options.UseBackColor = True
        Me.tbNew.Appearance.Options.UseFont = True
        Me.tbNew.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbNew.Image = CType(resources.GetObject("tbNew.Image"), System.Drawing.Image)
        Me.tbNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbNew.Location = New System.Drawing.Point(6, 3)
        Me.tbNew.Name = "tbNew"
        Me.tbNew.Size = New System.Drawing.Size(32, 48)
        Me.tbNew.TabIndex = 125
        Me.tbNew.Text = "FN"
        '
        'tbLocatePoints
        '
        Me.tbLocatePoints.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbLocatePoints.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLocatePoints.Appearance.Options.UseBackColor = True
        Me.tbLocatePoints.Appearance.Options.UseFont = True
        Me.tbLocatePoints.Appearance.Options.UseTextOptions = True
        Me.tbLocatePoints.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbLocatePoints.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbLocatePoints.Image = CType(resources.GetObject("tbLocatePoints.Image"), System.Drawing.Image)
        Me.tbLocatePoints.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbLocatePoints.Location = New System.Drawing.Point(712, 3)
        Me.tbLocatePoints.Name = "tbLocatePoints"
        Me.tbLocatePoints.Size = New System.Drawing.Size(32, 48)
        Me.tbLocatePoints.TabIndex = 189
        Me.tbLocatePoints.Text = "LP"
        '
        'tbLocateMid
        '
        Me.tbLocateMid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbLocateMid.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLocateMid.Appearance.Options.UseBackColor = True
        Me.tbLocateMid.Appearance.Options.UseFont = True
        Me.tbLocateMid.Appearance.Options.UseTextOptions = True
        Me.tbLocateMid.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbLocateMid.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbLocateMid.Image = CType(resources.GetObject("tbLocateMid.Image"), System.Drawing.Image)
        Me.tbLocateMid.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbLocateMid.Location = New System.Drawing.Point(674, 3)
        Me.tbLocateMid.Name = "tbLocateMid"
        Me.tbLocateMid.Size = New System.Drawing.Size(32, 48)
        Me.tbLocateMid.TabIndex = 188
        Me.tbLocateMid.Text = "LM"
        '
        'tbAlign
        '
        Me.tbAlign.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbAlign.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAlign.Appearance.Options.UseBackColor = True
        Me.tbAlign.Appearance.Options.UseFont = True
        Me.tbAlign.Appearance.Options.UseTextOptions = True
        Me.tbAlign.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbAlign.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbAlign.Image = CType(resources.GetObject("tbAlign.Image"), System.Drawing.Image)
        Me.tbAlign.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbAlign.Location = New System.Drawing.Point(483, 3)
        Me.tbAlign.Name = "tbAlign"
        Me.tbAlign.Size = New System.Drawing.Size(32, 48)
        Me.tbAlign.TabIndex = 187
        Me.tbAlign.Text = "AL"
        '
        'tbText
        '
        Me.tbText.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbText.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbText.Appearance.Options.UseBackColor = True
        Me.tbText.Appearance.Options.UseFont = True
        Me.tbText.Appearance.Options.UseTextOptions = True
        Me.tbText.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbText.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbText.Image = CType(resources.GetObject("tbText.Image"), System.Drawing.Image)
        Me.tbText.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbText.Location = New System.Drawing.Point(438, 3)
        Me.tbText.Name = "tbText"
        Me.tbText.Size = New System.Drawing.Size(32, 48)
        Me.tbText.TabIndex = 186
        Me.tbText.Text = "TE"
        '
        'tbRectangle
        '
        Me.tbRectangle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbRectangle.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRectangle.Appearance.Options.UseBackColor = True
        Me.tbRectangle.Appearance.Options.UseFont = True
        Me.tbRectangle.Appearance.Options.UseTextOptions = True
        Me.tbRectangle.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbRectangle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbRectangle.Image = CType(resources.GetObject("tbRectangle.Image"), System.Drawing.Image)
        Me.tbRectangle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbRectangle.Location = New System.Drawing.Point(400, 3)
        Me.tbRectangle.Name = "tbRectangle"
        Me.tbRectangle.Size = New System.Drawing.Size(32, 48)
        Me.tbRectangle.TabIndex = 185
        Me.tbRectangle.Text = "RE"
        '
        'tbCircle
        '
        Me.tbCircle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbCircle.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCircle.Appearance.Options.UseBackColor = True
        Me.tbCircle.Appearance.Options.UseFont = True
        Me.tbCircle.Appearance.Options.UseTextOptions = True
        Me.tbCircle.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbCircle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbCircle.Image = CType(resources.GetObject("tbCircle.Image"), System.Drawing.Image)
        Me.tbCircle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbCircle.Location = New System.Drawing.Point(362, 3)
        Me.tbCircle.Name = "tbCircle"
        Me.tbCircle.Size = New System.Drawing.Size(32, 48)
        Me.tbCircle.TabIndex = 184
        Me.tbCircle.Text = "CI"
        '
        'tbClear
        '
        Me.tbClear.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbClear.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbClear.Appearance.Options.UseBackColor = True
        Me.tbClear.Appearance.Options.UseFont = True
        Me.tbClear.Appearance.Options.UseTextOptions = True
        Me.tbClear.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbClear.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbClear.Image = CType(resources.GetObject("tbClear.Image"), System.Drawing.Image)
        Me.tbClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbClear.Location = New System.Drawing.Point(234, 3)
        Me.tbClear.Name = "tbClear"
        Me.tbClear.Size = New System.Drawing.Size(32, 48)
        Me.tbClear.TabIndex = 182
        Me.tbClear.Text = "ER"
        '
        'tbMerge
        '
        Me.tbMerge.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMerge.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMerge.Appearance.Options.UseBackColor = True
        Me.tbMerge.Appearance.Options.UseFont = True
        Me.tbMerge.Appearance.Options.UseTextOptions = True
        Me.tbMerge.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbMerge.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMerge.Image = CType(resources.GetObject("tbMerge.Image"), System.Drawing.Image)
        Me.tbMerge.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMerge.Location = New System.Drawing.Point(82, 3)
        Me.tbMerge.Name = "tbMerge"
        Me.tbMerge.Size = New System.Drawing.Size(32, 48)
        Me.tbMerge.TabIndex = 181
        Me.tbMerge.Text = "FM"
        '
        'tbMovePoint
        '
        Me.tbMovePoint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMovePoint.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMovePoint.Appearance.Options.UseBackColor = True
        Me.tbMovePoint.Appearance.Options.UseFont = True
        Me.tbMovePoint.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMovePoint.Image = CType(resources.GetObject("tbMovePoint.Image"), System.Drawing.Image)
        Me.tbMovePoint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMovePoint.Location = New System.Drawing.Point(788, 3)
        Me.tbMovePoint.Name = "tbMovePoint"
        Me.tbMovePoint.Size = New System.Drawing.Size(32, 48)
        Me.tbMovePoint.TabIndex = 180
        Me.tbMovePoint.Text = "MP"
        Me.tbMovePoint.ToolTip = "Move Point"
        '
        'tbIntersect
        '
        Me.tbIntersect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbIntersect.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbIntersect.Appearance.Options.UseBackColor = True
        Me.tbIntersect.Appearance.Options.UseFont = True
        Me.tbIntersect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbIntersect.Image = CType(resources.GetObject("tbIntersect.Image"), System.Drawing.Image)
        Me.tbIntersect.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbIntersect.Location = New System.Drawing.Point(636, 3)
        Me.tbIntersect.Name = "tbIntersect"
        Me.tbIntersect.Size = New System.Drawing.Size(32, 48)
        Me.tbIntersect.TabIndex = 176
        Me.tbIntersect.Text = "IN"
        Me.tbIntersect.ToolTip = "Intersect"
        '
        'tbArc
        '
        Me.tbArc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbArc.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbArc.Appearance.Options.UseBackColor = True
        Me.tbArc.Appearance.Options.UseFont = True
        Me.tbArc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbArc.Image = CType(resources.GetObject("tbArc.Image"), System.Drawing.Image)
        Me.tbArc.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbArc.Location = New System.Drawing.Point(324, 3)
        Me.tbArc.Name = "tbArc"
        Me.tbArc.Size = New System.Drawing.Size(32, 48)
        Me.tbArc.TabIndex = 177
        Me.tbArc.Text = "AR"
        Me.tbArc.ToolTip = "Arc"
        '
        'tbLine
        '
        Me.tbLine.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbLine.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLine.Appearance.Options.UseBackColor = True
        Me.tbLine.Appearance.Options.UseFont = True
        Me.tbLine.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbLine.Image = CType(resources.GetObject("tbLine.Image"), System.Drawing.Image)
        Me.tbLine.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbLine.Location = New System.Drawing.Point(286, 3)
        Me.tbLine.Name = "tbLine"
        Me.tbLine.Size = New System.Drawing.Size(32, 48)
        Me.tbLine.TabIndex = 174
        Me.tbLine.Text = "LI"
        Me.tbLine.ToolTip = "Line"
        '
        'tbUnits
        '
        Me.tbUnits.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbUnits.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUnits.Appearance.Options.UseBackColor = True
        Me.tbUnits.Appearance.Options.UseFont = True
        Me.tbUnits.Appearance.Options.UseTextOptions = True
        Me.tbUnits.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbUnits.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbUnits.Image = CType(resources.GetObject("tbUnits.Image"), System.Drawing.Image)
        Me.tbUnits.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbUnits.Location = New System.Drawing.Point(1274, 3)
        Me.tbUnits.Name = "tbUnits"
        Me.tbUnits.Size = New System.Drawing.Size(61, 48)
        Me.tbUnits.TabIndex = 173
        Me.tbUnits.Text = "Units: IN"
        '
        'tbScale
        '
        Me.tbScale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbScale.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbScale.Appearance.Options.UseBackColor = True
        Me.tbScale.Appearance.Options.UseFont = True
        Me.tbScale.Appearance.Options.UseTextOptions = True
        Me.tbScale.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbScale.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbScale.Image = CType(resources.GetObject("tbScale.Image"), System.Drawing.Image)
        Me.tbScale.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbScale.Location = New System.Drawing.Point(978, 3)
        Me.tbScale.Name = "tbScale"
        Me.tbScale.Size = New System.Drawing.Size(32, 48)
        Me.tbScale.TabIndex = 169
        Me.tbScale.Text = "SZ"
        '
        'tbCopy
        '
        Me.tbCopy.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbCopy.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCopy.Appearance.Options.UseBackColor = True
        Me.tbCopy.Appearance.Options.UseFont = True
        Me.tbCopy.Appearance.Options.UseTextOptions = True
        Me.tbCopy.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbCopy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbCopy.Image = CType(resources.GetObject("tbCopy.Image"), System.Drawing.Image)
        Me.tbCopy.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbCopy.Location = New System.Drawing.Point(521, 3)
        Me.tbCopy.Name = "tbCopy"
        Me.tbCopy.Size = New System.Drawing.Size(32, 48)
        Me.tbCopy.TabIndex = 168
        Me.tbCopy.Text = "CO"
        '
        'tbRotate
        '
        Me.tbRotate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbRotate.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRotate.Appearance.Options.UseBackColor = True
        Me.tbRotate.Appearance.Options.UseFont = True
        Me.tbRotate.Appearance.Options.UseTextOptions = True
        Me.tbRotate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbRotate.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbRotate.Image = CType(resources.GetObject("tbRotate.Image"), System.Drawing.Image)
        Me.tbRotate.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbRotate.Location = New System.Drawing.Point(864, 3)
        Me.tbRotate.Name = "tbRotate"
        Me.tbRotate.Size = New System.Drawing.Size(32, 48)
        Me.tbRotate.TabIndex = 167
        Me.tbRotate.Text = "RO"
        '
        'tbUngroup
        '
        Me.tbUngroup.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbUngroup.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUngroup.Appearance.Options.UseBackColor = True
        Me.tbUngroup.Appearance.Options.UseFont = True
        Me.tbUngroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbUngroup.Image = CType(resources.GetObject("tbUngroup.Image"), System.Drawing.Image)
        Me.tbUngroup.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbUngroup.Location = New System.Drawing.Point(1179, 3)
        Me.tbUngroup.Name = "tbUngroup"
        Me.tbUngroup.Size = New System.Drawing.Size(32, 48)
        Me.tbUngroup.TabIndex = 165
        Me.tbUngroup.Text = "GX"
        Me.tbUngroup.ToolTip = "Ungroup"
        '
        'tbGroup
        '
        Me.tbGroup.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbGroup.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGroup.Appearance.Options.UseBackColor = True
        Me.tbGroup.Appearance.Options.UseFont = True
        Me.tbGroup.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbGroup.Image = CType(resources.GetObject("tbGroup.Image"), System.Drawing.Image)
        Me.tbGroup.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbGroup.Location = New System.Drawing.Point(1141, 3)
        Me.tbGroup.Name = "tbGroup"
        Me.tbGroup.Size = New System.Drawing.Size(32, 48)
        Me.tbGroup.TabIndex = 164
        Me.tbGroup.Text = "GP"
        Me.tbGroup.ToolTip = "Group"
        '
        'tbFlipV
        '
        Me.tbFlipV.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbFlipV.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFlipV.Appearance.Options.UseBackColor = True
        Me.tbFlipV.Appearance.Options.UseFont = True
        Me.tbFlipV.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbFlipV.Image = CType(resources.GetObject("tbFlipV.Image"), System.Drawing.Image)
        Me.tbFlipV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbFlipV.Location = New System.Drawing.Point(598, 3)
        Me.tbFlipV.Name = "tbFlipV"
        Me.tbFlipV.Size = New System.Drawing.Size(32, 48)
        Me.tbFlipV.TabIndex = 163
        Me.tbFlipV.Text = "FV"
        Me.tbFlipV.ToolTip = "Flip Vertical"
        '
        'tbFlipH
        '
        Me.tbFlipH.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbFlipH.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFlipH.Appearance.Options.UseBackColor = True
        Me.tbFlipH.Appearance.Options.UseFont = True
        Me.tbFlipH.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbFlipH.Image = CType(resources.GetObject("tbFlipH.Image"), System.Drawing.Image)
        Me.tbFlipH.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbFlipH.Location = New System.Drawing.Point(560, 3)
        Me.tbFlipH.Name = "tbFlipH"
        Me.tbFlipH.Size = New System.Drawing.Size(32, 48)
        Me.tbFlipH.TabIndex = 162
        Me.tbFlipH.Text = "FH"
        Me.tbFlipH.ToolTip = "Flip Horizontal"
        '
        'tbUndo
        '
        Me.tbUndo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbUndo.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUndo.Appearance.Options.UseBackColor = True
        Me.tbUndo.Appearance.Options.UseFont = True
        Me.tbUndo.Appearance.Options.UseTextOptions = True
        Me.tbUndo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbUndo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbUndo.Image = CType(resources.GetObject("tbUndo.Image"), System.Drawing.Image)
        Me.tbUndo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbUndo.Location = New System.Drawing.Point(196, 3)
        Me.tbUndo.Name = "tbUndo"
        Me.tbUndo.Size = New System.Drawing.Size(32, 48)
        Me.tbUndo.TabIndex = 148
        Me.tbUndo.Text = "OO"
        '
        'tbHelp
        '
        Me.tbHelp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbHelp.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHelp.Appearance.Options.UseBackColor = True
        Me.tbHelp.Appearance.Options.UseFont = True
        Me.tbHelp.Appearance.Options.UseTextOptions = True
        Me.tbHelp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbHelp.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbHelp.Image = CType(resources.GetObject("tbHelp.Image"), System.Drawing.Image)
        Me.tbHelp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbHelp.Location = New System.Drawing.Point(1227, 3)
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Size = New System.Drawing.Size(41, 48)
        Me.tbHelp.TabIndex = 119
        Me.tbHelp.Text = "Help"
        '
        'tbSave
        '
        Me.tbSave.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbSave.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSave.Appearance.Options.UseBackColor = True
        Me.tbSave.Appearance.Options.UseFont = True
        Me.tbSave.Appearance.Options.UseTextOptions = True
        Me.tbSave.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbSave.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbSave.Image = CType(resources.GetObject("tbSave.Image"), System.Drawing.Image)
        Me.tbSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSave.Location = New System.Drawing.Point(120, 3)
        Me.tbSave.Name = "tbSave"
        Me.tbSave.Size = New System.Drawing.Size(32, 48)
        Me.tbSave.TabIndex = 152
        Me.tbSave.Text = "FS"
        '
        'tbPrint
        '
        Me.tbPrint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbPrint.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPrint.Appearance.Options.UseBackColor = True
        Me.tbPrint.Appearance.Options.UseFont = True
        Me.tbPrint.Appearance.Options.UseTextOptions = True
        Me.tbPrint.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbPrint.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbPrint.Image = CType(resources.GetObject("tbPrint.Image"), System.Drawing.Image)
        Me.tbPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbPrint.Location = New System.Drawing.Point(158, 3)
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Size = New System.Drawing.Size(32, 48)
        Me.tbPrint.TabIndex = 155
        Me.tbPrint.Text = "FP"
        '
        'tbOpen
        '
        Me.tbOpen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbOpen.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOpen.Appearance.Options.UseBackColor = True
        Me.tbOpen.Appearance.Options.UseFont = True
        Me.tbOpen.Appearance.Options.UseTextOptions = True
        Me.tbOpen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbOpen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbOpen.Image = CType(resources.GetObject("tbOpen.Image"), System.Drawing.Image)
        Me.tbOpen.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbOpen.Location = New System.Drawing.Point(44, 3)
        Me.tbOpen.Name = "tbOpen"
        Me.tbOpen.Size = New System.Drawing.Size(32, 48)
        Me.tbOpen.TabIndex = 129
        Me.tbOpen.Text = "FO"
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
        Me.tbTapeMeasure.Image = CType(resources.GetObject("tbTapeMeasure.Image"), System.Drawing.Image)
        Me.tbTapeMeasure.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbMoveDartPoint.Image = CType(resources.GetObject("tbMoveDartPoint.Image"), System.Drawing.Image)
        Me.tbMoveDartPoint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbTrueDart.Image = CType(resources.GetObject("tbTrueDart.Image"), System.Drawing.Image)
        Me.tbTrueDart.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbCalc.Image = CType(resources.GetObject("tbCalc.Image"), System.Drawing.Image)
        Me.tbCalc.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbSlashPivot.Image = CType(resources.GetObject("tbSlashPivot.Image"), System.Drawing.Image)
        Me.tbSlashPivot.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbSlashSpread.Image = CType(resources.GetObject("tbSlashSpread.Image"), System.Drawing.Image)
        Me.tbSlashSpread.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSlashSpread.Location = New System.Drawing.Point(5, 124)
        Me.tbSlashSpread.Name = "tbSlashSpread"
        Me.tbSlashSpread.Size = New System.Drawing.Size(32, 48)
        Me.tbSlashSpread.TabIndex = 182
        Me.tbSlashSpread.Text = "SS"
        '
        'tbConstPts
        '
        Me.tbConstPts.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbConstPts.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbConstPts.Appearance.Options.UseBackColor = True
        Me.tbConstPts.Appearance.Options.UseFont = True
        Me.tbConstPts.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbConstPts.Image = CType(resources.GetObject("tbConstPts.Image"), System.Drawing.Image)
        Me.tbConstPts.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbDartTransfer.Image = CType(resources.GetObject("tbDartTransfer.Image"), System.Drawing.Image)
        Me.tbDartTransfer.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbSelectAll.Image = CType(resources.GetObject("tbSelectAll.Image"), System.Drawing.Image)
        Me.tbSelectAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbSelectAll.Location = New System.Drawing.Point(3, 8)
        Me.tbSelectAll.Name = "tbSelectAll"
        Me.tbSelectAll.Size = New System.Drawing.Size(32, 48)
        Me.tbSelectAll.TabIndex = 166
        Me.tbSelectAll.Text = "SA"
        '
        'tbMeasureAngle
        '
        Me.tbMeasureAngle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbMeasureAngle.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMeasureAngle.Appearance.Options.UseBackColor = True
        Me.tbMeasureAngle.Appearance.Options.UseFont = True
        Me.tbMeasureAngle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMeasureAngle.Image = CType(resources.GetObject("tbMeasureAngle.Image"), System.Drawing.Image)
        Me.tbMeasureAngle.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.tbMeasureDistance.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMeasureDistance.Appearance.Options.UseBackColor = True
        Me.tbMeasureDistance.Appearance.Options.UseFont = True
        Me.tbMeasureDistance.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbMeasureDistance.Image = CType(resources.GetObject("tbMeasureDistance.Image"), System.Drawing.Image)
        Me.tbMeasureDistance.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbMeasureDistance.Location = New System.Drawing.Point(3, 349)
        Me.tbMeasureDistance.Name = "tbMeasureDistance"
        Me.tbMeasureDistance.Size = New System.Drawing.Size(32, 48)
        Me.tbMeasureDistance.TabIndex = 179
        Me.tbMeasureDistance.Text = "MS"
        Me.tbMeasureDistance.ToolTip = "Measure Distance"
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomPrevious)
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomOut)
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomIn)
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomWindow)
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomSelected)
        Me.XtraScrollableControl2.Controls.Add(Me.tbZoomAll)
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(37, 189)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(55, 344)
        Me.XtraScrollableControl2.TabIndex = 164
        '
        'tbZoomPrevious
        '
        Me.tbZoomPrevious.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomPrevious.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomPrevious.Appearance.Options.UseBackColor = True
        Me.tbZoomPrevious.Appearance.Options.UseFont = True
        Me.tbZoomPrevious.Appearance.Options.UseTextOptions = True
        Me.tbZoomPrevious.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomPrevious.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomPrevious.Image = CType(resources.GetObject("tbZoomPrevious.Image"), System.Drawing.Image)
        Me.tbZoomPrevious.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomPrevious.Location = New System.Drawing.Point(3, 221)
        Me.tbZoomPrevious.Name = "tbZoomPrevious"
        Me.tbZoomPrevious.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomPrevious.TabIndex = 163
        Me.tbZoomPrevious.Text = "ZP"
        '
        'tbZoomOut
        '
        Me.tbZoomOut.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomOut.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomOut.Appearance.Options.UseBackColor = True
        Me.tbZoomOut.Appearance.Options.UseFont = True
        Me.tbZoomOut.Appearance.Options.UseTextOptions = True
        Me.tbZoomOut.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomOut.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomOut.Image = CType(resources.GetObject("tbZoomOut.Image"), System.Drawing.Image)
        Me.tbZoomOut.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomOut.Location = New System.Drawing.Point(3, 167)
        Me.tbZoomOut.Name = "tbZoomOut"
        Me.tbZoomOut.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomOut.TabIndex = 162
        Me.tbZoomOut.Text = "ZO"
        '
        'tbZoomIn
        '
        Me.tbZoomIn.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomIn.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomIn.Appearance.Options.UseBackColor = True
        Me.tbZoomIn.Appearance.Options.UseFont = True
        Me.tbZoomIn.Appearance.Options.UseTextOptions = True
        Me.tbZoomIn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomIn.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomIn.Image = CType(resources.GetObject("tbZoomIn.Image"), System.Drawing.Image)
        Me.tbZoomIn.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomIn.Location = New System.Drawing.Point(3, 113)
        Me.tbZoomIn.Name = "tbZoomIn"
        Me.tbZoomIn.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomIn.TabIndex = 161
        Me.tbZoomIn.Text = "ZI"
        '
        'tbZoomWindow
        '
        Me.tbZoomWindow.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomWindow.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomWindow.Appearance.Options.UseBackColor = True
        Me.tbZoomWindow.Appearance.Options.UseFont = True
        Me.tbZoomWindow.Appearance.Options.UseTextOptions = True
        Me.tbZoomWindow.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomWindow.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomWindow.Image = CType(resources.GetObject("tbZoomWindow.Image"), System.Drawing.Image)
        Me.tbZoomWindow.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomWindow.Location = New System.Drawing.Point(3, 57)
        Me.tbZoomWindow.Name = "tbZoomWindow"
        Me.tbZoomWindow.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomWindow.TabIndex = 159
        Me.tbZoomWindow.Text = "ZW"
        '
        'tbZoomSelected
        '
        Me.tbZoomSelected.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomSelected.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomSelected.Appearance.Options.UseBackColor = True
        Me.tbZoomSelected.Appearance.Options.UseFont = True
        Me.tbZoomSelected.Appearance.Options.UseTextOptions = True
        Me.tbZoomSelected.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomSelected.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomSelected.Image = CType(resources.GetObject("tbZoomSelected.Image"), System.Drawing.Image)
        Me.tbZoomSelected.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomSelected.Location = New System.Drawing.Point(3, 275)
        Me.tbZoomSelected.Name = "tbZoomSelected"
        Me.tbZoomSelected.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomSelected.TabIndex = 158
        Me.tbZoomSelected.Text = "ZS"
        '
        'tbZoomAll
        '
        Me.tbZoomAll.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tbZoomAll.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbZoomAll.Appearance.Options.UseBackColor = True
        Me.tbZoomAll.Appearance.Options.UseFont = True
        Me.tbZoomAll.Appearance.Options.UseTextOptions = True
        Me.tbZoomAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tbZoomAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.tbZoomAll.Image = CType(resources.GetObject("tbZoomAll.Image"), System.Drawing.Image)
        Me.tbZoomAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.tbZoomAll.Location = New System.Drawing.Point(3, 3)
        Me.tbZoomAll.Name = "tbZoomAll"
        Me.tbZoomAll.Size = New System.Drawing.Size(32, 48)
        Me.tbZoomAll.TabIndex = 160
        Me.tbZoomAll.Text = "ZA"
        '
        'frmAlphabet
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 102)
        Me.Controls.Add(Me.XtraScrollableControl2)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.mainToolbar)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnQ)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnP)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmAlphabet"
        Me.Text = "frmAlphabet"
        Me.mainToolbar.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
