<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TD_JIG
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TD_JIG))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gpbKeyPAD = New System.Windows.Forms.GroupBox()
        Me.gpbCart = New System.Windows.Forms.GroupBox()
        Me.rdbCartUse = New System.Windows.Forms.RadioButton()
        Me.rdbCartNoUse = New System.Windows.Forms.RadioButton()
        Me.gpbPad = New System.Windows.Forms.Panel()
        Me.btnPadApply = New System.Windows.Forms.Button()
        Me.btnPadBack = New System.Windows.Forms.Button()
        Me.btnPad0 = New System.Windows.Forms.Button()
        Me.btnPadDel = New System.Windows.Forms.Button()
        Me.btnPad9 = New System.Windows.Forms.Button()
        Me.btnPad8 = New System.Windows.Forms.Button()
        Me.btnPad7 = New System.Windows.Forms.Button()
        Me.btnPad6 = New System.Windows.Forms.Button()
        Me.btnPad5 = New System.Windows.Forms.Button()
        Me.btnPad4 = New System.Windows.Forms.Button()
        Me.btnPad3 = New System.Windows.Forms.Button()
        Me.btnPad2 = New System.Windows.Forms.Button()
        Me.btnPad1 = New System.Windows.Forms.Button()
        Me.gpbDigit = New System.Windows.Forms.GroupBox()
        Me.btnPad1p = New System.Windows.Forms.Button()
        Me.btnPad1m = New System.Windows.Forms.Button()
        Me.btnPad10p = New System.Windows.Forms.Button()
        Me.btnPad10m = New System.Windows.Forms.Button()
        Me.btnPad100p = New System.Windows.Forms.Button()
        Me.btnPad100m = New System.Windows.Forms.Button()
        Me.btnPad1000p = New System.Windows.Forms.Button()
        Me.btnPad1000m = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdSerial = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gpbFreq = New System.Windows.Forms.GroupBox()
        Me.btnFrqRd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txbFreq = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.runTimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.cmdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gpbKeyPAD.SuspendLayout()
        Me.gpbCart.SuspendLayout()
        Me.gpbPad.SuspendLayout()
        Me.gpbDigit.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gpbFreq.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Silver
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(375, 5)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(115, 75)
        Me.btnExit.TabIndex = 37
        Me.btnExit.Text = "종료"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'gpbKeyPAD
        '
        Me.gpbKeyPAD.Controls.Add(Me.gpbCart)
        Me.gpbKeyPAD.Controls.Add(Me.gpbPad)
        Me.gpbKeyPAD.Controls.Add(Me.gpbDigit)
        Me.gpbKeyPAD.Controls.Add(Me.GroupBox3)
        Me.gpbKeyPAD.Controls.Add(Me.btnExit)
        Me.gpbKeyPAD.Location = New System.Drawing.Point(505, 3)
        Me.gpbKeyPAD.Name = "gpbKeyPAD"
        Me.gpbKeyPAD.Size = New System.Drawing.Size(498, 720)
        Me.gpbKeyPAD.TabIndex = 39
        Me.gpbKeyPAD.TabStop = False
        '
        'gpbCart
        '
        Me.gpbCart.Controls.Add(Me.rdbCartUse)
        Me.gpbCart.Controls.Add(Me.rdbCartNoUse)
        Me.gpbCart.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gpbCart.Location = New System.Drawing.Point(5, 87)
        Me.gpbCart.Name = "gpbCart"
        Me.gpbCart.Size = New System.Drawing.Size(490, 55)
        Me.gpbCart.TabIndex = 58
        Me.gpbCart.TabStop = False
        Me.gpbCart.Text = "카트리지 인식 모드"
        '
        'rdbCartUse
        '
        Me.rdbCartUse.AutoSize = True
        Me.rdbCartUse.ForeColor = System.Drawing.Color.Blue
        Me.rdbCartUse.Location = New System.Drawing.Point(266, 22)
        Me.rdbCartUse.Name = "rdbCartUse"
        Me.rdbCartUse.Size = New System.Drawing.Size(174, 20)
        Me.rdbCartUse.TabIndex = 1
        Me.rdbCartUse.Text = "카트리지 인식 모드"
        Me.rdbCartUse.UseVisualStyleBackColor = True
        '
        'rdbCartNoUse
        '
        Me.rdbCartNoUse.AutoSize = True
        Me.rdbCartNoUse.ForeColor = System.Drawing.Color.Red
        Me.rdbCartNoUse.Location = New System.Drawing.Point(14, 22)
        Me.rdbCartNoUse.Name = "rdbCartNoUse"
        Me.rdbCartNoUse.Size = New System.Drawing.Size(191, 20)
        Me.rdbCartNoUse.TabIndex = 0
        Me.rdbCartNoUse.Text = "카트리지 미인식 모드"
        Me.rdbCartNoUse.UseVisualStyleBackColor = True
        '
        'gpbPad
        '
        Me.gpbPad.Controls.Add(Me.btnPadApply)
        Me.gpbPad.Controls.Add(Me.btnPadBack)
        Me.gpbPad.Controls.Add(Me.btnPad0)
        Me.gpbPad.Controls.Add(Me.btnPadDel)
        Me.gpbPad.Controls.Add(Me.btnPad9)
        Me.gpbPad.Controls.Add(Me.btnPad8)
        Me.gpbPad.Controls.Add(Me.btnPad7)
        Me.gpbPad.Controls.Add(Me.btnPad6)
        Me.gpbPad.Controls.Add(Me.btnPad5)
        Me.gpbPad.Controls.Add(Me.btnPad4)
        Me.gpbPad.Controls.Add(Me.btnPad3)
        Me.gpbPad.Controls.Add(Me.btnPad2)
        Me.gpbPad.Controls.Add(Me.btnPad1)
        Me.gpbPad.Location = New System.Drawing.Point(6, 291)
        Me.gpbPad.Name = "gpbPad"
        Me.gpbPad.Size = New System.Drawing.Size(490, 428)
        Me.gpbPad.TabIndex = 57
        '
        'btnPadApply
        '
        Me.btnPadApply.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPadApply.Location = New System.Drawing.Point(13, 363)
        Me.btnPadApply.Name = "btnPadApply"
        Me.btnPadApply.Size = New System.Drawing.Size(470, 60)
        Me.btnPadApply.TabIndex = 77
        Me.btnPadApply.Text = "주파수 적용"
        Me.btnPadApply.UseVisualStyleBackColor = True
        '
        'btnPadBack
        '
        Me.btnPadBack.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPadBack.Location = New System.Drawing.Point(333, 273)
        Me.btnPadBack.Name = "btnPadBack"
        Me.btnPadBack.Size = New System.Drawing.Size(150, 80)
        Me.btnPadBack.TabIndex = 76
        Me.btnPadBack.Text = "BACK"
        Me.btnPadBack.UseVisualStyleBackColor = True
        '
        'btnPad0
        '
        Me.btnPad0.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad0.Location = New System.Drawing.Point(173, 273)
        Me.btnPad0.Name = "btnPad0"
        Me.btnPad0.Size = New System.Drawing.Size(150, 80)
        Me.btnPad0.TabIndex = 75
        Me.btnPad0.Text = "0"
        Me.btnPad0.UseVisualStyleBackColor = True
        '
        'btnPadDel
        '
        Me.btnPadDel.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPadDel.Location = New System.Drawing.Point(13, 273)
        Me.btnPadDel.Name = "btnPadDel"
        Me.btnPadDel.Size = New System.Drawing.Size(150, 80)
        Me.btnPadDel.TabIndex = 74
        Me.btnPadDel.Text = "DEL"
        Me.btnPadDel.UseVisualStyleBackColor = True
        '
        'btnPad9
        '
        Me.btnPad9.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad9.Location = New System.Drawing.Point(333, 3)
        Me.btnPad9.Name = "btnPad9"
        Me.btnPad9.Size = New System.Drawing.Size(150, 80)
        Me.btnPad9.TabIndex = 73
        Me.btnPad9.Text = "9"
        Me.btnPad9.UseVisualStyleBackColor = True
        '
        'btnPad8
        '
        Me.btnPad8.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad8.Location = New System.Drawing.Point(173, 3)
        Me.btnPad8.Name = "btnPad8"
        Me.btnPad8.Size = New System.Drawing.Size(150, 80)
        Me.btnPad8.TabIndex = 72
        Me.btnPad8.Text = "8"
        Me.btnPad8.UseVisualStyleBackColor = True
        '
        'btnPad7
        '
        Me.btnPad7.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad7.Location = New System.Drawing.Point(13, 3)
        Me.btnPad7.Name = "btnPad7"
        Me.btnPad7.Size = New System.Drawing.Size(150, 80)
        Me.btnPad7.TabIndex = 71
        Me.btnPad7.Text = "7"
        Me.btnPad7.UseVisualStyleBackColor = True
        '
        'btnPad6
        '
        Me.btnPad6.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad6.Location = New System.Drawing.Point(333, 93)
        Me.btnPad6.Name = "btnPad6"
        Me.btnPad6.Size = New System.Drawing.Size(150, 80)
        Me.btnPad6.TabIndex = 70
        Me.btnPad6.Text = "6"
        Me.btnPad6.UseVisualStyleBackColor = True
        '
        'btnPad5
        '
        Me.btnPad5.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad5.Location = New System.Drawing.Point(173, 93)
        Me.btnPad5.Name = "btnPad5"
        Me.btnPad5.Size = New System.Drawing.Size(150, 80)
        Me.btnPad5.TabIndex = 69
        Me.btnPad5.Text = "5"
        Me.btnPad5.UseVisualStyleBackColor = True
        '
        'btnPad4
        '
        Me.btnPad4.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad4.Location = New System.Drawing.Point(13, 93)
        Me.btnPad4.Name = "btnPad4"
        Me.btnPad4.Size = New System.Drawing.Size(150, 80)
        Me.btnPad4.TabIndex = 68
        Me.btnPad4.Text = "4"
        Me.btnPad4.UseVisualStyleBackColor = True
        '
        'btnPad3
        '
        Me.btnPad3.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad3.Location = New System.Drawing.Point(333, 183)
        Me.btnPad3.Name = "btnPad3"
        Me.btnPad3.Size = New System.Drawing.Size(150, 80)
        Me.btnPad3.TabIndex = 67
        Me.btnPad3.Text = "3"
        Me.btnPad3.UseVisualStyleBackColor = True
        '
        'btnPad2
        '
        Me.btnPad2.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad2.Location = New System.Drawing.Point(173, 183)
        Me.btnPad2.Name = "btnPad2"
        Me.btnPad2.Size = New System.Drawing.Size(150, 80)
        Me.btnPad2.TabIndex = 66
        Me.btnPad2.Text = "2"
        Me.btnPad2.UseVisualStyleBackColor = True
        '
        'btnPad1
        '
        Me.btnPad1.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad1.Location = New System.Drawing.Point(13, 183)
        Me.btnPad1.Name = "btnPad1"
        Me.btnPad1.Size = New System.Drawing.Size(150, 80)
        Me.btnPad1.TabIndex = 65
        Me.btnPad1.Text = "1"
        Me.btnPad1.UseVisualStyleBackColor = True
        '
        'gpbDigit
        '
        Me.gpbDigit.Controls.Add(Me.btnPad1p)
        Me.gpbDigit.Controls.Add(Me.btnPad1m)
        Me.gpbDigit.Controls.Add(Me.btnPad10p)
        Me.gpbDigit.Controls.Add(Me.btnPad10m)
        Me.gpbDigit.Controls.Add(Me.btnPad100p)
        Me.gpbDigit.Controls.Add(Me.btnPad100m)
        Me.gpbDigit.Controls.Add(Me.btnPad1000p)
        Me.gpbDigit.Controls.Add(Me.btnPad1000m)
        Me.gpbDigit.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpbDigit.Location = New System.Drawing.Point(5, 150)
        Me.gpbDigit.Name = "gpbDigit"
        Me.gpbDigit.Size = New System.Drawing.Size(490, 135)
        Me.gpbDigit.TabIndex = 50
        Me.gpbDigit.TabStop = False
        Me.gpbDigit.Text = "자리수 조정"
        '
        'btnPad1p
        '
        Me.btnPad1p.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad1p.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad1p.ForeColor = System.Drawing.Color.Red
        Me.btnPad1p.Location = New System.Drawing.Point(393, 21)
        Me.btnPad1p.Name = "btnPad1p"
        Me.btnPad1p.Size = New System.Drawing.Size(92, 50)
        Me.btnPad1p.TabIndex = 65
        Me.btnPad1p.Text = "+1"
        Me.btnPad1p.UseVisualStyleBackColor = False
        '
        'btnPad1m
        '
        Me.btnPad1m.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad1m.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad1m.ForeColor = System.Drawing.Color.Blue
        Me.btnPad1m.Location = New System.Drawing.Point(393, 78)
        Me.btnPad1m.Name = "btnPad1m"
        Me.btnPad1m.Size = New System.Drawing.Size(92, 50)
        Me.btnPad1m.TabIndex = 64
        Me.btnPad1m.Text = "-1"
        Me.btnPad1m.UseVisualStyleBackColor = False
        '
        'btnPad10p
        '
        Me.btnPad10p.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad10p.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad10p.ForeColor = System.Drawing.Color.Red
        Me.btnPad10p.Location = New System.Drawing.Point(266, 21)
        Me.btnPad10p.Name = "btnPad10p"
        Me.btnPad10p.Size = New System.Drawing.Size(92, 50)
        Me.btnPad10p.TabIndex = 63
        Me.btnPad10p.Text = "+10"
        Me.btnPad10p.UseVisualStyleBackColor = False
        '
        'btnPad10m
        '
        Me.btnPad10m.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad10m.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad10m.ForeColor = System.Drawing.Color.Blue
        Me.btnPad10m.Location = New System.Drawing.Point(266, 78)
        Me.btnPad10m.Name = "btnPad10m"
        Me.btnPad10m.Size = New System.Drawing.Size(92, 50)
        Me.btnPad10m.TabIndex = 62
        Me.btnPad10m.Text = "-10"
        Me.btnPad10m.UseVisualStyleBackColor = False
        '
        'btnPad100p
        '
        Me.btnPad100p.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad100p.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad100p.ForeColor = System.Drawing.Color.Red
        Me.btnPad100p.Location = New System.Drawing.Point(140, 20)
        Me.btnPad100p.Name = "btnPad100p"
        Me.btnPad100p.Size = New System.Drawing.Size(92, 50)
        Me.btnPad100p.TabIndex = 61
        Me.btnPad100p.Text = "+100"
        Me.btnPad100p.UseVisualStyleBackColor = False
        '
        'btnPad100m
        '
        Me.btnPad100m.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad100m.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnPad100m.ForeColor = System.Drawing.Color.Blue
        Me.btnPad100m.Location = New System.Drawing.Point(140, 78)
        Me.btnPad100m.Name = "btnPad100m"
        Me.btnPad100m.Size = New System.Drawing.Size(92, 50)
        Me.btnPad100m.TabIndex = 60
        Me.btnPad100m.Text = "-100"
        Me.btnPad100m.UseVisualStyleBackColor = False
        '
        'btnPad1000p
        '
        Me.btnPad1000p.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad1000p.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPad1000p.ForeColor = System.Drawing.Color.Red
        Me.btnPad1000p.Location = New System.Drawing.Point(14, 21)
        Me.btnPad1000p.Name = "btnPad1000p"
        Me.btnPad1000p.Size = New System.Drawing.Size(92, 50)
        Me.btnPad1000p.TabIndex = 59
        Me.btnPad1000p.Text = "+1000"
        Me.btnPad1000p.UseVisualStyleBackColor = False
        '
        'btnPad1000m
        '
        Me.btnPad1000m.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnPad1000m.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold)
        Me.btnPad1000m.ForeColor = System.Drawing.Color.Blue
        Me.btnPad1000m.Location = New System.Drawing.Point(14, 78)
        Me.btnPad1000m.Name = "btnPad1000m"
        Me.btnPad1000m.Size = New System.Drawing.Size(92, 50)
        Me.btnPad1000m.TabIndex = 58
        Me.btnPad1000m.Text = "-1000"
        Me.btnPad1000m.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Silver
        Me.GroupBox3.Controls.Add(Me.cboComPort)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cmdSerial)
        Me.GroupBox3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(365, 75)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "통신 설정"
        '
        'cboComPort
        '
        Me.cboComPort.BackColor = System.Drawing.Color.Yellow
        Me.cboComPort.Font = New System.Drawing.Font("굴림", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboComPort.ForeColor = System.Drawing.Color.Black
        Me.cboComPort.FormattingEnabled = True
        Me.cboComPort.Location = New System.Drawing.Point(121, 29)
        Me.cboComPort.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(136, 32)
        Me.cboComPort.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 24)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "통신포트"
        '
        'cmdSerial
        '
        Me.cmdSerial.Font = New System.Drawing.Font("굴림", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSerial.Location = New System.Drawing.Point(266, 25)
        Me.cmdSerial.Name = "cmdSerial"
        Me.cmdSerial.Size = New System.Drawing.Size(84, 39)
        Me.cmdSerial.TabIndex = 16
        Me.cmdSerial.Text = "열기"
        Me.cmdSerial.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.gpbFreq)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(498, 720)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        '
        'gpbFreq
        '
        Me.gpbFreq.Controls.Add(Me.btnFrqRd)
        Me.gpbFreq.Controls.Add(Me.Label1)
        Me.gpbFreq.Controls.Add(Me.txbFreq)
        Me.gpbFreq.Location = New System.Drawing.Point(5, 87)
        Me.gpbFreq.Name = "gpbFreq"
        Me.gpbFreq.Size = New System.Drawing.Size(490, 630)
        Me.gpbFreq.TabIndex = 56
        Me.gpbFreq.TabStop = False
        '
        'btnFrqRd
        '
        Me.btnFrqRd.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnFrqRd.Location = New System.Drawing.Point(10, 567)
        Me.btnFrqRd.Name = "btnFrqRd"
        Me.btnFrqRd.Size = New System.Drawing.Size(470, 60)
        Me.btnFrqRd.TabIndex = 78
        Me.btnFrqRd.Text = "주파수 읽기"
        Me.btnFrqRd.UseVisualStyleBackColor = True
        Me.btnFrqRd.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 237)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 64)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "주파수"
        '
        'txbFreq
        '
        Me.txbFreq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txbFreq.Font = New System.Drawing.Font("굴림", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbFreq.Location = New System.Drawing.Point(227, 207)
        Me.txbFreq.Name = "txbFreq"
        Me.txbFreq.Size = New System.Drawing.Size(260, 118)
        Me.txbFreq.TabIndex = 56
        Me.txbFreq.Text = "7000"
        Me.txbFreq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Silver
        Me.GroupBox4.Controls.Add(Me.lblTime)
        Me.GroupBox4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(486, 75)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "현재시간"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("돋움", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(5, 26)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(477, 35)
        Me.lblTime.TabIndex = 18
        Me.lblTime.Text = "2015-00-00 오전 00:00:00"
        '
        'runTimeTimer
        '
        Me.runTimeTimer.Enabled = True
        Me.runTimeTimer.Interval = 1000
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 230400
        '
        'cmdTimer
        '
        Me.cmdTimer.Enabled = True
        Me.cmdTimer.Interval = 10
        '
        'TD_JIG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gpbKeyPAD)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "TD_JIG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WELNODEX TD TEST JIG Ver 1.3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gpbKeyPAD.ResumeLayout(False)
        Me.gpbCart.ResumeLayout(False)
        Me.gpbCart.PerformLayout()
        Me.gpbPad.ResumeLayout(False)
        Me.gpbDigit.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.gpbFreq.ResumeLayout(False)
        Me.gpbFreq.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents gpbKeyPAD As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboComPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSerial As System.Windows.Forms.Button
    Friend WithEvents gpbDigit As System.Windows.Forms.GroupBox
    Friend WithEvents btnPad1p As System.Windows.Forms.Button
    Friend WithEvents btnPad1m As System.Windows.Forms.Button
    Friend WithEvents btnPad10p As System.Windows.Forms.Button
    Friend WithEvents btnPad10m As System.Windows.Forms.Button
    Friend WithEvents btnPad100p As System.Windows.Forms.Button
    Friend WithEvents btnPad100m As System.Windows.Forms.Button
    Friend WithEvents btnPad1000p As System.Windows.Forms.Button
    Friend WithEvents btnPad1000m As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents runTimeTimer As System.Windows.Forms.Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents cmdTimer As System.Windows.Forms.Timer
    Friend WithEvents gpbPad As System.Windows.Forms.Panel
    Friend WithEvents btnPadApply As System.Windows.Forms.Button
    Friend WithEvents btnPadBack As System.Windows.Forms.Button
    Friend WithEvents btnPad0 As System.Windows.Forms.Button
    Friend WithEvents btnPadDel As System.Windows.Forms.Button
    Friend WithEvents btnPad9 As System.Windows.Forms.Button
    Friend WithEvents btnPad8 As System.Windows.Forms.Button
    Friend WithEvents btnPad7 As System.Windows.Forms.Button
    Friend WithEvents btnPad6 As System.Windows.Forms.Button
    Friend WithEvents btnPad5 As System.Windows.Forms.Button
    Friend WithEvents btnPad4 As System.Windows.Forms.Button
    Friend WithEvents btnPad3 As System.Windows.Forms.Button
    Friend WithEvents btnPad2 As System.Windows.Forms.Button
    Friend WithEvents btnPad1 As System.Windows.Forms.Button
    Friend WithEvents gpbCart As System.Windows.Forms.GroupBox
    Friend WithEvents rdbCartUse As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCartNoUse As System.Windows.Forms.RadioButton
    Friend WithEvents gpbFreq As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txbFreq As System.Windows.Forms.TextBox
    Friend WithEvents btnFrqRd As System.Windows.Forms.Button

End Class
