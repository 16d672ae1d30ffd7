Partial Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.pnlModelSelect.Location = New System.Drawing.Point(7, 205)
        Me.pnlModelSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlModelSelect.Name = "pnlModelSelect"
        Me.pnlModelSelect.Size = New System.Drawing.Size(297, 44)
        Me.pnlModelSelect.TabIndex = 103
        '
        'rdbModelLux
        '
        Me.rdbModelLux.AutoSize = True
        Me.rdbModelLux.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbModelLux.Location = New System.Drawing.Point(211, 2)
        Me.rdbModelLux.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbModelLux.Name = "rdbModelLux"
        Me.rdbModelLux.Size = New System.Drawing.Size(91, 39)
        Me.rdbModelLux.TabIndex = 1
        Me.rdbModelLux.TabStop = True
        Me.rdbModelLux.Text = "LUX"
        Me.rdbModelLux.UseVisualStyleBackColor = True
        '
        'rdbModelPro
        '
        Me.rdbModelPro.AutoSize = True
        Me.rdbModelPro.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbModelPro.Location = New System.Drawing.Point(109, 2)
        Me.rdbModelPro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbModelPro.Name = "rdbModelPro"
        Me.rdbModelPro.Size = New System.Drawing.Size(90, 39)
        Me.rdbModelPro.TabIndex = 0
        Me.rdbModelPro.TabStop = True
        Me.rdbModelPro.Text = "PRO"
        Me.rdbModelPro.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label53.Location = New System.Drawing.Point(6, 6)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(106, 32)
        Me.Label53.TabIndex = 108
        Me.Label53.Text = "모델선택"
        '
        'pnlTypeSelect
        '
        Me.pnlTypeSelect.Controls.Add(Me.rdbTypeEye)
        Me.pnlTypeSelect.Controls.Add(Me.rdbTypeFace)
        Me.pnlTypeSelect.Controls.Add(Me.Label64)
        Me.pnlTypeSelect.Location = New System.Drawing.Point(7, 225)
        Me.pnlTypeSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlTypeSelect.Name = "pnlTypeSelect"
        Me.pnlTypeSelect.Size = New System.Drawing.Size(297, 44)
        Me.pnlTypeSelect.TabIndex = 108
        Me.pnlTypeSelect.Visible = False
        '
        'rdbTypeEye
        '
        Me.rdbTypeEye.AutoSize = True
        Me.rdbTypeEye.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbTypeEye.Location = New System.Drawing.Point(211, 2)
        Me.rdbTypeEye.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbTypeEye.Name = "rdbTypeEye"
        Me.rdbTypeEye.Size = New System.Drawing.Size(89, 39)
        Me.rdbTypeEye.TabIndex = 1
        Me.rdbTypeEye.TabStop = True
        Me.rdbTypeEye.Text = "EYE"
        Me.rdbTypeEye.UseVisualStyleBackColor = True
        '
        'rdbTypeFace
        '
        Me.rdbTypeFace.AutoSize = True
        Me.rdbTypeFace.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbTypeFace.Location = New System.Drawing.Point(109, 2)
        Me.rdbTypeFace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbTypeFace.Name = "rdbTypeFace"
        Me.rdbTypeFace.Size = New System.Drawing.Size(107, 39)
        Me.rdbTypeFace.TabIndex = 0
        Me.rdbTypeFace.TabStop = True
        Me.rdbTypeFace.Text = "FACE"
        Me.rdbTypeFace.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label64.Location = New System.Drawing.Point(6, 6)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(106, 32)
        Me.Label64.TabIndex = 108
        Me.Label64.Text = "타입선택"
        '
        'txbModelSelect
        '
        Me.txbModelSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txbModelSelect.Font = New System.Drawing.Font("함초롬바탕", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbModelSelect.Location = New System.Drawing.Point(17, 79)
        Me.txbModelSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbModelSelect.Name = "txbModelSelect"
        Me.txbModelSelect.ReadOnly = True
        Me.txbModelSelect.Size = New System.Drawing.Size(277, 77)
        Me.txbModelSelect.TabIndex = 106
        Me.txbModelSelect.Text = "N/A"
        Me.txbModelSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gpbCheckGrade
        '
        Me.gpbCheckGrade.Controls.Add(Me.cboGrade)
        Me.gpbCheckGrade.Controls.Add(Me.cboCapacitor)
        Me.gpbCheckGrade.Controls.Add(Me.Label22)
        Me.gpbCheckGrade.Controls.Add(Me.Label18)
        Me.gpbCheckGrade.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpbCheckGrade.Location = New System.Drawing.Point(6, 34)
        Me.gpbCheckGrade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbCheckGrade.Name = "gpbCheckGrade"
        Me.gpbCheckGrade.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbCheckGrade.Size = New System.Drawing.Size(309, 238)
        Me.gpbCheckGrade.TabIndex = 105
        Me.gpbCheckGrade.TabStop = False
        Me.gpbCheckGrade.Text = "등급별 체크 입력값"
        Me.gpbCheckGrade.Visible = False
        '
        'cboGrade
        '
        Me.cboGrade.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold)
        Me.cboGrade.FormattingEnabled = True
        Me.cboGrade.Location = New System.Drawing.Point(155, 50)
        Me.cboGrade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboGrade.Name = "cboGrade"
        Me.cboGrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGrade.Size = New System.Drawing.Size(137, 74)
        Me.cboGrade.TabIndex = 103
        '
        'cboCapacitor
        '
        Me.cboCapacitor.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold)
        Me.cboCapacitor.FormattingEnabled = True
        Me.cboCapacitor.Location = New System.Drawing.Point(155, 138)
        Me.cboCapacitor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCapacitor.Name = "cboCapacitor"
        Me.cboCapacitor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCapacitor.Size = New System.Drawing.Size(137, 74)
        Me.cboCapacitor.TabIndex = 104
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.Location = New System.Drawing.Point(21, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 66)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "등급"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(21, 140)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 66)
        Me.Label18.TabIndex = 102
        Me.Label18.Text = "C 값"
        '
        'gbTestWindow
        '
        Me.gbTestWindow.Controls.Add(Me.gbTDResult)
        Me.gbTestWindow.Location = New System.Drawing.Point(585, 2)
        Me.gbTestWindow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTestWindow.Name = "gbTestWindow"
        Me.gbTestWindow.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTestWindow.Size = New System.Drawing.Size(575, 506)
        Me.gbTestWindow.TabIndex = 109
        Me.gbTestWindow.TabStop = False
        '
        'gbTDResult
        '
        Me.gbTDResult.Controls.Add(Me.txbGrade)
        Me.gbTDResult.Controls.Add(Me.Label19)
        Me.gbTDResult.Controls.Add(Me.txbCapacitor)
        Me.gbTDResult.Controls.Add(Me.Label20)
        Me.gbTDResult.Location = New System.Drawing.Point(7, 15)
        Me.gbTDResult.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTDResult.Name = "gbTDResult"
        Me.gbTDResult.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbTDResult.Size = New System.Drawing.Size(561, 480)
        Me.gbTDResult.TabIndex = 0
        Me.gbTDResult.TabStop = False
        Me.gbTDResult.Text = "측정결과"
        '
        'txbCmdWindow
        '
        Me.txbCmdWindow.AllowDrop = True
        Me.txbCmdWindow.BackColor = System.Drawing.Color.Black
        Me.txbCmdWindow.Font = New System.Drawing.Font("함초롬바탕", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbCmdWindow.ForeColor = System.Drawing.Color.White
        Me.txbCmdWindow.Location = New System.Drawing.Point(586, 26)
        Me.txbCmdWindow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCmdWindow.Multiline = True
        Me.txbCmdWindow.Name = "txbCmdWindow"
        Me.txbCmdWindow.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txbCmdWindow.Size = New System.Drawing.Size(577, 474)
        Me.txbCmdWindow.TabIndex = 75
        Me.txbCmdWindow.Visible = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Controls.Add(Me.Label110)
        Me.Panel7.Controls.Add(Me.Label109)
        Me.Panel7.Controls.Add(Me.Label108)
        Me.Panel7.Controls.Add(Me.Label107)
        Me.Panel7.Controls.Add(Me.Label106)
        Me.Panel7.Controls.Add(Me.Label105)
        Me.Panel7.Controls.Add(Me.Label104)
        Me.Panel7.Controls.Add(Me.Label103)
        Me.Panel7.Controls.Add(Me.Label102)
        Me.Panel7.Controls.Add(Me.Label101)
        Me.Panel7.Controls.Add(Me.TextBox27)
        Me.Panel7.Controls.Add(Me.TextBox26)
        Me.Panel7.Controls.Add(Me.TextBox25)
        Me.Panel7.Controls.Add(Me.TextBox24)
        Me.Panel7.Controls.Add(Me.TextBox23)
        Me.Panel7.Controls.Add(Me.TextBox22)
        Me.Panel7.Controls.Add(Me.TextBox21)
        Me.Panel7.Controls.Add(Me.TextBox20)
        Me.Panel7.Controls.Add(Me.TextBox19)
        Me.Panel7.Controls.Add(Me.TextBox2)
        Me.Panel7.Location = New System.Drawing.Point(582, 9)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(584, 500)
        Me.Panel7.TabIndex = 109
        Me.Panel7.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(82, 278)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 52)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "등록"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(329, 224)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(45, 26)
        Me.Label110.TabIndex = 19
        Me.Label110.Text = "270"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(329, 181)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(45, 26)
        Me.Label109.TabIndex = 18
        Me.Label109.Text = "220"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(329, 135)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(45, 26)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "180"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(329, 86)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(45, 26)
        Me.Label107.TabIndex = 16
        Me.Label107.Text = "150"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(327, 30)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(45, 26)
        Me.Label106.TabIndex = 15
        Me.Label106.Text = "120"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(147, 224)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(45, 26)
        Me.Label105.TabIndex = 14
        Me.Label105.Text = "100"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(152, 175)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(34, 26)
        Me.Label104.TabIndex = 13
        Me.Label104.Text = "82"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(147, 135)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(34, 26)
        Me.Label103.TabIndex = 12
        Me.Label103.Text = "56"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(152, 81)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(34, 26)
        Me.Label102.TabIndex = 11
        Me.Label102.Text = "22"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(152, 32)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(23, 26)
        Me.Label101.TabIndex = 10
        Me.Label101.Text = "0"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(37, 78)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(108, 33)
        Me.TextBox27.TabIndex = 9
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(37, 122)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(108, 33)
        Me.TextBox26.TabIndex = 8
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(37, 169)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(108, 33)
        Me.TextBox25.TabIndex = 7
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(37, 215)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(108, 33)
        Me.TextBox24.TabIndex = 6
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(211, 25)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(108, 33)
        Me.TextBox23.TabIndex = 5
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(211, 78)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(108, 33)
        Me.TextBox22.TabIndex = 4
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(211, 126)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(108, 33)
        Me.TextBox21.TabIndex = 3
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(213, 175)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(108, 33)
        Me.TextBox20.TabIndex = 2
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(213, 222)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(108, 33)
        Me.TextBox19.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(37, 29)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(108, 33)
        Me.TextBox2.TabIndex = 0
        '
        'gpbProductDotMeasure
        '
        Me.gpbProductDotMeasure.Controls.Add(Me.cboDotReason)
        Me.gpbProductDotMeasure.Controls.Add(Me.Label72)
        Me.gpbProductDotMeasure.Controls.Add(Me.Label71)
        Me.gpbProductDotMeasure.Controls.Add(Me.pnlMeasureSelect)
        Me.gpbProductDotMeasure.Location = New System.Drawing.Point(2, 288)
        Me.gpbProductDotMeasure.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProductDotMeasure.Name = "gpbProductDotMeasure"
        Me.gpbProductDotMeasure.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProductDotMeasure.Size = New System.Drawing.Size(1166, 423)
        Me.gpbProductDotMeasure.TabIndex = 116
        Me.gpbProductDotMeasure.TabStop = False
        Me.gpbProductDotMeasure.Visible = False
        '
        'cboDotReason
        '
        Me.cboDotReason.Enabled = False
        Me.cboDotReason.Font = New System.Drawing.Font("함초롬바탕", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboDotReason.FormattingEnabled = True
        Me.cboDotReason.Items.AddRange(New Object() {"도트 뭉개짐", "도트 약함"})
        Me.cboDotReason.Location = New System.Drawing.Point(271, 289)
        Me.cboDotReason.Name = "cboDotReason"
        Me.cboDotReason.Size = New System.Drawing.Size(638, 51)
        Me.cboDotReason.TabIndex = 117
        Me.cboDotReason.Text = "===실패 이유 선택==="
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold)
        Me.Label72.Location = New System.Drawing.Point(115, 272)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(126, 66)
        Me.Label72.TabIndex = 117
        Me.Label72.Text = "이유"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("함초롬바탕", 30.0!, System.Drawing.FontStyle.Bold)
        Me.Label71.Location = New System.Drawing.Point(115, 129)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(126, 66)
        Me.Label71.TabIndex = 116
        Me.Label71.Text = "품질"
        '
        'pnlMeasureSelect
        '
        Me.pnlMeasureSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMeasureSelect.Controls.Add(Me.rdbDotFail)
        Me.pnlMeasureSelect.Controls.Add(Me.rdbDotSuccess)
        Me.pnlMeasureSelect.Location = New System.Drawing.Point(271, 95)
        Me.pnlMeasureSelect.Name = "pnlMeasureSelect"
        Me.pnlMeasureSelect.Size = New System.Drawing.Size(638, 150)
        Me.pnlMeasureSelect.TabIndex = 113
        '
        'rdbDotFail
        '
        Me.rdbDotFail.AutoSize = True
        Me.rdbDotFail.Font = New System.Drawing.Font("함초롬바탕", 20.0!, System.Drawing.FontStyle.Bold)
        Me.rdbDotFail.Location = New System.Drawing.Point(355, 43)
        Me.rdbDotFail.Name = "rdbDotFail"
        Me.rdbDotFail.Size = New System.Drawing.Size(106, 48)
        Me.rdbDotFail.TabIndex = 113
        Me.rdbDotFail.TabStop = True
        Me.rdbDotFail.Text = "불량"
        Me.rdbDotFail.UseVisualStyleBackColor = True
        '
        'rdbDotSuccess
        '
        Me.rdbDotSuccess.AutoSize = True
        Me.rdbDotSuccess.Font = New System.Drawing.Font("함초롬바탕", 20.0!, System.Drawing.FontStyle.Bold)
        Me.rdbDotSuccess.Location = New System.Drawing.Point(113, 48)
        Me.rdbDotSuccess.Name = "rdbDotSuccess"
        Me.rdbDotSuccess.Size = New System.Drawing.Size(106, 48)
        Me.rdbDotSuccess.TabIndex = 112
        Me.rdbDotSuccess.TabStop = True
        Me.rdbDotSuccess.Text = "양품"
        Me.rdbDotSuccess.UseVisualStyleBackColor = True
        '
        'gpbSetupWindow
        '
        Me.gpbSetupWindow.Controls.Add(Me.gbCmat)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox16)
        Me.gpbSetupWindow.Controls.Add(Me.nudPrintCount)
        Me.gpbSetupWindow.Controls.Add(Me.lbPrintCount)
        Me.gpbSetupWindow.Controls.Add(Me.gbPrintApply)
        Me.gpbSetupWindow.Controls.Add(Me.gbPrinter)
        Me.gpbSetupWindow.Controls.Add(Me.ckbRunDemoMode)
        Me.gpbSetupWindow.Controls.Add(Me.ckbLogDetail)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox19)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox18)
        Me.gpbSetupWindow.Controls.Add(Me.btnSetupExit)
        Me.gpbSetupWindow.Controls.Add(Me.btnSetupSave)
        Me.gpbSetupWindow.Controls.Add(Me.btnSetupLoad)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox10)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox2)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox1)
        Me.gpbSetupWindow.Controls.Add(Me.GroupBox3)
        Me.gpbSetupWindow.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gpbSetupWindow.Location = New System.Drawing.Point(1191, 12)
        Me.gpbSetupWindow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSetupWindow.Name = "gpbSetupWindow"
        Me.gpbSetupWindow.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbSetupWindow.Size = New System.Drawing.Size(1686, 996)
        Me.gpbSetupWindow.TabIndex = 66
        Me.gpbSetupWindow.TabStop = False
        Me.gpbSetupWindow.Text = "설정화면"
        Me.gpbSetupWindow.Visible = False
        '
        'gbCmat
        '
        Me.gbCmat.Controls.Add(Me.Label124)
        Me.gbCmat.Controls.Add(Me.Label123)
        Me.gbCmat.Controls.Add(Me.Label122)
        Me.gbCmat.Controls.Add(Me.Label121)
        Me.gbCmat.Controls.Add(Me.Label120)
        Me.gbCmat.Controls.Add(Me.nudmat_5)
        Me.gbCmat.Controls.Add(Me.nudmat_4)
        Me.gbCmat.Controls.Add(Me.nudmat_3)
        Me.gbCmat.Controls.Add(Me.nudmat_2)
        Me.gbCmat.Controls.Add(Me.nudmat_1)
        Me.gbCmat.Controls.Add(Me.rdbCmat_5)
        Me.gbCmat.Controls.Add(Me.rdbCmat_10)
        Me.gbCmat.Location = New System.Drawing.Point(1142, 806)
        Me.gbCmat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCmat.Name = "gbCmat"
        Me.gbCmat.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCmat.Size = New System.Drawing.Size(264, 181)
        Me.gbCmat.TabIndex = 130
        Me.gbCmat.TabStop = False
        Me.gbCmat.Text = "C값 매칭 방식"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(211, 144)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(50, 26)
        Me.Label124.TabIndex = 11
        Me.Label124.Text = "백색"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(159, 144)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(50, 26)
        Me.Label123.TabIndex = 10
        Me.Label123.Text = "흑색"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(106, 144)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(50, 26)
        Me.Label122.TabIndex = 9
        Me.Label122.Text = "청색"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(56, 144)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(50, 26)
        Me.Label121.TabIndex = 8
        Me.Label121.Text = "녹색"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(7, 144)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(50, 26)
        Me.Label120.TabIndex = 7
        Me.Label120.Text = "적색"
        '
        'nudmat_5
        '
        Me.nudmat_5.Location = New System.Drawing.Point(214, 108)
        Me.nudmat_5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudmat_5.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudmat_5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudmat_5.Name = "nudmat_5"
        Me.nudmat_5.Size = New System.Drawing.Size(46, 33)
        Me.nudmat_5.TabIndex = 6
        Me.nudmat_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmat_5.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'nudmat_4
        '
        Me.nudmat_4.Location = New System.Drawing.Point(163, 108)
        Me.nudmat_4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudmat_4.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudmat_4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudmat_4.Name = "nudmat_4"
        Me.nudmat_4.Size = New System.Drawing.Size(46, 33)
        Me.nudmat_4.TabIndex = 5
        Me.nudmat_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmat_4.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'nudmat_3
        '
        Me.nudmat_3.Location = New System.Drawing.Point(111, 108)
        Me.nudmat_3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudmat_3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudmat_3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudmat_3.Name = "nudmat_3"
        Me.nudmat_3.Size = New System.Drawing.Size(46, 33)
        Me.nudmat_3.TabIndex = 4
        Me.nudmat_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmat_3.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'nudmat_2
        '
        Me.nudmat_2.Location = New System.Drawing.Point(58, 108)
        Me.nudmat_2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudmat_2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudmat_2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudmat_2.Name = "nudmat_2"
        Me.nudmat_2.Size = New System.Drawing.Size(46, 33)
        Me.nudmat_2.TabIndex = 3
        Me.nudmat_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmat_2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudmat_1
        '
        Me.nudmat_1.Location = New System.Drawing.Point(6, 108)
        Me.nudmat_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudmat_1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudmat_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudmat_1.Name = "nudmat_1"
        Me.nudmat_1.Size = New System.Drawing.Size(46, 33)
        Me.nudmat_1.TabIndex = 2
        Me.nudmat_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudmat_1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'rdbCmat_5
        '
        Me.rdbCmat_5.AutoSize = True
        Me.rdbCmat_5.Checked = True
        Me.rdbCmat_5.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCmat_5.Location = New System.Drawing.Point(21, 68)
        Me.rdbCmat_5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCmat_5.Name = "rdbCmat_5"
        Me.rdbCmat_5.Size = New System.Drawing.Size(177, 36)
        Me.rdbCmat_5.TabIndex = 1
        Me.rdbCmat_5.TabStop = True
        Me.rdbCmat_5.Text = "5개 기준 매칭"
        Me.rdbCmat_5.UseVisualStyleBackColor = True
        '
        'rdbCmat_10
        '
        Me.rdbCmat_10.AutoSize = True
        Me.rdbCmat_10.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCmat_10.Location = New System.Drawing.Point(21, 31)
        Me.rdbCmat_10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCmat_10.Name = "rdbCmat_10"
        Me.rdbCmat_10.Size = New System.Drawing.Size(190, 36)
        Me.rdbCmat_10.TabIndex = 0
        Me.rdbCmat_10.Text = "10개 기준 매칭"
        Me.rdbCmat_10.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label70)
        Me.GroupBox16.Controls.Add(Me.txbRelay10)
        Me.GroupBox16.Controls.Add(Me.Label74)
        Me.GroupBox16.Controls.Add(Me.txbRelay9)
        Me.GroupBox16.Controls.Add(Me.Label75)
        Me.GroupBox16.Controls.Add(Me.txbRelay8)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.txbRelay7)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Controls.Add(Me.txbRelay6)
        Me.GroupBox16.Controls.Add(Me.Label40)
        Me.GroupBox16.Controls.Add(Me.txbRelay5)
        Me.GroupBox16.Controls.Add(Me.Label39)
        Me.GroupBox16.Controls.Add(Me.txbRelay4)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.txbRelay3)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.txbRelay2)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.txbRelay1)
        Me.GroupBox16.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(607, 806)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox16.Size = New System.Drawing.Size(528, 181)
        Me.GroupBox16.TabIndex = 110
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "릴레이 매칭 C값 설정"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label70.Location = New System.Drawing.Point(450, 104)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 26)
        Me.Label70.TabIndex = 30
        Me.Label70.Text = "R10"
        '
        'txbRelay10
        '
        Me.txbRelay10.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay10.Location = New System.Drawing.Point(425, 131)
        Me.txbRelay10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay10.Name = "txbRelay10"
        Me.txbRelay10.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay10.TabIndex = 31
        Me.txbRelay10.Text = "270"
        Me.txbRelay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label74.Location = New System.Drawing.Point(347, 104)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(36, 26)
        Me.Label74.TabIndex = 28
        Me.Label74.Text = "R9"
        '
        'txbRelay9
        '
        Me.txbRelay9.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay9.Location = New System.Drawing.Point(322, 131)
        Me.txbRelay9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay9.Name = "txbRelay9"
        Me.txbRelay9.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay9.TabIndex = 29
        Me.txbRelay9.Text = "220"
        Me.txbRelay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label75.Location = New System.Drawing.Point(245, 104)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(36, 26)
        Me.Label75.TabIndex = 26
        Me.Label75.Text = "R8"
        '
        'txbRelay8
        '
        Me.txbRelay8.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay8.Location = New System.Drawing.Point(219, 131)
        Me.txbRelay8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay8.Name = "txbRelay8"
        Me.txbRelay8.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay8.TabIndex = 27
        Me.txbRelay8.Text = "180"
        Me.txbRelay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label76.Location = New System.Drawing.Point(142, 104)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(36, 26)
        Me.Label76.TabIndex = 24
        Me.Label76.Text = "R7"
        '
        'txbRelay7
        '
        Me.txbRelay7.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay7.Location = New System.Drawing.Point(117, 131)
        Me.txbRelay7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay7.Name = "txbRelay7"
        Me.txbRelay7.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay7.TabIndex = 25
        Me.txbRelay7.Text = "150"
        Me.txbRelay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label77.Location = New System.Drawing.Point(39, 104)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(36, 26)
        Me.Label77.TabIndex = 22
        Me.Label77.Text = "R6"
        '
        'txbRelay6
        '
        Me.txbRelay6.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay6.Location = New System.Drawing.Point(14, 131)
        Me.txbRelay6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay6.Name = "txbRelay6"
        Me.txbRelay6.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay6.TabIndex = 23
        Me.txbRelay6.Text = "120"
        Me.txbRelay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label40.Location = New System.Drawing.Point(450, 31)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(36, 26)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "R5"
        '
        'txbRelay5
        '
        Me.txbRelay5.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay5.Location = New System.Drawing.Point(425, 59)
        Me.txbRelay5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay5.Name = "txbRelay5"
        Me.txbRelay5.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay5.TabIndex = 21
        Me.txbRelay5.Text = "100"
        Me.txbRelay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.Location = New System.Drawing.Point(347, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 26)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "R4"
        '
        'txbRelay4
        '
        Me.txbRelay4.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay4.Location = New System.Drawing.Point(322, 59)
        Me.txbRelay4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay4.Name = "txbRelay4"
        Me.txbRelay4.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay4.TabIndex = 19
        Me.txbRelay4.Text = "82"
        Me.txbRelay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label38.Location = New System.Drawing.Point(245, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(36, 26)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "R3"
        '
        'txbRelay3
        '
        Me.txbRelay3.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay3.Location = New System.Drawing.Point(219, 59)
        Me.txbRelay3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay3.Name = "txbRelay3"
        Me.txbRelay3.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay3.TabIndex = 17
        Me.txbRelay3.Text = "56"
        Me.txbRelay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label37.Location = New System.Drawing.Point(142, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 26)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "R2"
        '
        'txbRelay2
        '
        Me.txbRelay2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay2.Location = New System.Drawing.Point(117, 59)
        Me.txbRelay2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay2.Name = "txbRelay2"
        Me.txbRelay2.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay2.TabIndex = 15
        Me.txbRelay2.Text = "22"
        Me.txbRelay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.Location = New System.Drawing.Point(39, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 26)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "R1"
        '
        'txbRelay1
        '
        Me.txbRelay1.BackColor = System.Drawing.SystemColors.Window
        Me.txbRelay1.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbRelay1.Location = New System.Drawing.Point(14, 59)
        Me.txbRelay1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbRelay1.Name = "txbRelay1"
        Me.txbRelay1.Size = New System.Drawing.Size(79, 42)
        Me.txbRelay1.TabIndex = 13
        Me.txbRelay1.Text = "0"
        Me.txbRelay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudPrintCount
        '
        Me.nudPrintCount.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.nudPrintCount.Location = New System.Drawing.Point(1608, 808)
        Me.nudPrintCount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudPrintCount.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPrintCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPrintCount.Name = "nudPrintCount"
        Me.nudPrintCount.Size = New System.Drawing.Size(67, 46)
        Me.nudPrintCount.TabIndex = 129
        Me.nudPrintCount.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbPrintCount
        '
        Me.lbPrintCount.AutoSize = True
        Me.lbPrintCount.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbPrintCount.Location = New System.Drawing.Point(1480, 810)
        Me.lbPrintCount.Name = "lbPrintCount"
        Me.lbPrintCount.Size = New System.Drawing.Size(133, 39)
        Me.lbPrintCount.TabIndex = 128
        Me.lbPrintCount.Text = "인쇄매수"
        '
        'gbPrintApply
        '
        Me.gbPrintApply.BackColor = System.Drawing.Color.Silver
        Me.gbPrintApply.Controls.Add(Me.ckbWarPnt)
        Me.gbPrintApply.Controls.Add(Me.lbPrintApply)
        Me.gbPrintApply.Controls.Add(Me.txbPrintApply)
        Me.gbPrintApply.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbPrintApply.ForeColor = System.Drawing.Color.Black
        Me.gbPrintApply.Location = New System.Drawing.Point(1162, 38)
        Me.gbPrintApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPrintApply.Name = "gbPrintApply"
        Me.gbPrintApply.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPrintApply.Size = New System.Drawing.Size(513, 94)
        Me.gbPrintApply.TabIndex = 127
        Me.gbPrintApply.TabStop = False
        Me.gbPrintApply.Text = "프린터 설정"
        '
        'ckbWarPnt
        '
        Me.ckbWarPnt.AutoSize = True
        Me.ckbWarPnt.Checked = True
        Me.ckbWarPnt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbWarPnt.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ckbWarPnt.Location = New System.Drawing.Point(421, 44)
        Me.ckbWarPnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbWarPnt.Name = "ckbWarPnt"
        Me.ckbWarPnt.Size = New System.Drawing.Size(82, 36)
        Me.ckbWarPnt.TabIndex = 121
        Me.ckbWarPnt.Text = "사용"
        Me.ckbWarPnt.UseVisualStyleBackColor = True
        '
        'lbPrintApply
        '
        Me.lbPrintApply.AutoSize = True
        Me.lbPrintApply.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbPrintApply.Location = New System.Drawing.Point(6, 41)
        Me.lbPrintApply.Name = "lbPrintApply"
        Me.lbPrintApply.Size = New System.Drawing.Size(119, 35)
        Me.lbPrintApply.TabIndex = 77
        Me.lbPrintApply.Text = "프린터명"
        '
        'txbPrintApply
        '
        Me.txbPrintApply.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbPrintApply.Location = New System.Drawing.Point(120, 38)
        Me.txbPrintApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbPrintApply.Name = "txbPrintApply"
        Me.txbPrintApply.Size = New System.Drawing.Size(274, 42)
        Me.txbPrintApply.TabIndex = 76
        Me.txbPrintApply.Text = "없음"
        Me.txbPrintApply.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbPrinter
        '
        Me.gbPrinter.Controls.Add(Me.txbText1)
        Me.gbPrinter.Controls.Add(Me.lbText1)
        Me.gbPrinter.Controls.Add(Me.btPrintref)
        Me.gbPrinter.Controls.Add(Me.dgvPrinter)
        Me.gbPrinter.Controls.Add(Me.txbCode1)
        Me.gbPrinter.Controls.Add(Me.lbCode1)
        Me.gbPrinter.Controls.Add(Me.btnName1)
        Me.gbPrinter.Controls.Add(Me.lbLabel1)
        Me.gbPrinter.Controls.Add(Me.btnLabel1)
        Me.gbPrinter.Controls.Add(Me.txbLabel1)
        Me.gbPrinter.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbPrinter.Location = New System.Drawing.Point(1162, 154)
        Me.gbPrinter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPrinter.Name = "gbPrinter"
        Me.gbPrinter.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPrinter.Size = New System.Drawing.Size(513, 646)
        Me.gbPrinter.TabIndex = 126
        Me.gbPrinter.TabStop = False
        Me.gbPrinter.Text = "프린터 설정"
        '
        'txbText1
        '
        Me.txbText1.Location = New System.Drawing.Point(152, 590)
        Me.txbText1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbText1.Name = "txbText1"
        Me.txbText1.Size = New System.Drawing.Size(342, 42)
        Me.txbText1.TabIndex = 8
        Me.txbText1.Text = "없음"
        '
        'lbText1
        '
        Me.lbText1.AutoSize = True
        Me.lbText1.Location = New System.Drawing.Point(17, 591)
        Me.lbText1.Name = "lbText1"
        Me.lbText1.Size = New System.Drawing.Size(145, 35)
        Me.lbText1.TabIndex = 9
        Me.lbText1.Text = "텍스트변수"
        '
        'btPrintref
        '
        Me.btPrintref.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btPrintref.Location = New System.Drawing.Point(45, 386)
        Me.btPrintref.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btPrintref.Name = "btPrintref"
        Me.btPrintref.Size = New System.Drawing.Size(224, 59)
        Me.btPrintref.TabIndex = 120
        Me.btPrintref.Text = "리스트 새로고침"
        Me.btPrintref.UseVisualStyleBackColor = True
        '
        'dgvPrinter
        '
        Me.dgvPrinter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPrinter.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dfNum, Me.dfPrinter})
        Me.dgvPrinter.Location = New System.Drawing.Point(45, 41)
        Me.dgvPrinter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvPrinter.Name = "dgvPrinter"
        Me.dgvPrinter.RowHeadersWidth = 51
        Me.dgvPrinter.RowTemplate.Height = 23
        Me.dgvPrinter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPrinter.Size = New System.Drawing.Size(450, 338)
        Me.dgvPrinter.TabIndex = 116
        '
        'dfNum
        '
        Me.dfNum.HeaderText = "No."
        Me.dfNum.MinimumWidth = 6
        Me.dfNum.Name = "dfNum"
        Me.dfNum.Width = 125
        '
        'dfPrinter
        '
        Me.dfPrinter.HeaderText = "Printer Name"
        Me.dfPrinter.MinimumWidth = 6
        Me.dfPrinter.Name = "dfPrinter"
        Me.dfPrinter.Width = 250
        '
        'txbCode1
        '
        Me.txbCode1.Location = New System.Drawing.Point(152, 529)
        Me.txbCode1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCode1.Name = "txbCode1"
        Me.txbCode1.Size = New System.Drawing.Size(342, 42)
        Me.txbCode1.TabIndex = 6
        Me.txbCode1.Text = "없음"
        '
        'lbCode1
        '
        Me.lbCode1.AutoSize = True
        Me.lbCode1.Location = New System.Drawing.Point(17, 532)
        Me.lbCode1.Name = "lbCode1"
        Me.lbCode1.Size = New System.Drawing.Size(145, 35)
        Me.lbCode1.TabIndex = 7
        Me.lbCode1.Text = "바코드변수"
        '
        'btnName1
        '
        Me.btnName1.Location = New System.Drawing.Point(275, 386)
        Me.btnName1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnName1.Name = "btnName1"
        Me.btnName1.Size = New System.Drawing.Size(219, 59)
        Me.btnName1.TabIndex = 1
        Me.btnName1.Text = "변경"
        Me.btnName1.UseVisualStyleBackColor = True
        '
        'lbLabel1
        '
        Me.lbLabel1.AutoSize = True
        Me.lbLabel1.Location = New System.Drawing.Point(40, 468)
        Me.lbLabel1.Name = "lbLabel1"
        Me.lbLabel1.Size = New System.Drawing.Size(119, 35)
        Me.lbLabel1.TabIndex = 4
        Me.lbLabel1.Text = "라벨파일"
        '
        'btnLabel1
        '
        Me.btnLabel1.Font = New System.Drawing.Font("함초롬바탕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLabel1.Location = New System.Drawing.Point(401, 462)
        Me.btnLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLabel1.Name = "btnLabel1"
        Me.btnLabel1.Size = New System.Drawing.Size(94, 49)
        Me.btnLabel1.TabIndex = 2
        Me.btnLabel1.Text = "찾아보기"
        Me.btnLabel1.UseVisualStyleBackColor = True
        '
        'txbLabel1
        '
        Me.txbLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.txbLabel1.Location = New System.Drawing.Point(152, 466)
        Me.txbLabel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLabel1.Name = "txbLabel1"
        Me.txbLabel1.ReadOnly = True
        Me.txbLabel1.Size = New System.Drawing.Size(242, 42)
        Me.txbLabel1.TabIndex = 3
        Me.txbLabel1.Text = "없음"
        '
        'ckbRunDemoMode
        '
        Me.ckbRunDemoMode.AutoSize = True
        Me.ckbRunDemoMode.Location = New System.Drawing.Point(62, 850)
        Me.ckbRunDemoMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbRunDemoMode.Name = "ckbRunDemoMode"
        Me.ckbRunDemoMode.Size = New System.Drawing.Size(160, 30)
        Me.ckbRunDemoMode.TabIndex = 118
        Me.ckbRunDemoMode.Text = "데모 모드 실행"
        Me.ckbRunDemoMode.UseVisualStyleBackColor = True
        Me.ckbRunDemoMode.Visible = False
        '
        'ckbLogDetail
        '
        Me.ckbLogDetail.AutoSize = True
        Me.ckbLogDetail.Location = New System.Drawing.Point(378, 850)
        Me.ckbLogDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ckbLogDetail.Name = "ckbLogDetail"
        Me.ckbLogDetail.Size = New System.Drawing.Size(160, 30)
        Me.ckbLogDetail.TabIndex = 117
        Me.ckbLogDetail.Text = "로그 상세 표시"
        Me.ckbLogDetail.UseVisualStyleBackColor = True
        Me.ckbLogDetail.Visible = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.GroupBox21)
        Me.GroupBox19.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(584, 519)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox19.Size = New System.Drawing.Size(570, 281)
        Me.GroupBox19.TabIndex = 115
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "검사기 판별 설정"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.txbMinValue)
        Me.GroupBox21.Controls.Add(Me.txbMotorOnTime)
        Me.GroupBox21.Controls.Add(Me.lbMinVal)
        Me.GroupBox21.Controls.Add(Me.Label82)
        Me.GroupBox21.Controls.Add(Me.Label83)
        Me.GroupBox21.Controls.Add(Me.lbMinValue)
        Me.GroupBox21.Controls.Add(Me.txbOffsetValue)
        Me.GroupBox21.Controls.Add(Me.txbIQC_DummyShotCnt)
        Me.GroupBox21.Controls.Add(Me.txbValueError)
        Me.GroupBox21.Controls.Add(Me.Label68)
        Me.GroupBox21.Controls.Add(Me.lbValueErr)
        Me.GroupBox21.Controls.Add(Me.lbValueError)
        Me.GroupBox21.Controls.Add(Me.Label73)
        Me.GroupBox21.Controls.Add(Me.Label60)
        Me.GroupBox21.Controls.Add(Me.Label61)
        Me.GroupBox21.Controls.Add(Me.Label62)
        Me.GroupBox21.Controls.Add(Me.txbWaitDelay)
        Me.GroupBox21.Controls.Add(Me.Label63)
        Me.GroupBox21.Controls.Add(Me.txbStartWaitDelay)
        Me.GroupBox21.Controls.Add(Me.Label56)
        Me.GroupBox21.Controls.Add(Me.Label57)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Controls.Add(Me.txbErrorFactor)
        Me.GroupBox21.Controls.Add(Me.Label59)
        Me.GroupBox21.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(23, 38)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox21.Size = New System.Drawing.Size(528, 238)
        Me.GroupBox21.TabIndex = 1
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "검사 판별 기준 설정"
        '
        'txbMinValue
        '
        Me.txbMinValue.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbMinValue.Location = New System.Drawing.Point(360, 181)
        Me.txbMinValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbMinValue.Name = "txbMinValue"
        Me.txbMinValue.Size = New System.Drawing.Size(102, 42)
        Me.txbMinValue.TabIndex = 110
        Me.txbMinValue.Text = "0"
        Me.txbMinValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbMotorOnTime
        '
        Me.txbMotorOnTime.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbMotorOnTime.Location = New System.Drawing.Point(109, 181)
        Me.txbMotorOnTime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbMotorOnTime.Name = "txbMotorOnTime"
        Me.txbMotorOnTime.Size = New System.Drawing.Size(102, 42)
        Me.txbMotorOnTime.TabIndex = 113
        Me.txbMotorOnTime.Text = "47"
        Me.txbMotorOnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMinVal
        '
        Me.lbMinVal.AutoSize = True
        Me.lbMinVal.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbMinVal.Location = New System.Drawing.Point(463, 190)
        Me.lbMinVal.Name = "lbMinVal"
        Me.lbMinVal.Size = New System.Drawing.Size(38, 26)
        Me.lbMinVal.TabIndex = 115
        Me.lbMinVal.Text = "[A]"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label82.Location = New System.Drawing.Point(211, 190)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(52, 26)
        Me.Label82.TabIndex = 114
        Me.Label82.Text = "[ms]"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("함초롬바탕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label83.Location = New System.Drawing.Point(11, 190)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(107, 24)
        Me.Label83.TabIndex = 111
        Me.Label83.Text = "M-OnTime"
        '
        'lbMinValue
        '
        Me.lbMinValue.AutoSize = True
        Me.lbMinValue.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbMinValue.Location = New System.Drawing.Point(272, 190)
        Me.lbMinValue.Name = "lbMinValue"
        Me.lbMinValue.Size = New System.Drawing.Size(88, 26)
        Me.lbMinValue.TabIndex = 112
        Me.lbMinValue.Text = "최소전류"
        '
        'txbOffsetValue
        '
        Me.txbOffsetValue.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbOffsetValue.Location = New System.Drawing.Point(360, 35)
        Me.txbOffsetValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbOffsetValue.Name = "txbOffsetValue"
        Me.txbOffsetValue.Size = New System.Drawing.Size(102, 42)
        Me.txbOffsetValue.TabIndex = 93
        Me.txbOffsetValue.Text = "-0.035"
        Me.txbOffsetValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbIQC_DummyShotCnt
        '
        Me.txbIQC_DummyShotCnt.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbIQC_DummyShotCnt.Location = New System.Drawing.Point(360, 132)
        Me.txbIQC_DummyShotCnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbIQC_DummyShotCnt.Name = "txbIQC_DummyShotCnt"
        Me.txbIQC_DummyShotCnt.Size = New System.Drawing.Size(102, 42)
        Me.txbIQC_DummyShotCnt.TabIndex = 104
        Me.txbIQC_DummyShotCnt.Text = "3"
        Me.txbIQC_DummyShotCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txbValueError
        '
        Me.txbValueError.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold)
        Me.txbValueError.Location = New System.Drawing.Point(109, 132)
        Me.txbValueError.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbValueError.Name = "txbValueError"
        Me.txbValueError.Size = New System.Drawing.Size(102, 42)
        Me.txbValueError.TabIndex = 107
        Me.txbValueError.Text = "0.000"
        Me.txbValueError.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label68.Location = New System.Drawing.Point(463, 141)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(43, 26)
        Me.Label68.TabIndex = 109
        Me.Label68.Text = "[회]"
        '
        'lbValueErr
        '
        Me.lbValueErr.AutoSize = True
        Me.lbValueErr.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbValueErr.Location = New System.Drawing.Point(211, 141)
        Me.lbValueErr.Name = "lbValueErr"
        Me.lbValueErr.Size = New System.Drawing.Size(38, 26)
        Me.lbValueErr.TabIndex = 108
        Me.lbValueErr.Text = "[A]"
        '
        'lbValueError
        '
        Me.lbValueError.AutoSize = True
        Me.lbValueError.Font = New System.Drawing.Font("함초롬바탕", 12.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
