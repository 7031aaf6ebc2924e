Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.chbtnCHWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnCHWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me.fraOF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl34 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdOFApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblOF6 = New System.Windows.Forms.Label()
        Me.lblOF5 = New System.Windows.Forms.Label()
        Me.lblOF4 = New System.Windows.Forms.Label()
        Me.lblOF3 = New System.Windows.Forms.Label()
        Me.lblOF2 = New System.Windows.Forms.Label()
        Me.lblOF1 = New System.Windows.Forms.Label()
        Me.lblOF0 = New System.Windows.Forms.Label()
        Me.chkOF4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF0 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblOFUnits = New System.Windows.Forms.Label()
        Me.txtOF = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.fraDC = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl35 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._Label10_2 = New System.Windows.Forms.Label()
        Me._Label9_1 = New System.Windows.Forms.Label()
        Me._Label8_2 = New System.Windows.Forms.Label()
        Me._Label7_2 = New System.Windows.Forms.Label()
        Me._Label6_1 = New System.Windows.Forms.Label()
        Me._Label5_1 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.fraCO = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl36 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdCOApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCO = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSG = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl37 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSGApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSG = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.fraLP = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl38 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdLPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lblLPUnits = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.txtLP1 = New FocusedTextBox.FocusedTextBox()
        Me.txtLP0 = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.optLP1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLP0 = New DevExpress.XtraEditors.CheckEdit()
        Me.fraMA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl39 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblMSDist4 = New System.Windows.Forms.Label()
        Me.lblMSDist5 = New System.Windows.Forms.Label()
        Me.fraSE = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl40 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSEApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSE3 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE2 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE1 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdTEChangeApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTEColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cboTEChangeHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboTEChangeFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtTEChangeRotation = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSQ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl30 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSQFlip = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSQApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSQUnits = New System.Windows.Forms.Label()
        Me.txtSQ = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl33 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblMSDist1 = New System.Windows.Forms.Label()
        Me.lblMSDist0 = New System.Windows.Forms.Label()
        Me.fraSZ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl26 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSZApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optScale2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optScale1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdSZDown1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZDown0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSZ = New DevExpress.XtraEditors.CheckEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSZ0 = New FocusedTextBox.FocusedTextBox()
        Me.txtSZ1 = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMD = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl27 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdMDApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMDUnits = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMD = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.fraDT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl25 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdDTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDT = New FocusedTextBox.FocusedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.optDT1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optDT0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.fraGR = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl24 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdGRApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboGRColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtGRHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtGRWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtGRRows = New FocusedTextBox.FocusedTextBox()
        Me.txtGRSts = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMX = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl20 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblMSDist3 = New System.Windows.Forms.Label()
        Me.lblMSDist2 = New System.Windows.Forms.Label()
        Me.fraRU = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl23 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRUApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRUUnits = New System.Windows.Forms.Label()
        Me.txtRU = New FocusedTextBox.FocusedTextBox()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.optRUDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRUDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSymCreate = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl21 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSymCreate = New DevExpress.XtraEditors.SimpleButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtSymCreate = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSL = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSLApply = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSL = New DevExpress.XtraEditors.CheckEdit()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblSLUnits = New System.Windows.Forms.Label()
        Me.txtSL = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSSApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optSSDirection1 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection2 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection3 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblSSUnits = New System.Windows.Forms.Label()
        Me.txtSS = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRN = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRNApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtRN = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.fraOM = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstOM = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdOMSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOMHide = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOMShow = New DevExpress.XtraEditors.SimpleButton()
        Me.fraNT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdNTRotate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.txtNTDepth = New FocusedTextBox.FocusedTextBox()
        Me.txtNTWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtNTDist = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.optNT4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRC = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl14 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRCApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtRCDeg = New FocusedTextBox.FocusedTextBox()
        Me.txtRCCopies = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.fraCH = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl12 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnCHApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCHStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboCHColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.chkCHWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCHStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCHColor = New DevExpress.XtraEditors.CheckEdit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.fraFD = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFDApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.optFD2 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD1 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD3 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.lblFDUnits = New System.Windows.Forms.Label()
        Me.txtFD = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl28 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRAApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optRA6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA2 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRA = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.optRA1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.fraPS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl17 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdYPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optYPScale2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPScale1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdYPScale = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPRotate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPFlip1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPFlip0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPAlign = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPTilt1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPTilt0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDown1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPUp1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDown0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdYPUp0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkYP = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optYPDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboYP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtYP0 = New FocusedTextBox.FocusedTextBox()
        Me.txtYP1 = New FocusedTextBox.FocusedTextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtYPOffset = New FocusedTextBox.FocusedTextBox()
        Me.txtYPCopies = New FocusedTextBox.FocusedTextBox()
        Me.txtYPDiam = New FocusedTextBox.FocusedTextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me._Label16_4 = New System.Windows.Forms.Label()
        Me._Label16_3 = New System.Windows.Forms.Label()
        Me._Label16_2 = New System.Windows.Forms.Label()
        Me._Label16_5 = New System.Windows.Forms.Label()
        Me.txtYPLength = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdMTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtMT0 = New FocusedTextBox.FocusedTextBox()
        Me.txtMT1 = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSY = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl19 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSYApply = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSY = New DevExpress.XtraEditors.CheckEdit()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtSY = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSV = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSVApply = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.optSV1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSV0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblSVUnits = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSV = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl18 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSFReset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSFApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboSFStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSFObject = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.imglstObjects = New System.Windows.Forms.ImageList(Me.components)
        Me.cboSFType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.chbtnSFWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnSFWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me._Label3_3 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.imglstStyle = New System.Windows.Forms.ImageList(Me.components)
        Me.fraSK = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSKApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSKTextHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtSK = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.fraFI = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl22 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFIApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboFIColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.fraPR = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl32 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdPRApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cboColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.chbtnWidth4 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnWidth3 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnWidth2 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnWidth1 = New DevExpress.XtraEditors.CheckButton()
        Me.chbtnWidth0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.chkPRDefaults = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.lstSymbolFiles = New System.Windows.Forms.ListBox()
        Me.fraSymSelect = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSymSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSymSelect = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOF.SuspendLayout()
        Me.XtraScrollableControl34.SuspendLayout()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraDC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDC.SuspendLayout()
        Me.XtraScrollableControl35.SuspendLayout()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCO.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        CType(Me.fraSG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSG.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.fraLP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLP.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optLP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLP0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMA.SuspendLayout()
        Me.XtraScrollableControl39.SuspendLayout()
        CType(Me.fraSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSE.SuspendLayout()
        Me.XtraScrollableControl40.SuspendLayout()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSQ.SuspendLayout()
        Me.XtraScrollableControl30.SuspendLayout()
        CType(Me.fraMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMS.SuspendLayout()
        Me.XtraScrollableControl33.SuspendLayout()
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSZ.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMD.SuspendLayout()
        Me.XtraScrollableControl27.SuspendLayout()
        CType(Me.fraDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDT.SuspendLayout()
        Me.XtraScrollableControl25.SuspendLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraGR.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.cboGRColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMX.SuspendLayout()
        Me.XtraScrollableControl20.SuspendLayout()
        CType(Me.fraRU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRU.SuspendLayout()
        Me.XtraScrollableControl23.SuspendLayout()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSymCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSymCreate.SuspendLayout()
        Me.XtraScrollableControl21.SuspendLayout()
        CType(Me.fraSL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSL.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.chkSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSS.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.fraRN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRN.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.fraOM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOM.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.lstOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNT.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraRC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRC.SuspendLayout()
        Me.XtraScrollableControl14.SuspendLayout()
        CType(Me.fraCH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCH.SuspendLayout()
        Me.XtraScrollableControl12.SuspendLayout()
        CType(Me.cboCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraFD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFD.SuspendLayout()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.fraRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRA.SuspendLayout()
        Me.XtraScrollableControl28.SuspendLayout()
        CType(Me.optRA6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPS.SuspendLayout()
        Me.XtraScrollableControl17.SuspendLayout()
        CType(Me.optYPScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPDirection1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optYPDirection0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboYP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMT.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.fraSY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSY.SuspendLayout()
        Me.XtraScrollableControl19.SuspendLayout()
        CType(Me.chkSY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSV.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSV1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSV0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSF.SuspendLayout()
        Me.XtraScrollableControl18.SuspendLayout()
        CType(Me.cboSFStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSFObject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSFType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSK.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.fraFI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFI.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cboFIColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraPR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPR.SuspendLayout()
        Me.XtraScrollableControl32.SuspendLayout()
        CType(Me.cboStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPRDefaults.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSymSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSymSelect.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        Me.SuspendLayout()
        '
        'chbtnCHWidth4
        '
        Me.chbtnCHWidth4.Enabled = False
        Me.chbtnCHWidth4.GroupIndex = 6
        Me.chbtnCHWidth4.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth4.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth4.Location = New System.Drawing.Point(172, 164)
        Me.chbtnCHWidth4.Name = "chbtnCHWidth4"
        Me.chbtnCHWidth4.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth4.TabIndex = 120
        Me.chbtnCHWidth4.TabStop = False
        Me.chbtnCHWidth4.Tag = "4"
        '
        'chbtnCHWidth3
        '
        Me.chbtnCHWidth3.Enabled = False
        Me.chbtnCHWidth3.GroupIndex = 6
        Me.chbtnCHWidth3.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth3.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth3.Location = New System.Drawing.Point(134, 164)
        Me.chbtnCHWidth3.Name = "chbtnCHWidth3"
        Me.chbtnCHWidth3.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth3.TabIndex = 119
        Me.chbtnCHWidth3.TabStop = False
        Me.chbtnCHWidth3.Tag = "3"
        '
        'chbtnCHWidth2
        '
        Me.chbtnCHWidth2.Enabled = False
        Me.chbtnCHWidth2.GroupIndex = 6
        Me.chbtnCHWidth2.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth2.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth2.Location = New System.Drawing.Point(96, 164)
        Me.chbtnCHWidth2.Name = "chbtnCHWidth2"
        Me.chbtnCHWidth2.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth2.TabIndex = 118
        Me.chbtnCHWidth2.TabStop = False
        Me.chbtnCHWidth2.Tag = "2"
        '
        'chbtnCHWidth1
        '
        Me.chbtnCHWidth1.Enabled = False
        Me.chbtnCHWidth1.GroupIndex = 6
        Me.chbtnCHWidth1.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth1.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth1.Location = New System.Drawing.Point(58, 164)
        Me.chbtnCHWidth1.Name = "chbtnCHWidth1"
        Me.chbtnCHWidth1.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth1.TabIndex = 117
        Me.chbtnCHWidth1.TabStop = False
        Me.chbtnCHWidth1.Tag = "1"
        '
        'chbtnCHWidth0
        '
        Me.chbtnCHWidth0.Enabled = False
        Me.chbtnCHWidth0.GroupIndex = 6
        Me.chbtnCHWidth0.ImageOptions.Image = CType(resources.GetObject("chbtnCHWidth0.ImageOptions.Image"), System.Drawing.Image)
        Me.chbtnCHWidth0.Location = New System.Drawing.Point(20, 164)
        Me.chbtnCHWidth0.Name = "chbtnCHWidth0"
        Me.chbtnCHWidth0.Size = New System.Drawing.Size(32, 32)
        Me.chbtnCHWidth0.TabIndex = 116
        Me.chbtnCHWidth0.TabStop = False
        Me.chbtnCHWidth0.Tag = "0"
        '
        'fraOF
        '
        Me.fraOF.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOF.Appearance.Options.UseBackColor = True
        Me.fraOF.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOF.AppearanceCaption.Options.UseFont = True
        Me.fraOF.Controls.Add(Me.XtraScrollableControl34)
        Me.fraOF.Location = New System.Drawing.Point(523, 363)
        Me.fraOF.Name = "fraOF"
        Me.fraOF.Size = New System.Drawing.Size(142, 375)
        Me.fraOF.TabIndex = 173
        Me.fraOF.Text = "Offset"
        Me.fraOF.Visible = False
        '
        'XtraScrollableControl34
        '
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cmdOFApply)
        Me.XtraScrollableControl34.Controls.Add(Me.Label78)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF7)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.Label21)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOFUnits)
        Me.XtraScrollableControl34.Controls.Add(Me.txtOF)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl36)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 22)
        Me.XtraScrollableControl34.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(138, 351)
        Me.XtraScrollableControl34.TabIndex = 0
        '
        'cmdOFApply
        '
        Me.cmdOFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOFApply.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOFApply.Appearance.Options.UseBackColor = True
        Me.cmdOFApply.Appearance.Options.UseFont = True
        Me.cmdOFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOFApply.ImageOptions.Image = CType(resources.GetObject("cmdOFApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOFApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdOFApply.Location = New System.Drawing.Point(27, 301)
        Me.cmdOFApply.Name = "cmdOFApply"
        Me.cmdOFApply.Size = New System.Drawing.Size(85, 40)
        Me.cmdOFApply.TabIndex = 396
        Me.cmdOFApply.Text = "Apply"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(61, 224)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(24, 13)
        Me.Label78.TabIndex = 349
        Me.Label78.Text = "OR"
        '
        'lblOF6
        '
        Me.lblOF6.AutoSize = True
        Me.lblOF6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF6.Location = New System.Drawing.Point(92, 178)
        Me.lblOF6.Name = "lblOF6"
        Me.lblOF6.Size = New System.Drawing.Size(26, 13)
        Me.lblOF6.TabIndex = 344
        Me.lblOF6.Text = "7/8"
        '
        'lblOF5
        '
        Me.lblOF5.AutoSize = True
        Me.lblOF5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF5.Location = New System.Drawing.Point(92, 155)
        Me.lblOF5.Name = "lblOF5"
        Me.lblOF5.Size = New System.Drawing.Size(26, 13)
        Me.lblOF5.TabIndex = 343
        Me.lblOF5.Text = "3/4"
        '
        'lblOF4
        '
        Me.lblOF4.AutoSize = True
        Me.lblOF4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF4.Location = New System.Drawing.Point(92, 131)
        Me.lblOF4.Name = "lblOF4"
        Me.lblOF4.Size = New System.Drawing.Size(26, 13)
        Me.lblOF4.TabIndex = 342
        Me.lblOF4.Text = "5/8"
        '
        'lblOF3
        '
        Me.lblOF3.AutoSize = True
        Me.lblOF3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF3.Location = New System.Drawing.Point(92, 108)
        Me.lblOF3.Name = "lblOF3"
        Me.lblOF3.Size = New System.Drawing.Size(26, 13)
        Me.lblOF3.TabIndex = 345
        Me.lblOF3.Text = "1/2"
        '
        'lblOF2
        '
        Me.lblOF2.AutoSize = True
        Me.lblOF2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF2.Location = New System.Drawing.Point(92, 84)
        Me.lblOF2.Name = "lblOF2"
        Me.lblOF2.Size = New System.Drawing.Size(26, 13)
        Me.lblOF2.TabIndex = 348
        Me.lblOF2.Text = "3/8"
        '
        'lblOF1
        '
        Me.lblOF1.AutoSize = True
        Me.lblOF1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF1.Location = New System.Drawing.Point(92, 60)
        Me.lblOF1.Name = "lblOF1"
        Me.lblOF1.Size = New System.Drawing.Size(26, 13)
        Me.lblOF1.TabIndex = 347
        Me.lblOF1.Text = "1/4"
        '
        'lblOF0
        '
        Me.lblOF0.AutoSize = True
        Me.lblOF0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF0.Location = New System.Drawing.Point(92, 36)
        Me.lblOF0.Name = "lblOF0"
        Me.lblOF0.Size = New System.Drawing.Size(26, 13)
        Me.lblOF0.TabIndex = 346
        Me.lblOF0.Text = "1/8"
        '
        'chkOF4
        '
        Me.chkOF4.Location = New System.Drawing.Point(25, 128)
        Me.chkOF4.Name = "chkOF4"
        Me.chkOF4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF4.Properties.Appearance.Options.UseFont = True
        Me.chkOF4.Properties.Caption = "0.625"
        Me.chkOF4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF4.Properties.RadioGroupIndex = 1
        Me.chkOF4.Size = New System.Drawing.Size(59, 20)
        Me.chkOF4.TabIndex = 341
        Me.chkOF4.TabStop = False
        Me.chkOF4.Tag = "4"
        '
        'chkOF7
        '
        Me.chkOF7.Location = New System.Drawing.Point(25, 199)
        Me.chkOF7.Name = "chkOF7"
        Me.chkOF7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF7.Properties.Appearance.Options.UseFont = True
        Me.chkOF7.Properties.Caption = "1"
        Me.chkOF7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF7.Properties.RadioGroupIndex = 1
        Me.chkOF7.Size = New System.Drawing.Size(57, 20)
        Me.chkOF7.TabIndex = 338
        Me.chkOF7.TabStop = False
        Me.chkOF7.Tag = "7"
        '
        'chkOF6
        '
        Me.chkOF6.Location = New System.Drawing.Point(25, 175)
        Me.chkOF6.Name = "chkOF6"
        Me.chkOF6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF6.Properties.Appearance.Options.UseFont = True
        Me.chkOF6.Properties.Caption = "0.875"
        Me.chkOF6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF6.Properties.RadioGroupIndex = 1
        Me.chkOF6.Size = New System.Drawing.Size(63, 20)
        Me.chkOF6.TabIndex = 339
        Me.chkOF6.TabStop = False
        Me.chkOF6.Tag = "6"
        '
        'chkOF5
        '
        Me.chkOF5.Location = New System.Drawing.Point(25, 152)
        Me.chkOF5.Name = "chkOF5"
        Me.chkOF5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF5.Properties.Appearance.Options.UseFont = True
        Me.chkOF5.Properties.Caption = "0.75"
        Me.chkOF5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF5.Properties.RadioGroupIndex = 1
        Me.chkOF5.Size = New System.Drawing.Size(56, 20)
        Me.chkOF5.TabIndex = 340
        Me.chkOF5.TabStop = False
        Me.chkOF5.Tag = "5"
        '
        'chkOF3
        '
        Me.chkOF3.Location = New System.Drawing.Point(25, 105)
        Me.chkOF3.Name = "chkOF3"
        Me.chkOF3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF3.Properties.Appearance.Options.UseFont = True
        Me.chkOF3.Properties.Caption = "0.5"
        Me.chkOF3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF3.Properties.RadioGroupIndex = 1
        Me.chkOF3.Size = New System.Drawing.Size(51, 20)
        Me.chkOF3.TabIndex = 337
        Me.chkOF3.TabStop = False
        Me.chkOF3.Tag = "3"
        '
        'chkOF2
        '
        Me.chkOF2.Location = New System.Drawing.Point(25, 81)
        Me.chkOF2.Name = "chkOF2"
        Me.chkOF2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF2.Properties.Appearance.Options.UseFont = True
        Me.chkOF2.Properties.Caption = "0.375"
        Me.chkOF2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkOF2.Properties.RadioGroupIndex = 1
        Me.chkOF2.Size = New System.Drawing.Size(63, 20)
        Me.chkOF2.TabIndex = 336
        Me.chkOF2.TabStop = False
        Me.chkOF2.Tag = "2"
        '
        'chkOF1
        '
        Me.chkOF1.Location = New System.Drawing.Point(25, 57)
        Me.chkOF1.Name = "chkOF1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
