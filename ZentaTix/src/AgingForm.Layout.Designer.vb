Partial Class AgingForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.cmdSerial = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtExtTemp = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txbDevTemp = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txbCartTemp = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txbShotCount = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnRun1 = New System.Windows.Forms.Button()
        Me.txbInfoBox1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txbStartTime1 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime1 = New System.Windows.Forms.Label()
        Me.txbEndTime1 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txbMainSN1 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txbCartSN1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txbShotCnt1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp1 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp1 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow1 = New System.Windows.Forms.TextBox()
        Me.gpbInfo1 = New System.Windows.Forms.GroupBox()
        Me.btnRun2 = New System.Windows.Forms.Button()
        Me.txbInfoBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txbStartTime2 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime2 = New System.Windows.Forms.Label()
        Me.txbEndTime2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txbMainSN2 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txbCartSN2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txbShotCnt2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp2 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp2 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp2 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow2 = New System.Windows.Forms.TextBox()
        Me.gpbInfo2 = New System.Windows.Forms.GroupBox()
        Me.btnRun3 = New System.Windows.Forms.Button()
        Me.txbInfoBox3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txbStartTime3 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime3 = New System.Windows.Forms.Label()
        Me.txbEndTime3 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txbMainSN3 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txbCartSN3 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txbShotCnt3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp3 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp3 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp3 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp3 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow3 = New System.Windows.Forms.TextBox()
        Me.gpbInfo3 = New System.Windows.Forms.GroupBox()
        Me.btnRun4 = New System.Windows.Forms.Button()
        Me.txbInfoBox4 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txbStartTime4 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime4 = New System.Windows.Forms.Label()
        Me.txbEndTime4 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txbMainSN4 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txbCartSN4 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txbShotCnt4 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp4 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp4 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp4 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp4 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow4 = New System.Windows.Forms.TextBox()
        Me.gpbInfo4 = New System.Windows.Forms.GroupBox()
        Me.btnRun5 = New System.Windows.Forms.Button()
        Me.txbInfoBox5 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txbStartTime5 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime5 = New System.Windows.Forms.Label()
        Me.txbEndTime5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txbMainSN5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txbCartSN5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txbShotCnt5 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp5 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp5 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp5 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp5 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow5 = New System.Windows.Forms.TextBox()
        Me.gpbInfo5 = New System.Windows.Forms.GroupBox()
        Me.btnRun6 = New System.Windows.Forms.Button()
        Me.txbInfoBox6 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txbStartTime6 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime6 = New System.Windows.Forms.Label()
        Me.txbEndTime6 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txbMainSN6 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txbCartSN6 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txbShotCnt6 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp6 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp6 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp6 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp6 = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow6 = New System.Windows.Forms.TextBox()
        Me.gpbInfo6 = New System.Windows.Forms.GroupBox()
        Me.btnRun7 = New System.Windows.Forms.Button()
        Me.txbInfoBox7 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txbStartTime7 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime7 = New System.Windows.Forms.Label()
        Me.txbEndTime7 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txbMainSN7 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txbCartSN7 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txbShotCnt7 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp7 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp7 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp7 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp7 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow7 = New System.Windows.Forms.TextBox()
        Me.gpbInfo7 = New System.Windows.Forms.GroupBox()
        Me.btnRun8 = New System.Windows.Forms.Button()
        Me.txbInfoBox8 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txbStartTime8 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime8 = New System.Windows.Forms.Label()
        Me.txbEndTime8 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txbMainSN8 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txbCartSN8 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txbShotCnt8 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp8 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp8 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp8 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp8 = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow8 = New System.Windows.Forms.TextBox()
        Me.gpbInfo8 = New System.Windows.Forms.GroupBox()
        Me.btnRun9 = New System.Windows.Forms.Button()
        Me.txbInfoBox9 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txbStartTime9 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime9 = New System.Windows.Forms.Label()
        Me.txbEndTime9 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txbMainSN9 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txbCartSN9 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txbShotCnt9 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp9 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp9 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp9 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp9 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow9 = New System.Windows.Forms.TextBox()
        Me.gpbInfo9 = New System.Windows.Forms.GroupBox()
        Me.btnRun10 = New System.Windows.Forms.Button()
        Me.txbInfoBox10 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txbStartTime10 = New System.Windows.Forms.TextBox()
        Me.lblEndRuntime10 = New System.Windows.Forms.Label()
        Me.txbEndTime10 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txbMainSN10 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txbCartSN10 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txbShotCnt10 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtMainStartTemp10 = New System.Windows.Forms.TextBox()
        Me.txtCartStartTemp10 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtMainEndTemp10 = New System.Windows.Forms.TextBox()
        Me.txtCartEndTemp10 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txbCmdWindow10 = New System.Windows.Forms.TextBox()
        Me.gpbInfo10 = New System.Windows.Forms.GroupBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.runTimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LiveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gpbInfo1.SuspendLayout()
        Me.gpbInfo2.SuspendLayout()
        Me.gpbInfo3.SuspendLayout()
        Me.gpbInfo4.SuspendLayout()
        Me.gpbInfo5.SuspendLayout()
        Me.gpbInfo6.SuspendLayout()
        Me.gpbInfo7.SuspendLayout()
        Me.gpbInfo8.SuspendLayout()
        Me.gpbInfo9.SuspendLayout()
        Me.gpbInfo10.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(12, 26)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.TabIndex = 1
        Me.lblTime.Text = ""
        Me.lblTime.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblTime)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(260, 70)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "현재시간"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "통신포트"
        '
        'cboComPort
        '
        Me.cboComPort.Location = New System.Drawing.Point(80, 28)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(160, 20)
        Me.cboComPort.TabIndex = 4
        '
        'cmdSerial
        '
        Me.cmdSerial.Location = New System.Drawing.Point(250, 22)
        Me.cmdSerial.Name = "cmdSerial"
        Me.cmdSerial.Size = New System.Drawing.Size(70, 32)
        Me.cmdSerial.TabIndex = 5
        Me.cmdSerial.Text = "열기"
        Me.cmdSerial.UseVisualStyleBackColor = True
        Me.cmdSerial.Enabled = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cboComPort)
        Me.GroupBox3.Controls.Add(Me.cmdSerial)
        Me.GroupBox3.Location = New System.Drawing.Point(280, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(330, 70)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "통신 설정"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "외부온도"
        '
        'txtExtTemp
        '
        Me.txtExtTemp.Location = New System.Drawing.Point(80, 28)
        Me.txtExtTemp.Name = "txtExtTemp"
        Me.txtExtTemp.Size = New System.Drawing.Size(76, 21)
        Me.txtExtTemp.TabIndex = 8
        Me.txtExtTemp.ReadOnly = True
        Me.txtExtTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtExtTemp)
        Me.GroupBox1.Location = New System.Drawing.Point(618, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 70)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "외부 온도"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "본체"
        '
        'txbDevTemp
        '
        Me.txbDevTemp.Location = New System.Drawing.Point(56, 28)
        Me.txbDevTemp.Name = "txbDevTemp"
        Me.txbDevTemp.Size = New System.Drawing.Size(90, 21)
        Me.txbDevTemp.TabIndex = 11
        Me.txbDevTemp.Text = "80"
        Me.txbDevTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(166, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "카트"
        '
        'txbCartTemp
        '
        Me.txbCartTemp.Location = New System.Drawing.Point(212, 28)
        Me.txbCartTemp.Name = "txbCartTemp"
        Me.txbCartTemp.Size = New System.Drawing.Size(90, 21)
        Me.txbCartTemp.TabIndex = 13
        Me.txbCartTemp.Text = "80"
        Me.txbCartTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txbDevTemp)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txbCartTemp)
        Me.GroupBox2.Location = New System.Drawing.Point(796, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 70)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "합격 기준 온도"
        '
        'txbShotCount
        '
        Me.txbShotCount.Location = New System.Drawing.Point(10, 28)
        Me.txbShotCount.Name = "txbShotCount"
        Me.txbShotCount.Size = New System.Drawing.Size(110, 21)
        Me.txbShotCount.TabIndex = 15
        Me.txbShotCount.Text = "100"
        Me.txbShotCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txbShotCount)
        Me.GroupBox5.Location = New System.Drawing.Point(1134, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(130, 70)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "목표 샷수"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(1272, 16)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(106, 62)
        Me.btnExit.TabIndex = 17
        Me.btnExit.Text = "종료"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnRun1
        '
        Me.btnRun1.Location = New System.Drawing.Point(8, 20)
        Me.btnRun1.Name = "btnRun1"
        Me.btnRun1.Size = New System.Drawing.Size(80, 32)
        Me.btnRun1.TabIndex = 18
        Me.btnRun1.Text = "시작"
        Me.btnRun1.UseVisualStyleBackColor = True
        '
        'txbInfoBox1
        '
        Me.txbInfoBox1.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox1.Name = "txbInfoBox1"
        Me.txbInfoBox1.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox1.TabIndex = 19
        Me.txbInfoBox1.Multiline = True
        Me.txbInfoBox1.ReadOnly = True
        Me.txbInfoBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox1.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 62)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "시작시간"
        '
        'txbStartTime1
        '
        Me.txbStartTime1.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime1.Name = "txbStartTime1"
        Me.txbStartTime1.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime1.TabIndex = 21
        Me.txbStartTime1.ReadOnly = True
        Me.txbStartTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime1
        '
        Me.lblEndRuntime1.AutoSize = True
        Me.lblEndRuntime1.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime1.Name = "lblEndRuntime1"
        Me.lblEndRuntime1.TabIndex = 22
        Me.lblEndRuntime1.Text = "종료시간"
        '
        'txbEndTime1
        '
        Me.txbEndTime1.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime1.Name = "txbEndTime1"
        Me.txbEndTime1.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime1.TabIndex = 23
        Me.txbEndTime1.ReadOnly = True
        Me.txbEndTime1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 112)
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "본체 S/N"
        '
        'txbMainSN1
        '
        Me.txbMainSN1.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN1.Name = "txbMainSN1"
        Me.txbMainSN1.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN1.TabIndex = 25
        Me.txbMainSN1.Text = "Click"
        Me.txbMainSN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(8, 137)
        Me.Label74.Name = "Label74"
        Me.Label74.TabIndex = 26
        Me.Label74.Text = "카트 S/N"
        '
        'txbCartSN1
        '
        Me.txbCartSN1.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN1.Name = "txbCartSN1"
        Me.txbCartSN1.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN1.TabIndex = 27
        Me.txbCartSN1.Text = "Click"
        Me.txbCartSN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 162)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "샷카운트"
        '
        'txbShotCnt1
        '
        Me.txbShotCnt1.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt1.Name = "txbShotCnt1"
        Me.txbShotCnt1.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt1.TabIndex = 29
        Me.txbShotCnt1.ReadOnly = True
        Me.txbShotCnt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(70, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "본체온도"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(160, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "카트온도"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "시작"
        '
        'txtMainStartTemp1
        '
        Me.txtMainStartTemp1.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp1.Name = "txtMainStartTemp1"
        Me.txtMainStartTemp1.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp1.TabIndex = 33
        Me.txtMainStartTemp1.ReadOnly = True
        Me.txtMainStartTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp1
        '
        Me.txtCartStartTemp1.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp1.Name = "txtCartStartTemp1"
        Me.txtCartStartTemp1.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp1.TabIndex = 34
        Me.txtCartStartTemp1.ReadOnly = True
        Me.txtCartStartTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "종료"
        '
        'txtMainEndTemp1
        '
        Me.txtMainEndTemp1.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp1.Name = "txtMainEndTemp1"
        Me.txtMainEndTemp1.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp1.TabIndex = 36
        Me.txtMainEndTemp1.ReadOnly = True
        Me.txtMainEndTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp1
        '
        Me.txtCartEndTemp1.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp1.Name = "txtCartEndTemp1"
        Me.txtCartEndTemp1.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp1.TabIndex = 37
        Me.txtCartEndTemp1.ReadOnly = True
        Me.txtCartEndTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtMainStartTemp1)
        Me.Panel1.Controls.Add(Me.txtCartStartTemp1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtMainEndTemp1)
        Me.Panel1.Controls.Add(Me.txtCartEndTemp1)
        Me.Panel1.Location = New System.Drawing.Point(8, 184)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(252, 74)
        Me.Panel1.TabIndex = 38
        '
        'txbCmdWindow1
        '
        Me.txbCmdWindow1.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow1.Name = "txbCmdWindow1"
        Me.txbCmdWindow1.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow1.TabIndex = 39
        Me.txbCmdWindow1.Multiline = True
        Me.txbCmdWindow1.ReadOnly = True
        Me.txbCmdWindow1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo1
        '
        Me.gpbInfo1.Controls.Add(Me.btnRun1)
        Me.gpbInfo1.Controls.Add(Me.txbInfoBox1)
        Me.gpbInfo1.Controls.Add(Me.Label28)
        Me.gpbInfo1.Controls.Add(Me.txbStartTime1)
        Me.gpbInfo1.Controls.Add(Me.lblEndRuntime1)
        Me.gpbInfo1.Controls.Add(Me.txbEndTime1)
        Me.gpbInfo1.Controls.Add(Me.Label67)
        Me.gpbInfo1.Controls.Add(Me.txbMainSN1)
        Me.gpbInfo1.Controls.Add(Me.Label74)
        Me.gpbInfo1.Controls.Add(Me.txbCartSN1)
        Me.gpbInfo1.Controls.Add(Me.Label9)
        Me.gpbInfo1.Controls.Add(Me.txbShotCnt1)
        Me.gpbInfo1.Controls.Add(Me.Panel1)
        Me.gpbInfo1.Controls.Add(Me.txbCmdWindow1)
        Me.gpbInfo1.Enabled = False
        Me.gpbInfo1.Location = New System.Drawing.Point(12, 86)
        Me.gpbInfo1.Name = "gpbInfo1"
        Me.gpbInfo1.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo1.TabIndex = 40
        Me.gpbInfo1.TabStop = False
        Me.gpbInfo1.Text = "CH1"
        '
        'btnRun2
        '
        Me.btnRun2.Location = New System.Drawing.Point(8, 20)
        Me.btnRun2.Name = "btnRun2"
        Me.btnRun2.Size = New System.Drawing.Size(80, 32)
        Me.btnRun2.TabIndex = 41
        Me.btnRun2.Text = "시작"
        Me.btnRun2.UseVisualStyleBackColor = True
        '
        'txbInfoBox2
        '
        Me.txbInfoBox2.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox2.Name = "txbInfoBox2"
        Me.txbInfoBox2.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox2.TabIndex = 42
        Me.txbInfoBox2.Multiline = True
        Me.txbInfoBox2.ReadOnly = True
        Me.txbInfoBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox2.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "시작시간"
        '
        'txbStartTime2
        '
        Me.txbStartTime2.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime2.Name = "txbStartTime2"
        Me.txbStartTime2.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime2.TabIndex = 44
        Me.txbStartTime2.ReadOnly = True
        Me.txbStartTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime2
        '
        Me.lblEndRuntime2.AutoSize = True
        Me.lblEndRuntime2.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime2.Name = "lblEndRuntime2"
        Me.lblEndRuntime2.TabIndex = 45
        Me.lblEndRuntime2.Text = "종료시간"
        '
        'txbEndTime2
        '
        Me.txbEndTime2.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime2.Name = "txbEndTime2"
        Me.txbEndTime2.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime2.TabIndex = 46
        Me.txbEndTime2.ReadOnly = True
        Me.txbEndTime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 112)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 47
        Me.Label53.Text = "본체 S/N"
        '
        'txbMainSN2
        '
        Me.txbMainSN2.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN2.Name = "txbMainSN2"
        Me.txbMainSN2.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN2.TabIndex = 48
        Me.txbMainSN2.Text = "Click"
        Me.txbMainSN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 137)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 49
        Me.Label60.Text = "카트 S/N"
        '
        'txbCartSN2
        '
        Me.txbCartSN2.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN2.Name = "txbCartSN2"
        Me.txbCartSN2.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN2.TabIndex = 50
        Me.txbCartSN2.Text = "Click"
        Me.txbCartSN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "샷카운트"
        '
        'txbShotCnt2
        '
        Me.txbShotCnt2.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt2.Name = "txbShotCnt2"
        Me.txbShotCnt2.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt2.TabIndex = 52
        Me.txbShotCnt2.ReadOnly = True
        Me.txbShotCnt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(70, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "본체온도"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(160, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "카트온도"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "시작"
        '
        'txtMainStartTemp2
        '
        Me.txtMainStartTemp2.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp2.Name = "txtMainStartTemp2"
        Me.txtMainStartTemp2.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp2.TabIndex = 56
        Me.txtMainStartTemp2.ReadOnly = True
        Me.txtMainStartTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp2
        '
        Me.txtCartStartTemp2.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp2.Name = "txtCartStartTemp2"
        Me.txtCartStartTemp2.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp2.TabIndex = 57
        Me.txtCartStartTemp2.ReadOnly = True
        Me.txtCartStartTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "종료"
        '
        'txtMainEndTemp2
        '
        Me.txtMainEndTemp2.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp2.Name = "txtMainEndTemp2"
        Me.txtMainEndTemp2.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp2.TabIndex = 59
        Me.txtMainEndTemp2.ReadOnly = True
        Me.txtMainEndTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp2
        '
        Me.txtCartEndTemp2.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp2.Name = "txtCartEndTemp2"
        Me.txtCartEndTemp2.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp2.TabIndex = 60
        Me.txtCartEndTemp2.ReadOnly = True
        Me.txtCartEndTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtMainStartTemp2)
        Me.Panel2.Controls.Add(Me.txtCartStartTemp2)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.txtMainEndTemp2)
        Me.Panel2.Controls.Add(Me.txtCartEndTemp2)
        Me.Panel2.Location = New System.Drawing.Point(8, 184)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(252, 74)
        Me.Panel2.TabIndex = 61
        '
        'txbCmdWindow2
        '
        Me.txbCmdWindow2.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow2.Name = "txbCmdWindow2"
        Me.txbCmdWindow2.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow2.TabIndex = 62
        Me.txbCmdWindow2.Multiline = True
        Me.txbCmdWindow2.ReadOnly = True
        Me.txbCmdWindow2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo2
        '
        Me.gpbInfo2.Controls.Add(Me.btnRun2)
        Me.gpbInfo2.Controls.Add(Me.txbInfoBox2)
        Me.gpbInfo2.Controls.Add(Me.Label5)
        Me.gpbInfo2.Controls.Add(Me.txbStartTime2)
        Me.gpbInfo2.Controls.Add(Me.lblEndRuntime2)
        Me.gpbInfo2.Controls.Add(Me.txbEndTime2)
        Me.gpbInfo2.Controls.Add(Me.Label53)
        Me.gpbInfo2.Controls.Add(Me.txbMainSN2)
        Me.gpbInfo2.Controls.Add(Me.Label60)
        Me.gpbInfo2.Controls.Add(Me.txbCartSN2)
        Me.gpbInfo2.Controls.Add(Me.Label6)
        Me.gpbInfo2.Controls.Add(Me.txbShotCnt2)
        Me.gpbInfo2.Controls.Add(Me.Panel2)
        Me.gpbInfo2.Controls.Add(Me.txbCmdWindow2)
        Me.gpbInfo2.Enabled = False
        Me.gpbInfo2.Location = New System.Drawing.Point(288, 86)
        Me.gpbInfo2.Name = "gpbInfo2"
        Me.gpbInfo2.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo2.TabIndex = 63
        Me.gpbInfo2.TabStop = False
        Me.gpbInfo2.Text = "CH2"
        '
        'btnRun3
        '
        Me.btnRun3.Location = New System.Drawing.Point(8, 20)
        Me.btnRun3.Name = "btnRun3"
        Me.btnRun3.Size = New System.Drawing.Size(80, 32)
        Me.btnRun3.TabIndex = 64
        Me.btnRun3.Text = "시작"
        Me.btnRun3.UseVisualStyleBackColor = True
        '
        'txbInfoBox3
        '
        Me.txbInfoBox3.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox3.Name = "txbInfoBox3"
        Me.txbInfoBox3.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox3.TabIndex = 65
        Me.txbInfoBox3.Multiline = True
        Me.txbInfoBox3.ReadOnly = True
        Me.txbInfoBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox3.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 66
        Me.Label18.Text = "시작시간"
        '
        'txbStartTime3
        '
        Me.txbStartTime3.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime3.Name = "txbStartTime3"
        Me.txbStartTime3.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime3.TabIndex = 67
        Me.txbStartTime3.ReadOnly = True
        Me.txbStartTime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime3
        '
        Me.lblEndRuntime3.AutoSize = True
        Me.lblEndRuntime3.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime3.Name = "lblEndRuntime3"
        Me.lblEndRuntime3.TabIndex = 68
        Me.lblEndRuntime3.Text = "종료시간"
        '
        'txbEndTime3
        '
        Me.txbEndTime3.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime3.Name = "txbEndTime3"
        Me.txbEndTime3.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime3.TabIndex = 69
        Me.txbEndTime3.ReadOnly = True
        Me.txbEndTime3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 112)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 70
        Me.Label39.Text = "본체 S/N"
        '
        'txbMainSN3
        '
        Me.txbMainSN3.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN3.Name = "txbMainSN3"
        Me.txbMainSN3.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN3.TabIndex = 71
        Me.txbMainSN3.Text = "Click"
        Me.txbMainSN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 137)
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 72
        Me.Label46.Text = "카트 S/N"
        '
        'txbCartSN3
        '
        Me.txbCartSN3.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN3.Name = "txbCartSN3"
        Me.txbCartSN3.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN3.TabIndex = 73
        Me.txbCartSN3.Text = "Click"
        Me.txbCartSN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 162)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "샷카운트"
        '
        'txbShotCnt3
        '
        Me.txbShotCnt3.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt3.Name = "txbShotCnt3"
        Me.txbShotCnt3.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt3.TabIndex = 75
        Me.txbShotCnt3.ReadOnly = True
        Me.txbShotCnt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(70, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "본체온도"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(160, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 77
        Me.Label23.Text = "카트온도"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "시작"
        '
        'txtMainStartTemp3
        '
        Me.txtMainStartTemp3.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp3.Name = "txtMainStartTemp3"
        Me.txtMainStartTemp3.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp3.TabIndex = 79
        Me.txtMainStartTemp3.ReadOnly = True
        Me.txtMainStartTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp3
        '
        Me.txtCartStartTemp3.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp3.Name = "txtCartStartTemp3"
        Me.txtCartStartTemp3.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp3.TabIndex = 80
        Me.txtCartStartTemp3.ReadOnly = True
        Me.txtCartStartTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 81
        Me.Label21.Text = "종료"
        '
        'txtMainEndTemp3
        '
        Me.txtMainEndTemp3.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp3.Name = "txtMainEndTemp3"
        Me.txtMainEndTemp3.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp3.TabIndex = 82
        Me.txtMainEndTemp3.ReadOnly = True
        Me.txtMainEndTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp3
        '
        Me.txtCartEndTemp3.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp3.Name = "txtCartEndTemp3"
        Me.txtCartEndTemp3.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp3.TabIndex = 83
        Me.txtCartEndTemp3.ReadOnly = True
        Me.txtCartEndTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.txtMainStartTemp3)
        Me.Panel3.Controls.Add(Me.txtCartStartTemp3)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.txtMainEndTemp3)
        Me.Panel3.Controls.Add(Me.txtCartEndTemp3)
        Me.Panel3.Location = New System.Drawing.Point(8, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(252, 74)
        Me.Panel3.TabIndex = 84
        '
        'txbCmdWindow3
        '
        Me.txbCmdWindow3.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow3.Name = "txbCmdWindow3"
        Me.txbCmdWindow3.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow3.TabIndex = 85
        Me.txbCmdWindow3.Multiline = True
        Me.txbCmdWindow3.ReadOnly = True
        Me.txbCmdWindow3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo3
        '
        Me.gpbInfo3.Controls.Add(Me.btnRun3)
        Me.gpbInfo3.Controls.Add(Me.txbInfoBox3)
        Me.gpbInfo3.Controls.Add(Me.Label18)
        Me.gpbInfo3.Controls.Add(Me.txbStartTime3)
        Me.gpbInfo3.Controls.Add(Me.lblEndRuntime3)
        Me.gpbInfo3.Controls.Add(Me.txbEndTime3)
        Me.gpbInfo3.Controls.Add(Me.Label39)
        Me.gpbInfo3.Controls.Add(Me.txbMainSN3)
        Me.gpbInfo3.Controls.Add(Me.Label46)
        Me.gpbInfo3.Controls.Add(Me.txbCartSN3)
        Me.gpbInfo3.Controls.Add(Me.Label19)
        Me.gpbInfo3.Controls.Add(Me.txbShotCnt3)
        Me.gpbInfo3.Controls.Add(Me.Panel3)
        Me.gpbInfo3.Controls.Add(Me.txbCmdWindow3)
        Me.gpbInfo3.Enabled = False
        Me.gpbInfo3.Location = New System.Drawing.Point(564, 86)
        Me.gpbInfo3.Name = "gpbInfo3"
        Me.gpbInfo3.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo3.TabIndex = 86
        Me.gpbInfo3.TabStop = False
        Me.gpbInfo3.Text = "CH3"
        '
        'btnRun4
        '
        Me.btnRun4.Location = New System.Drawing.Point(8, 20)
        Me.btnRun4.Name = "btnRun4"
        Me.btnRun4.Size = New System.Drawing.Size(80, 32)
        Me.btnRun4.TabIndex = 87
        Me.btnRun4.Text = "시작"
        Me.btnRun4.UseVisualStyleBackColor = True
        '
        'txbInfoBox4
        '
        Me.txbInfoBox4.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox4.Name = "txbInfoBox4"
        Me.txbInfoBox4.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox4.TabIndex = 88
        Me.txbInfoBox4.Multiline = True
        Me.txbInfoBox4.ReadOnly = True
        Me.txbInfoBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox4.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 62)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 89
        Me.Label25.Text = "시작시간"
        '
        'txbStartTime4
        '
        Me.txbStartTime4.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime4.Name = "txbStartTime4"
        Me.txbStartTime4.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime4.TabIndex = 90
        Me.txbStartTime4.ReadOnly = True
        Me.txbStartTime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime4
        '
        Me.lblEndRuntime4.AutoSize = True
        Me.lblEndRuntime4.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime4.Name = "lblEndRuntime4"
        Me.lblEndRuntime4.TabIndex = 91
        Me.lblEndRuntime4.Text = "종료시간"
        '
        'txbEndTime4
        '
        Me.txbEndTime4.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime4.Name = "txbEndTime4"
        Me.txbEndTime4.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime4.TabIndex = 92
        Me.txbEndTime4.ReadOnly = True
        Me.txbEndTime4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 93
        Me.Label24.Text = "본체 S/N"
        '
        'txbMainSN4
        '
        Me.txbMainSN4.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN4.Name = "txbMainSN4"
        Me.txbMainSN4.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN4.TabIndex = 94
        Me.txbMainSN4.Text = "Click"
        Me.txbMainSN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 137)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 95
        Me.Label32.Text = "카트 S/N"
        '
        'txbCartSN4
        '
        Me.txbCartSN4.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN4.Name = "txbCartSN4"
        Me.txbCartSN4.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN4.TabIndex = 96
        Me.txbCartSN4.Text = "Click"
        Me.txbCartSN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 162)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "샷카운트"
        '
        'txbShotCnt4
        '
        Me.txbShotCnt4.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt4.Name = "txbShotCnt4"
        Me.txbShotCnt4.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt4.TabIndex = 98
        Me.txbShotCnt4.ReadOnly = True
        Me.txbShotCnt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(70, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 99
        Me.Label30.Text = "본체온도"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(160, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 100
        Me.Label31.Text = "카트온도"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 26)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 101
        Me.Label27.Text = "시작"
        '
        'txtMainStartTemp4
        '
        Me.txtMainStartTemp4.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp4.Name = "txtMainStartTemp4"
        Me.txtMainStartTemp4.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp4.TabIndex = 102
        Me.txtMainStartTemp4.ReadOnly = True
        Me.txtMainStartTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp4
        '
        Me.txtCartStartTemp4.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp4.Name = "txtCartStartTemp4"
        Me.txtCartStartTemp4.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp4.TabIndex = 103
        Me.txtCartStartTemp4.ReadOnly = True
        Me.txtCartStartTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 50)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 104
        Me.Label29.Text = "종료"
        '
        'txtMainEndTemp4
        '
        Me.txtMainEndTemp4.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp4.Name = "txtMainEndTemp4"
        Me.txtMainEndTemp4.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp4.TabIndex = 105
        Me.txtMainEndTemp4.ReadOnly = True
        Me.txtMainEndTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp4
        '
        Me.txtCartEndTemp4.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp4.Name = "txtCartEndTemp4"
        Me.txtCartEndTemp4.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp4.TabIndex = 106
        Me.txtCartEndTemp4.ReadOnly = True
        Me.txtCartEndTemp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.txtMainStartTemp4)
        Me.Panel4.Controls.Add(Me.txtCartStartTemp4)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.txtMainEndTemp4)
        Me.Panel4.Controls.Add(Me.txtCartEndTemp4)
        Me.Panel4.Location = New System.Drawing.Point(8, 184)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(252, 74)
        Me.Panel4.TabIndex = 107
        '
        'txbCmdWindow4
        '
        Me.txbCmdWindow4.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow4.Name = "txbCmdWindow4"
        Me.txbCmdWindow4.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow4.TabIndex = 108
        Me.txbCmdWindow4.Multiline = True
        Me.txbCmdWindow4.ReadOnly = True
        Me.txbCmdWindow4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo4
        '
        Me.gpbInfo4.Controls.Add(Me.btnRun4)
        Me.gpbInfo4.Controls.Add(Me.txbInfoBox4)
        Me.gpbInfo4.Controls.Add(Me.Label25)
        Me.gpbInfo4.Controls.Add(Me.txbStartTime4)
        Me.gpbInfo4.Controls.Add(Me.lblEndRuntime4)
        Me.gpbInfo4.Controls.Add(Me.txbEndTime4)
        Me.gpbInfo4.Controls.Add(Me.Label24)
        Me.gpbInfo4.Controls.Add(Me.txbMainSN4)
        Me.gpbInfo4.Controls.Add(Me.Label32)
        Me.gpbInfo4.Controls.Add(Me.txbCartSN4)
        Me.gpbInfo4.Controls.Add(Me.Label26)
        Me.gpbInfo4.Controls.Add(Me.txbShotCnt4)
        Me.gpbInfo4.Controls.Add(Me.Panel4)
        Me.gpbInfo4.Controls.Add(Me.txbCmdWindow4)
        Me.gpbInfo4.Enabled = False
        Me.gpbInfo4.Location = New System.Drawing.Point(840, 86)
        Me.gpbInfo4.Name = "gpbInfo4"
        Me.gpbInfo4.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo4.TabIndex = 109
        Me.gpbInfo4.TabStop = False
        Me.gpbInfo4.Text = "CH4"
        '
        'btnRun5
        '
        Me.btnRun5.Location = New System.Drawing.Point(8, 20)
        Me.btnRun5.Name = "btnRun5"
        Me.btnRun5.Size = New System.Drawing.Size(80, 32)
        Me.btnRun5.TabIndex = 110
        Me.btnRun5.Text = "시작"
        Me.btnRun5.UseVisualStyleBackColor = True
        '
        'txbInfoBox5
        '
        Me.txbInfoBox5.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox5.Name = "txbInfoBox5"
        Me.txbInfoBox5.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox5.TabIndex = 111
        Me.txbInfoBox5.Multiline = True
        Me.txbInfoBox5.ReadOnly = True
        Me.txbInfoBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox5.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 62)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 112
        Me.Label33.Text = "시작시간"
        '
        'txbStartTime5
        '
        Me.txbStartTime5.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime5.Name = "txbStartTime5"
        Me.txbStartTime5.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime5.TabIndex = 113
        Me.txbStartTime5.ReadOnly = True
        Me.txbStartTime5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime5
        '
        Me.lblEndRuntime5.AutoSize = True
        Me.lblEndRuntime5.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime5.Name = "lblEndRuntime5"
        Me.lblEndRuntime5.TabIndex = 114
        Me.lblEndRuntime5.Text = "종료시간"
        '
        'txbEndTime5
        '
        Me.txbEndTime5.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime5.Name = "txbEndTime5"
        Me.txbEndTime5.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime5.TabIndex = 115
        Me.txbEndTime5.ReadOnly = True
        Me.txbEndTime5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "본체 S/N"
        '
        'txbMainSN5
        '
        Me.txbMainSN5.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN5.Name = "txbMainSN5"
        Me.txbMainSN5.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN5.TabIndex = 117
        Me.txbMainSN5.Text = "Click"
        Me.txbMainSN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "카트 S/N"
        '
        'txbCartSN5
        '
        Me.txbCartSN5.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN5.Name = "txbCartSN5"
        Me.txbCartSN5.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN5.TabIndex = 119
        Me.txbCartSN5.Text = "Click"
        Me.txbCartSN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 120
        Me.Label34.Text = "샷카운트"
        '
        'txbShotCnt5
        '
        Me.txbShotCnt5.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt5.Name = "txbShotCnt5"
        Me.txbShotCnt5.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt5.TabIndex = 121
        Me.txbShotCnt5.ReadOnly = True
        Me.txbShotCnt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(70, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 122
        Me.Label37.Text = "본체온도"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(160, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 123
        Me.Label38.Text = "카트온도"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "시작"
        '
        'txtMainStartTemp5
        '
        Me.txtMainStartTemp5.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp5.Name = "txtMainStartTemp5"
        Me.txtMainStartTemp5.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp5.TabIndex = 125
        Me.txtMainStartTemp5.ReadOnly = True
        Me.txtMainStartTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp5
        '
        Me.txtCartStartTemp5.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp5.Name = "txtCartStartTemp5"
        Me.txtCartStartTemp5.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp5.TabIndex = 126
        Me.txtCartStartTemp5.ReadOnly = True
        Me.txtCartStartTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 50)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 127
        Me.Label36.Text = "종료"
        '
        'txtMainEndTemp5
        '
        Me.txtMainEndTemp5.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp5.Name = "txtMainEndTemp5"
        Me.txtMainEndTemp5.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp5.TabIndex = 128
        Me.txtMainEndTemp5.ReadOnly = True
        Me.txtMainEndTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp5
        '
        Me.txtCartEndTemp5.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp5.Name = "txtCartEndTemp5"
        Me.txtCartEndTemp5.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp5.TabIndex = 129
        Me.txtCartEndTemp5.ReadOnly = True
        Me.txtCartEndTemp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.txtMainStartTemp5)
        Me.Panel5.Controls.Add(Me.txtCartStartTemp5)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.txtMainEndTemp5)
        Me.Panel5.Controls.Add(Me.txtCartEndTemp5)
        Me.Panel5.Location = New System.Drawing.Point(8, 184)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(252, 74)
        Me.Panel5.TabIndex = 130
        '
        'txbCmdWindow5
        '
        Me.txbCmdWindow5.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow5.Name = "txbCmdWindow5"
        Me.txbCmdWindow5.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow5.TabIndex = 131
        Me.txbCmdWindow5.Multiline = True
        Me.txbCmdWindow5.ReadOnly = True
        Me.txbCmdWindow5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo5
        '
        Me.gpbInfo5.Controls.Add(Me.btnRun5)
        Me.gpbInfo5.Controls.Add(Me.txbInfoBox5)
        Me.gpbInfo5.Controls.Add(Me.Label33)
        Me.gpbInfo5.Controls.Add(Me.txbStartTime5)
        Me.gpbInfo5.Controls.Add(Me.lblEndRuntime5)
        Me.gpbInfo5.Controls.Add(Me.txbEndTime5)
        Me.gpbInfo5.Controls.Add(Me.Label17)
        Me.gpbInfo5.Controls.Add(Me.txbMainSN5)
        Me.gpbInfo5.Controls.Add(Me.Label8)
        Me.gpbInfo5.Controls.Add(Me.txbCartSN5)
        Me.gpbInfo5.Controls.Add(Me.Label34)
        Me.gpbInfo5.Controls.Add(Me.txbShotCnt5)
        Me.gpbInfo5.Controls.Add(Me.Panel5)
        Me.gpbInfo5.Controls.Add(Me.txbCmdWindow5)
        Me.gpbInfo5.Enabled = False
        Me.gpbInfo5.Location = New System.Drawing.Point(1116, 86)
        Me.gpbInfo5.Name = "gpbInfo5"
        Me.gpbInfo5.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo5.TabIndex = 132
        Me.gpbInfo5.TabStop = False
        Me.gpbInfo5.Text = "CH5"
        '
        'btnRun6
        '
        Me.btnRun6.Location = New System.Drawing.Point(8, 20)
        Me.btnRun6.Name = "btnRun6"
        Me.btnRun6.Size = New System.Drawing.Size(80, 32)
        Me.btnRun6.TabIndex = 133
        Me.btnRun6.Text = "시작"
        Me.btnRun6.UseVisualStyleBackColor = True
        '
        'txbInfoBox6
        '
        Me.txbInfoBox6.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox6.Name = "txbInfoBox6"
        Me.txbInfoBox6.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox6.TabIndex = 134
        Me.txbInfoBox6.Multiline = True
        Me.txbInfoBox6.ReadOnly = True
        Me.txbInfoBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox6.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 62)
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 135
        Me.Label68.Text = "시작시간"
        '
        'txbStartTime6
        '
        Me.txbStartTime6.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime6.Name = "txbStartTime6"
        Me.txbStartTime6.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime6.TabIndex = 136
        Me.txbStartTime6.ReadOnly = True
        Me.txbStartTime6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime6
        '
        Me.lblEndRuntime6.AutoSize = True
        Me.lblEndRuntime6.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime6.Name = "lblEndRuntime6"
        Me.lblEndRuntime6.TabIndex = 137
        Me.lblEndRuntime6.Text = "종료시간"
        '
        'txbEndTime6
        '
        Me.txbEndTime6.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime6.Name = "txbEndTime6"
        Me.txbEndTime6.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime6.TabIndex = 138
        Me.txbEndTime6.ReadOnly = True
        Me.txbEndTime6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 112)
        Me.Label75.Name = "Label75"
        Me.Label75.TabIndex = 139
        Me.Label75.Text = "본체 S/N"
        '
        'txbMainSN6
        '
        Me.txbMainSN6.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN6.Name = "txbMainSN6"
        Me.txbMainSN6.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN6.TabIndex = 140
        Me.txbMainSN6.Text = "Click"
        Me.txbMainSN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(8, 137)
        Me.Label76.Name = "Label76"
        Me.Label76.TabIndex = 141
        Me.Label76.Text = "카트 S/N"
        '
        'txbCartSN6
        '
        Me.txbCartSN6.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN6.Name = "txbCartSN6"
        Me.txbCartSN6.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN6.TabIndex = 142
        Me.txbCartSN6.Text = "Click"
        Me.txbCartSN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 162)
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 143
        Me.Label69.Text = "샷카운트"
        '
        'txbShotCnt6
        '
        Me.txbShotCnt6.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt6.Name = "txbShotCnt6"
        Me.txbShotCnt6.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt6.TabIndex = 144
        Me.txbShotCnt6.ReadOnly = True
        Me.txbShotCnt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(70, 4)
        Me.Label72.Name = "Label72"
        Me.Label72.TabIndex = 145
        Me.Label72.Text = "본체온도"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(160, 4)
        Me.Label73.Name = "Label73"
        Me.Label73.TabIndex = 146
        Me.Label73.Text = "카트온도"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 26)
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 147
        Me.Label70.Text = "시작"
        '
        'txtMainStartTemp6
        '
        Me.txtMainStartTemp6.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp6.Name = "txtMainStartTemp6"
        Me.txtMainStartTemp6.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp6.TabIndex = 148
        Me.txtMainStartTemp6.ReadOnly = True
        Me.txtMainStartTemp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp6
        '
        Me.txtCartStartTemp6.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp6.Name = "txtCartStartTemp6"
        Me.txtCartStartTemp6.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp6.TabIndex = 149
        Me.txtCartStartTemp6.ReadOnly = True
        Me.txtCartStartTemp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 50)
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 150
        Me.Label71.Text = "종료"
        '
        'txtMainEndTemp6
        '
        Me.txtMainEndTemp6.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp6.Name = "txtMainEndTemp6"
        Me.txtMainEndTemp6.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp6.TabIndex = 151
        Me.txtMainEndTemp6.ReadOnly = True
        Me.txtMainEndTemp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp6
        '
        Me.txtCartEndTemp6.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp6.Name = "txtCartEndTemp6"
        Me.txtCartEndTemp6.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp6.TabIndex = 152
        Me.txtCartEndTemp6.ReadOnly = True
        Me.txtCartEndTemp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label72)
        Me.Panel10.Controls.Add(Me.Label73)
        Me.Panel10.Controls.Add(Me.Label70)
        Me.Panel10.Controls.Add(Me.txtMainStartTemp6)
        Me.Panel10.Controls.Add(Me.txtCartStartTemp6)
        Me.Panel10.Controls.Add(Me.Label71)
        Me.Panel10.Controls.Add(Me.txtMainEndTemp6)
        Me.Panel10.Controls.Add(Me.txtCartEndTemp6)
        Me.Panel10.Location = New System.Drawing.Point(8, 184)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(252, 74)
        Me.Panel10.TabIndex = 153
        '
        'txbCmdWindow6
        '
        Me.txbCmdWindow6.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow6.Name = "txbCmdWindow6"
        Me.txbCmdWindow6.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow6.TabIndex = 154
        Me.txbCmdWindow6.Multiline = True
        Me.txbCmdWindow6.ReadOnly = True
        Me.txbCmdWindow6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo6
        '
        Me.gpbInfo6.Controls.Add(Me.btnRun6)
        Me.gpbInfo6.Controls.Add(Me.txbInfoBox6)
        Me.gpbInfo6.Controls.Add(Me.Label68)
        Me.gpbInfo6.Controls.Add(Me.txbStartTime6)
        Me.gpbInfo6.Controls.Add(Me.lblEndRuntime6)
        Me.gpbInfo6.Controls.Add(Me.txbEndTime6)
        Me.gpbInfo6.Controls.Add(Me.Label75)
        Me.gpbInfo6.Controls.Add(Me.txbMainSN6)
        Me.gpbInfo6.Controls.Add(Me.Label76)
        Me.gpbInfo6.Controls.Add(Me.txbCartSN6)
        Me.gpbInfo6.Controls.Add(Me.Label69)
        Me.gpbInfo6.Controls.Add(Me.txbShotCnt6)
        Me.gpbInfo6.Controls.Add(Me.Panel10)
        Me.gpbInfo6.Controls.Add(Me.txbCmdWindow6)
        Me.gpbInfo6.Enabled = False
        Me.gpbInfo6.Location = New System.Drawing.Point(12, 474)
        Me.gpbInfo6.Name = "gpbInfo6"
        Me.gpbInfo6.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo6.TabIndex = 155
        Me.gpbInfo6.TabStop = False
        Me.gpbInfo6.Text = "CH6"
        '
        'btnRun7
        '
        Me.btnRun7.Location = New System.Drawing.Point(8, 20)
        Me.btnRun7.Name = "btnRun7"
        Me.btnRun7.Size = New System.Drawing.Size(80, 32)
        Me.btnRun7.TabIndex = 156
        Me.btnRun7.Text = "시작"
        Me.btnRun7.UseVisualStyleBackColor = True
        '
        'txbInfoBox7
        '
        Me.txbInfoBox7.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox7.Name = "txbInfoBox7"
        Me.txbInfoBox7.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox7.TabIndex = 157
        Me.txbInfoBox7.Multiline = True
        Me.txbInfoBox7.ReadOnly = True
        Me.txbInfoBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox7.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 62)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 158
        Me.Label61.Text = "시작시간"
        '
        'txbStartTime7
        '
        Me.txbStartTime7.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime7.Name = "txbStartTime7"
        Me.txbStartTime7.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime7.TabIndex = 159
        Me.txbStartTime7.ReadOnly = True
        Me.txbStartTime7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime7
        '
        Me.lblEndRuntime7.AutoSize = True
        Me.lblEndRuntime7.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime7.Name = "lblEndRuntime7"
        Me.lblEndRuntime7.TabIndex = 160
        Me.lblEndRuntime7.Text = "종료시간"
        '
        'txbEndTime7
        '
        Me.txbEndTime7.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime7.Name = "txbEndTime7"
        Me.txbEndTime7.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime7.TabIndex = 161
        Me.txbEndTime7.ReadOnly = True
        Me.txbEndTime7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 112)
        Me.Label77.Name = "Label77"
        Me.Label77.TabIndex = 162
        Me.Label77.Text = "본체 S/N"
        '
        'txbMainSN7
        '
        Me.txbMainSN7.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN7.Name = "txbMainSN7"
        Me.txbMainSN7.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN7.TabIndex = 163
        Me.txbMainSN7.Text = "Click"
        Me.txbMainSN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 137)
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 164
        Me.Label78.Text = "카트 S/N"
        '
        'txbCartSN7
        '
        Me.txbCartSN7.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN7.Name = "txbCartSN7"
        Me.txbCartSN7.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN7.TabIndex = 165
        Me.txbCartSN7.Text = "Click"
        Me.txbCartSN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 162)
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 166
        Me.Label62.Text = "샷카운트"
        '
        'txbShotCnt7
        '
        Me.txbShotCnt7.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt7.Name = "txbShotCnt7"
        Me.txbShotCnt7.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt7.TabIndex = 167
        Me.txbShotCnt7.ReadOnly = True
        Me.txbShotCnt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(70, 4)
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 168
        Me.Label65.Text = "본체온도"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(160, 4)
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 169
        Me.Label66.Text = "카트온도"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 26)
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 170
        Me.Label63.Text = "시작"
        '
        'txtMainStartTemp7
        '
        Me.txtMainStartTemp7.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp7.Name = "txtMainStartTemp7"
        Me.txtMainStartTemp7.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp7.TabIndex = 171
        Me.txtMainStartTemp7.ReadOnly = True
        Me.txtMainStartTemp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp7
        '
        Me.txtCartStartTemp7.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp7.Name = "txtCartStartTemp7"
        Me.txtCartStartTemp7.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp7.TabIndex = 172
        Me.txtCartStartTemp7.ReadOnly = True
        Me.txtCartStartTemp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(6, 50)
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 173
        Me.Label64.Text = "종료"
        '
        'txtMainEndTemp7
        '
        Me.txtMainEndTemp7.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp7.Name = "txtMainEndTemp7"
        Me.txtMainEndTemp7.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp7.TabIndex = 174
        Me.txtMainEndTemp7.ReadOnly = True
        Me.txtMainEndTemp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp7
        '
        Me.txtCartEndTemp7.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp7.Name = "txtCartEndTemp7"
        Me.txtCartEndTemp7.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp7.TabIndex = 175
        Me.txtCartEndTemp7.ReadOnly = True
        Me.txtCartEndTemp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label65)
        Me.Panel9.Controls.Add(Me.Label66)
        Me.Panel9.Controls.Add(Me.Label63)
        Me.Panel9.Controls.Add(Me.txtMainStartTemp7)
        Me.Panel9.Controls.Add(Me.txtCartStartTemp7)
        Me.Panel9.Controls.Add(Me.Label64)
        Me.Panel9.Controls.Add(Me.txtMainEndTemp7)
        Me.Panel9.Controls.Add(Me.txtCartEndTemp7)
        Me.Panel9.Location = New System.Drawing.Point(8, 184)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(252, 74)
        Me.Panel9.TabIndex = 176
        '
        'txbCmdWindow7
        '
        Me.txbCmdWindow7.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow7.Name = "txbCmdWindow7"
        Me.txbCmdWindow7.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow7.TabIndex = 177
        Me.txbCmdWindow7.Multiline = True
        Me.txbCmdWindow7.ReadOnly = True
        Me.txbCmdWindow7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo7
        '
        Me.gpbInfo7.Controls.Add(Me.btnRun7)
        Me.gpbInfo7.Controls.Add(Me.txbInfoBox7)
        Me.gpbInfo7.Controls.Add(Me.Label61)
        Me.gpbInfo7.Controls.Add(Me.txbStartTime7)
        Me.gpbInfo7.Controls.Add(Me.lblEndRuntime7)
        Me.gpbInfo7.Controls.Add(Me.txbEndTime7)
        Me.gpbInfo7.Controls.Add(Me.Label77)
        Me.gpbInfo7.Controls.Add(Me.txbMainSN7)
        Me.gpbInfo7.Controls.Add(Me.Label78)
        Me.gpbInfo7.Controls.Add(Me.txbCartSN7)
        Me.gpbInfo7.Controls.Add(Me.Label62)
        Me.gpbInfo7.Controls.Add(Me.txbShotCnt7)
        Me.gpbInfo7.Controls.Add(Me.Panel9)
        Me.gpbInfo7.Controls.Add(Me.txbCmdWindow7)
        Me.gpbInfo7.Enabled = False
        Me.gpbInfo7.Location = New System.Drawing.Point(288, 474)
        Me.gpbInfo7.Name = "gpbInfo7"
        Me.gpbInfo7.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo7.TabIndex = 178
        Me.gpbInfo7.TabStop = False
        Me.gpbInfo7.Text = "CH7"
        '
        'btnRun8
        '
        Me.btnRun8.Location = New System.Drawing.Point(8, 20)
        Me.btnRun8.Name = "btnRun8"
        Me.btnRun8.Size = New System.Drawing.Size(80, 32)
        Me.btnRun8.TabIndex = 179
        Me.btnRun8.Text = "시작"
        Me.btnRun8.UseVisualStyleBackColor = True
        '
        'txbInfoBox8
        '
        Me.txbInfoBox8.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox8.Name = "txbInfoBox8"
        Me.txbInfoBox8.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox8.TabIndex = 180
        Me.txbInfoBox8.Multiline = True
        Me.txbInfoBox8.ReadOnly = True
        Me.txbInfoBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox8.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 62)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 181
        Me.Label54.Text = "시작시간"
        '
        'txbStartTime8
        '
        Me.txbStartTime8.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime8.Name = "txbStartTime8"
        Me.txbStartTime8.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime8.TabIndex = 182
        Me.txbStartTime8.ReadOnly = True
        Me.txbStartTime8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime8
        '
        Me.lblEndRuntime8.AutoSize = True
        Me.lblEndRuntime8.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime8.Name = "lblEndRuntime8"
        Me.lblEndRuntime8.TabIndex = 183
        Me.lblEndRuntime8.Text = "종료시간"
        '
        'txbEndTime8
        '
        Me.txbEndTime8.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime8.Name = "txbEndTime8"
        Me.txbEndTime8.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime8.TabIndex = 184
        Me.txbEndTime8.ReadOnly = True
        Me.txbEndTime8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(8, 112)
        Me.Label79.Name = "Label79"
        Me.Label79.TabIndex = 185
        Me.Label79.Text = "본체 S/N"
        '
        'txbMainSN8
        '
        Me.txbMainSN8.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN8.Name = "txbMainSN8"
        Me.txbMainSN8.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN8.TabIndex = 186
        Me.txbMainSN8.Text = "Click"
        Me.txbMainSN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(8, 137)
        Me.Label80.Name = "Label80"
        Me.Label80.TabIndex = 187
        Me.Label80.Text = "카트 S/N"
        '
        'txbCartSN8
        '
        Me.txbCartSN8.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN8.Name = "txbCartSN8"
        Me.txbCartSN8.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN8.TabIndex = 188
        Me.txbCartSN8.Text = "Click"
        Me.txbCartSN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 162)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 189
        Me.Label55.Text = "샷카운트"
        '
        'txbShotCnt8
        '
        Me.txbShotCnt8.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt8.Name = "txbShotCnt8"
        Me.txbShotCnt8.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt8.TabIndex = 190
        Me.txbShotCnt8.ReadOnly = True
        Me.txbShotCnt8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(70, 4)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 191
        Me.Label58.Text = "본체온도"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(160, 4)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 192
        Me.Label59.Text = "카트온도"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 26)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 193
        Me.Label56.Text = "시작"
        '
        'txtMainStartTemp8
        '
        Me.txtMainStartTemp8.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp8.Name = "txtMainStartTemp8"
        Me.txtMainStartTemp8.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp8.TabIndex = 194
        Me.txtMainStartTemp8.ReadOnly = True
        Me.txtMainStartTemp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp8
        '
        Me.txtCartStartTemp8.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp8.Name = "txtCartStartTemp8"
        Me.txtCartStartTemp8.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp8.TabIndex = 195
        Me.txtCartStartTemp8.ReadOnly = True
        Me.txtCartStartTemp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 50)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 196
        Me.Label57.Text = "종료"
        '
        'txtMainEndTemp8
        '
        Me.txtMainEndTemp8.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp8.Name = "txtMainEndTemp8"
        Me.txtMainEndTemp8.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp8.TabIndex = 197
        Me.txtMainEndTemp8.ReadOnly = True
        Me.txtMainEndTemp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp8
        '
        Me.txtCartEndTemp8.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp8.Name = "txtCartEndTemp8"
        Me.txtCartEndTemp8.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp8.TabIndex = 198
        Me.txtCartEndTemp8.ReadOnly = True
        Me.txtCartEndTemp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label58)
        Me.Panel8.Controls.Add(Me.Label59)
        Me.Panel8.Controls.Add(Me.Label56)
        Me.Panel8.Controls.Add(Me.txtMainStartTemp8)
        Me.Panel8.Controls.Add(Me.txtCartStartTemp8)
        Me.Panel8.Controls.Add(Me.Label57)
        Me.Panel8.Controls.Add(Me.txtMainEndTemp8)
        Me.Panel8.Controls.Add(Me.txtCartEndTemp8)
        Me.Panel8.Location = New System.Drawing.Point(8, 184)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(252, 74)
        Me.Panel8.TabIndex = 199
        '
        'txbCmdWindow8
        '
        Me.txbCmdWindow8.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow8.Name = "txbCmdWindow8"
        Me.txbCmdWindow8.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow8.TabIndex = 200
        Me.txbCmdWindow8.Multiline = True
        Me.txbCmdWindow8.ReadOnly = True
        Me.txbCmdWindow8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo8
        '
        Me.gpbInfo8.Controls.Add(Me.btnRun8)
        Me.gpbInfo8.Controls.Add(Me.txbInfoBox8)
        Me.gpbInfo8.Controls.Add(Me.Label54)
        Me.gpbInfo8.Controls.Add(Me.txbStartTime8)
        Me.gpbInfo8.Controls.Add(Me.lblEndRuntime8)
        Me.gpbInfo8.Controls.Add(Me.txbEndTime8)
        Me.gpbInfo8.Controls.Add(Me.Label79)
        Me.gpbInfo8.Controls.Add(Me.txbMainSN8)
        Me.gpbInfo8.Controls.Add(Me.Label80)
        Me.gpbInfo8.Controls.Add(Me.txbCartSN8)
        Me.gpbInfo8.Controls.Add(Me.Label55)
        Me.gpbInfo8.Controls.Add(Me.txbShotCnt8)
        Me.gpbInfo8.Controls.Add(Me.Panel8)
        Me.gpbInfo8.Controls.Add(Me.txbCmdWindow8)
        Me.gpbInfo8.Enabled = False
        Me.gpbInfo8.Location = New System.Drawing.Point(564, 474)
        Me.gpbInfo8.Name = "gpbInfo8"
        Me.gpbInfo8.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo8.TabIndex = 201
        Me.gpbInfo8.TabStop = False
        Me.gpbInfo8.Text = "CH8"
        '
        'btnRun9
        '
        Me.btnRun9.Location = New System.Drawing.Point(8, 20)
        Me.btnRun9.Name = "btnRun9"
        Me.btnRun9.Size = New System.Drawing.Size(80, 32)
        Me.btnRun9.TabIndex = 202
        Me.btnRun9.Text = "시작"
        Me.btnRun9.UseVisualStyleBackColor = True
        '
        'txbInfoBox9
        '
        Me.txbInfoBox9.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox9.Name = "txbInfoBox9"
        Me.txbInfoBox9.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox9.TabIndex = 203
        Me.txbInfoBox9.Multiline = True
        Me.txbInfoBox9.ReadOnly = True
        Me.txbInfoBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox9.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 62)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 204
        Me.Label47.Text = "시작시간"
        '
        'txbStartTime9
        '
        Me.txbStartTime9.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime9.Name = "txbStartTime9"
        Me.txbStartTime9.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime9.TabIndex = 205
        Me.txbStartTime9.ReadOnly = True
        Me.txbStartTime9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime9
        '
        Me.lblEndRuntime9.AutoSize = True
        Me.lblEndRuntime9.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime9.Name = "lblEndRuntime9"
        Me.lblEndRuntime9.TabIndex = 206
        Me.lblEndRuntime9.Text = "종료시간"
        '
        'txbEndTime9
        '
        Me.txbEndTime9.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime9.Name = "txbEndTime9"
        Me.txbEndTime9.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime9.TabIndex = 207
        Me.txbEndTime9.ReadOnly = True
        Me.txbEndTime9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(8, 112)
        Me.Label81.Name = "Label81"
        Me.Label81.TabIndex = 208
        Me.Label81.Text = "본체 S/N"
        '
        'txbMainSN9
        '
        Me.txbMainSN9.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN9.Name = "txbMainSN9"
        Me.txbMainSN9.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN9.TabIndex = 209
        Me.txbMainSN9.Text = "Click"
        Me.txbMainSN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(8, 137)
        Me.Label82.Name = "Label82"
        Me.Label82.TabIndex = 210
        Me.Label82.Text = "카트 S/N"
        '
        'txbCartSN9
        '
        Me.txbCartSN9.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN9.Name = "txbCartSN9"
        Me.txbCartSN9.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN9.TabIndex = 211
        Me.txbCartSN9.Text = "Click"
        Me.txbCartSN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 162)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 212
        Me.Label48.Text = "샷카운트"
        '
        'txbShotCnt9
        '
        Me.txbShotCnt9.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt9.Name = "txbShotCnt9"
        Me.txbShotCnt9.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt9.TabIndex = 213
        Me.txbShotCnt9.ReadOnly = True
        Me.txbShotCnt9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(70, 4)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 214
        Me.Label51.Text = "본체온도"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(160, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 215
        Me.Label52.Text = "카트온도"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 26)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 216
        Me.Label49.Text = "시작"
        '
        'txtMainStartTemp9
        '
        Me.txtMainStartTemp9.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp9.Name = "txtMainStartTemp9"
        Me.txtMainStartTemp9.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp9.TabIndex = 217
        Me.txtMainStartTemp9.ReadOnly = True
        Me.txtMainStartTemp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp9
        '
        Me.txtCartStartTemp9.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp9.Name = "txtCartStartTemp9"
        Me.txtCartStartTemp9.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp9.TabIndex = 218
        Me.txtCartStartTemp9.ReadOnly = True
        Me.txtCartStartTemp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 50)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 219
        Me.Label50.Text = "종료"
        '
        'txtMainEndTemp9
        '
        Me.txtMainEndTemp9.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp9.Name = "txtMainEndTemp9"
        Me.txtMainEndTemp9.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp9.TabIndex = 220
        Me.txtMainEndTemp9.ReadOnly = True
        Me.txtMainEndTemp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp9
        '
        Me.txtCartEndTemp9.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp9.Name = "txtCartEndTemp9"
        Me.txtCartEndTemp9.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp9.TabIndex = 221
        Me.txtCartEndTemp9.ReadOnly = True
        Me.txtCartEndTemp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label51)
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Controls.Add(Me.Label49)
        Me.Panel7.Controls.Add(Me.txtMainStartTemp9)
        Me.Panel7.Controls.Add(Me.txtCartStartTemp9)
        Me.Panel7.Controls.Add(Me.Label50)
        Me.Panel7.Controls.Add(Me.txtMainEndTemp9)
        Me.Panel7.Controls.Add(Me.txtCartEndTemp9)
        Me.Panel7.Location = New System.Drawing.Point(8, 184)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(252, 74)
        Me.Panel7.TabIndex = 222
        '
        'txbCmdWindow9
        '
        Me.txbCmdWindow9.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow9.Name = "txbCmdWindow9"
        Me.txbCmdWindow9.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow9.TabIndex = 223
        Me.txbCmdWindow9.Multiline = True
        Me.txbCmdWindow9.ReadOnly = True
        Me.txbCmdWindow9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo9
        '
        Me.gpbInfo9.Controls.Add(Me.btnRun9)
        Me.gpbInfo9.Controls.Add(Me.txbInfoBox9)
        Me.gpbInfo9.Controls.Add(Me.Label47)
        Me.gpbInfo9.Controls.Add(Me.txbStartTime9)
        Me.gpbInfo9.Controls.Add(Me.lblEndRuntime9)
        Me.gpbInfo9.Controls.Add(Me.txbEndTime9)
        Me.gpbInfo9.Controls.Add(Me.Label81)
        Me.gpbInfo9.Controls.Add(Me.txbMainSN9)
        Me.gpbInfo9.Controls.Add(Me.Label82)
        Me.gpbInfo9.Controls.Add(Me.txbCartSN9)
        Me.gpbInfo9.Controls.Add(Me.Label48)
        Me.gpbInfo9.Controls.Add(Me.txbShotCnt9)
        Me.gpbInfo9.Controls.Add(Me.Panel7)
        Me.gpbInfo9.Controls.Add(Me.txbCmdWindow9)
        Me.gpbInfo9.Enabled = False
        Me.gpbInfo9.Location = New System.Drawing.Point(840, 474)
        Me.gpbInfo9.Name = "gpbInfo9"
        Me.gpbInfo9.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo9.TabIndex = 224
        Me.gpbInfo9.TabStop = False
        Me.gpbInfo9.Text = "CH9"
        '
        'btnRun10
        '
        Me.btnRun10.Location = New System.Drawing.Point(8, 20)
        Me.btnRun10.Name = "btnRun10"
        Me.btnRun10.Size = New System.Drawing.Size(80, 32)
        Me.btnRun10.TabIndex = 225
        Me.btnRun10.Text = "시작"
        Me.btnRun10.UseVisualStyleBackColor = True
        '
        'txbInfoBox10
        '
        Me.txbInfoBox10.Location = New System.Drawing.Point(94, 20)
        Me.txbInfoBox10.Name = "txbInfoBox10"
        Me.txbInfoBox10.Size = New System.Drawing.Size(166, 32)
        Me.txbInfoBox10.TabIndex = 226
        Me.txbInfoBox10.Multiline = True
        Me.txbInfoBox10.ReadOnly = True
        Me.txbInfoBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbInfoBox10.Font = New System.Drawing.Font("굴림", 14.0!, System.Drawing.FontStyle.Bold)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 62)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 227
        Me.Label40.Text = "시작시간"
        '
        'txbStartTime10
        '
        Me.txbStartTime10.Location = New System.Drawing.Point(94, 58)
        Me.txbStartTime10.Name = "txbStartTime10"
        Me.txbStartTime10.Size = New System.Drawing.Size(166, 21)
        Me.txbStartTime10.TabIndex = 228
        Me.txbStartTime10.ReadOnly = True
        Me.txbStartTime10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndRuntime10
        '
        Me.lblEndRuntime10.AutoSize = True
        Me.lblEndRuntime10.Location = New System.Drawing.Point(8, 87)
        Me.lblEndRuntime10.Name = "lblEndRuntime10"
        Me.lblEndRuntime10.TabIndex = 229
        Me.lblEndRuntime10.Text = "종료시간"
        '
        'txbEndTime10
        '
        Me.txbEndTime10.Location = New System.Drawing.Point(94, 83)
        Me.txbEndTime10.Name = "txbEndTime10"
        Me.txbEndTime10.Size = New System.Drawing.Size(166, 21)
        Me.txbEndTime10.TabIndex = 230
        Me.txbEndTime10.ReadOnly = True
        Me.txbEndTime10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(8, 112)
        Me.Label83.Name = "Label83"
        Me.Label83.TabIndex = 231
        Me.Label83.Text = "본체 S/N"
        '
        'txbMainSN10
        '
        Me.txbMainSN10.Location = New System.Drawing.Point(94, 108)
        Me.txbMainSN10.Name = "txbMainSN10"
        Me.txbMainSN10.Size = New System.Drawing.Size(166, 21)
        Me.txbMainSN10.TabIndex = 232
        Me.txbMainSN10.Text = "Click"
        Me.txbMainSN10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(8, 137)
        Me.Label84.Name = "Label84"
        Me.Label84.TabIndex = 233
        Me.Label84.Text = "카트 S/N"
        '
        'txbCartSN10
        '
        Me.txbCartSN10.Location = New System.Drawing.Point(94, 133)
        Me.txbCartSN10.Name = "txbCartSN10"
        Me.txbCartSN10.Size = New System.Drawing.Size(166, 21)
        Me.txbCartSN10.TabIndex = 234
        Me.txbCartSN10.Text = "Click"
        Me.txbCartSN10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 162)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 235
        Me.Label41.Text = "샷카운트"
        '
        'txbShotCnt10
        '
        Me.txbShotCnt10.Location = New System.Drawing.Point(94, 158)
        Me.txbShotCnt10.Name = "txbShotCnt10"
        Me.txbShotCnt10.Size = New System.Drawing.Size(166, 21)
        Me.txbShotCnt10.TabIndex = 236
        Me.txbShotCnt10.ReadOnly = True
        Me.txbShotCnt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(70, 4)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 237
        Me.Label44.Text = "본체온도"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(160, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 238
        Me.Label45.Text = "카트온도"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 26)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 239
        Me.Label42.Text = "시작"
        '
        'txtMainStartTemp10
        '
        Me.txtMainStartTemp10.Location = New System.Drawing.Point(70, 22)
        Me.txtMainStartTemp10.Name = "txtMainStartTemp10"
        Me.txtMainStartTemp10.Size = New System.Drawing.Size(80, 21)
        Me.txtMainStartTemp10.TabIndex = 240
        Me.txtMainStartTemp10.ReadOnly = True
        Me.txtMainStartTemp10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartStartTemp10
        '
        Me.txtCartStartTemp10.Location = New System.Drawing.Point(160, 22)
        Me.txtCartStartTemp10.Name = "txtCartStartTemp10"
        Me.txtCartStartTemp10.Size = New System.Drawing.Size(80, 21)
        Me.txtCartStartTemp10.TabIndex = 241
        Me.txtCartStartTemp10.ReadOnly = True
        Me.txtCartStartTemp10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 50)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 242
        Me.Label43.Text = "종료"
        '
        'txtMainEndTemp10
        '
        Me.txtMainEndTemp10.Location = New System.Drawing.Point(70, 46)
        Me.txtMainEndTemp10.Name = "txtMainEndTemp10"
        Me.txtMainEndTemp10.Size = New System.Drawing.Size(80, 21)
        Me.txtMainEndTemp10.TabIndex = 243
        Me.txtMainEndTemp10.ReadOnly = True
        Me.txtMainEndTemp10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCartEndTemp10
        '
        Me.txtCartEndTemp10.Location = New System.Drawing.Point(160, 46)
        Me.txtCartEndTemp10.Name = "txtCartEndTemp10"
        Me.txtCartEndTemp10.Size = New System.Drawing.Size(80, 21)
        Me.txtCartEndTemp10.TabIndex = 244
        Me.txtCartEndTemp10.ReadOnly = True
        Me.txtCartEndTemp10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.txtMainStartTemp10)
        Me.Panel6.Controls.Add(Me.txtCartStartTemp10)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.txtMainEndTemp10)
        Me.Panel6.Controls.Add(Me.txtCartEndTemp10)
        Me.Panel6.Location = New System.Drawing.Point(8, 184)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(252, 74)
        Me.Panel6.TabIndex = 245
        '
        'txbCmdWindow10
        '
        Me.txbCmdWindow10.Location = New System.Drawing.Point(8, 264)
        Me.txbCmdWindow10.Name = "txbCmdWindow10"
        Me.txbCmdWindow10.Size = New System.Drawing.Size(252, 108)
        Me.txbCmdWindow10.TabIndex = 246
        Me.txbCmdWindow10.Multiline = True
        Me.txbCmdWindow10.ReadOnly = True
        Me.txbCmdWindow10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'gpbInfo10
        '
        Me.gpbInfo10.Controls.Add(Me.btnRun10)
        Me.gpbInfo10.Controls.Add(Me.txbInfoBox10)
        Me.gpbInfo10.Controls.Add(Me.Label40)
        Me.gpbInfo10.Controls.Add(Me.txbStartTime10)
        Me.gpbInfo10.Controls.Add(Me.lblEndRuntime10)
        Me.gpbInfo10.Controls.Add(Me.txbEndTime10)
        Me.gpbInfo10.Controls.Add(Me.Label83)
        Me.gpbInfo10.Controls.Add(Me.txbMainSN10)
        Me.gpbInfo10.Controls.Add(Me.Label84)
        Me.gpbInfo10.Controls.Add(Me.txbCartSN10)
        Me.gpbInfo10.Controls.Add(Me.Label41)
        Me.gpbInfo10.Controls.Add(Me.txbShotCnt10)
        Me.gpbInfo10.Controls.Add(Me.Panel6)
        Me.gpbInfo10.Controls.Add(Me.txbCmdWindow10)
        Me.gpbInfo10.Enabled = False
        Me.gpbInfo10.Location = New System.Drawing.Point(1116, 474)
        Me.gpbInfo10.Name = "gpbInfo10"
        Me.gpbInfo10.Size = New System.Drawing.Size(268, 380)
        Me.gpbInfo10.TabIndex = 247
        Me.gpbInfo10.TabStop = False
        Me.gpbInfo10.Text = "CH10"
        '
        'runTimeTimer
        '
        Me.runTimeTimer.Enabled = True
        Me.runTimeTimer.Interval = 1000
        '
        'cmdTimer
        '
        Me.cmdTimer.Enabled = True
        Me.cmdTimer.Interval = 100
        '
        'LiveTimer
        '
        Me.LiveTimer.Enabled = True
        Me.LiveTimer.Interval = 500
        '
        'AgingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1390, 862)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gpbInfo1)
        Me.Controls.Add(Me.gpbInfo2)
        Me.Controls.Add(Me.gpbInfo3)
        Me.Controls.Add(Me.gpbInfo4)
        Me.Controls.Add(Me.gpbInfo5)
        Me.Controls.Add(Me.gpbInfo6)
        Me.Controls.Add(Me.gpbInfo7)
        Me.Controls.Add(Me.gpbInfo8)
        Me.Controls.Add(Me.gpbInfo9)
        Me.Controls.Add(Me.gpbInfo10)
        Me.Controls.Add(Me.btnExit)
        Me.MaximizeBox = False
        Me.Name = "AgingForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WELNODEX Aging Tester"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gpbInfo1.ResumeLayout(False)
        Me.gpbInfo1.PerformLayout()
        Me.gpbInfo2.ResumeLayout(False)
        Me.gpbInfo2.PerformLayout()
        Me.gpbInfo3.ResumeLayout(False)
        Me.gpbInfo3.PerformLayout()
        Me.gpbInfo4.ResumeLayout(False)
        Me.gpbInfo4.PerformLayout()
        Me.gpbInfo5.ResumeLayout(False)
        Me.gpbInfo5.PerformLayout()
        Me.gpbInfo6.ResumeLayout(False)
        Me.gpbInfo6.PerformLayout()
        Me.gpbInfo7.ResumeLayout(False)
        Me.gpbInfo7.PerformLayout()
        Me.gpbInfo8.ResumeLayout(False)
        Me.gpbInfo8.PerformLayout()
        Me.gpbInfo9.ResumeLayout(False)
        Me.gpbInfo9.PerformLayout()
        Me.gpbInfo10.ResumeLayout(False)
        Me.gpbInfo10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
