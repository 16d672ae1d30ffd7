Partial Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.lbValueError.Location = New System.Drawing.Point(9, 141)
        Me.lbValueError.Name = "lbValueError"
        Me.lbValueError.Size = New System.Drawing.Size(107, 26)
        Me.lbValueError.TabIndex = 105
        Me.lbValueError.Text = "전류값간격"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label73.Location = New System.Drawing.Point(272, 141)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(69, 26)
        Me.Label73.TabIndex = 106
        Me.Label73.Text = "더미샷"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label60.Location = New System.Drawing.Point(463, 92)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(52, 26)
        Me.Label60.TabIndex = 103
        Me.Label60.Text = "[ms]"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label61.Location = New System.Drawing.Point(211, 92)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 26)
        Me.Label61.TabIndex = 102
        Me.Label61.Text = "[ms]"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label62.Location = New System.Drawing.Point(23, 92)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(88, 26)
        Me.Label62.TabIndex = 99
        Me.Label62.Text = "시작대기"
        '
        'txbWaitDelay
        '
        Me.txbWaitDelay.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbWaitDelay.Location = New System.Drawing.Point(360, 84)
        Me.txbWaitDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbWaitDelay.Name = "txbWaitDelay"
        Me.txbWaitDelay.Size = New System.Drawing.Size(102, 42)
        Me.txbWaitDelay.TabIndex = 98
        Me.txbWaitDelay.Text = "5000"
        Me.txbWaitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label63.Location = New System.Drawing.Point(274, 92)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 26)
        Me.Label63.TabIndex = 100
        Me.Label63.Text = "측정대기"
        '
        'txbStartWaitDelay
        '
        Me.txbStartWaitDelay.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbStartWaitDelay.Location = New System.Drawing.Point(109, 84)
        Me.txbStartWaitDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbStartWaitDelay.Name = "txbStartWaitDelay"
        Me.txbStartWaitDelay.Size = New System.Drawing.Size(102, 42)
        Me.txbStartWaitDelay.TabIndex = 101
        Me.txbStartWaitDelay.Text = "0.000"
        Me.txbStartWaitDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label56.Location = New System.Drawing.Point(463, 44)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 26)
        Me.Label56.TabIndex = 97
        Me.Label56.Text = "[A]"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label57.Location = New System.Drawing.Point(211, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 26)
        Me.Label57.TabIndex = 96
        Me.Label57.Text = "[A]"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label58.Location = New System.Drawing.Point(29, 44)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 26)
        Me.Label58.TabIndex = 90
        Me.Label58.Text = "허용치"
        '
        'txbErrorFactor
        '
        Me.txbErrorFactor.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbErrorFactor.Location = New System.Drawing.Point(109, 35)
        Me.txbErrorFactor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbErrorFactor.Name = "txbErrorFactor"
        Me.txbErrorFactor.Size = New System.Drawing.Size(102, 42)
        Me.txbErrorFactor.TabIndex = 85
        Me.txbErrorFactor.Text = "0.05"
        Me.txbErrorFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label59.Location = New System.Drawing.Point(263, 44)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(107, 26)
        Me.Label59.TabIndex = 91
        Me.Label59.Text = "생산보상치"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Silver
        Me.GroupBox18.Controls.Add(Me.rdbProduct3)
        Me.GroupBox18.Controls.Add(Me.rdbProduct2)
        Me.GroupBox18.Controls.Add(Me.rdbProduct1)
        Me.GroupBox18.Controls.Add(Me.rdbIQC)
        Me.GroupBox18.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(7, 38)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox18.Size = New System.Drawing.Size(354, 94)
        Me.GroupBox18.TabIndex = 41
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "검사기 종류"
        '
        'rdbProduct3
        '
        Me.rdbProduct3.AutoSize = True
        Me.rdbProduct3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbProduct3.Location = New System.Drawing.Point(263, 41)
        Me.rdbProduct3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbProduct3.Name = "rdbProduct3"
        Me.rdbProduct3.Size = New System.Drawing.Size(94, 36)
        Me.rdbProduct3.TabIndex = 102
        Me.rdbProduct3.Text = "생산3"
        Me.rdbProduct3.UseVisualStyleBackColor = True
        '
        'rdbProduct2
        '
        Me.rdbProduct2.AutoSize = True
        Me.rdbProduct2.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbProduct2.Location = New System.Drawing.Point(175, 41)
        Me.rdbProduct2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbProduct2.Name = "rdbProduct2"
        Me.rdbProduct2.Size = New System.Drawing.Size(94, 36)
        Me.rdbProduct2.TabIndex = 101
        Me.rdbProduct2.Text = "생산2"
        Me.rdbProduct2.UseVisualStyleBackColor = True
        '
        'rdbProduct1
        '
        Me.rdbProduct1.AutoSize = True
        Me.rdbProduct1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbProduct1.Location = New System.Drawing.Point(87, 41)
        Me.rdbProduct1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbProduct1.Name = "rdbProduct1"
        Me.rdbProduct1.Size = New System.Drawing.Size(94, 36)
        Me.rdbProduct1.TabIndex = 100
        Me.rdbProduct1.Text = "생산1"
        Me.rdbProduct1.UseVisualStyleBackColor = True
        '
        'rdbIQC
        '
        Me.rdbIQC.AutoSize = True
        Me.rdbIQC.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbIQC.Location = New System.Drawing.Point(10, 41)
        Me.rdbIQC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbIQC.Name = "rdbIQC"
        Me.rdbIQC.Size = New System.Drawing.Size(81, 36)
        Me.rdbIQC.TabIndex = 99
        Me.rdbIQC.Text = "품질"
        Me.rdbIQC.UseVisualStyleBackColor = True
        '
        'btnSetupExit
        '
        Me.btnSetupExit.Location = New System.Drawing.Point(1413, 865)
        Me.btnSetupExit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetupExit.Name = "btnSetupExit"
        Me.btnSetupExit.Size = New System.Drawing.Size(263, 116)
        Me.btnSetupExit.TabIndex = 114
        Me.btnSetupExit.Text = "나가기"
        Me.btnSetupExit.UseVisualStyleBackColor = True
        '
        'btnSetupSave
        '
        Me.btnSetupSave.Location = New System.Drawing.Point(314, 888)
        Me.btnSetupSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetupSave.Name = "btnSetupSave"
        Me.btnSetupSave.Size = New System.Drawing.Size(263, 94)
        Me.btnSetupSave.TabIndex = 113
        Me.btnSetupSave.Text = "저장하기"
        Me.btnSetupSave.UseVisualStyleBackColor = True
        '
        'btnSetupLoad
        '
        Me.btnSetupLoad.Location = New System.Drawing.Point(7, 888)
        Me.btnSetupLoad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSetupLoad.Name = "btnSetupLoad"
        Me.btnSetupLoad.Size = New System.Drawing.Size(263, 94)
        Me.btnSetupLoad.TabIndex = 110
        Me.btnSetupLoad.Text = "불러오기"
        Me.btnSetupLoad.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GroupBox5)
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(7, 156)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox10.Size = New System.Drawing.Size(570, 691)
        Me.GroupBox10.TabIndex = 109
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "검사기 파라메타 설정"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GroupBox22)
        Me.GroupBox5.Controls.Add(Me.GroupBox23)
        Me.GroupBox5.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(23, 452)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(528, 225)
        Me.GroupBox5.TabIndex = 110
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "J 검사 기준 설정"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txbKEyeMin)
        Me.GroupBox6.Controls.Add(Me.Label111)
        Me.GroupBox6.Controls.Add(Me.txbKEyeTyp)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Controls.Add(Me.txbKEyeMax)
        Me.GroupBox6.Controls.Add(Me.Label113)
        Me.GroupBox6.Location = New System.Drawing.Point(359, 25)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox6.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Eye Cartridge"
        '
        'txbKEyeMin
        '
        Me.txbKEyeMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKEyeMin.Location = New System.Drawing.Point(57, 144)
        Me.txbKEyeMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKEyeMin.Name = "txbKEyeMin"
        Me.txbKEyeMin.Size = New System.Drawing.Size(85, 42)
        Me.txbKEyeMin.TabIndex = 112
        Me.txbKEyeMin.Text = "1.51"
        Me.txbKEyeMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label111.Location = New System.Drawing.Point(8, 152)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(48, 26)
        Me.Label111.TabIndex = 10
        Me.Label111.Text = "Min"
        '
        'txbKEyeTyp
        '
        Me.txbKEyeTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKEyeTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbKEyeTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKEyeTyp.Name = "txbKEyeTyp"
        Me.txbKEyeTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbKEyeTyp.TabIndex = 111
        Me.txbKEyeTyp.Text = "1.56"
        Me.txbKEyeTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label112.Location = New System.Drawing.Point(8, 52)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(51, 26)
        Me.Label112.TabIndex = 6
        Me.Label112.Text = "Max"
        '
        'txbKEyeMax
        '
        Me.txbKEyeMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKEyeMax.Location = New System.Drawing.Point(57, 44)
        Me.txbKEyeMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKEyeMax.Name = "txbKEyeMax"
        Me.txbKEyeMax.Size = New System.Drawing.Size(85, 42)
        Me.txbKEyeMax.TabIndex = 110
        Me.txbKEyeMax.Text = "1.61"
        Me.txbKEyeMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label113.Location = New System.Drawing.Point(8, 102)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(47, 26)
        Me.Label113.TabIndex = 8
        Me.Label113.Text = "Typ"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.txbKLuxMin)
        Me.GroupBox22.Controls.Add(Me.txbKLuxTyp)
        Me.GroupBox22.Controls.Add(Me.Label114)
        Me.GroupBox22.Controls.Add(Me.txbKLuxMax)
        Me.GroupBox22.Controls.Add(Me.Label115)
        Me.GroupBox22.Controls.Add(Me.Label116)
        Me.GroupBox22.Location = New System.Drawing.Point(183, 25)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox22.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox22.TabIndex = 13
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Luxury"
        '
        'txbKLuxMin
        '
        Me.txbKLuxMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKLuxMin.Location = New System.Drawing.Point(57, 144)
        Me.txbKLuxMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKLuxMin.Name = "txbKLuxMin"
        Me.txbKLuxMin.Size = New System.Drawing.Size(85, 42)
        Me.txbKLuxMin.TabIndex = 117
        Me.txbKLuxMin.Text = "1.62"
        Me.txbKLuxMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbKLuxTyp
        '
        Me.txbKLuxTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKLuxTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbKLuxTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKLuxTyp.Name = "txbKLuxTyp"
        Me.txbKLuxTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbKLuxTyp.TabIndex = 116
        Me.txbKLuxTyp.Text = "1.67"
        Me.txbKLuxTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label114.Location = New System.Drawing.Point(8, 152)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(48, 26)
        Me.Label114.TabIndex = 10
        Me.Label114.Text = "Min"
        '
        'txbKLuxMax
        '
        Me.txbKLuxMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKLuxMax.Location = New System.Drawing.Point(57, 44)
        Me.txbKLuxMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKLuxMax.Name = "txbKLuxMax"
        Me.txbKLuxMax.Size = New System.Drawing.Size(85, 42)
        Me.txbKLuxMax.TabIndex = 115
        Me.txbKLuxMax.Text = "1.72"
        Me.txbKLuxMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label115.Location = New System.Drawing.Point(8, 52)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(51, 26)
        Me.Label115.TabIndex = 6
        Me.Label115.Text = "Max"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label116.Location = New System.Drawing.Point(8, 102)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(47, 26)
        Me.Label116.TabIndex = 8
        Me.Label116.Text = "Typ"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label117)
        Me.GroupBox23.Controls.Add(Me.txbKProMin)
        Me.GroupBox23.Controls.Add(Me.Label118)
        Me.GroupBox23.Controls.Add(Me.txbKProTyp)
        Me.GroupBox23.Controls.Add(Me.Label119)
        Me.GroupBox23.Controls.Add(Me.txbKProMax)
        Me.GroupBox23.Location = New System.Drawing.Point(9, 25)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox23.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox23.TabIndex = 12
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Professional"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label117.Location = New System.Drawing.Point(8, 152)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(48, 26)
        Me.Label117.TabIndex = 10
        Me.Label117.Text = "Min"
        '
        'txbKProMin
        '
        Me.txbKProMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKProMin.Location = New System.Drawing.Point(57, 144)
        Me.txbKProMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKProMin.Name = "txbKProMin"
        Me.txbKProMin.Size = New System.Drawing.Size(85, 42)
        Me.txbKProMin.TabIndex = 11
        Me.txbKProMin.Text = "1.73"
        Me.txbKProMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label118.Location = New System.Drawing.Point(8, 52)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(51, 26)
        Me.Label118.TabIndex = 6
        Me.Label118.Text = "Max"
        '
        'txbKProTyp
        '
        Me.txbKProTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKProTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbKProTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKProTyp.Name = "txbKProTyp"
        Me.txbKProTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbKProTyp.TabIndex = 9
        Me.txbKProTyp.Text = "1.78"
        Me.txbKProTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label119.Location = New System.Drawing.Point(8, 102)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(47, 26)
        Me.Label119.TabIndex = 8
        Me.Label119.Text = "Typ"
        '
        'txbKProMax
        '
        Me.txbKProMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbKProMax.Location = New System.Drawing.Point(57, 44)
        Me.txbKProMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbKProMax.Name = "txbKProMax"
        Me.txbKProMax.Size = New System.Drawing.Size(85, 42)
        Me.txbKProMax.TabIndex = 7
        Me.txbKProMax.Text = "1.83"
        Me.txbKProMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(23, 225)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox12.Size = New System.Drawing.Size(528, 225)
        Me.GroupBox12.TabIndex = 109
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "DIT 검사 기준 설정"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.txbEyeMin)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.txbEyeTyp)
        Me.GroupBox15.Controls.Add(Me.Label34)
        Me.GroupBox15.Controls.Add(Me.txbEyeMax)
        Me.GroupBox15.Controls.Add(Me.Label35)
        Me.GroupBox15.Location = New System.Drawing.Point(359, 25)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox15.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox15.TabIndex = 14
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Eye Cartridge"
        '
        'txbEyeMin
        '
        Me.txbEyeMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbEyeMin.Location = New System.Drawing.Point(57, 144)
        Me.txbEyeMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeMin.Name = "txbEyeMin"
        Me.txbEyeMin.Size = New System.Drawing.Size(85, 42)
        Me.txbEyeMin.TabIndex = 112
        Me.txbEyeMin.Text = "1.51"
        Me.txbEyeMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.Point(8, 152)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 26)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Min"
        '
        'txbEyeTyp
        '
        Me.txbEyeTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbEyeTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbEyeTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeTyp.Name = "txbEyeTyp"
        Me.txbEyeTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbEyeTyp.TabIndex = 111
        Me.txbEyeTyp.Text = "1.56"
        Me.txbEyeTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label34.Location = New System.Drawing.Point(8, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(51, 26)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Max"
        '
        'txbEyeMax
        '
        Me.txbEyeMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbEyeMax.Location = New System.Drawing.Point(57, 44)
        Me.txbEyeMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeMax.Name = "txbEyeMax"
        Me.txbEyeMax.Size = New System.Drawing.Size(85, 42)
        Me.txbEyeMax.TabIndex = 110
        Me.txbEyeMax.Text = "1.61"
        Me.txbEyeMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.Location = New System.Drawing.Point(8, 102)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 26)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Typ"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txbLuxMin)
        Me.GroupBox14.Controls.Add(Me.txbLuxTyp)
        Me.GroupBox14.Controls.Add(Me.Label12)
        Me.GroupBox14.Controls.Add(Me.txbLuxMax)
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Location = New System.Drawing.Point(183, 25)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox14.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox14.TabIndex = 13
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Luxury"
        '
        'txbLuxMin
        '
        Me.txbLuxMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbLuxMin.Location = New System.Drawing.Point(57, 144)
        Me.txbLuxMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxMin.Name = "txbLuxMin"
        Me.txbLuxMin.Size = New System.Drawing.Size(85, 42)
        Me.txbLuxMin.TabIndex = 117
        Me.txbLuxMin.Text = "1.62"
        Me.txbLuxMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbLuxTyp
        '
        Me.txbLuxTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbLuxTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbLuxTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxTyp.Name = "txbLuxTyp"
        Me.txbLuxTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbLuxTyp.TabIndex = 116
        Me.txbLuxTyp.Text = "1.67"
        Me.txbLuxTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(8, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 26)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Min"
        '
        'txbLuxMax
        '
        Me.txbLuxMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbLuxMax.Location = New System.Drawing.Point(57, 44)
        Me.txbLuxMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxMax.Name = "txbLuxMax"
        Me.txbLuxMax.Size = New System.Drawing.Size(85, 42)
        Me.txbLuxMax.TabIndex = 115
        Me.txbLuxMax.Text = "1.72"
        Me.txbLuxMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.Point(8, 52)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 26)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Max"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(8, 102)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(47, 26)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Typ"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label8)
        Me.GroupBox13.Controls.Add(Me.txbProMin)
        Me.GroupBox13.Controls.Add(Me.Label11)
        Me.GroupBox13.Controls.Add(Me.txbProTyp)
        Me.GroupBox13.Controls.Add(Me.Label9)
        Me.GroupBox13.Controls.Add(Me.txbProMax)
        Me.GroupBox13.Location = New System.Drawing.Point(9, 25)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox13.Size = New System.Drawing.Size(160, 194)
        Me.GroupBox13.TabIndex = 12
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Professional"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(8, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 26)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Min"
        '
        'txbProMin
        '
        Me.txbProMin.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbProMin.Location = New System.Drawing.Point(57, 144)
        Me.txbProMin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProMin.Name = "txbProMin"
        Me.txbProMin.Size = New System.Drawing.Size(85, 42)
        Me.txbProMin.TabIndex = 11
        Me.txbProMin.Text = "1.73"
        Me.txbProMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(8, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 26)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Max"
        '
        'txbProTyp
        '
        Me.txbProTyp.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbProTyp.Location = New System.Drawing.Point(57, 94)
        Me.txbProTyp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProTyp.Name = "txbProTyp"
        Me.txbProTyp.Size = New System.Drawing.Size(85, 42)
        Me.txbProTyp.TabIndex = 9
        Me.txbProTyp.Text = "1.78"
        Me.txbProTyp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(8, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 26)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Typ"
        '
        'txbProMax
        '
        Me.txbProMax.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbProMax.Location = New System.Drawing.Point(57, 44)
        Me.txbProMax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProMax.Name = "txbProMax"
        Me.txbProMax.Size = New System.Drawing.Size(85, 42)
        Me.txbProMax.TabIndex = 7
        Me.txbProMax.Text = "1.83"
        Me.txbProMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label28)
        Me.GroupBox11.Controls.Add(Me.Label10)
        Me.GroupBox11.Controls.Add(Me.Label7)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.Label31)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.txbTimeout)
        Me.GroupBox11.Controls.Add(Me.lblOntime)
        Me.GroupBox11.Controls.Add(Me.lblMesureDelaytime)
        Me.GroupBox11.Controls.Add(Me.txbOntime)
        Me.GroupBox11.Controls.Add(Me.txbMeasureDelay)
        Me.GroupBox11.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(23, 38)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox11.Size = New System.Drawing.Size(528, 181)
        Me.GroupBox11.TabIndex = 108
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "검사 시간 설정"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label28.Location = New System.Drawing.Point(286, 138)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 26)
        Me.Label28.TabIndex = 100
        Me.Label28.Text = "[ms]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(286, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 26)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "[ms]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(286, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 26)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "[ms]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(366, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 26)
        Me.Label6.TabIndex = 98
        Me.Label6.Text = "(Default : 300)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.Location = New System.Drawing.Point(366, 138)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(133, 26)
        Me.Label31.TabIndex = 97
        Me.Label31.Text = "(Default : 12)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(366, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 26)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "(Default : 500)"
        '
        'lblOntime
        '
        Me.lblOntime.AutoSize = True
        Me.lblOntime.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblOntime.Location = New System.Drawing.Point(27, 138)
        Me.lblOntime.Name = "lblOntime"
        Me.lblOntime.Size = New System.Drawing.Size(88, 26)
        Me.lblOntime.TabIndex = 96
        Me.lblOntime.Text = "OnTime"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox17)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(584, 156)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(570, 362)
        Me.GroupBox2.TabIndex = 108
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "스코프 파라메타 설정"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.rdbDev1)
        Me.GroupBox17.Controls.Add(Me.rdbDev3)
        Me.GroupBox17.Controls.Add(Me.rdbDev2)
        Me.GroupBox17.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(23, 288)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox17.Size = New System.Drawing.Size(528, 69)
        Me.GroupBox17.TabIndex = 100
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "스코프 ID 설정"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rdbTop)
        Me.GroupBox9.Controls.Add(Me.rdbMax)
        Me.GroupBox9.Controls.Add(Me.rdbAvg)
        Me.GroupBox9.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(23, 212)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(528, 69)
        Me.GroupBox9.TabIndex = 97
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "스코프 측정 방식 설정"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.txbVSCALE)
        Me.GroupBox8.Controls.Add(Me.txbVPOS)
        Me.GroupBox8.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(23, 112)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox8.Size = New System.Drawing.Size(528, 100)
        Me.GroupBox8.TabIndex = 94
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "스코프 수직(Verticl) 설정"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(469, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 26)
        Me.Label27.TabIndex = 96
        Me.Label27.Text = "[A]"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(211, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 26)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "[A]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(23, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 26)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "SCALE"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(263, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(107, 26)
        Me.Label23.TabIndex = 91
        Me.Label23.Text = "POSITION"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.txbHSCALE)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.txbHPOS)
        Me.GroupBox7.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(23, 38)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox7.Size = New System.Drawing.Size(528, 88)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "스코프 수평(Horizontal) 설정"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(469, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 26)
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "[s]"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(211, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 26)
        Me.Label25.TabIndex = 96
        Me.Label25.Text = "[s]"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txbScopeID)
        Me.GroupBox1.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(749, 38)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(407, 94)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "스코프 통신설정"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 41)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(128, 35)
        Me.Label41.TabIndex = 77
        Me.Label41.Text = "스코프 ID"
        '
        'txbScopeID
        '
        Me.txbScopeID.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbScopeID.Location = New System.Drawing.Point(120, 38)
        Me.txbScopeID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbScopeID.Name = "txbScopeID"
        Me.txbScopeID.Size = New System.Drawing.Size(262, 42)
        Me.txbScopeID.TabIndex = 76
        Me.txbScopeID.Text = "0x1797::CN56526457"
        Me.txbScopeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'InputTimer
        '
        Me.InputTimer.Interval = 1
        '
        'gpbProduct4
        '
        Me.gpbProduct4.Controls.Add(Me.Label52)
        Me.gpbProduct4.Location = New System.Drawing.Point(2, 288)
        Me.gpbProduct4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct4.Name = "gpbProduct4"
        Me.gpbProduct4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct4.Size = New System.Drawing.Size(1166, 642)
        Me.gpbProduct4.TabIndex = 96
        Me.gpbProduct4.TabStop = False
        Me.gpbProduct4.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("굴림", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.Location = New System.Drawing.Point(283, 216)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(690, 120)
        Me.Label52.TabIndex = 95
        Me.Label52.Text = "화면 준비중"
        '
        'gpbProduct2
        '
        Me.gpbProduct2.Controls.Add(Me.btnRunPD2)
        Me.gpbProduct2.Controls.Add(Me.txbCmdWindowP2)
        Me.gpbProduct2.Controls.Add(Me.GroupBox20)
        Me.gpbProduct2.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gpbProduct2.Location = New System.Drawing.Point(2, 288)
        Me.gpbProduct2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct2.Name = "gpbProduct2"
        Me.gpbProduct2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct2.Size = New System.Drawing.Size(1166, 642)
        Me.gpbProduct2.TabIndex = 97
        Me.gpbProduct2.TabStop = False
        Me.gpbProduct2.Visible = False
        '
        'btnRunPD2
        '
        Me.btnRunPD2.Font = New System.Drawing.Font("함초롬바탕", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRunPD2.Location = New System.Drawing.Point(586, 512)
        Me.btnRunPD2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRunPD2.Name = "btnRunPD2"
        Me.btnRunPD2.Size = New System.Drawing.Size(577, 119)
        Me.btnRunPD2.TabIndex = 80
        Me.btnRunPD2.Text = "검사시작"
        Me.btnRunPD2.UseVisualStyleBackColor = True
        '
        'txbCmdWindowP2
        '
        Me.txbCmdWindowP2.AllowDrop = True
        Me.txbCmdWindowP2.BackColor = System.Drawing.Color.Black
        Me.txbCmdWindowP2.Font = New System.Drawing.Font("함초롬바탕", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbCmdWindowP2.ForeColor = System.Drawing.Color.White
        Me.txbCmdWindowP2.Location = New System.Drawing.Point(586, 26)
        Me.txbCmdWindowP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCmdWindowP2.Multiline = True
        Me.txbCmdWindowP2.Name = "txbCmdWindowP2"
        Me.txbCmdWindowP2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txbCmdWindowP2.Size = New System.Drawing.Size(577, 474)
        Me.txbCmdWindowP2.TabIndex = 75
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox20.Controls.Add(Me.Label55)
        Me.GroupBox20.Controls.Add(Me.txbJudge)
        Me.GroupBox20.Controls.Add(Me.Label54)
        Me.GroupBox20.Controls.Add(Me.txbWriteInfo)
        Me.GroupBox20.Controls.Add(Me.Panel1)
        Me.GroupBox20.Controls.Add(Me.Label50)
        Me.GroupBox20.Controls.Add(Me.txbCapacitorP2)
        Me.GroupBox20.Controls.Add(Me.Label51)
        Me.GroupBox20.Controls.Add(Me.txbGradeP2)
        Me.GroupBox20.Location = New System.Drawing.Point(2, 14)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox20.Size = New System.Drawing.Size(575, 629)
        Me.GroupBox20.TabIndex = 76
        Me.GroupBox20.TabStop = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label55.Location = New System.Drawing.Point(17, 160)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 52)
        Me.Label55.TabIndex = 92
        Me.Label55.Text = "판정"
        '
        'txbJudge
        '
        Me.txbJudge.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbJudge.Location = New System.Drawing.Point(120, 138)
        Me.txbJudge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbJudge.Name = "txbJudge"
        Me.txbJudge.ReadOnly = True
        Me.txbJudge.Size = New System.Drawing.Size(436, 94)
        Me.txbJudge.TabIndex = 91
        Me.txbJudge.Text = "대기"
        Me.txbJudge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label54.Location = New System.Drawing.Point(17, 272)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 52)
        Me.Label54.TabIndex = 90
        Me.Label54.Text = "쓰기"
        '
        'txbWriteInfo
        '
        Me.txbWriteInfo.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbWriteInfo.Location = New System.Drawing.Point(120, 250)
        Me.txbWriteInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbWriteInfo.Name = "txbWriteInfo"
        Me.txbWriteInfo.ReadOnly = True
        Me.txbWriteInfo.Size = New System.Drawing.Size(436, 94)
        Me.txbWriteInfo.TabIndex = 89
        Me.txbWriteInfo.Text = "대기"
        Me.txbWriteInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txbReCntP2)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txbReOKCntP2)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.txbTotalCntP2)
        Me.Panel1.Controls.Add(Me.txbEyeCntP2)
        Me.Panel1.Controls.Add(Me.txbNGCntP2)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.txbLuxCntP2)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.txbOKCntP2)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.txbProCntP2)
        Me.Panel1.Location = New System.Drawing.Point(19, 398)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 218)
        Me.Panel1.TabIndex = 88
        '
        'txbReCntP2
        '
        Me.txbReCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbReCntP2.Location = New System.Drawing.Point(126, 162)
        Me.txbReCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbReCntP2.Name = "txbReCntP2"
        Me.txbReCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbReCntP2.TabIndex = 99
        Me.txbReCntP2.Text = "0"
        Me.txbReCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 35)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "재검사수"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(291, 169)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 35)
        Me.Label16.TabIndex = 98
        Me.Label16.Text = "재검양품"
        '
        'txbReOKCntP2
        '
        Me.txbReOKCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbReOKCntP2.Location = New System.Drawing.Point(400, 162)
        Me.txbReOKCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbReOKCntP2.Name = "txbReOKCntP2"
        Me.txbReOKCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbReOKCntP2.TabIndex = 97
        Me.txbReOKCntP2.Text = "0"
        Me.txbReOKCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label44.Location = New System.Drawing.Point(34, 119)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 35)
        Me.Label44.TabIndex = 92
        Me.Label44.Text = "불량"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label45.Location = New System.Drawing.Point(309, 119)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 35)
        Me.Label45.TabIndex = 87
        Me.Label45.Text = "EYE"
        '
        'txbTotalCntP2
        '
        Me.txbTotalCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbTotalCntP2.Location = New System.Drawing.Point(126, 12)
        Me.txbTotalCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbTotalCntP2.Name = "txbTotalCntP2"
        Me.txbTotalCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbTotalCntP2.TabIndex = 80
        Me.txbTotalCntP2.Text = "0"
        Me.txbTotalCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbEyeCntP2
        '
        Me.txbEyeCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbEyeCntP2.Location = New System.Drawing.Point(400, 112)
        Me.txbEyeCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbEyeCntP2.Name = "txbEyeCntP2"
        Me.txbEyeCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbEyeCntP2.TabIndex = 86
        Me.txbEyeCntP2.Text = "0"
        Me.txbEyeCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbNGCntP2
        '
        Me.txbNGCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbNGCntP2.Location = New System.Drawing.Point(126, 112)
        Me.txbNGCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbNGCntP2.Name = "txbNGCntP2"
        Me.txbNGCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbNGCntP2.TabIndex = 91
        Me.txbNGCntP2.Text = "0"
        Me.txbNGCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label46.Location = New System.Drawing.Point(309, 69)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(70, 35)
        Me.Label46.TabIndex = 85
        Me.Label46.Text = "LUX"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label47.Location = New System.Drawing.Point(25, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 35)
        Me.Label47.TabIndex = 81
        Me.Label47.Text = "검사수"
    End Sub

End Class
