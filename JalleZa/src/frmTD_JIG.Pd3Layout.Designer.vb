Partial Class frmTD_JIG
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTD_JIG))
        Me.txbLuxCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbLuxCntP2.Location = New System.Drawing.Point(400, 62)
        Me.txbLuxCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbLuxCntP2.Name = "txbLuxCntP2"
        Me.txbLuxCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbLuxCntP2.TabIndex = 84
        Me.txbLuxCntP2.Text = "0"
        Me.txbLuxCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.Location = New System.Drawing.Point(34, 69)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 35)
        Me.Label48.TabIndex = 90
        Me.Label48.Text = "양품"
        '
        'txbOKCntP2
        '
        Me.txbOKCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbOKCntP2.Location = New System.Drawing.Point(126, 62)
        Me.txbOKCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbOKCntP2.Name = "txbOKCntP2"
        Me.txbOKCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbOKCntP2.TabIndex = 89
        Me.txbOKCntP2.Text = "0"
        Me.txbOKCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label49.Location = New System.Drawing.Point(309, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(69, 35)
        Me.Label49.TabIndex = 83
        Me.Label49.Text = "PRO"
        '
        'txbProCntP2
        '
        Me.txbProCntP2.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbProCntP2.Location = New System.Drawing.Point(400, 12)
        Me.txbProCntP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbProCntP2.Name = "txbProCntP2"
        Me.txbProCntP2.Size = New System.Drawing.Size(107, 42)
        Me.txbProCntP2.TabIndex = 82
        Me.txbProCntP2.Text = "0"
        Me.txbProCntP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label50.Location = New System.Drawing.Point(294, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 52)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "C 값"
        '
        'txbCapacitorP2
        '
        Me.txbCapacitorP2.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold)
        Me.txbCapacitorP2.Location = New System.Drawing.Point(397, 25)
        Me.txbCapacitorP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCapacitorP2.Name = "txbCapacitorP2"
        Me.txbCapacitorP2.ReadOnly = True
        Me.txbCapacitorP2.Size = New System.Drawing.Size(159, 94)
        Me.txbCapacitorP2.TabIndex = 78
        Me.txbCapacitorP2.Text = "대기"
        Me.txbCapacitorP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label51.Location = New System.Drawing.Point(17, 48)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 52)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "등급"
        '
        'txbGradeP2
        '
        Me.txbGradeP2.Font = New System.Drawing.Font("함초롬바탕", 39.75!, System.Drawing.FontStyle.Bold)
        Me.txbGradeP2.Location = New System.Drawing.Point(120, 25)
        Me.txbGradeP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbGradeP2.Name = "txbGradeP2"
        Me.txbGradeP2.ReadOnly = True
        Me.txbGradeP2.Size = New System.Drawing.Size(159, 94)
        Me.txbGradeP2.TabIndex = 77
        Me.txbGradeP2.Text = "대기"
        Me.txbGradeP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutoAgingTimer
        '
        Me.AutoAgingTimer.Interval = 1000
        '
        'gpbProduct3
        '
        Me.gpbProduct3.Controls.Add(Me.Panel5)
        Me.gpbProduct3.Controls.Add(Me.lblMode)
        Me.gpbProduct3.Controls.Add(Me.Panel4)
        Me.gpbProduct3.Controls.Add(Me.Label80)
        Me.gpbProduct3.Controls.Add(Me.txbGradePD3)
        Me.gpbProduct3.Controls.Add(Me.pnlCapSelectPD3)
        Me.gpbProduct3.Controls.Add(Me.txbCapacitorPD3)
        Me.gpbProduct3.Controls.Add(Me.lblCapSelectPD3)
        Me.gpbProduct3.Controls.Add(Me.Panel6)
        Me.gpbProduct3.Controls.Add(Me.btnRunPD3)
        Me.gpbProduct3.Controls.Add(Me.lblCapacitorPD3)
        Me.gpbProduct3.Controls.Add(Me.lblGradePD3)
        Me.gpbProduct3.Location = New System.Drawing.Point(2, 288)
        Me.gpbProduct3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct3.Name = "gpbProduct3"
        Me.gpbProduct3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gpbProduct3.Size = New System.Drawing.Size(1166, 641)
        Me.gpbProduct3.TabIndex = 108
        Me.gpbProduct3.TabStop = False
        Me.gpbProduct3.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.rdbMode3)
        Me.Panel5.Controls.Add(Me.rdbMode2)
        Me.Panel5.Controls.Add(Me.rdbMode1)
        Me.Panel5.Location = New System.Drawing.Point(783, 325)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(365, 81)
        Me.Panel5.TabIndex = 116
        '
        'rdbMode3
        '
        Me.rdbMode3.Font = New System.Drawing.Font("함초롬바탕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbMode3.Location = New System.Drawing.Point(254, 14)
        Me.rdbMode3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbMode3.Name = "rdbMode3"
        Me.rdbMode3.Size = New System.Drawing.Size(105, 49)
        Me.rdbMode3.TabIndex = 2
        Me.rdbMode3.Text = "Dual"
        Me.rdbMode3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbMode3.UseVisualStyleBackColor = True
        '
        'rdbMode2
        '
        Me.rdbMode2.Font = New System.Drawing.Font("함초롬바탕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbMode2.Location = New System.Drawing.Point(131, 14)
        Me.rdbMode2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbMode2.Name = "rdbMode2"
        Me.rdbMode2.Size = New System.Drawing.Size(105, 49)
        Me.rdbMode2.TabIndex = 1
        Me.rdbMode2.Text = "4.5"
        Me.rdbMode2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbMode2.UseVisualStyleBackColor = True
        '
        'rdbMode1
        '
        Me.rdbMode1.Font = New System.Drawing.Font("함초롬바탕", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbMode1.Location = New System.Drawing.Point(9, 14)
        Me.rdbMode1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbMode1.Name = "rdbMode1"
        Me.rdbMode1.Size = New System.Drawing.Size(105, 49)
        Me.rdbMode1.TabIndex = 0
        Me.rdbMode1.Text = "3.0"
        Me.rdbMode1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbMode1.UseVisualStyleBackColor = True
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMode.Location = New System.Drawing.Point(614, 311)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(184, 96)
        Me.lblMode.TabIndex = 115
        Me.lblMode.Text = "모드"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.rdbEye)
        Me.Panel4.Controls.Add(Me.rdbFace)
        Me.Panel4.Location = New System.Drawing.Point(229, 325)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(365, 81)
        Me.Panel4.TabIndex = 114
        '
        'rdbEye
        '
        Me.rdbEye.AutoSize = True
        Me.rdbEye.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold)
        Me.rdbEye.Location = New System.Drawing.Point(206, 12)
        Me.rdbEye.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbEye.Name = "rdbEye"
        Me.rdbEye.Size = New System.Drawing.Size(121, 56)
        Me.rdbEye.TabIndex = 1
        Me.rdbEye.Text = "EYE"
        Me.rdbEye.UseVisualStyleBackColor = True
        '
        'rdbFace
        '
        Me.rdbFace.AutoSize = True
        Me.rdbFace.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold)
        Me.rdbFace.Location = New System.Drawing.Point(29, 12)
        Me.rdbFace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbFace.Name = "rdbFace"
        Me.rdbFace.Size = New System.Drawing.Size(147, 56)
        Me.rdbFace.TabIndex = 0
        Me.rdbFace.Text = "FACE"
        Me.rdbFace.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label80.Location = New System.Drawing.Point(18, 311)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(184, 96)
        Me.Label80.TabIndex = 113
        Me.Label80.Text = "모델"
        '
        'txbGradePD3
        '
        Me.txbGradePD3.Font = New System.Drawing.Font("함초롬바탕", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbGradePD3.Location = New System.Drawing.Point(229, 31)
        Me.txbGradePD3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbGradePD3.Name = "txbGradePD3"
        Me.txbGradePD3.ReadOnly = True
        Me.txbGradePD3.Size = New System.Drawing.Size(365, 116)
        Me.txbGradePD3.TabIndex = 91
        Me.txbGradePD3.Text = "대기"
        Me.txbGradePD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlCapSelectPD3
        '
        Me.pnlCapSelectPD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor10)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor9)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor8)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor7)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor6)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor5)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor4)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor3)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor2)
        Me.pnlCapSelectPD3.Controls.Add(Me.rdbCapacitor1)
        Me.pnlCapSelectPD3.Location = New System.Drawing.Point(394, 169)
        Me.pnlCapSelectPD3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlCapSelectPD3.Name = "pnlCapSelectPD3"
        Me.pnlCapSelectPD3.Size = New System.Drawing.Size(754, 118)
        Me.pnlCapSelectPD3.TabIndex = 111
        '
        'rdbCapacitor10
        '
        Me.rdbCapacitor10.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor10.Location = New System.Drawing.Point(629, 59)
        Me.rdbCapacitor10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor10.Name = "rdbCapacitor10"
        Me.rdbCapacitor10.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor10.TabIndex = 117
        Me.rdbCapacitor10.TabStop = True
        Me.rdbCapacitor10.Text = "270"
        Me.rdbCapacitor10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor10.UseVisualStyleBackColor = True
        '
        'rdbCapacitor9
        '
        Me.rdbCapacitor9.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor9.Location = New System.Drawing.Point(480, 59)
        Me.rdbCapacitor9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor9.Name = "rdbCapacitor9"
        Me.rdbCapacitor9.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor9.TabIndex = 116
        Me.rdbCapacitor9.TabStop = True
        Me.rdbCapacitor9.Text = "220"
        Me.rdbCapacitor9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor9.UseVisualStyleBackColor = True
        '
        'rdbCapacitor8
        '
        Me.rdbCapacitor8.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor8.Location = New System.Drawing.Point(331, 59)
        Me.rdbCapacitor8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor8.Name = "rdbCapacitor8"
        Me.rdbCapacitor8.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor8.TabIndex = 115
        Me.rdbCapacitor8.TabStop = True
        Me.rdbCapacitor8.Text = "180"
        Me.rdbCapacitor8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor8.UseVisualStyleBackColor = True
        '
        'rdbCapacitor7
        '
        Me.rdbCapacitor7.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor7.Location = New System.Drawing.Point(183, 59)
        Me.rdbCapacitor7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor7.Name = "rdbCapacitor7"
        Me.rdbCapacitor7.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor7.TabIndex = 114
        Me.rdbCapacitor7.TabStop = True
        Me.rdbCapacitor7.Text = "150"
        Me.rdbCapacitor7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor7.UseVisualStyleBackColor = True
        '
        'rdbCapacitor6
        '
        Me.rdbCapacitor6.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor6.Location = New System.Drawing.Point(34, 59)
        Me.rdbCapacitor6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor6.Name = "rdbCapacitor6"
        Me.rdbCapacitor6.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor6.TabIndex = 113
        Me.rdbCapacitor6.TabStop = True
        Me.rdbCapacitor6.Text = "120"
        Me.rdbCapacitor6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor6.UseVisualStyleBackColor = True
        '
        'rdbCapacitor5
        '
        Me.rdbCapacitor5.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor5.Location = New System.Drawing.Point(629, 4)
        Me.rdbCapacitor5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor5.Name = "rdbCapacitor5"
        Me.rdbCapacitor5.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor5.TabIndex = 112
        Me.rdbCapacitor5.TabStop = True
        Me.rdbCapacitor5.Text = "100"
        Me.rdbCapacitor5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor5.UseVisualStyleBackColor = True
        '
        'rdbCapacitor4
        '
        Me.rdbCapacitor4.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor4.Location = New System.Drawing.Point(480, 4)
        Me.rdbCapacitor4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor4.Name = "rdbCapacitor4"
        Me.rdbCapacitor4.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor4.TabIndex = 111
        Me.rdbCapacitor4.TabStop = True
        Me.rdbCapacitor4.Text = "82"
        Me.rdbCapacitor4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor4.UseVisualStyleBackColor = True
        '
        'rdbCapacitor3
        '
        Me.rdbCapacitor3.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor3.Location = New System.Drawing.Point(331, 4)
        Me.rdbCapacitor3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor3.Name = "rdbCapacitor3"
        Me.rdbCapacitor3.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor3.TabIndex = 110
        Me.rdbCapacitor3.TabStop = True
        Me.rdbCapacitor3.Text = "56"
        Me.rdbCapacitor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor3.UseVisualStyleBackColor = True
        '
        'rdbCapacitor2
        '
        Me.rdbCapacitor2.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor2.Location = New System.Drawing.Point(183, 4)
        Me.rdbCapacitor2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor2.Name = "rdbCapacitor2"
        Me.rdbCapacitor2.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor2.TabIndex = 109
        Me.rdbCapacitor2.TabStop = True
        Me.rdbCapacitor2.Text = "22"
        Me.rdbCapacitor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor2.UseVisualStyleBackColor = True
        '
        'rdbCapacitor1
        '
        Me.rdbCapacitor1.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rdbCapacitor1.Location = New System.Drawing.Point(34, 4)
        Me.rdbCapacitor1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rdbCapacitor1.Name = "rdbCapacitor1"
        Me.rdbCapacitor1.Size = New System.Drawing.Size(103, 56)
        Me.rdbCapacitor1.TabIndex = 108
        Me.rdbCapacitor1.TabStop = True
        Me.rdbCapacitor1.Text = "0"
        Me.rdbCapacitor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdbCapacitor1.UseVisualStyleBackColor = True
        '
        'txbCapacitorPD3
        '
        Me.txbCapacitorPD3.Font = New System.Drawing.Font("함초롬바탕", 50.25!, System.Drawing.FontStyle.Bold)
        Me.txbCapacitorPD3.Location = New System.Drawing.Point(783, 31)
        Me.txbCapacitorPD3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txbCapacitorPD3.Name = "txbCapacitorPD3"
        Me.txbCapacitorPD3.ReadOnly = True
        Me.txbCapacitorPD3.Size = New System.Drawing.Size(365, 116)
        Me.txbCapacitorPD3.TabIndex = 92
        Me.txbCapacitorPD3.Text = "대기"
        Me.txbCapacitorPD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCapSelectPD3
        '
        Me.lblCapSelectPD3.AutoSize = True
        Me.lblCapSelectPD3.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold)
        Me.lblCapSelectPD3.Location = New System.Drawing.Point(11, 181)
        Me.lblCapSelectPD3.Name = "lblCapSelectPD3"
        Me.lblCapSelectPD3.Size = New System.Drawing.Size(328, 96)
        Me.lblCapSelectPD3.TabIndex = 112
        Me.lblCapSelectPD3.Text = "수동선택"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.TextBox3)
        Me.Panel6.Controls.Add(Me.TextBox4)
        Me.Panel6.Controls.Add(Me.TextBox5)
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.TextBox8)
        Me.Panel6.Controls.Add(Me.TextBox9)
        Me.Panel6.Controls.Add(Me.TextBox10)
        Me.Panel6.Controls.Add(Me.TextBox11)
        Me.Panel6.Controls.Add(Me.Label84)
        Me.Panel6.Controls.Add(Me.Label85)
        Me.Panel6.Controls.Add(Me.Label86)
        Me.Panel6.Controls.Add(Me.Label87)
        Me.Panel6.Controls.Add(Me.Label88)
        Me.Panel6.Controls.Add(Me.TextBox12)
        Me.Panel6.Controls.Add(Me.TextBox13)
        Me.Panel6.Controls.Add(Me.Label89)
        Me.Panel6.Controls.Add(Me.Label90)
        Me.Panel6.Controls.Add(Me.TextBox14)
        Me.Panel6.Controls.Add(Me.TextBox15)
        Me.Panel6.Controls.Add(Me.TextBox16)
        Me.Panel6.Controls.Add(Me.Label91)
        Me.Panel6.Controls.Add(Me.TextBox17)
        Me.Panel6.Controls.Add(Me.Label92)
        Me.Panel6.Controls.Add(Me.Label93)
        Me.Panel6.Controls.Add(Me.Label94)
        Me.Panel6.Controls.Add(Me.Label95)
        Me.Panel6.Controls.Add(Me.TextBox18)
        Me.Panel6.Controls.Add(Me.Label96)
        Me.Panel6.Controls.Add(Me.Label97)
        Me.Panel6.Controls.Add(Me.Label98)
        Me.Panel6.Controls.Add(Me.Label99)
        Me.Panel6.Location = New System.Drawing.Point(6, 431)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(569, 197)
        Me.Panel6.TabIndex = 97
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(62, 148)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(57, 38)
        Me.TextBox3.TabIndex = 107
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(489, 148)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(57, 38)
        Me.TextBox4.TabIndex = 115
        Me.TextBox4.Text = "0"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(381, 148)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(57, 38)
        Me.TextBox5.TabIndex = 111
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(274, 148)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(57, 38)
        Me.TextBox6.TabIndex = 113
        Me.TextBox6.Text = "0"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(168, 148)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(57, 38)
        Me.TextBox7.TabIndex = 109
        Me.TextBox7.Text = "0"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(168, 104)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(57, 38)
        Me.TextBox8.TabIndex = 91
        Me.TextBox8.Text = "0"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(381, 104)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(57, 38)
        Me.TextBox9.TabIndex = 97
        Me.TextBox9.Text = "0"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(489, 104)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(57, 38)
        Me.TextBox10.TabIndex = 101
        Me.TextBox10.Text = "0"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(62, 104)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(57, 38)
        Me.TextBox11.TabIndex = 89
        Me.TextBox11.Text = "0"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label84.Location = New System.Drawing.Point(442, 151)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(46, 30)
        Me.Label84.TabIndex = 116
        Me.Label84.Text = "270"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label85.Location = New System.Drawing.Point(232, 151)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(46, 30)
        Me.Label85.TabIndex = 114
        Me.Label85.Text = "180"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label86.Location = New System.Drawing.Point(339, 151)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(46, 30)
        Me.Label86.TabIndex = 112
        Me.Label86.Text = "220"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label87.Location = New System.Drawing.Point(125, 151)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(46, 30)
        Me.Label87.TabIndex = 110
        Me.Label87.Text = "150"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label88.Location = New System.Drawing.Point(17, 151)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(46, 30)
        Me.Label88.TabIndex = 108
        Me.Label88.Text = "120"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(439, 4)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(107, 42)
        Me.TextBox12.TabIndex = 105
        Me.TextBox12.Text = "0"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(264, 4)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(107, 42)
        Me.TextBox13.TabIndex = 103
        Me.TextBox13.Text = "0"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label89.Location = New System.Drawing.Point(377, 10)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(67, 35)
        Me.Label89.TabIndex = 106
        Me.Label89.Text = "불량"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label90.Location = New System.Drawing.Point(203, 10)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(67, 35)
        Me.Label90.TabIndex = 104
        Me.Label90.Text = "양품"
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(90, 51)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(107, 42)
        Me.TextBox14.TabIndex = 82
        Me.TextBox14.Text = "0"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(439, 51)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(107, 42)
        Me.TextBox15.TabIndex = 86
        Me.TextBox15.Text = "0"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(264, 51)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(107, 42)
        Me.TextBox16.TabIndex = 84
        Me.TextBox16.Text = "0"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label91.Location = New System.Drawing.Point(442, 108)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(46, 30)
        Me.Label91.TabIndex = 102
        Me.Label91.Text = "100"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(274, 104)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(57, 38)
        Me.TextBox17.TabIndex = 99
        Me.TextBox17.Text = "0"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label92.Location = New System.Drawing.Point(230, 108)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(46, 30)
        Me.Label92.TabIndex = 100
        Me.Label92.Text = "56"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label93.Location = New System.Drawing.Point(336, 108)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(46, 30)
        Me.Label93.TabIndex = 98
        Me.Label93.Text = "82"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label94.Location = New System.Drawing.Point(123, 108)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(46, 30)
        Me.Label94.TabIndex = 92
        Me.Label94.Text = "22"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label95.Location = New System.Drawing.Point(377, 58)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(68, 35)
        Me.Label95.TabIndex = 87
        Me.Label95.Text = "EYE"
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(90, 4)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(107, 42)
        Me.TextBox18.TabIndex = 80
        Me.TextBox18.Text = "0"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label96.Location = New System.Drawing.Point(203, 58)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(70, 35)
        Me.Label96.TabIndex = 85
        Me.Label96.Text = "LUX"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label97.Location = New System.Drawing.Point(13, 10)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(93, 35)
        Me.Label97.TabIndex = 81
        Me.Label97.Text = "검사수"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label98.Location = New System.Drawing.Point(17, 108)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(46, 30)
        Me.Label98.TabIndex = 90
        Me.Label98.Text = "0"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("함초롬바탕", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label99.Location = New System.Drawing.Point(30, 58)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(69, 35)
        Me.Label99.TabIndex = 83
        Me.Label99.Text = "PRO"
        '
        'btnRunPD3
        '
        Me.btnRunPD3.Enabled = False
        Me.btnRunPD3.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRunPD3.Location = New System.Drawing.Point(586, 431)
        Me.btnRunPD3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRunPD3.Name = "btnRunPD3"
        Me.btnRunPD3.Size = New System.Drawing.Size(577, 198)
        Me.btnRunPD3.TabIndex = 94
        Me.btnRunPD3.Text = "실행"
        Me.btnRunPD3.UseVisualStyleBackColor = True
        '
        'lblCapacitorPD3
        '
        Me.lblCapacitorPD3.AutoSize = True
        Me.lblCapacitorPD3.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold)
        Me.lblCapacitorPD3.Location = New System.Drawing.Point(611, 44)
        Me.lblCapacitorPD3.Name = "lblCapacitorPD3"
        Me.lblCapacitorPD3.Size = New System.Drawing.Size(185, 96)
        Me.lblCapacitorPD3.TabIndex = 93
        Me.lblCapacitorPD3.Text = "C 값"
        '
        'lblGradePD3
        '
        Me.lblGradePD3.AutoSize = True
        Me.lblGradePD3.Font = New System.Drawing.Font("함초롬바탕", 44.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGradePD3.Location = New System.Drawing.Point(11, 44)
        Me.lblGradePD3.Name = "lblGradePD3"
        Me.lblGradePD3.Size = New System.Drawing.Size(184, 96)
        Me.lblGradePD3.TabIndex = 90
        Me.lblGradePD3.Text = "등급"
        '
        'opdfile
        '
        Me.opdfile.Title = "파일 주소 불러오기"
        '
        'frmTD_JIG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2839, 1325)
        Me.Controls.Add(Me.gpbProductDotMeasure)
        Me.Controls.Add(Me.gpbSetupWindow)
        Me.Controls.Add(Me.gpbSetup)
        Me.Controls.Add(Me.gpbSpec)
        Me.Controls.Add(Me.gpbIQC)
        Me.Controls.Add(Me.gpbProduct1)
        Me.Controls.Add(Me.gpbProduct3)
        Me.Controls.Add(Me.gpbProduct4)
        Me.Controls.Add(Me.gpbProduct2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmTD_JIG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WELNODEX T/D MEASURING INSTRUMENT"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gpbTime.ResumeLayout(False)
        Me.gpbTime.PerformLayout()
        Me.gpbSpec.ResumeLayout(False)
        Me.gpbSpec.PerformLayout()
        Me.gpbSetup.ResumeLayout(False)
        Me.gpbConfig.ResumeLayout(False)
        Me.gpbConfig.PerformLayout()
        Me.gbTDRun.ResumeLayout(False)
        Me.gbTDRun.PerformLayout()
        Me.pnlIQCDisp.ResumeLayout(False)
        Me.pnlIQCDisp.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gpbIQC.ResumeLayout(False)
        Me.gpbIQC.PerformLayout()
        Me.gpbProduct1.ResumeLayout(False)
        Me.gpbProduct1.PerformLayout()
        Me.gbDSMode.ResumeLayout(False)
        Me.gbDSMode.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.gpbCartType.ResumeLayout(False)
        Me.gpbCartType.PerformLayout()
        Me.pnlModelSelect.ResumeLayout(False)
        Me.pnlModelSelect.PerformLayout()
        Me.pnlTypeSelect.ResumeLayout(False)
        Me.pnlTypeSelect.PerformLayout()
        Me.gpbCheckGrade.ResumeLayout(False)
        Me.gpbCheckGrade.PerformLayout()
        Me.gbTestWindow.ResumeLayout(False)
        Me.gbTDResult.ResumeLayout(False)
        Me.gbTDResult.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.gpbProductDotMeasure.ResumeLayout(False)
        Me.gpbProductDotMeasure.PerformLayout()
        Me.pnlMeasureSelect.ResumeLayout(False)
        Me.pnlMeasureSelect.PerformLayout()
        Me.gpbSetupWindow.ResumeLayout(False)
        Me.gpbSetupWindow.PerformLayout()
        Me.gbCmat.ResumeLayout(False)
        Me.gbCmat.PerformLayout()
        CType(Me.nudmat_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmat_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmat_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmat_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudmat_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.nudPrintCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPrintApply.ResumeLayout(False)
        Me.gbPrintApply.PerformLayout()
        Me.gbPrinter.ResumeLayout(False)
        Me.gbPrinter.PerformLayout()
        CType(Me.dgvPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gpbProduct4.ResumeLayout(False)
        Me.gpbProduct4.PerformLayout()
        Me.gpbProduct2.ResumeLayout(False)
        Me.gpbProduct2.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gpbProduct3.ResumeLayout(False)
        Me.gpbProduct3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlCapSelectPD3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
