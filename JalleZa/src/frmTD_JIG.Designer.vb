Partial Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txbOntime = New System.Windows.Forms.TextBox()
        Me.rdbTop = New System.Windows.Forms.RadioButton()
        Me.rdbAvg = New System.Windows.Forms.RadioButton()
        Me.rdbMax = New System.Windows.Forms.RadioButton()
        Me.txbVPOS = New System.Windows.Forms.TextBox()
        Me.txbHPOS = New System.Windows.Forms.TextBox()
        Me.txbVSCALE = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txbHSCALE = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdSerial = New System.Windows.Forms.Button()
        Me.rdbDev3 = New System.Windows.Forms.RadioButton()
        Me.rdbDev2 = New System.Windows.Forms.RadioButton()
        Me.rdbDev1 = New System.Windows.Forms.RadioButton()
        Me.gpbTime = New System.Windows.Forms.GroupBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.runTimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdRunTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdSerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gpbSpec = New System.Windows.Forms.GroupBox()
        Me.txbPV_R = New System.Windows.Forms.TextBox()
        Me.txbPV_Date = New System.Windows.Forms.TextBox()
        Me.lblPV_Date = New System.Windows.Forms.Label()
        Me.txbPV_C = New System.Windows.Forms.TextBox()
        Me.lblPV_C = New System.Windows.Forms.Label()
        Me.lblPV_R = New System.Windows.Forms.Label()
        Me.lblPV_SN = New System.Windows.Forms.Label()
        Me.txbPV_SN = New System.Windows.Forms.TextBox()
        Me.txbPV_Z = New System.Windows.Forms.TextBox()
        Me.lblPV_Z = New System.Windows.Forms.Label()
        Me.lblPV_Freq = New System.Windows.Forms.Label()
        Me.txbPV_Freq = New System.Windows.Forms.TextBox()
        Me.chbUseBarcode = New System.Windows.Forms.CheckBox()
        Me.gpbSetup = New System.Windows.Forms.GroupBox()
        Me.gpbConfig = New System.Windows.Forms.GroupBox()
        Me.ckbSerialUse = New System.Windows.Forms.CheckBox()
        Me.ckbPlay = New System.Windows.Forms.CheckBox()
        Me.chbAutoMeasure = New System.Windows.Forms.CheckBox()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.btnRunIQC = New System.Windows.Forms.Button()
        Me.gbTDRun = New System.Windows.Forms.GroupBox()
        Me.txbRun = New System.Windows.Forms.TextBox()
        Me.lbRun = New System.Windows.Forms.Label()
        Me.txbAutoInterval = New System.Windows.Forms.TextBox()
        Me.txbAgingWait = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.btnAutoAging = New System.Windows.Forms.Button()
        Me.txbShotCnt = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.pnlIQCDisp = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txbR8CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR10CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR9CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR7CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR6CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR4CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR5CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR2CntIQC = New System.Windows.Forms.TextBox()
        Me.txbR1CntIQC = New System.Windows.Forms.TextBox()
        Me.lblR7CntIQC = New System.Windows.Forms.Label()
        Me.lblR10CntIQC = New System.Windows.Forms.Label()
        Me.lblR9CntIQC = New System.Windows.Forms.Label()
        Me.lblR8CntIQC = New System.Windows.Forms.Label()
        Me.lblR6CntIQC = New System.Windows.Forms.Label()
        Me.lblR5CntIQC = New System.Windows.Forms.Label()
        Me.lblR4CntIQC = New System.Windows.Forms.Label()
        Me.txbR3CntIQC = New System.Windows.Forms.TextBox()
        Me.lblR3CntIQC = New System.Windows.Forms.Label()
        Me.lblR2CntIQC = New System.Windows.Forms.Label()
        Me.lblR1CntIQC = New System.Windows.Forms.Label()
        Me.txbReNgCnt = New System.Windows.Forms.TextBox()
        Me.txbReOkCnt = New System.Windows.Forms.TextBox()
        Me.txbReTotalCnt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txbProCnt = New System.Windows.Forms.TextBox()
        Me.txbOKCnt = New System.Windows.Forms.TextBox()
        Me.txbLuxCnt = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblNGCnt = New System.Windows.Forms.Label()
        Me.lblEyeCnt = New System.Windows.Forms.Label()
        Me.txbTotalCnt = New System.Windows.Forms.TextBox()
        Me.txbEyeCnt = New System.Windows.Forms.TextBox()
        Me.txbNGCnt = New System.Windows.Forms.TextBox()
        Me.lblLuxCnt = New System.Windows.Forms.Label()
        Me.lblTotalCnt = New System.Windows.Forms.Label()
        Me.lblOKCnt = New System.Windows.Forms.Label()
        Me.lblProCnt = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txbCapacitor = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txbGrade = New System.Windows.Forms.TextBox()
        Me.txbMeasureDelay = New System.Windows.Forms.TextBox()
        Me.lblMesureDelaytime = New System.Windows.Forms.Label()
        Me.txbTimeout = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.gpbIQC = New System.Windows.Forms.GroupBox()
        Me.btnCal = New System.Windows.Forms.Button()
        Me.btnRunIQCDB = New System.Windows.Forms.Button()
        Me.gpbProduct1 = New System.Windows.Forms.GroupBox()
        Me.gbDSMode = New System.Windows.Forms.GroupBox()
        Me.rdb25mm = New System.Windows.Forms.RadioButton()
        Me.rdb20mm = New System.Windows.Forms.RadioButton()
        Me.btnGradeStop = New System.Windows.Forms.Button()
        Me.ckbUseGradeChange = New System.Windows.Forms.CheckBox()
        Me.txbCartridgePD1 = New System.Windows.Forms.TextBox()
        Me.ckbUseInfoInput = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txbEyeCntPD1 = New System.Windows.Forms.TextBox()
        Me.txbMaxCntPD1 = New System.Windows.Forms.TextBox()
        Me.lbMaxCntPD1 = New System.Windows.Forms.Label()
        Me.txbR6CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR10CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR9CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR8CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR7CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR2CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR4CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR5CntPD1 = New System.Windows.Forms.TextBox()
        Me.txbR1CntPD1 = New System.Windows.Forms.TextBox()
        Me.lblR10CntPD1 = New System.Windows.Forms.Label()
        Me.lblR8CntPD1 = New System.Windows.Forms.Label()
        Me.lblR9CntPD1 = New System.Windows.Forms.Label()
        Me.lblR7CntPD1 = New System.Windows.Forms.Label()
        Me.lblR6CntPD1 = New System.Windows.Forms.Label()
        Me.txbNgCntPD1 = New System.Windows.Forms.TextBox()
        Me.txbOkCntPD1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txbProCntPD1 = New System.Windows.Forms.TextBox()
        Me.txbLuxCntPD1 = New System.Windows.Forms.TextBox()
        Me.lblR5CntPD1 = New System.Windows.Forms.Label()
        Me.txbR3CntPD1 = New System.Windows.Forms.TextBox()
        Me.lblR3CntPD1 = New System.Windows.Forms.Label()
        Me.lblR4CntPD1 = New System.Windows.Forms.Label()
        Me.lblR2CntPD1 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txbTotalCntPD1 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblR1CntPD1 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblCartridgePD1 = New System.Windows.Forms.Label()
        Me.btnRunPD1 = New System.Windows.Forms.Button()
        Me.lblCapacitorPD1 = New System.Windows.Forms.Label()
        Me.lblGradePD1 = New System.Windows.Forms.Label()
        Me.txbCapacitorPD1 = New System.Windows.Forms.TextBox()
        Me.txbGradePD1 = New System.Windows.Forms.TextBox()
        Me.ckbUseModelSelect = New System.Windows.Forms.CheckBox()
        Me.gpbCartType = New System.Windows.Forms.GroupBox()
        Me.pnlModelSelect = New System.Windows.Forms.Panel()
        Me.rdbModelLux = New System.Windows.Forms.RadioButton()
        Me.rdbModelPro = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.pnlTypeSelect = New System.Windows.Forms.Panel()
        Me.rdbTypeEye = New System.Windows.Forms.RadioButton()
        Me.rdbTypeFace = New System.Windows.Forms.RadioButton()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txbModelSelect = New System.Windows.Forms.TextBox()
        Me.gpbCheckGrade = New System.Windows.Forms.GroupBox()
        Me.cboGrade = New System.Windows.Forms.ComboBox()
        Me.cboCapacitor = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gbTestWindow = New System.Windows.Forms.GroupBox()
        Me.gbTDResult = New System.Windows.Forms.GroupBox()
        Me.txbCmdWindow = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.gpbProductDotMeasure = New System.Windows.Forms.GroupBox()
        Me.cboDotReason = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.pnlMeasureSelect = New System.Windows.Forms.Panel()
        Me.rdbDotFail = New System.Windows.Forms.RadioButton()
        Me.rdbDotSuccess = New System.Windows.Forms.RadioButton()
        Me.gpbSetupWindow = New System.Windows.Forms.GroupBox()
        Me.gbCmat = New System.Windows.Forms.GroupBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.nudmat_5 = New System.Windows.Forms.NumericUpDown()
        Me.nudmat_4 = New System.Windows.Forms.NumericUpDown()
        Me.nudmat_3 = New System.Windows.Forms.NumericUpDown()
        Me.nudmat_2 = New System.Windows.Forms.NumericUpDown()
        Me.nudmat_1 = New System.Windows.Forms.NumericUpDown()
        Me.rdbCmat_5 = New System.Windows.Forms.RadioButton()
        Me.rdbCmat_10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txbRelay10 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txbRelay9 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txbRelay8 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txbRelay7 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txbRelay6 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txbRelay5 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txbRelay4 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txbRelay3 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txbRelay2 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txbRelay1 = New System.Windows.Forms.TextBox()
        Me.nudPrintCount = New System.Windows.Forms.NumericUpDown()
        Me.lbPrintCount = New System.Windows.Forms.Label()
        Me.gbPrintApply = New System.Windows.Forms.GroupBox()
        Me.ckbWarPnt = New System.Windows.Forms.CheckBox()
        Me.lbPrintApply = New System.Windows.Forms.Label()
        Me.txbPrintApply = New System.Windows.Forms.TextBox()
        Me.gbPrinter = New System.Windows.Forms.GroupBox()
        Me.txbText1 = New System.Windows.Forms.TextBox()
        Me.lbText1 = New System.Windows.Forms.Label()
        Me.btPrintref = New System.Windows.Forms.Button()
        Me.dgvPrinter = New System.Windows.Forms.DataGridView()
        Me.dfNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dfPrinter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txbCode1 = New System.Windows.Forms.TextBox()
        Me.lbCode1 = New System.Windows.Forms.Label()
        Me.btnName1 = New System.Windows.Forms.Button()
        Me.lbLabel1 = New System.Windows.Forms.Label()
        Me.btnLabel1 = New System.Windows.Forms.Button()
        Me.txbLabel1 = New System.Windows.Forms.TextBox()
        Me.ckbRunDemoMode = New System.Windows.Forms.CheckBox()
        Me.ckbLogDetail = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.txbMinValue = New System.Windows.Forms.TextBox()
        Me.txbMotorOnTime = New System.Windows.Forms.TextBox()
        Me.lbMinVal = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.lbMinValue = New System.Windows.Forms.Label()
        Me.txbOffsetValue = New System.Windows.Forms.TextBox()
        Me.txbIQC_DummyShotCnt = New System.Windows.Forms.TextBox()
        Me.txbValueError = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lbValueErr = New System.Windows.Forms.Label()
        Me.lbValueError = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txbWaitDelay = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txbStartWaitDelay = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txbErrorFactor = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.rdbProduct3 = New System.Windows.Forms.RadioButton()
        Me.rdbProduct2 = New System.Windows.Forms.RadioButton()
        Me.rdbProduct1 = New System.Windows.Forms.RadioButton()
        Me.rdbIQC = New System.Windows.Forms.RadioButton()
        Me.btnSetupExit = New System.Windows.Forms.Button()
        Me.btnSetupSave = New System.Windows.Forms.Button()
        Me.btnSetupLoad = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txbKEyeMin = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.txbKEyeTyp = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.txbKEyeMax = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.txbKLuxMin = New System.Windows.Forms.TextBox()
        Me.txbKLuxTyp = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.txbKLuxMax = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.txbKProMin = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txbKProTyp = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.txbKProMax = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.txbEyeMin = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txbEyeTyp = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txbEyeMax = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txbLuxMin = New System.Windows.Forms.TextBox()
        Me.txbLuxTyp = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txbLuxMax = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txbProMin = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txbProTyp = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txbProMax = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblOntime = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txbScopeID = New System.Windows.Forms.TextBox()
        Me.InputTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gpbProduct4 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.gpbProduct2 = New System.Windows.Forms.GroupBox()
        Me.btnRunPD2 = New System.Windows.Forms.Button()
        Me.txbCmdWindowP2 = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txbJudge = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txbWriteInfo = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txbReCntP2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txbReOKCntP2 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txbTotalCntP2 = New System.Windows.Forms.TextBox()
        Me.txbEyeCntP2 = New System.Windows.Forms.TextBox()
        Me.txbNGCntP2 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txbLuxCntP2 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txbOKCntP2 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txbProCntP2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txbCapacitorP2 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txbGradeP2 = New System.Windows.Forms.TextBox()
        Me.AutoAgingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gpbProduct3 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdbMode3 = New System.Windows.Forms.RadioButton()
        Me.rdbMode2 = New System.Windows.Forms.RadioButton()
        Me.rdbMode1 = New System.Windows.Forms.RadioButton()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rdbEye = New System.Windows.Forms.RadioButton()
        Me.rdbFace = New System.Windows.Forms.RadioButton()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txbGradePD3 = New System.Windows.Forms.TextBox()
        Me.pnlCapSelectPD3 = New System.Windows.Forms.Panel()
        Me.rdbCapacitor10 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor9 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor8 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor7 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor6 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor5 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor4 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor3 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor2 = New System.Windows.Forms.RadioButton()
        Me.rdbCapacitor1 = New System.Windows.Forms.RadioButton()
        Me.txbCapacitorPD3 = New System.Windows.Forms.TextBox()
        Me.lblCapSelectPD3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.btnRunPD3 = New System.Windows.Forms.Button()
        Me.lblCapacitorPD3 = New System.Windows.Forms.Label()
        Me.lblGradePD3 = New System.Windows.Forms.Label()
        Me.opdfile = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox3.SuspendLayout()
        Me.gpbTime.SuspendLayout()
        Me.gpbSpec.SuspendLayout()
        Me.gpbSetup.SuspendLayout()
        Me.gpbConfig.SuspendLayout()
        Me.gbTDRun.SuspendLayout()
        Me.pnlIQCDisp.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gpbIQC.SuspendLayout()
        Me.gpbProduct1.SuspendLayout()
        Me.gbDSMode.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.gpbCartType.SuspendLayout()
        Me.pnlModelSelect.SuspendLayout()
        Me.pnlTypeSelect.SuspendLayout()
        Me.gpbCheckGrade.SuspendLayout()
        Me.gbTestWindow.SuspendLayout()
        Me.gbTDResult.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.gpbProductDotMeasure.SuspendLayout()
        Me.pnlMeasureSelect.SuspendLayout()
        Me.gpbSetupWindow.SuspendLayout()
        Me.gbCmat.SuspendLayout()
        CType(Me.nudmat_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudmat_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudmat_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudmat_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudmat_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.nudPrintCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPrintApply.SuspendLayout()
        Me.gbPrinter.SuspendLayout()
        CType(Me.dgvPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gpbProduct4.SuspendLayout()
        Me.gpbProduct2.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gpbProduct3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlCapSelectPD3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'txbOntime
        '
        Me.txbOntime.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbOntime.Location = New System.Drawing.Point(171, 131)
        Me.txbOntime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbOntime.Name = "txbOntime"
        Me.txbOntime.Size = New System.Drawing.Size(107, 42)
        Me.txbOntime.TabIndex = 105
        Me.txbOntime.Text = "13"
        Me.txbOntime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdbTop
        '
        Me.rdbTop.AutoSize = True
        Me.rdbTop.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbTop.Location = New System.Drawing.Point(387, 25)
        Me.rdbTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbTop.Name = "rdbTop"
        Me.rdbTop.Size = New System.Drawing.Size(90, 39)
        Me.rdbTop.TabIndex = 99
        Me.rdbTop.Text = "TOP"
        Me.rdbTop.UseVisualStyleBackColor = True
        '
        'rdbAvg
        '
        Me.rdbAvg.AutoSize = True
        Me.rdbAvg.Checked = True
        Me.rdbAvg.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbAvg.Location = New System.Drawing.Point(30, 25)
        Me.rdbAvg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbAvg.Name = "rdbAvg"
        Me.rdbAvg.Size = New System.Drawing.Size(90, 39)
        Me.rdbAvg.TabIndex = 98
        Me.rdbAvg.TabStop = True
        Me.rdbAvg.Text = "AVG"
        Me.rdbAvg.UseVisualStyleBackColor = True
        '
        'rdbMax
        '
        Me.rdbMax.AutoSize = True
        Me.rdbMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbMax.Location = New System.Drawing.Point(210, 25)
        Me.rdbMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbMax.Name = "rdbMax"
        Me.rdbMax.Size = New System.Drawing.Size(97, 39)
        Me.rdbMax.TabIndex = 97
        Me.rdbMax.Text = "MAX"
        Me.rdbMax.UseVisualStyleBackColor = True
        '
        'txbVPOS
        '
        Me.txbVPOS.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbVPOS.Location = New System.Drawing.Point(366, 31)
        Me.txbVPOS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbVPOS.Name = "txbVPOS"
        Me.txbVPOS.Size = New System.Drawing.Size(102, 42)
        Me.txbVPOS.TabIndex = 94
        Me.txbVPOS.Text = "1.5"
        Me.txbVPOS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbHPOS
        '
        Me.txbHPOS.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbHPOS.Location = New System.Drawing.Point(366, 31)
        Me.txbHPOS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbHPOS.Name = "txbHPOS"
        Me.txbHPOS.Size = New System.Drawing.Size(102, 42)
        Me.txbHPOS.TabIndex = 93
        Me.txbHPOS.Text = "0.007"
        Me.txbHPOS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbVSCALE
        '
        Me.txbVSCALE.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbVSCALE.Location = New System.Drawing.Point(109, 31)
        Me.txbVSCALE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbVSCALE.Name = "txbVSCALE"
        Me.txbVSCALE.Size = New System.Drawing.Size(102, 42)
        Me.txbVSCALE.TabIndex = 92
        Me.txbVSCALE.Text = "0.5"
        Me.txbVSCALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(263, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 26)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "POSITION"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(23, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 26)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "SCALE"
        '
        'txbHSCALE
        '
        Me.txbHSCALE.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbHSCALE.Location = New System.Drawing.Point(109, 31)
        Me.txbHSCALE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbHSCALE.Name = "txbHSCALE"
        Me.txbHSCALE.Size = New System.Drawing.Size(102, 42)
        Me.txbHSCALE.TabIndex = 85
        Me.txbHSCALE.Text = "0.001"
        Me.txbHSCALE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.cboComPort)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cmdSerial)
        Me.GroupBox3.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(367, 38)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(377, 94)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "시리얼 통신설정"
        '
        'cboComPort
        '
        Me.cboComPort.BackColor = System.Drawing.Color.Yellow
        Me.cboComPort.Font = New System.Drawing.Font("함초롬바탕", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboComPort.ForeColor = System.Drawing.Color.Black
        Me.cboComPort.FormattingEnabled = True
        Me.cboComPort.Location = New System.Drawing.Point(109, 38)
        Me.cboComPort.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(182, 42)
        Me.cboComPort.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 35)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "통신포트"
        '
        'cmdSerial
        '
        Me.cmdSerial.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSerial.Location = New System.Drawing.Point(297, 34)
        Me.cmdSerial.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSerial.Name = "cmdSerial"
        Me.cmdSerial.Size = New System.Drawing.Size(69, 50)
        Me.cmdSerial.TabIndex = 16
        Me.cmdSerial.Text = "스캔"
        Me.cmdSerial.UseVisualStyleBackColor = True
        '
        'rdbDev3
        '
        Me.rdbDev3.AutoSize = True
        Me.rdbDev3.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbDev3.Location = New System.Drawing.Point(387, 25)
        Me.rdbDev3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbDev3.Name = "rdbDev3"
        Me.rdbDev3.Size = New System.Drawing.Size(106, 39)
        Me.rdbDev3.TabIndex = 22
        Me.rdbDev3.TabStop = True
        Me.rdbDev3.Text = "DEV3"
        Me.rdbDev3.UseVisualStyleBackColor = True
        '
        'rdbDev2
        '
        Me.rdbDev2.AutoSize = True
        Me.rdbDev2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbDev2.Location = New System.Drawing.Point(210, 25)
        Me.rdbDev2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbDev2.Name = "rdbDev2"
        Me.rdbDev2.Size = New System.Drawing.Size(106, 39)
        Me.rdbDev2.TabIndex = 21
        Me.rdbDev2.TabStop = True
        Me.rdbDev2.Text = "DEV2"
        Me.rdbDev2.UseVisualStyleBackColor = True
        '
        'rdbDev1
        '
        Me.rdbDev1.AutoSize = True
        Me.rdbDev1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.rdbDev1.Location = New System.Drawing.Point(30, 25)
        Me.rdbDev1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbDev1.Name = "rdbDev1"
        Me.rdbDev1.Size = New System.Drawing.Size(106, 39)
        Me.rdbDev1.TabIndex = 20
        Me.rdbDev1.TabStop = True
        Me.rdbDev1.Text = "DEV1"
        Me.rdbDev1.UseVisualStyleBackColor = True
        '
        'gpbTime
        '
        Me.gpbTime.BackColor = System.Drawing.Color.Silver
        Me.gpbTime.Controls.Add(Me.lblTime)
        Me.gpbTime.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpbTime.ForeColor = System.Drawing.Color.Black
        Me.gpbTime.Location = New System.Drawing.Point(1, 12)
        Me.gpbTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbTime.Name = "gpbTime"
        Me.gpbTime.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbTime.Size = New System.Drawing.Size(577, 100)
        Me.gpbTime.TabIndex = 39
        Me.gpbTime.TabStop = False
        Me.gpbTime.Text = "현재시간"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("함초롬바탕", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(17, 32)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(593, 61)
        Me.lblTime.TabIndex = 18
        Me.lblTime.Text = "2015-00-00 오전 00:00:00"
        '
        'runTimeTimer
        '
        Me.runTimeTimer.Enabled = True
        Me.runTimeTimer.Interval = 1000
        '
        'cmdRunTimer
        '
        Me.cmdRunTimer.Enabled = True
        Me.cmdRunTimer.Interval = 10
        '
        'cmdSerialPort
        '
        Me.cmdSerialPort.BaudRate = 230400
        Me.cmdSerialPort.ReadBufferSize = 8196
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Silver
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(1000, 12)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(166, 100)
        Me.btnExit.TabIndex = 60
        Me.btnExit.Text = "종료"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'gpbSpec
        '
        Me.gpbSpec.Controls.Add(Me.txbPV_R)
        Me.gpbSpec.Controls.Add(Me.txbPV_Date)
        Me.gpbSpec.Controls.Add(Me.lblPV_Date)
        Me.gpbSpec.Controls.Add(Me.txbPV_C)
        Me.gpbSpec.Controls.Add(Me.lblPV_C)
        Me.gpbSpec.Controls.Add(Me.lblPV_R)
        Me.gpbSpec.Controls.Add(Me.lblPV_SN)
        Me.gpbSpec.Controls.Add(Me.txbPV_SN)
        Me.gpbSpec.Controls.Add(Me.txbPV_Z)
        Me.gpbSpec.Controls.Add(Me.lblPV_Z)
        Me.gpbSpec.Controls.Add(Me.lblPV_Freq)
        Me.gpbSpec.Controls.Add(Me.txbPV_Freq)
        Me.gpbSpec.Location = New System.Drawing.Point(2, 115)
        Me.gpbSpec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSpec.Name = "gpbSpec"
        Me.gpbSpec.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSpec.Size = New System.Drawing.Size(1166, 174)
        Me.gpbSpec.TabIndex = 63
        Me.gpbSpec.TabStop = False
        '
        'txbPV_R
        '
        Me.txbPV_R.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_R.Location = New System.Drawing.Point(1032, 116)
        Me.txbPV_R.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_R.Name = "txbPV_R"
        Me.txbPV_R.Size = New System.Drawing.Size(107, 42)
        Me.txbPV_R.TabIndex = 73
        Me.txbPV_R.Text = "N/A"
        Me.txbPV_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbPV_Date
        '
        Me.txbPV_Date.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_Date.Location = New System.Drawing.Point(759, 16)
        Me.txbPV_Date.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_Date.Name = "txbPV_Date"
        Me.txbPV_Date.Size = New System.Drawing.Size(380, 42)
        Me.txbPV_Date.TabIndex = 75
        Me.txbPV_Date.Text = "N/A"
        Me.txbPV_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPV_Date
        '
        Me.lblPV_Date.AutoSize = True
        Me.lblPV_Date.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_Date.Location = New System.Drawing.Point(623, 22)
        Me.lblPV_Date.Name = "lblPV_Date"
        Me.lblPV_Date.Size = New System.Drawing.Size(93, 35)
        Me.lblPV_Date.TabIndex = 76
        Me.lblPV_Date.Text = "입고일"
        '
        'txbPV_C
        '
        Me.txbPV_C.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_C.Location = New System.Drawing.Point(759, 116)
        Me.txbPV_C.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_C.Name = "txbPV_C"
        Me.txbPV_C.Size = New System.Drawing.Size(107, 42)
        Me.txbPV_C.TabIndex = 71
        Me.txbPV_C.Text = "N/A"
        Me.txbPV_C.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPV_C
        '
        Me.lblPV_C.AutoSize = True
        Me.lblPV_C.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_C.Location = New System.Drawing.Point(623, 122)
        Me.lblPV_C.Name = "lblPV_C"
        Me.lblPV_C.Size = New System.Drawing.Size(145, 35)
        Me.lblPV_C.TabIndex = 72
        Me.lblPV_C.Text = "캐패시턴스"
        '
        'lblPV_R
        '
        Me.lblPV_R.AutoSize = True
        Me.lblPV_R.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_R.Location = New System.Drawing.Point(897, 122)
        Me.lblPV_R.Name = "lblPV_R"
        Me.lblPV_R.Size = New System.Drawing.Size(145, 35)
        Me.lblPV_R.TabIndex = 74
        Me.lblPV_R.Text = "레지스턴스"
        '
        'lblPV_SN
        '
        Me.lblPV_SN.AutoSize = True
        Me.lblPV_SN.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_SN.Location = New System.Drawing.Point(16, 58)
        Me.lblPV_SN.Name = "lblPV_SN"
        Me.lblPV_SN.Size = New System.Drawing.Size(98, 52)
        Me.lblPV_SN.TabIndex = 66
        Me.lblPV_SN.Text = "S/N"
        '
        'txbPV_SN
        '
        Me.txbPV_SN.BackColor = System.Drawing.SystemColors.Window
        Me.txbPV_SN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txbPV_SN.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_SN.Location = New System.Drawing.Point(120, 38)
        Me.txbPV_SN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_SN.Name = "txbPV_SN"
        Me.txbPV_SN.Size = New System.Drawing.Size(436, 94)
        Me.txbPV_SN.TabIndex = 65
        Me.txbPV_SN.Text = "SN입력하세요!"
        Me.txbPV_SN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbPV_Z
        '
        Me.txbPV_Z.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_Z.Location = New System.Drawing.Point(1032, 66)
        Me.txbPV_Z.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_Z.Name = "txbPV_Z"
        Me.txbPV_Z.Size = New System.Drawing.Size(107, 42)
        Me.txbPV_Z.TabIndex = 69
        Me.txbPV_Z.Text = "N/A"
        Me.txbPV_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPV_Z
        '
        Me.lblPV_Z.AutoSize = True
        Me.lblPV_Z.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_Z.Location = New System.Drawing.Point(897, 72)
        Me.lblPV_Z.Name = "lblPV_Z"
        Me.lblPV_Z.Size = New System.Drawing.Size(119, 35)
        Me.lblPV_Z.TabIndex = 70
        Me.lblPV_Z.Text = "임피던스"
        '
        'lblPV_Freq
        '
        Me.lblPV_Freq.AutoSize = True
        Me.lblPV_Freq.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPV_Freq.Location = New System.Drawing.Point(623, 72)
        Me.lblPV_Freq.Name = "lblPV_Freq"
        Me.lblPV_Freq.Size = New System.Drawing.Size(93, 35)
        Me.lblPV_Freq.TabIndex = 68
        Me.lblPV_Freq.Text = "주파수"
        '
        'txbPV_Freq
        '
        Me.txbPV_Freq.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPV_Freq.Location = New System.Drawing.Point(759, 66)
        Me.txbPV_Freq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPV_Freq.Name = "txbPV_Freq"
        Me.txbPV_Freq.Size = New System.Drawing.Size(107, 42)
        Me.txbPV_Freq.TabIndex = 67
        Me.txbPV_Freq.Text = "N/A"
        Me.txbPV_Freq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chbUseBarcode
        '
        Me.chbUseBarcode.AutoSize = True
        Me.chbUseBarcode.Checked = True
        Me.chbUseBarcode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbUseBarcode.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chbUseBarcode.Location = New System.Drawing.Point(24, 26)
        Me.chbUseBarcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chbUseBarcode.Name = "chbUseBarcode"
        Me.chbUseBarcode.Size = New System.Drawing.Size(151, 36)
        Me.chbUseBarcode.TabIndex = 77
        Me.chbUseBarcode.Text = "바코드사용"
        Me.chbUseBarcode.UseVisualStyleBackColor = True
        '
        'gpbSetup
        '
        Me.gpbSetup.Controls.Add(Me.gpbConfig)
        Me.gpbSetup.Controls.Add(Me.btnExit)
        Me.gpbSetup.Controls.Add(Me.gpbTime)
        Me.gpbSetup.Location = New System.Drawing.Point(2, 2)
        Me.gpbSetup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSetup.Name = "gpbSetup"
        Me.gpbSetup.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSetup.Size = New System.Drawing.Size(1166, 115)
        Me.gpbSetup.TabIndex = 64
        Me.gpbSetup.TabStop = False
        '
        'gpbConfig
        '
        Me.gpbConfig.BackColor = System.Drawing.Color.Silver
        Me.gpbConfig.Controls.Add(Me.ckbSerialUse)
        Me.gpbConfig.Controls.Add(Me.ckbPlay)
        Me.gpbConfig.Controls.Add(Me.chbAutoMeasure)
        Me.gpbConfig.Controls.Add(Me.chbUseBarcode)
        Me.gpbConfig.Controls.Add(Me.btnSetup)
        Me.gpbConfig.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpbConfig.ForeColor = System.Drawing.Color.Black
        Me.gpbConfig.Location = New System.Drawing.Point(586, 14)
        Me.gpbConfig.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbConfig.Name = "gpbConfig"
        Me.gpbConfig.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbConfig.Size = New System.Drawing.Size(408, 100)
        Me.gpbConfig.TabIndex = 41
        Me.gpbConfig.TabStop = False
        Me.gpbConfig.Text = "설정"
        '
        'ckbSerialUse
        '
        Me.ckbSerialUse.AutoSize = True
        Me.ckbSerialUse.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ckbSerialUse.Location = New System.Drawing.Point(178, 59)
        Me.ckbSerialUse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbSerialUse.Name = "ckbSerialUse"
        Me.ckbSerialUse.Size = New System.Drawing.Size(151, 36)
        Me.ckbSerialUse.TabIndex = 80
        Me.ckbSerialUse.Text = "시리얼사용"
        Me.ckbSerialUse.UseVisualStyleBackColor = True
        '
        'ckbPlay
        '
        Me.ckbPlay.AutoSize = True
        Me.ckbPlay.Checked = True
        Me.ckbPlay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbPlay.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ckbPlay.Location = New System.Drawing.Point(24, 59)
        Me.ckbPlay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbPlay.Name = "ckbPlay"
        Me.ckbPlay.Size = New System.Drawing.Size(174, 36)
        Me.ckbPlay.TabIndex = 79
        Me.ckbPlay.Text = "신규측정방식"
        Me.ckbPlay.UseVisualStyleBackColor = True
        '
        'chbAutoMeasure
        '
        Me.chbAutoMeasure.AutoSize = True
        Me.chbAutoMeasure.Checked = True
        Me.chbAutoMeasure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoMeasure.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chbAutoMeasure.Location = New System.Drawing.Point(178, 26)
        Me.chbAutoMeasure.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chbAutoMeasure.Name = "chbAutoMeasure"
        Me.chbAutoMeasure.Size = New System.Drawing.Size(128, 36)
        Me.chbAutoMeasure.TabIndex = 78
        Me.chbAutoMeasure.Text = "자동측정"
        Me.chbAutoMeasure.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetup.Location = New System.Drawing.Point(314, 31)
        Me.btnSetup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(80, 46)
        Me.btnSetup.TabIndex = 16
        Me.btnSetup.Text = "설정"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnRunIQC
        '
        Me.btnRunIQC.Font = New System.Drawing.Font("함초롬바탕", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRunIQC.Location = New System.Drawing.Point(880, 512)
        Me.btnRunIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRunIQC.Name = "btnRunIQC"
        Me.btnRunIQC.Size = New System.Drawing.Size(286, 119)
        Me.btnRunIQC.TabIndex = 80
        Me.btnRunIQC.Text = "검사시작"
        Me.btnRunIQC.UseVisualStyleBackColor = True
        '
        'gbTDRun
        '
        Me.gbTDRun.BackColor = System.Drawing.SystemColors.Control
        Me.gbTDRun.Controls.Add(Me.txbRun)
        Me.gbTDRun.Controls.Add(Me.lbRun)
        Me.gbTDRun.Controls.Add(Me.txbAutoInterval)
        Me.gbTDRun.Controls.Add(Me.txbAgingWait)
        Me.gbTDRun.Controls.Add(Me.Label79)
        Me.gbTDRun.Controls.Add(Me.Label78)
        Me.gbTDRun.Controls.Add(Me.btnAutoAging)
        Me.gbTDRun.Controls.Add(Me.txbShotCnt)
        Me.gbTDRun.Controls.Add(Me.Label43)
        Me.gbTDRun.Controls.Add(Me.pnlIQCDisp)
        Me.gbTDRun.Location = New System.Drawing.Point(2, 14)
        Me.gbTDRun.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTDRun.Name = "gbTDRun"
        Me.gbTDRun.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTDRun.Size = New System.Drawing.Size(575, 629)
        Me.gbTDRun.TabIndex = 76
        Me.gbTDRun.TabStop = False
        '
        'txbRun
        '
        Me.txbRun.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbRun.Location = New System.Drawing.Point(138, 99)
        Me.txbRun.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRun.Name = "txbRun"
        Me.txbRun.ReadOnly = True
        Me.txbRun.Size = New System.Drawing.Size(415, 94)
        Me.txbRun.TabIndex = 96
        Me.txbRun.Text = "대기"
        Me.txbRun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbRun
        '
        Me.lbRun.AutoSize = True
        Me.lbRun.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbRun.Location = New System.Drawing.Point(21, 121)
        Me.lbRun.Name = "lbRun"
        Me.lbRun.Size = New System.Drawing.Size(112, 52)
        Me.lbRun.TabIndex = 97
        Me.lbRun.Text = "동 작"
        '
        'txbAutoInterval
        '
        Me.txbAutoInterval.Location = New System.Drawing.Point(360, 280)
        Me.txbAutoInterval.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbAutoInterval.Name = "txbAutoInterval"
        Me.txbAutoInterval.Size = New System.Drawing.Size(99, 33)
        Me.txbAutoInterval.TabIndex = 92
        Me.txbAutoInterval.Text = "300"
        Me.txbAutoInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbAgingWait
        '
        Me.txbAgingWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txbAgingWait.Location = New System.Drawing.Point(221, 280)
        Me.txbAgingWait.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbAgingWait.Name = "txbAgingWait"
        Me.txbAgingWait.Size = New System.Drawing.Size(85, 33)
        Me.txbAgingWait.TabIndex = 94
        Me.txbAgingWait.Text = "0"
        Me.txbAgingWait.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(174, 284)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(50, 26)
        Me.Label79.TabIndex = 95
        Me.Label79.Text = "대기"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(313, 284)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(50, 26)
        Me.Label78.TabIndex = 93
        Me.Label78.Text = "간격"
        '
        'btnAutoAging
        '
        Me.btnAutoAging.Location = New System.Drawing.Point(462, 280)
        Me.btnAutoAging.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAutoAging.Name = "btnAutoAging"
        Me.btnAutoAging.Size = New System.Drawing.Size(104, 35)
        Me.btnAutoAging.TabIndex = 91
        Me.btnAutoAging.Text = "자동시작"
        Me.btnAutoAging.UseVisualStyleBackColor = True
        '
        'txbShotCnt
        '
        Me.txbShotCnt.Location = New System.Drawing.Point(86, 280)
        Me.txbShotCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbShotCnt.Name = "txbShotCnt"
        Me.txbShotCnt.Size = New System.Drawing.Size(70, 33)
        Me.txbShotCnt.TabIndex = 89
        Me.txbShotCnt.Text = "0"
        Me.txbShotCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 284)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 26)
        Me.Label43.TabIndex = 90
        Me.Label43.Text = "측정샷수"
        '
        'pnlIQCDisp
        '
        Me.pnlIQCDisp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIQCDisp.Controls.Add(Me.GroupBox4)
        Me.pnlIQCDisp.Controls.Add(Me.txbReNgCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbReOkCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbReTotalCnt)
        Me.pnlIQCDisp.Controls.Add(Me.Label17)
        Me.pnlIQCDisp.Controls.Add(Me.txbProCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbOKCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbLuxCnt)
        Me.pnlIQCDisp.Controls.Add(Me.Label13)
        Me.pnlIQCDisp.Controls.Add(Me.Label14)
        Me.pnlIQCDisp.Controls.Add(Me.lblNGCnt)
        Me.pnlIQCDisp.Controls.Add(Me.lblEyeCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbTotalCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbEyeCnt)
        Me.pnlIQCDisp.Controls.Add(Me.txbNGCnt)
        Me.pnlIQCDisp.Controls.Add(Me.lblLuxCnt)
        Me.pnlIQCDisp.Controls.Add(Me.lblTotalCnt)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
